''' <summary>
''' Edits the current company's Variant_Type rows: load fills the dataset filtered by _CompanyCode,
''' the add, edit and delete buttons change rows in memory, and SimpleButton4 writes them to the
''' database, then closes.
''' </summary>
Public Class frmVariant

    Private Sub frmVariant_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Variant_TypeTableAdapter.Fill(Me.MitaTixDataSet.Variant_Type, _CompanyCode)
        GridMajorProperty(GridView1, True, GridDesign.Simple, False)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Try
            ' Validate and EndEdit commit any cell still being edited so that Update includes it.
            Validate()
            Me.VariantTypeBindingSource.EndEdit()
            Me.Variant_TypeTableAdapter.Update(Me.MitaTixDataSet.Variant_Type)
            Me.Close()
        Catch ex As Exception
            ' The form stays open on failure, so edits survive for a retry.
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AddNewRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        EditRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Deleted rows stay in the dataset until SimpleButton4 saves.
        GridView1.DeleteSelectedRows()
    End Sub
End Class
