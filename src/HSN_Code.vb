''' <summary>
''' Shows the HSN table in a grid and writes each edited row back to the database. Load fills the
''' dataset table that the grid displays. Row updates commit pending edits and push them through the
''' same table adapter. The add button calls Child with a new Add_HSN form and then refills the
''' table.
''' </summary>
Public Class HSN_Code

    Private Sub HSN_Code_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.HSNTableAdapter.Fill(Me.MitaTixDataSet.HSN)
        GridMajorProperty(GridView1, True, GridDesign.Advanced, True)

    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged

    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Try

            Me.Validate()
            ' Validate and EndEdit first move pending grid edits into the dataset, so the Update
            ' call below has them to send.
            Me.HSNBindingSource.EndEdit()
            Me.HSNTableAdapter.Update(Me.MitaTixDataSet.HSN)

            alert(Me, "HSN Updated", "HSN Code or details is updated")

        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub


    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Child(New Add_HSN, False)
        ' Reloads the table from the database, so the grid shows rows as currently stored.
        Me.HSNTableAdapter.Fill(Me.MitaTixDataSet.HSN)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
