' Shows the current company's categories in GridView1 and lets the user add, edit or delete them.
' Adding and editing both go through frmAddCategory via Child, and then all three tables are
' reloaded. Editing passes the chosen row through the shared EditRecordID, which is set before the
' child form is built.
Imports DevExpress.XtraEditors

Public Class frmGroup_Category

    Private Sub frmGroup_Category_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridMajorProperty(GridView1, False, GridDesign.Simple, True)
        GridView1.OptionsView.ShowColumnHeaders = False
        GridView1.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        GridView1.OptionsFind.AlwaysVisible = False

        ' Each table is filled for _CompanyCode only, so rows of other companies never reach the
        ' grid.
        Sub_CategoryTableAdapter.Fill(DatasetExtra.Sub_Category, _CompanyCode)
        Master_CategoryTableAdapter.Fill(DatasetExtra.Master_Category, _CompanyCode)
        ExpensesOfCategoryTableAdapter.Fill(DatasetExtra.ExpensesOfCategory, _CompanyCode)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Child(New frmAddCategory(Mode.NewRow), False)
        Sub_CategoryTableAdapter.Fill(DatasetExtra.Sub_Category, _CompanyCode)
        Master_CategoryTableAdapter.Fill(DatasetExtra.Master_Category, _CompanyCode)
        ExpensesOfCategoryTableAdapter.Fill(DatasetExtra.ExpensesOfCategory, _CompanyCode)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        If CheckRow(GridView1) Then
            EditRecordID = GetRowValue(GridView1, colid)
            Child(New frmAddCategory(Mode.EditRow), False)
            ' The reload only runs when CheckRow accepts GridView1, so the grid picks up whatever
            ' frmAddCategory saved.
            Sub_CategoryTableAdapter.Fill(DatasetExtra.Sub_Category, _CompanyCode)
            Master_CategoryTableAdapter.Fill(DatasetExtra.Master_Category, _CompanyCode)
            ExpensesOfCategoryTableAdapter.Fill(DatasetExtra.ExpensesOfCategory, _CompanyCode)
        End If
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' EndEdit commits pending binding edits, then Update writes only the ExpensesOfCategory
        ' deletions to the database.
        GridView1.DeleteSelectedRows()
        Me.Validate()
        ExpensesOfCategoryBindingSource.EndEdit()
        ExpensesOfCategoryTableAdapter.Update(DatasetExtra.ExpensesOfCategory)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Close()
    End Sub
End Class
