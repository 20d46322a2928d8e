''' <summary>
''' Shows the current company's product types in a grid and saves changes back to the database.
''' Loading fills the dataset's Product_Type table through its table adapter. Each grid row update
''' or deletion then commits the pending edit, sends the table back through the same adapter and
''' closes the form. Buttons delete, edit or add rows, or open the brand form for the selected row.
''' </summary>
Public Class frmProductType
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click

        ' Each deletion raises RowDeleted, which saves the table.
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        EditRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        AddNewRow(GridView1, 300)
    End Sub

    Private Sub frmProductType_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridMajorProperty(GridView1)
        ' Only rows for _CompanyCode are loaded, so only those rows can be written back.
        Me.Product_TypeTableAdapter.Fill(Me.MitaTixDataSet.Product_Type, _CompanyCode)

    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If CheckRow(GridView1) Then
            ' Runs only when CheckRow passes; the selected row's colid value goes to the brand
            ' form's constructor.
            Call Child(New frmAddBrands(GetRowValue(GridView1, colid)), False)
        End If
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As DevExpress.Data.RowDeletedEventArgs) Handles GridView1.RowDeleted
        Try
            ' Validate and EndEdit commit the pending edit to the table before Update sends it. If
            ' any step throws, Close is skipped and the form stays open.
            Validate()
            ProductTypeBindingSource.EndEdit()
            Product_TypeTableAdapter.Update(MitaTixDataSet.Product_Type)
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Try
            ' Same commit-then-save sequence as after a deletion.
            Validate()
            ProductTypeBindingSource.EndEdit()
            Product_TypeTableAdapter.Update(MitaTixDataSet.Product_Type)
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        Me.Close()
    End Sub
End Class
