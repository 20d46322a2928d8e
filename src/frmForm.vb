' Lets the user maintain tblOffer rows for _CompanyCode in a grid, where additions, edits and
' deletions reach the database only when the save button runs the adapter update.
Imports MitaTix.GlobalModule

Public Class frmForm

    Private Sub frmForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TblOfferTableAdapter.Fill(Me.MitaTixDataSet.tblOffer, _CompanyCode)
        GridMajorProperty(GridView1, True, GridDesign.Simple, True)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AddNewRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        EditRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Validate()
            ' Commits the row still being edited so that the update below includes it.
            TblOfferBindingSource.EndEdit()
            TblOfferTableAdapter.Update(Me.MitaTixDataSet.tblOffer)
            ' Closing happens only after a successful update; on failure the form stays open and
            ' shows the error.
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)

        End Try
    End Sub
End Class
