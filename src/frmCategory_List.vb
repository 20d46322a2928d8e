' Lists expense categories in a grid that shows each category name once. The grid is rebuilt when
' the form is shown and after each add, edit or delete dialog is opened. The edit and delete
' buttons pass the focused row's name to the dialog through a shared module value before opening
' it.
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmCategory_List
    Public Sub dublicate()
        GlobalModule.WaitStart()
        TblExpensesCategoryxoxoTableAdapter.Fill(Me.DatasetExtra.tblExpensesCategoryxoxo, _CompanyCode)
        ' Keys are the category names. A repeated name makes Add throw, and the empty Catch skips
        ' it, so the names A, B, A give two keys.
        Dim collectionDistinct As New Dictionary(Of String, String)()
        For i = 0 To Me.GridView1.DataRowCount - 1
            Try
                collectionDistinct.Add(CStr(GridView1.GetRowCellValue(i, colCategoryName)), "")
            Catch ex As Exception

            End Try
        Next

        ' Multi-select must be on before SelectAll so that DeleteSelectedRows removes every row,
        ' not just the focused one.
        GridView1.OptionsSelection.MultiSelect = True
        GridView1.SelectAll()
        GridView1.DeleteSelectedRows()
        GridView1.OptionsBehavior.Editable = True
        GridView1.OptionsView.NewItemRowPosition = NewItemRowPosition.Bottom
        GridView1.OptionsBehavior.EditingMode = GridEditingMode.Inplace
        For Each kvp As KeyValuePair(Of String, String) In collectionDistinct
            ' Each added row takes focus, so SetFocusedRowCellValue writes the name into the row
            ' just added.
            GridView1.AddNewRow()
            GridView1.SetFocusedRowCellValue(colCategoryName, kvp.Key)
        Next
        GridMajorProperty(GridView1, True, GridDesign.Simple, True)
        GlobalModule.WaitStop()
    End Sub
    Private Sub frmCategory_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        MitaTix.GlobalModule.Child(New MitaTix.frmNew_Category(Mode.NewRow), False)
        dublicate()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        MitaTix.GlobalModule.EditRecordInvoiceID = CStr(GridView1.GetFocusedRowCellValue(colCategoryName))
        MitaTix.GlobalModule.Child(New MitaTix.frmNew_Category(Mode.EditRow), False)
        dublicate()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        MitaTix.GlobalModule.EditRecordInvoiceID = CStr(GridView1.GetFocusedRowCellValue(colCategoryName))
        MitaTix.GlobalModule.Child(New MitaTix.frmNew_Category(Mode.DeleteRow), False)
        dublicate()
    End Sub
    Private Sub frmCategory_List_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        dublicate()
    End Sub

End Class
