' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (grid output): a grid view's printout, preview and exports: the rows it shows, as a table of its visible
' columns' display texts under their captions, on the printing engine (Printing.vb).

Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraGrid.Views.Grid

    Partial Public Class GridView

        Private Function Printout() As PrintingDocument
            Dim table = GetShownText()
            Return PrintingDocument.FromTable(Name, table(0), table.Skip(1).ToList())
        End Function

        Public Sub Print()
            Printout().Print()
        End Sub

        Public Sub ShowPrintPreview()
            Printout().ShowPreview(False)
        End Sub

        Public Sub ShowRibbonPrintPreview()
            ShowPrintPreview()
        End Sub

        Public Sub ExportToCsv(filePath As String)
            Printout().ExportToDelimited(filePath, ",")
        End Sub

        Public Sub ExportToHtml(filePath As String)
            Printout().ExportToHtml(filePath)
        End Sub

        Public Sub ExportToPdf(filePath As String)
            Using fs = IO.File.Create(filePath)
                Printout().ExportToPdf(fs)
            End Using
        End Sub

        Public Sub ExportToText(filePath As String)
            Printout().ExportToDelimited(filePath, vbTab)
        End Sub
    End Class

End Namespace
