''' <summary>
''' Loads the Item row selected by EditRecordID when the form opens, and lets a button confirm the
''' dialog.
''' </summary>
Public Class itemdetails
    Private Sub TextEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit3.EditValueChanged

    End Sub

    Private Sub itemdetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ItemTableAdapter.FillBy(MitaTixDataSet.Item, EditRecordID)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' If the form was shown with ShowDialog, setting DialogResult closes it and returns OK to
        ' the caller.
        Me.FindForm.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
