<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Email_Manager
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
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SeparatorControl1 = New DevExpress.XtraEditors.SeparatorControl()
        Me.FromTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CompanyBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MitaTixDataSet = New MitaTix.MitaTixDataSet()
        Me.EmailPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailDisplayNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailHostTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForFrom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEmailPassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEmailDisplayName = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForEmailHost = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CompanyTableAdapter = New MitaTix.MitaTixDataSetTableAdapters.CompanyTableAdapter()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailDisplayNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailHostTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEmailPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEmailDisplayName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForEmailHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.DataLayoutControl1.Controls.Add(Me.SeparatorControl1)
        Me.DataLayoutControl1.Controls.Add(Me.FromTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EmailPasswordTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EmailDisplayNameTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.EmailHostTextEdit)
        Me.DataLayoutControl1.DataSource = Me.CompanyBindingSource
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(304, 185)
        Me.DataLayoutControl1.TabIndex = 0
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(217, 151)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 22)
        Me.SimpleButton1.StyleController = Me.DataLayoutControl1
        Me.SimpleButton1.TabIndex = 9
        Me.SimpleButton1.Text = "Save"
        '
        'SeparatorControl1
        '
        Me.SeparatorControl1.Location = New System.Drawing.Point(160, 13)
        Me.SeparatorControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.SeparatorControl1.Name = "SeparatorControl1"
        Me.SeparatorControl1.Padding = New System.Windows.Forms.Padding(6)
        Me.SeparatorControl1.Size = New System.Drawing.Size(131, 20)
        Me.SeparatorControl1.TabIndex = 8
        '
        'FromTextEdit
        '
        Me.FromTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CompanyBindingSource, "From", True))
        Me.FromTextEdit.Location = New System.Drawing.Point(108, 55)
        Me.FromTextEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.FromTextEdit.Name = "FromTextEdit"
        Me.FromTextEdit.Size = New System.Drawing.Size(184, 20)
        Me.FromTextEdit.StyleController = Me.DataLayoutControl1
        Me.FromTextEdit.TabIndex = 4
        '
        'CompanyBindingSource
        '
        Me.CompanyBindingSource.DataMember = "Company"
        Me.CompanyBindingSource.DataSource = Me.MitaTixDataSet
        '
        'MitaTixDataSet
        '
        Me.MitaTixDataSet.DataSetName = "MitaTixDataSet"
        Me.MitaTixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EmailPasswordTextEdit
        '
        Me.EmailPasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CompanyBindingSource, "EmailPassword", True))
        Me.EmailPasswordTextEdit.Location = New System.Drawing.Point(108, 79)
        Me.EmailPasswordTextEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.EmailPasswordTextEdit.Name = "EmailPasswordTextEdit"
        Me.EmailPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.EmailPasswordTextEdit.Size = New System.Drawing.Size(184, 20)
        Me.EmailPasswordTextEdit.StyleController = Me.DataLayoutControl1
        Me.EmailPasswordTextEdit.TabIndex = 5
        '
        'EmailDisplayNameTextEdit
        '
        Me.EmailDisplayNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CompanyBindingSource, "EmailDisplayName", True))
        Me.EmailDisplayNameTextEdit.Location = New System.Drawing.Point(108, 103)
        Me.EmailDisplayNameTextEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.EmailDisplayNameTextEdit.Name = "EmailDisplayNameTextEdit"
        Me.EmailDisplayNameTextEdit.Size = New System.Drawing.Size(184, 20)
        Me.EmailDisplayNameTextEdit.StyleController = Me.DataLayoutControl1
        Me.EmailDisplayNameTextEdit.TabIndex = 6
        '
        'EmailHostTextEdit
        '
        Me.EmailHostTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.CompanyBindingSource, "EmailHost", True))
        Me.EmailHostTextEdit.Location = New System.Drawing.Point(108, 127)
        Me.EmailHostTextEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.EmailHostTextEdit.Name = "EmailHostTextEdit"
        Me.EmailHostTextEdit.Size = New System.Drawing.Size(184, 20)
        Me.EmailHostTextEdit.StyleController = Me.DataLayoutControl1
        Me.EmailHostTextEdit.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(304, 185)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForFrom, Me.ItemForEmailPassword, Me.ItemForEmailDisplayName, Me.ItemForEmailHost, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "autoGeneratedGroup0"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(284, 165)
        '
        'ItemForFrom
        '
        Me.ItemForFrom.Control = Me.FromTextEdit
        Me.ItemForFrom.Location = New System.Drawing.Point(0, 43)
        Me.ItemForFrom.Name = "ItemForFrom"
        Me.ItemForFrom.Size = New System.Drawing.Size(284, 24)
        Me.ItemForFrom.Text = "From"
        Me.ItemForFrom.TextSize = New System.Drawing.Size(91, 13)
        '
        'ItemForEmailPassword
        '
        Me.ItemForEmailPassword.Control = Me.EmailPasswordTextEdit
        Me.ItemForEmailPassword.Location = New System.Drawing.Point(0, 67)
        Me.ItemForEmailPassword.Name = "ItemForEmailPassword"
        Me.ItemForEmailPassword.Size = New System.Drawing.Size(284, 24)
        Me.ItemForEmailPassword.Text = "Email Password"
        Me.ItemForEmailPassword.TextSize = New System.Drawing.Size(91, 13)
        '
        'ItemForEmailDisplayName
        '
        Me.ItemForEmailDisplayName.Control = Me.EmailDisplayNameTextEdit
        Me.ItemForEmailDisplayName.Location = New System.Drawing.Point(0, 91)
        Me.ItemForEmailDisplayName.Name = "ItemForEmailDisplayName"
        Me.ItemForEmailDisplayName.Size = New System.Drawing.Size(284, 24)
        Me.ItemForEmailDisplayName.Text = "Email Display Name"
        Me.ItemForEmailDisplayName.TextSize = New System.Drawing.Size(91, 13)
        '
        'ItemForEmailHost
        '
        Me.ItemForEmailHost.Control = Me.EmailHostTextEdit
        Me.ItemForEmailHost.Location = New System.Drawing.Point(0, 115)
        Me.ItemForEmailHost.Name = "ItemForEmailHost"
        Me.ItemForEmailHost.Size = New System.Drawing.Size(284, 24)
        Me.ItemForEmailHost.Text = "Email Host"
        Me.ItemForEmailHost.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LayoutControlItem1.Control = Me.SeparatorControl1
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 20)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(284, 43)
        Me.LayoutControlItem1.Text = "Set your company email host."
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SimpleButton1
        Me.LayoutControlItem2.Location = New System.Drawing.Point(205, 139)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(79, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(205, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CompanyTableAdapter
        '
        Me.CompanyTableAdapter.ClearBeforeFill = True
        '
        'Email_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 185)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Email_Manager"
        Me.Text = "Email_Manager"
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.SeparatorControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailDisplayNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailHostTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEmailPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEmailDisplayName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForEmailHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MitaTixDataSet As MitaTix.MitaTixDataSet
    Friend WithEvents CompanyBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CompanyTableAdapter As MitaTix.MitaTixDataSetTableAdapters.CompanyTableAdapter
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents FromTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailPasswordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailDisplayNameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailHostTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForFrom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForEmailPassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForEmailDisplayName As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForEmailHost As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
