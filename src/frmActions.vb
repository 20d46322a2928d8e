Imports System.ComponentModel
Imports System.IO
Imports NPOI.XSSF.UserModel

''' <summary>
''' Writes the GSTR-3B workbook to the path frmGSTR_3_B asked for: one sheet with the outward
''' supplies and one with the purchases it loaded. Then offers to open the file or its folder.
''' </summary>
Public Class frmActions
    Dim SavedPath As String

    Sub New(ByVal savedPath As String)
        Me.SavedPath = savedPath
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LabelControl1.Text = savedPath
    End Sub

    Private Sub frmActions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' frmGSTR_3_B stays open behind this dialog (it closes when this returns).
        Dim gstr = Application.OpenForms.OfType(Of frmGSTR_3_B)().LastOrDefault()
        If gstr Is Nothing OrElse SavedPath = "" Then Exit Sub
        Try
            Dim book As New XSSFWorkbook()
            For Each source In {New With {.Sheet = "3.1 Outward Supplies", .Data = CObj(gstr.db_sale_invoice), .Member = "Sale Invoice"},
                                New With {.Sheet = "4 Eligible ITC", .Data = CObj(gstr.db_purchase_Invoice), .Member = "Purchase Invoice"}}
                Dim rows As IList = ListBindingHelper.GetList(source.Data, source.Member)
                Dim props = ListBindingHelper.GetListItemProperties(rows)
                Dim sheet = book.CreateSheet(source.Sheet)
                Dim header = sheet.CreateRow(0)
                For c = 0 To props.Count - 1
                    header.CreateCell(c).SetCellValue(props(c).Name)
                Next
                For r = 0 To rows.Count - 1
                    Dim row = sheet.CreateRow(r + 1)
                    For c = 0 To props.Count - 1
                        Dim value = props(c).GetValue(rows(r))
                        If TypeOf value Is Double OrElse TypeOf value Is Decimal OrElse TypeOf value Is Integer Then row.CreateCell(c).SetCellValue(CDbl(value)) Else row.CreateCell(c).SetCellValue(Convert.ToString(value))
                    Next
                Next
            Next
            Using fs As New FileStream(SavedPath, FileMode.Create)
                book.Write(fs)
            End Using
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Process.Start(SavedPath)
        Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Process.Start(Path.GetDirectoryName(SavedPath))
        Close()
    End Sub
End Class
