''' <summary>
''' Lists the current company's item groups in a grid where rows are added, edited and deleted in
''' the dataset only, and the save button writes those changes back before closing.
''' </summary>
Public Class frmItemGroup

    Private Sub frmItemGroup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Item_GroupTableAdapter.Fill(MitaTixDataSet.Item_Group, _CompanyCode)
        GridMajorProperty(Me.GridView1)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AddNewRow(GridView1, 250)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        EditRow(GridView1, 250)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Deleted rows are only marked in the dataset; the database changes when SimpleButton4
        ' saves.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            Me.Validate()
            ' Commits the current row's pending edit so Update sends it; if anything throws, the
            ' form stays open.
            Me.ItemGroupBindingSource.EndEdit()
            Me.Item_GroupTableAdapter.Update(Me.MitaTixDataSet.Item_Group)
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
