Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Public Class Add_Users
    Private Sub Add_Users_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Loads every Login row into the dataset table shared by the grid and binding source, and
        ' the later Update calls write changes back from this same table.
        Me.LoginTableAdapter.Fill(Me.MitaTixDataSet.Login)
        GridMajorProperty(GridView1, True, GridDesign.Simple, True)
        GridView1.OptionsFind.AlwaysVisible = False
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        AddNewRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        EditRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' String.Equals on the focused row's role is case-sensitive, so a null, DBNull or
        ' differently cased role is not treated as Admin and goes on to deletion.
        If "Admin".Equals(GridView1.GetFocusedRowCellValue(colRoleMode)) Then
            Msg("You can't delete admin priviladge")
        Else
            ' Removing rows raises RowDeleted, which saves the deletion to the database.
            GridView1.DeleteSelectedRows()
        End If
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        Close()
    End Sub

    Private Sub GridView1_RowDeleted(sender As Object, e As RowDeletedEventArgs) Handles GridView1.RowDeleted
        Try
            ' Validate and EndEdit commit any pending edit into the table first, so Update sends
            ' the latest values, and a database failure is reported rather than thrown.
            Validate()
            Me.LoginBindingSource.EndEdit()
            Me.LoginTableAdapter.Update(Me.MitaTixDataSet.Login)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub GridView1_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView1.RowUpdated
        Try
            ' This uses the same save steps as RowDeleted and runs after each edited or added row
            ' is committed in the grid.
            Validate()
            Me.LoginBindingSource.EndEdit()
            Me.LoginTableAdapter.Update(Me.MitaTixDataSet.Login)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
