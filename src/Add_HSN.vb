''' <summary>
''' Form that opens a new HSN row on load, saves it on button click, and fills SGST and CGST with
''' half the IGST.
''' </summary>
Public Class Add_HSN
    Private Sub Add_HSN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.HSNBindingSource.AddNew()

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Me.Validate()
            ' EndEdit commits the pending row before Update writes it to the database.
            Me.HSNBindingSource.EndEdit()
            Me.HSNTableAdapter.Update(Me.MitaTixDataSet.HSN)
            Me.Close()
        Catch ex As Exception

            ErrorMessage(ex)

        End Try
    End Sub

    Private Sub IGSTTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles IGSTTextEdit.EditValueChanged
        Try
            ' Text is converted to a number, so "18" gives 9; non-numeric text throws and leaves
            ' both fields unchanged.
            SGSTTextEdit.Text = Me.IGSTTextEdit.Text / 2
            CGSTTextEdit.Text = Me.IGSTTextEdit.Text / 2
        Catch ex As Exception

        End Try
    End Sub
End Class
