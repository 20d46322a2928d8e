''' <summary>
''' Creates a company and allows it for the signed-in user (an AllowUserForCompany row, as
''' frmAllowedCompany writes them), so that Select_Company lists it. Callers open it with
''' Mode.NewRow; it closes with Yes once the company is saved.
''' </summary>
Public Class NewCompany
    Public Sub New(ByVal mode As Mode)

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub NewCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dc As New DataClasses1DataContext
        For Each i In (From s In dc.Stbltates)
            StateComboBoxEdit.Properties.Items.Add(i.State)
        Next
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If NameTextEdit.Text.Trim = "" Or StateComboBoxEdit.Text = "" Then
            Msg("W:Enter the company name and choose its state.")
            Exit Sub
        End If
        Try
            Dim row As DataRow = MitaTixDataSet.Company.NewRow
            row("CompanyName") = NameTextEdit.Text.Trim
            row("CompanyAddress") = AddressMemoEdit.Text
            row("Company GST-Tin") = GSTTextEdit.Text
            row("Pan No") = PanTextEdit.Text
            row("CompanyState") = StateComboBoxEdit.Text
            row("Phone") = PhoneTextEdit.Text
            row("date") = Today
            row("Send Invoice Copy To Me") = False
            row("Invoice Length") = CInt(Val(LengthTextEdit.Text))
            row("New Sale Prefix") = SalePrefixTextEdit.Text
            row("New Sale Last") = 0
            row("New Receipt Prefix") = ReceiptPrefixTextEdit.Text
            row("New Receipt Last") = 0
            row("New Expense Prefix") = ExpensePrefixTextEdit.Text
            row("New Expense Last") = 0
            MitaTixDataSet.Company.Rows.Add(row)
            CompanyTableAdapter.Update(MitaTixDataSet.Company)

            ' Update has read the new id back into the row.
            Dim allow As DataRow = DatasetExtra.AllowUserForCompany.NewRow
            allow("UserName") = _UserName
            allow("Company") = row("id")
            DatasetExtra.AllowUserForCompany.Rows.Add(allow)
            AllowUserForCompanyTableAdapter.Update(DatasetExtra.AllowUserForCompany)
            _availablecompany.Add(row("id"))
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
