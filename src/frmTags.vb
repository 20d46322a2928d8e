''' <summary>
''' Loads the current company's tags into a grid, lets rows be added, edited or deleted there, and
''' writes them back to the database only on save.
''' </summary>
Public Class frmTags
    Private Sub frmTags_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridMajorProperty(GridView1, True, GridDesign.Simple, False)
        Me.TagTableAdapter.Fill(Me.MitaTixDataSet.Tag, _CompanyCode)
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
            ' Pending cell and row edits are committed into the dataset first, so Update sees
            ' them.
            Me.Validate()
            Me.TagBindingSource.EndEdit()
            Me.TagTableAdapter.Update(Me.MitaTixDataSet.Tag)
            ' Reached only if Update succeeds; otherwise the form stays open with the edits kept.
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub


End Class
