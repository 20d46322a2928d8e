' A bank balance screen: a tile view lists bank balances, and focusing a tile reloads the ledger
' grid with that bank's entries. Export, QuickPrint and PrintShow all set the report's first query
' parameter to the focused tile's bank value and then run the same report. The filter methods work
' only on the ledger grid; only the date filter is remembered for Reapplay. Load, remove and
' Refreshdbms refill the tables for _CompanyCode and then call the focus handler directly, because
' a refill alone does not reload the ledger.
Imports DevExpress.XtraGrid.Columns

Public Class frmBank_Balance
    ''' <summary>
    ''' One report instance is shared by all output methods, so its parameter keeps whichever bank
    ''' was set last until the next call overwrites it.
    ''' </summary>
    Dim Report As New Bank_Ledger_Report

    ''' <summary>
    ''' The format is expected with a leading dot and is uppercased, so ".pdf" becomes ".PDF"; only
    ''' the four listed formats produce a file.
    ''' </summary>
    Sub Export(ByVal format As String)
        If CheckRow(TileView1) = True Then
            format = format.ToUpper()
            Report.SqlDataSource1.Queries(0).Parameters(0).Value = GetRowValue(TileView1, colbank)
            ' The focused row's id column is passed to SaveFile; an empty path means nothing is
            ' exported.
            Dim file As Object = SaveFile(format, GetRowValue(TileView1, colid))
            If file <> "" Then
                Try
                    WaitStart()
                    If format = ".PDF" Then
                        Report.ExportToPdf(file)
                    ElseIf format = ".JPG" Then
                        Report.ExportToImage(file)
                    ElseIf format = ".HTML" Then
                        Report.ExportToHtml(file)
                    ElseIf format = ".XLS" Then
                        Report.ExportToXls(file)
                    End If
                    ' Replace strips the dot for display, so ".XLS" shows as "XLS".
                    alert(Me.FindForm, format.Replace(".", "") & " Exported !", format.Replace(".", "").ToUpper() & " has been saved succesfully to the location.")
                    If Question("Do you want to Open location of just now saved " & format.Replace(".", "").ToUpper() & "?") = True Then
                        ' The folder is started, with the file name passed as its argument.
                        Process.Start(IO.Path.GetDirectoryName(file), IO.Path.GetFileName(file))
                    End If
                Catch ex As Exception
                    ErrorMessage(ex)
                End Try
            End If
        End If
    End Sub

    Sub QuickPrint()
        If CheckRow(TileView1) = True Then
            Report.SqlDataSource1.Queries(0).Parameters(0).Value = GetRowValue(TileView1, colbank)
            ' Using disposes the print tool once printing returns; the shared Report is kept for
            ' later calls.
            Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(Report)
                WaitStop() : pt.Print()
            End Using
        End If
    End Sub


    Sub PrintShow()
        If CheckRow(TileView1) = True Then
            Report.SqlDataSource1.Queries(0).Parameters(0).Value = GetRowValue(TileView1, colbank)
            Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(Report)
                WaitStop() : pt.ShowPreviewDialog()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' The dialog is kept as a field, so the dates picked last time are still there when it is
    ''' shown again.
    ''' </summary>
    Dim d As New DateBetween
    ''' <summary>
    ''' This stays empty until the first confirmed date filter, which is what Reapplay checks.
    ''' </summary>
    Dim LastQueryFilter As String = ""
    Sub FilterByDate()
        If DevExpress.XtraEditors.XtraDialog.Show(d, "Date Filter", MessageBoxButtons.OKCancel) = DialogResult.OK Then
            ' Both ends use >= and <=, so rows on either chosen date are included.
            AdvBandedGridView1.ActiveFilterString = String.Format("[date] >= #{0}# and [date] <= #{1}#", d.DateEdit1.DateTime, d.DateEdit2.DateTime)
            LastQueryFilter = String.Format("[date] >= #{0}# and [date] <= #{1}#", d.DateEdit1.DateTime, d.DateEdit2.DateTime)
        End If
    End Sub

    ''' <summary>
    ''' The value is placed inside quotes, and LastQueryFilter is left untouched, so Reapplay after
    ''' a type filter brings back the last date filter.
    ''' </summary>
    Sub FilterNormally(str As String)
        AdvBandedGridView1.ActiveFilterString = String.Format("[type] = '{0}'", str)
    End Sub


    Sub Reapplay()
        If LastQueryFilter = "" Then Msg("There're no recent filter history available!") : Exit Sub
        AdvBandedGridView1.ActiveFilterString = LastQueryFilter
    End Sub

    Sub Advanced()
        ' Opens the grid's filter editor with the date column preselected.
        AdvBandedGridView1.ShowFilterEditor(colDate)
    End Sub

    Sub Clear()
        AdvBandedGridView1.ActiveFilterString = ""
    End Sub



    ''' <summary>
    ''' Tiles whose GridColumn1 value contains "Credit" get an icon, bold text and a blue accent.
    ''' The eight leading spaces leave room for the left-aligned image. Any exception, such as a
    ''' null cell, is swallowed and the tile keeps its default look.
    ''' </summary>
    Private Sub TileView1_ItemCustomize(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemCustomizeEventArgs)
        Try
            If TileView1.GetRowCellValue(e.RowHandle, GridColumn1).ToString.Contains("Credit") = True Then
                ' The bitmap is read from a path relative to the working directory every time a
                ' tile is customized.
                e.Item.Elements(0).Image = New Bitmap("Images/bb.png")
                e.Item.Elements(0).Text = "        " & TileView1.GetRowCellDisplayText(e.RowHandle, colbank).ToString
                e.Item.Elements(0).ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
                e.Item.Elements(1).Appearance.Normal.ForeColor = Color.FromArgb(37, 119, 176)
                e.Item.Elements(1).Appearance.Normal.FontStyleDelta = FontStyle.Bold
                e.Item.Elements(2).Appearance.Normal.BackColor = Color.FromArgb(37, 119, 176)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TileView1_RowCountChanged(sender As Object, e As EventArgs)
        Startup.CountChanged(TileView1.DataRowCount)
    End Sub

    ''' <summary>
    ''' Reads the first summary item of the column; the return type is left as Object.
    ''' </summary>
    Function GetTotal(col As GridColumn)
        Return col.Summary(0).SummaryValue
    End Function

    Sub adjust()
        If CheckRow(TileView1) Then
            ' The ledger form opens in "Adjust" mode for the focused bank. The refresh runs after
            ' Child returns.
            Child(New New_Bank_Ledger("Adjust", GetRowValue(TileView1, colbank)), False)
            Refreshdbms()
        End If
    End Sub


    Private Sub frmBank_Balance_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridMajorProperty(AdvBandedGridView1, False, GridDesign.SimpleWithHeader, True)
        AdvBandedGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        AdvBandedGridView1.OptionsView.ShowColumnHeaders = False
        AdvBandedGridView1.OptionsView.ShowBands = False
        AdvBandedGridView1.OptionsFind.AllowFindPanel = False
        AdvBandedGridView1.OptionsFind.AlwaysVisible = False
        AdvBandedGridView1.OptionsBehavior.AllowPixelScrolling = DevExpress.Utils.DefaultBoolean.True
        ' Both fills are limited to the current _CompanyCode.
        Me.Bank_BalanceTableAdapter.Fill(Me.MitaTixDataSet.Bank_Balance, _CompanyCode)
        Me.BanksTableAdapter.Fill(Me.MitaTixDataSet.Banks, _CompanyCode)
        StopAnimation()
        ' Passing Nothing works because the handler only reads TileView1 and ignores its
        ' arguments.
        TileView1_FocusedRowChanged_1(Nothing, Nothing)
    End Sub

    Public Sub [remove]()
        If CheckRow(TileView1) Then
            ' The row is removed from the dataset first. Validate and EndEdit then commit pending
            ' edits, so Update sends the deletion to the database.
            TileView1.DeleteSelectedRows()
            Try
                Validate()
                Me.BankBalanceBindingSource.EndEdit()
                Me.Bank_BalanceTableAdapter.Update(Me.MitaTixDataSet.Bank_Balance)
                TileView1_FocusedRowChanged_1(Nothing, Nothing)
            Catch ex As Exception
                GlobalModule.ErrorMessage(ex)
            End Try
        End If
    End Sub

    Sub Refreshdbms()
        Me.Bank_BalanceTableAdapter.Fill(Me.MitaTixDataSet.Bank_Balance, _CompanyCode)
        TileView1_FocusedRowChanged_1(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Cells in the type column get their background filled, then a 32x32 icon centred in the cell.
    ''' For example, bounds X=0, Width=100, Y=10, Height=40 give a rectangle at (34, 14). Types that
    ''' match none of the cases keep default drawing, because Handled stays False.
    ''' </summary>
    Private Sub AdvBandedGridView1_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles AdvBandedGridView1.CustomDrawCell
        Try
            If e.Column Is colType Then
                e.Appearance.FillRectangle(e.Cache, e.Bounds)
                Dim txt As Object = AdvBandedGridView1.GetRowCellValue(e.RowHandle, colType)
                If txt = "Receipt" Then
                    e.Graphics.DrawImage(New Bitmap("Images/Receipt.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                ElseIf txt = "Opening..." Then
                    e.Graphics.DrawImage(New Bitmap("Images/TimeInsert.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                ElseIf txt = "Sale" Then
                    e.Graphics.DrawImage(New Bitmap("Images/sale.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                ElseIf txt = "Adjust" Then
                    e.Graphics.DrawImage(New Bitmap("Images/GroupBackgroundRemovalMode.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                ElseIf txt = "Expenses" Then
                    e.Graphics.DrawImage(New Bitmap("Images/GroupControlsGallery.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                ElseIf txt = "Credit (Payment)" Then
                    e.Graphics.DrawImage(New Bitmap("Images/GroupWorkflowSummaryActions.png"), New Rectangle(e.Bounds.X + (e.Bounds.Width / 2) - 16, e.Bounds.Y + (e.Bounds.Height / 2) - 16, 32, 32))
                    e.Handled = True
                End If


            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub AdvBandedGridView1_RowCountChanged(sender As Object, e As EventArgs) Handles AdvBandedGridView1.RowCountChanged
        Try
            ' Shows the credit and debit summary totals each time the ledger row count changes;
            ' failures, such as a missing summary item, are ignored.
            SetPersonallyMessage("Credit " & GetTotal(colCredit1).ToString & " | Debit " & GetTotal(colDebit1).ToString)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TileView1_FocusedRowChanged_1(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles TileView1.FocusedRowChanged
        Try
            ' Val turns the focused bank value into a number for the ledger query; fill errors are
            ' shown as a message instead of being thrown.
            Me.Bank_Balance_LedgerTableAdapter.Fill(Me.MitaTixDataSet.Bank_Balance_Ledger, Val(TileView1.GetFocusedRowCellValue(colbank)))
        Catch ex As Exception
            Msg(ex.Message)
        End Try
    End Sub

End Class
