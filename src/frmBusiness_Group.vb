' Grid editor for the current company's business groups; changes stay in the dataset until the
' save button writes them back.
Imports DevExpress.XtraGrid.Views.Base
Public Class frmBusiness_Group
    Private Sub frmBusiness_Group_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridMajorProperty(GridView1, True, GridDesign.Simple, True)
        ' Loads only the rows for _CompanyCode.
        Me.TblBusinessGroupTableAdapter.Fill(Me.MitaTixDataSet.tblBusinessGroup, _CompanyCode)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AddNewRow(GridView1, 100)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        EditRow(GridView1, 100)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Deletion only marks the rows in the dataset; nothing is removed from the database until
        ' save.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            ' Validate and EndEdit commit a cell still being edited so Update sees it; on an error
            ' the form stays open.
            Me.Validate()
            Me.TblBusinessGroupBindingSource.EndEdit()
            Me.TblBusinessGroupTableAdapter.Update(Me.MitaTixDataSet.tblBusinessGroup)
            Me.Close()
        Catch ex As Exception

            ErrorMessage(ex)
        End Try
    End Sub
End Class
