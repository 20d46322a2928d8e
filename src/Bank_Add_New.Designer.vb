<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bank_Add_New
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.BankNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BanksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MitaTixDataSet = New MitaTix.MitaTixDataSet()
        Me.ACNoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IFSCCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForBankName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForACNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForIFSCCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForBranchName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.BanksTableAdapter = New MitaTix.MitaTixDataSetTableAdapters.BanksTableAdapter()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.BankNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ACNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IFSCCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForBankName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForACNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForIFSCCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForBranchName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.BankNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.ACNoTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.IFSCCodeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.BranchNameTextEdit)
        Me.DataLayoutControl1.DataSource = Me.BanksBindingSource
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(314, 118)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'BankNameTextEdit
        '
        Me.BankNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BanksBindingSource, "Bank Name", True))
        Me.BankNameTextEdit.Location = New System.Drawing.Point(87, 12)
        Me.BankNameTextEdit.Name = "BankNameTextEdit"
        Me.BankNameTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.BankNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.BankNameTextEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "This value is not valid"
        Me.DxValidationProvider1.SetValidationRule(Me.BankNameTextEdit, ConditionValidationRule1)
        '
        'BanksBindingSource
        '
        Me.BanksBindingSource.DataMember = "Banks"
        Me.BanksBindingSource.DataSource = Me.MitaTixDataSet
        '
        'MitaTixDataSet
        '
        Me.MitaTixDataSet.DataSetName = "MitaTixDataSet"
        Me.MitaTixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ACNoTextEdit
        '
        Me.ACNoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BanksBindingSource, "A/C No", True))
        Me.ACNoTextEdit.Location = New System.Drawing.Point(87, 36)
        Me.ACNoTextEdit.Name = "ACNoTextEdit"
        Me.ACNoTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.ACNoTextEdit.StyleController = Me.DataLayoutControl1
        Me.ACNoTextEdit.TabIndex = 5
        '
        'IFSCCodeTextEdit
        '
        Me.IFSCCodeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BanksBindingSource, "IFSC Code", True))
        Me.IFSCCodeTextEdit.Location = New System.Drawing.Point(87, 60)
        Me.IFSCCodeTextEdit.Name = "IFSCCodeTextEdit"
        Me.IFSCCodeTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.IFSCCodeTextEdit.StyleController = Me.DataLayoutControl1
        Me.IFSCCodeTextEdit.TabIndex = 6
        '
        'BranchNameTextEdit
        '
        Me.BranchNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.BanksBindingSource, "Branch Name", True))
        Me.BranchNameTextEdit.Location = New System.Drawing.Point(87, 84)
        Me.BranchNameTextEdit.Name = "BranchNameTextEdit"
        Me.BranchNameTextEdit.Size = New System.Drawing.Size(215, 20)
        Me.BranchNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.BranchNameTextEdit.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForBankName, Me.ItemForACNo, Me.ItemForIFSCCode, Me.ItemForBranchName})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(314, 118)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'ItemForBankName
        '
        Me.ItemForBankName.Control = Me.BankNameTextEdit
        Me.ItemForBankName.Location = New System.Drawing.Point(0, 0)
        Me.ItemForBankName.Name = "ItemForBankName"
        Me.ItemForBankName.Size = New System.Drawing.Size(294, 24)
        Me.ItemForBankName.Text = "Bank Name"
        Me.ItemForBankName.TextSize = New System.Drawing.Size(72, 13)
        '
        'ItemForACNo
        '
        Me.ItemForACNo.Control = Me.ACNoTextEdit
        Me.ItemForACNo.Location = New System.Drawing.Point(0, 24)
        Me.ItemForACNo.Name = "ItemForACNo"
        Me.ItemForACNo.Size = New System.Drawing.Size(294, 24)
        Me.ItemForACNo.Text = "A/C No"
        Me.ItemForACNo.TextSize = New System.Drawing.Size(72, 13)
        '
        'ItemForIFSCCode
        '
        Me.ItemForIFSCCode.Control = Me.IFSCCodeTextEdit
        Me.ItemForIFSCCode.Location = New System.Drawing.Point(0, 48)
        Me.ItemForIFSCCode.Name = "ItemForIFSCCode"
        Me.ItemForIFSCCode.Size = New System.Drawing.Size(294, 24)
        Me.ItemForIFSCCode.Text = "IFSC Code"
        Me.ItemForIFSCCode.TextSize = New System.Drawing.Size(72, 13)
        '
        'ItemForBranchName
        '
        Me.ItemForBranchName.Control = Me.BranchNameTextEdit
        Me.ItemForBranchName.Location = New System.Drawing.Point(0, 72)
        Me.ItemForBranchName.Name = "ItemForBranchName"
        Me.ItemForBranchName.Size = New System.Drawing.Size(294, 26)
        Me.ItemForBranchName.Text = "Branch Name"
        Me.ItemForBranchName.TextSize = New System.Drawing.Size(72, 13)
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(245, 121)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(57, 22)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "Save"
        '
        'BanksTableAdapter
        '
        Me.BanksTableAdapter.ClearBeforeFill = True
        '
        'Bank_Add_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 152)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "Bank_Add_New"
        Me.Text = "Bank_Add_New"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.BankNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BanksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ACNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IFSCCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForBankName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForACNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForIFSCCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForBranchName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BanksBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MitaTixDataSet As MitaTix.MitaTixDataSet
    Friend WithEvents BanksTableAdapter As MitaTix.MitaTixDataSetTableAdapters.BanksTableAdapter
    Friend WithEvents BankNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ACNoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IFSCCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BranchNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemForBankName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForACNo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForIFSCCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForBranchName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
End Class
