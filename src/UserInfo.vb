''' <summary>
''' The card the header's user button shows: the signed-in user and the selected company.
''' </summary>
Public Class UserInfo
    Private Sub UserInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoginTableAdapter.Fill(MitaTixDataSet.Login)
            Dim user = (From l As DataRow In MitaTixDataSet.Login.Rows Where CInt(l("id")) = _UserName).FirstOrDefault
            If user IsNot Nothing Then LabelControl1.Text = user("UserName").ToString
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        LabelControl2.Text = _CompayName
        LabelControl3.Text = _CompanyState
        LabelControl4.Text = _CompanyGSTTin
    End Sub
End Class
