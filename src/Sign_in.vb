Imports Newtonsoft.Json

''' <summary>
''' The sign-in card Startup shows in a FlyoutDialog. A matching user name and password set the
''' session values the rest of the program reads (_UserName is Login.id, as AllowUserForCompany
''' stores it) and close the dialog with Yes; anything else is refused with a message.
''' </summary>
Public Class Sign_in
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Me.LoginTableAdapter.Fill(Me.MitaTixDataSet.Login)
            Dim user = (From l As DataRow In Me.MitaTixDataSet.Login.Rows
                        Where l("UserName").ToString = TextEdit1.Text And l("UserPassword").ToString = TextEdit2.Text).FirstOrDefault
            If user Is Nothing Then
                Msg("W:The user name or the password is wrong.")
                TextEdit2.Text = ""
                Exit Sub
            End If
            _UserName = CInt(user("id"))
            ' Missing or unreadable Json allows every action, as frmAllowedAction reads it.
            Try
                _globalloginJson = If(JsonConvert.DeserializeObject(Of Login_Json)(user("Json").ToString), New Login_Json)
            Catch ex As Exception
                _globalloginJson = New Login_Json
            End Try
            Dim dc As New DataClasses1DataContext
            _availablecompany.Clear()
            For Each i In (From a In dc.AllowUserForCompanies Where a.UserName = _UserName Select a).ToList
                _availablecompany.Add(i.Company)
            Next
            FindForm.DialogResult = DialogResult.Yes
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        FindForm.DialogResult = DialogResult.Cancel
    End Sub
End Class
