<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCompany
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.AddressMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.GSTTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.StateComboBoxEdit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.PhoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.SalePrefixTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.ReceiptPrefixTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.ExpensePrefixTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LengthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.MitaTixDataSet = New MitaTix.MitaTixDataSet()
        Me.CompanyTableAdapter = New MitaTix.MitaTixDataSetTableAdapters.CompanyTableAdapter()
        Me.DatasetExtra = New MitaTix.DatasetExtra()
        Me.AllowUserForCompanyTableAdapter = New MitaTix.DatasetExtraTableAdapters.AllowUserForCompanyTableAdapter()
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GSTTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StateComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SalePrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptPrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpensePrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatasetExtra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Size = New System.Drawing.Size(143, 28)
        Me.LabelControl1.Text = "New Company"
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 59)
        Me.LabelControl2.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl2.Text = "Company Name"
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.TabIndex = 1
        '
        'NameTextEdit
        '
        Me.NameTextEdit.Location = New System.Drawing.Point(150, 56)
        Me.NameTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.NameTextEdit.Name = "NameTextEdit"
        Me.NameTextEdit.TabIndex = 2
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 89)
        Me.LabelControl3.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl3.Text = "Address"
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.TabIndex = 3
        '
        'AddressMemoEdit
        '
        Me.AddressMemoEdit.Location = New System.Drawing.Point(150, 86)
        Me.AddressMemoEdit.Size = New System.Drawing.Size(250, 56)
        Me.AddressMemoEdit.Name = "AddressMemoEdit"
        Me.AddressMemoEdit.TabIndex = 4
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 155)
        Me.LabelControl4.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl4.Text = "GST-Tin"
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.TabIndex = 5
        '
        'GSTTextEdit
        '
        Me.GSTTextEdit.Location = New System.Drawing.Point(150, 152)
        Me.GSTTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.GSTTextEdit.Name = "GSTTextEdit"
        Me.GSTTextEdit.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 185)
        Me.LabelControl5.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl5.Text = "PAN No"
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.TabIndex = 7
        '
        'PanTextEdit
        '
        Me.PanTextEdit.Location = New System.Drawing.Point(150, 182)
        Me.PanTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.PanTextEdit.Name = "PanTextEdit"
        Me.PanTextEdit.TabIndex = 8
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 215)
        Me.LabelControl6.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl6.Text = "State"
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.TabIndex = 9
        '
        'StateComboBoxEdit
        '
        Me.StateComboBoxEdit.Location = New System.Drawing.Point(150, 212)
        Me.StateComboBoxEdit.Size = New System.Drawing.Size(250, 20)
        Me.StateComboBoxEdit.Name = "StateComboBoxEdit"
        Me.StateComboBoxEdit.TabIndex = 10
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 245)
        Me.LabelControl7.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl7.Text = "Phone"
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.TabIndex = 11
        '
        'PhoneTextEdit
        '
        Me.PhoneTextEdit.Location = New System.Drawing.Point(150, 242)
        Me.PhoneTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.PhoneTextEdit.Name = "PhoneTextEdit"
        Me.PhoneTextEdit.TabIndex = 12
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 275)
        Me.LabelControl8.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl8.Text = "Sale Invoice Prefix"
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.TabIndex = 13
        '
        'SalePrefixTextEdit
        '
        Me.SalePrefixTextEdit.Location = New System.Drawing.Point(150, 272)
        Me.SalePrefixTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.SalePrefixTextEdit.Name = "SalePrefixTextEdit"
        Me.SalePrefixTextEdit.TabIndex = 14
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(12, 305)
        Me.LabelControl9.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl9.Text = "Receipt Prefix"
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.TabIndex = 15
        '
        'ReceiptPrefixTextEdit
        '
        Me.ReceiptPrefixTextEdit.Location = New System.Drawing.Point(150, 302)
        Me.ReceiptPrefixTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.ReceiptPrefixTextEdit.Name = "ReceiptPrefixTextEdit"
        Me.ReceiptPrefixTextEdit.TabIndex = 16
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(12, 335)
        Me.LabelControl10.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl10.Text = "Expense Prefix"
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.TabIndex = 17
        '
        'ExpensePrefixTextEdit
        '
        Me.ExpensePrefixTextEdit.Location = New System.Drawing.Point(150, 332)
        Me.ExpensePrefixTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.ExpensePrefixTextEdit.Name = "ExpensePrefixTextEdit"
        Me.ExpensePrefixTextEdit.TabIndex = 18
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(12, 365)
        Me.LabelControl11.Size = New System.Drawing.Size(120, 13)
        Me.LabelControl11.Text = "Invoice Number Length"
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.TabIndex = 19
        '
        'LengthTextEdit
        '
        Me.LengthTextEdit.Location = New System.Drawing.Point(150, 362)
        Me.LengthTextEdit.Size = New System.Drawing.Size(250, 20)
        Me.LengthTextEdit.Text = "4"
        Me.LengthTextEdit.Name = "LengthTextEdit"
        Me.LengthTextEdit.TabIndex = 20
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(244, 400)
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.Text = "Save"
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.TabIndex = 21
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(325, 400)
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.Text = "Cancel"
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.TabIndex = 22
        '
        'MitaTixDataSet
        '
        Me.MitaTixDataSet.DataSetName = "MitaTixDataSet"
        Me.MitaTixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CompanyTableAdapter
        '
        Me.CompanyTableAdapter.ClearBeforeFill = True
        '
        'DatasetExtra
        '
        Me.DatasetExtra.DataSetName = "DatasetExtra"
        Me.DatasetExtra.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AllowUserForCompanyTableAdapter
        '
        Me.AllowUserForCompanyTableAdapter.ClearBeforeFill = True
        '
        'NewCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(414, 436)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.LengthTextEdit)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.ExpensePrefixTextEdit)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.ReceiptPrefixTextEdit)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.SalePrefixTextEdit)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.PhoneTextEdit)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.StateComboBoxEdit)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanTextEdit)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.GSTTextEdit)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.AddressMemoEdit)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.NameTextEdit)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "NewCompany"
        Me.Text = "New Company"
        CType(Me.NameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GSTTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StateComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SalePrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptPrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpensePrefixTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MitaTixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatasetExtra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddressMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GSTTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StateComboBoxEdit As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PhoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SalePrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptPrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpensePrefixTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LengthTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MitaTixDataSet As MitaTix.MitaTixDataSet
    Friend WithEvents CompanyTableAdapter As MitaTix.MitaTixDataSetTableAdapters.CompanyTableAdapter
    Friend WithEvents DatasetExtra As MitaTix.DatasetExtra
    Friend WithEvents AllowUserForCompanyTableAdapter As MitaTix.DatasetExtraTableAdapters.AllowUserForCompanyTableAdapter
End Class
