''' <summary>
''' Expense category rows for one record are loaded into a grid, where the user can add, edit or
''' delete them; saving stamps every row with the text box's name and the company code, then writes
''' the table through the adapter. The constructor picks the behaviour by mode: edit fills rows by
''' EditRecordInvoiceID and _CompanyCode, while single-insert fills the same rows, deletes them all
''' and saves at once.
''' </summary>
Public Class frmNew_Category

    Private Sub frmNew_Category_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call GridMajorProperty(GridView1, True, GridDesign.Simple, True)


    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click


        ' Nothing is written and the form stays open unless validation passes.
        If DxValidationProvider1.Validate = True Then


            ' Every row gets the same name, so one entry overrides what the rows held.
            For i As Integer = 0 To (GridView1.DataRowCount - 1)
                GridView1.SetRowCellValue(i, colCategoryName, TextEdit1.Text)
                GridView1.SetRowCellValue(i, colCompanyCode, _CompanyCode)
            Next


            Try

                ' Commits the pending edit on the current row so Update includes it.
                TblExpensesCategoryxoxoBindingSource.EndEdit()
                Me.TblExpensesCategoryxoxoTableAdapter.Update(DatasetExtra.tblExpensesCategoryxoxo)
                Me.Close()


            Catch ex As Exception
                Call ErrorMessage(ex)
            End Try
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Call AddNewRow(GridView1, 200)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Call EditRow(GridView1, 200)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        GridView1.DeleteSelectedRows()
    End Sub

    Sub New(ByVal mode As Mode)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Select Case mode
            Case Mode.EditMode
                Me.TblExpensesCategoryxoxoTableAdapter.FillBy(Me.DatasetExtra.tblExpensesCategoryxoxo, EditRecordInvoiceID, _CompanyCode)
            Case Mode.AddNewMode
            Case Mode.DeleteMode
            Case Mode.SingleInsertMode

                Me.TblExpensesCategoryxoxoTableAdapter.FillBy(Me.DatasetExtra.tblExpensesCategoryxoxo, EditRecordInvoiceID, _CompanyCode)

                ' Runs from the last row down so deletions don't shift indices still to visit.
                For i As Integer = (GridView1.DataRowCount - 1) To 0 Step -1
                    GridView1.DeleteRow(i)
                Next
                SimpleButton1.PerformClick()


            Case Mode.SearchMode
        End Select


    End Sub

    Private Sub frmNew_Category_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextEdit1.Text = CStr(GridView1.GetRowCellValue(0, colCategoryName))
    End Sub
End Class
