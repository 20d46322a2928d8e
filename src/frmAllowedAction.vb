''' <summary>
''' Lets a user pick a login row and edit its Expenses and Receipt rights, which are stored as a
''' JSON string in that row's Json column. Choosing a user moves the binding source to that row and
''' loads its flags into the checklist. The button writes the checklist back as JSON, commits and
''' saves the Login table, then closes the form.
''' </summary>
Public Class frmAllowedAction
    Private Sub frmAllowedAction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoginTableAdapter.Fill(MitaTixDataSet.Login)
        LookUpEdit1.ItemIndex = 0
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Dim J As New Login_Json
            ' Items are matched by index: item 0 is Expenses and item 1 is Receipt, the same order
            ' used when loading.
            J.Expenses = CheckedListBoxControl1.Items(0).CheckState
            J.Receipt = CheckedListBoxControl1.Items(1).CheckState
            SetCurrentRowValueViaBinding(LoginBindingSource, "Json", Newtonsoft.Json.JsonConvert.SerializeObject(J))
            ' EndEdit commits the pending value to the DataTable so that Update sees the new Json.
            LoginBindingSource.EndEdit()
            LoginTableAdapter.Update(MitaTixDataSet.Login)
        Catch ex As Exception
            ErrorMessage(ex)
        Finally

        End Try
        ' Close runs whether or not the save succeeded, so after an error the edits are gone.
        Me.Close()
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        ' The rights shown, and saved by SimpleButton1, are those of the current row: the chosen user's.
        LoginBindingSource.Position = LoginBindingSource.Find("id", LookUpEdit1.EditValue)
        Try
            ' A read or parse failure, or a Nothing result that breaks the next line, lands in the
            ' Catch.
            Dim J As Login_Json = Newtonsoft.Json.JsonConvert.DeserializeObject(Of Login_Json)(GetCurrentRowValueViaBinding(LoginBindingSource, "Json"))
            CheckedListBoxControl1.Items(0).CheckState = J.Expenses
            CheckedListBoxControl1.Items(1).CheckState = J.Receipt
        Catch ex As Exception
            ' A row without readable Json shows both rights at state 1.
            CheckedListBoxControl1.Items(0).CheckState = 1
            CheckedListBoxControl1.Items(1).CheckState = 1
        End Try

    End Sub
End Class
