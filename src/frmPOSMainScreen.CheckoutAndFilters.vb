' Runs the checkout side of a point-of-sale screen: finishing a sale, applying an overall
' discount, keeping the payable total label current, and narrowing the item tiles by barcode,
' name, product type, brand and tag. Finishing a sale runs inventory saving, a balance-ledger
' debit and the invoice save in that order, previews the receipt, then starts a new invoice
' through SimpleButton9_Click, which Timer1 also calls once. The current row of
' SaleInvoiceBindingSource is the shared state that the discount, round-up, ledger and print steps
' read and write. Barcode and quick-pick searches swap in a temporary TileView1 filter and put the
' previous one back afterwards.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Imaging
Imports System.IO.Ports

Partial Public Class frmPOSMainScreen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Appends a debit entry for the current sale to the selected customer's balance ledger. The
    ''' new closing balance is the latest entry's closing balance (highest id for that Identy and
    ''' company) minus the cart total. For example, a last balance of 500 and a total of 120 gives
    ''' 380. If the customer has no earlier ledger row, nothing is written.
    ''' </summary>
    Public Sub Linq_Management_ForNew()
        Dim _LinqDB As New DataClasses1DataContext
        Dim _Linqbal As Business_Balance_Ledger
        ' Val turns an empty or non-numeric lookup value into 0, so the query then looks for
        ' Identy 0.
        _Linqbal = (From i In _LinqDB.Business_Balance_Ledgers Where (i.Identy = Val(LookUpEdit1.EditValue)) And i.Company_Code = _CompanyCode Order By i.id Descending Select i).FirstOrDefault


        If _Linqbal Is Nothing Then
            Exit Sub
        End If
        Dim _LinqAccount As New Business_Balance_Ledger
        With _LinqAccount
            .Date = Now
            .Type = "Sale Item"
            .Note = GetTotal(colTotalAmt_).ToString & " Ruppes debit added"
            ' The document number ties the entry to the invoice row that is current now, so this
            ' must run before a new invoice row is added.
            .Doc_No = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "[Invoice ID]")

            .Company_Code = _CompanyCode
            .Identy = Val(LookUpEdit1.EditValue)
            .Debit = GetTotal(colTotalAmt_)
            .Closing_Balance = Convert.ToDouble(_Linqbal.Closing_Balance) + (-GetTotal(colTotalAmt_))
        End With

        ' The row is only queued here and SubmitChanges writes it. A failure is shown as a message
        ' and the method still returns normally, so the caller goes on to save the invoice.
        _LinqDB.Business_Balance_Ledgers.InsertOnSubmit(_LinqAccount)

        Try
            _LinqDB.SubmitChanges()
        Catch ex As Exception
            Msg(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Completes the sale, and does nothing when the cart grid has no rows. globalchangenames stays
    ''' False through the save and print steps and is set back to True just before the next invoice
    ''' is started.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        If GridView5.DataRowCount = 0 Then
            Exit Sub
        End If
        globalchangenames = False
        saveinventory()

        Linq_Management_ForNew()

        save()

        ' The bill of the saved sale, in the layout Workshop > POS Receipt designs: every print choice (RadioGroup1) has this one.
        Dim xrp As XtraReport = XtraReport.FromFile("Report\Sale Invoice_POS.repx", True)
        ' The report is filtered to the id of the invoice row that is still current after save().
        ' ShowPreviewDialog is modal, so the new invoice is created only after the preview closes.
        xrp.FilterString = "id=" & GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "id").ToString
        Dim printTool = New ReportPrintTool(xrp)
        printTool.ShowPreviewDialog()

        globalchangenames = True
        ' Called directly to clear the cart and add a blank invoice row for the next sale.
        SimpleButton9_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reuses the ItemQuantity input view, relabelled "Discount", in a popup flyout to read an
    ''' overall discount.
    ''' </summary>
    Private Sub SimpleButton5_Click_1(sender As Object, e As EventArgs) Handles SimpleButton5.Click

        Dim itmqty As New ItemQuantity
        itmqty.LabelControl3.Text = "Discount"
        Dim itemdetials1 As New FlyoutDialog(Me.FindForm, itmqty)
        itemdetials1.Properties.Style = FlyoutStyle.Popup
        ' Only OK takes the typed discount; a cancelled dialog leaves the one there was.
        If itemdetials1.ShowDialog() = DialogResult.OK Then
            SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount", itmqty.TextEdit1.Text)

            ' Text without a decimal point gets ".00" appended, so "50" shows as "50.00" while
            ' "12.5" stays as it is. Setting this label fires LabelControl12_TextChanged, which
            ' recomputes the total.
            LabelControl12.Text = IIf(GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount").ToString.Contains("."), GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount").ToString, GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount").ToString + ".00")
        End If


    End Sub
    ''' <summary>
    ''' Recomputes the payable amount in LabelControl10 from label texts rather than from the grid:
    ''' LabelControl8's value minus the discount in LabelControl12. Any text that does not convert
    ''' to a Double counts as 0. The two-digit fraction is stored as RoundUpValue on the invoice
    ''' row, and then the label is replaced by the whole-number amount.
    ''' </summary>
    Sub gettingoverallvalues()
        Dim i3 As Object
        Dim Basic_Total As Object
        Dim CGSTTotal As Object
        Dim SGSTTotal As Object
        Dim IGSTTotal As Object
        Dim CessTotal As Object

        Try
            Basic_Total = Convert.ToDouble(LabelControl6.Text)
        Catch ex As Exception
            Basic_Total = 0
        End Try

        Try
            CGSTTotal = Convert.ToDouble(LabelControl8.Text)
        Catch ex As Exception
            CGSTTotal = 0
        End Try


        Try
            i3 = Convert.ToDouble(LabelControl12.Text)
        Catch ex As Exception
            i3 = 0
        End Try

        LabelControl10.Text = IIf((CGSTTotal - i3).ToString.Contains("."), (CGSTTotal - i3).ToString, (CGSTTotal - i3).ToString + ".00")

        Try
            'get decimal upto two places
            Dim digi As String = (LabelControl10.Text & "0").Substring(LabelControl10.Text.IndexOf(".") + 1, 2)
            SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "RoundUpValue", Convert.ToInt32(digi))
        Catch ex As Exception
        End Try
        Try
            ' Convert.ToInt32 on a Double rounds to the nearest integer, with ties going to the
            ' even one. So 380.5 shows as 380 and 381.5 shows as 382, while RoundUpValue still
            ' holds 50.
            LabelControl10.Text = Convert.ToInt32(Convert.ToDouble(IIf((CGSTTotal - i3).ToString.Contains("."), (CGSTTotal - i3).ToString, (CGSTTotal - i3).ToString + ".00"))).ToString()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Changes to LabelControl6 trigger no recompute; only LabelControl8 and LabelControl12 do.
    ''' </summary>
    Private Sub LabelControl6_TextChanged(sender As Object, e As EventArgs) Handles LabelControl6.TextChanged
    End Sub

    Private Sub LabelControl8_TextChanged(sender As Object, e As EventArgs) Handles LabelControl8.TextChanged
        gettingoverallvalues()

    End Sub

    Private Sub LabelControl12_TextChanged(sender As Object, e As EventArgs) Handles LabelControl12.TextChanged
        gettingoverallvalues()


    End Sub
    ''' <summary>
    ''' This handler has no Handles clause, so no event in this class runs it.
    ''' </summary>
    Private Sub SimpleButton7_Click_2(sender As Object, e As EventArgs)
        Child(New Add_New_Item(Mode.NewRow, 0), False)
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click
    End Sub

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged


    End Sub

    ''' <summary>
    ''' Barcode entry. On Enter with non-empty text, the tiles are filtered to SKU/Barcode values
    ''' that start with the typed text, and TileView1_ItemPress is called with Nothing for both
    ''' arguments. Single quotes are doubled so the typed text cannot break the criteria string. The
    ''' earlier filter is restored whether or not a match was found.
    ''' </summary>
    Private Sub TextEdit2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextEdit2.KeyDown
        If TextEdit2.Text = "" Then

        Else
            If e.KeyCode = Keys.Enter Then
                Dim FilterString As String = TileView1.ActiveFilterString
                TileView1.ActiveFilterString = "StartsWith([SKU/Barcode], '" & TextEdit2.Text.Replace("'", "''") & "')"
                If TileView1.DataRowCount = 0 Then
                    Msg("BarCode Item Not Available! Sorry")
                Else
                    TileView1_ItemPress(Nothing, Nothing)
                    TextEdit2.Text = ""

                    TextEdit2.Focus()
                End If
                TileView1.ActiveFilterString = FilterString
            End If

        End If
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        ' Removes the selected cart rows before rr is called.
        GridView5.DeleteSelectedRows()
        rr()
    End Sub

    ''' <summary>
    ''' EditRecordID takes the focused cart row's item value. The flyout shows that row's GST
    ''' discount, two other columns and taxable value, and nothing is read back from the dialog
    ''' here.
    ''' </summary>
    Private Sub RepositoryItemButtonEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit2.ButtonClick
        EditRecordID = GetRowValue(GridView5, colItem)


        Dim itemdetials1 As New itemdetails
        itemdetials1.TextEdit15.Text = GetRowValue(GridView5, colGSTDiscount)
        itemdetials1.TextEdit16.Text = GetRowValue(GridView5, GridColumn2)
        itemdetials1.TextEdit17.Text = GetRowValue(GridView5, GridColumn9)
        itemdetials1.TextEdit18.Text = GetRowValue(GridView5, colTaxableValues)

        Dim fd As New FlyoutDialog(Me.FindForm, itemdetials1)
        fd.Properties.Style = FlyoutStyle.MessageBox
        fd.ShowDialog()

    End Sub

    ''' <summary>
    ''' Starts a new invoice. It clears the item lines, adds an invoice row, and fills the ID from
    ''' GETCODE and both dates with the current time. The customer then defaults to this company's
    ''' "Visitor" record.
    ''' </summary>
    Private Sub SimpleButton9_Click(sender As Object, e As EventArgs) Handles SimpleButton9.Click
        MitaTixDataSet.Sale_Invoice_Item_List.Clear()
        SaleInvoiceBindingSource.AddNew()
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "[Invoice ID]", GETCODE())
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "[Invoice Date]", Now)
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "[Due Date]", Now)
        Dim _LinqDB As New DataClasses1DataContext

        ' The company check applies to both the User_Name and the Business_Name match.
        Dim w As Integer = (From i In _LinqDB.linqBusinesses Where (i.User_Name = "Visitor" Or i.Business_Name = "Visitor") And i.Company_Code = _CompanyCode Select i.id).FirstOrDefault
        ' FirstOrDefault yields 0 when no record matches, and in that case the lookup keeps
        ' whatever customer it already had.
        If w <> 0 Then
            LookUpEdit1.EditValue = w
        End If

    End Sub

    Private Sub SimpleButton6_Click_1(sender As Object, e As EventArgs)

    End Sub


    Private Sub PanelControl4_Paint(sender As Object, e As PaintEventArgs) Handles PanelControl4.Paint
        ControlPaint.DrawBorder(e.Graphics, PanelControl4.ClientRectangle, Color.Silver, ButtonBorderStyle.Solid)
    End Sub

    Private Sub GridControl2_Click(sender As Object, e As EventArgs) Handles GridControl2.Click

    End Sub

    ''' <summary>
    ''' Shows the four tax totals taken from the cart grid in a popup with a single OK command. The
    ''' dialog result is not used.
    ''' </summary>
    Private Sub SimpleButton6_Click_2(sender As Object, e As EventArgs) Handles SimpleButton6.Click
        Dim actnTax As New FlyoutAction
        actnTax.Caption = "Tax Details!"
        actnTax.Description = "IGST " & GetTotal(colIGSTAmt_).ToString & vbNewLine & "CGST " & GetTotal(colCGSTAmt_).ToString & vbNewLine & "SGST " & GetTotal(colSGSTAmt_).ToString & vbNewLine & "CESS " & GetTotal(colCESSAmt_).ToString

        Dim computed As New FlyoutCommand()
        computed.Text = "OK"
        computed.Result = DialogResult.Yes
        actnTax.Commands.Add(computed)

        Dim options As New FlyoutProperties()
        options.ButtonSize = New Size(100, 40)
        options.Style = FlyoutStyle.Popup

        FlyoutDialog.Show(Me.FindForm, actnTax, options)
    End Sub

    Private Sub GridLookUpEdit3_EditValueChanged(sender As Object, e As EventArgs) Handles GridLookUpEdit3.EditValueChanged
        ' Reloads the Brand table for the id focused in GridView1, so the brand choices follow the
        ' selected product type.
        Me.BrandTableAdapter.Fill(Me.MitaTixDataSet.Brand, GridView1.GetFocusedRowCellValue(colid2))
        ' If the name box had text, clearing it runs TextEdit1_EditValueChanged. That handler
        ' empties this lookup and the active filter, and the re-entered call skips this line
        ' because the value is then empty. This ends the recursion before the Product Type filter
        ' below is applied.
        If Not String.IsNullOrEmpty(Convert.ToString(GridLookUpEdit3.EditValue)) Then TextEdit1.Text = ""
        Try
            ' Any exception while building the filter, such as no focused value, is swallowed, and
            ' the tiles keep their current filter.
            TileView1.Columns("Product Type").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Product Type] = " & GridView1.GetFocusedRowCellValue("id").ToString & "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridLookUpEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles GridLookUpEdit2.EditValueChanged
        Try
            TileView1.Columns("Brand").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Brand] = " & GridLookUpEdit2View.GetFocusedRowCellValue("id").ToString & "")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A name search starts over: every lookup and the whole active filter are cleared, then Item
    ''' Name is matched anywhere in the text with quotes doubled. Clearing the lookups fires their
    ''' own change handlers first.
    ''' </summary>
    Private Sub TextEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit1.EditValueChanged
        GridLookUpEdit5.EditValue = ""
        GridLookUpEdit3.EditValue = ""
        GridLookUpEdit2.EditValue = ""
        GridLookUpEdit4.EditValue = ""
        TileView1.ActiveFilterString = ""
        TileView1.Columns("Item Name").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Item Name] LIKE '%" + TextEdit1.Text.Replace("'", "''") + "%'")

    End Sub
    ''' <summary>
    ''' Quick pick from GridLookUpEdit1. It temporarily filters the tiles by the focused row's id,
    ''' then presses the item or reports no match. The saved filter is restored in both cases.
    ''' </summary>
    Sub belvivex()
        Dim FilterString As String = TileView1.ActiveFilterString
        TileView1.ActiveFilterString = "StartsWith([id], " & GridLookUpEdit1.Properties.View.GetFocusedRowCellValue("id").ToString & ")"
        If TileView1.DataRowCount = 0 Then
            Msg("First enter search criteria")
        Else
            TileView1_ItemPress(Nothing, Nothing)
            TextEdit2.Text = ""

            TextEdit2.Focus()
        End If
        TileView1.ActiveFilterString = FilterString
    End Sub

    Private Sub GridLookUpEdit1_KeyDown(sender As Object, e As KeyEventArgs) Handles GridLookUpEdit1.KeyDown
        If e.KeyCode = Keys.Enter Then
            belvivex()
        End If
    End Sub

    Private Sub GridLookUpEdit1View_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridLookUpEdit1View.RowClick
        belvivex()
    End Sub

    ''' <summary>
    ''' Choosing a tag clears the type, brand and second tag lookups, then filters the tiles by the
    ''' id focused in GridView2.
    ''' </summary>
    Private Sub GridLookUpEdit5_EditValueChanged(sender As Object, e As EventArgs) Handles GridLookUpEdit5.EditValueChanged
        GridLookUpEdit3.EditValue = ""
        GridLookUpEdit2.EditValue = ""
        GridLookUpEdit4.EditValue = ""
        Try
            TileView1.Columns("Tag").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Tag] = " & GridView2.GetFocusedRowCellValue("id").ToString & "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same Tag filter as GridLookUpEdit5_EditValueChanged, but leaves the other
    ''' lookups as they are.
    ''' </summary>
    Private Sub GridLookUpEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles GridLookUpEdit4.EditValueChanged
        Try
            TileView1.Columns("Tag").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Tag] = " & GridView2.GetFocusedRowCellValue("id").ToString & "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PictureEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit2.EditValueChanged

    End Sub

    ''' <summary>
    ''' Empties the cart and resets the discount to 0. The label shows "0" without ".00", and its
    ''' change still triggers the total recompute.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount", 0)
        LabelControl12.Text = GetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "OverAllDiscount").ToString
        GridView5.SelectAll()
        GridView5.DeleteSelectedRows()
        rr()
        TextEdit2.Focus()
    End Sub
    ''' <summary>
    ''' Reads integer lines from COM3 in batches of six. When the first reading equals the sixth, it
    ''' returns that reading; otherwise it zeroes the batch and starts again. For example, 250, 251,
    ''' 250, 249, 250, 250 returns 250, while a sixth value of 252 discards the batch. Any failure,
    ''' including a timeout or a non-numeric line, surfaces as an Exception with message "No". The
    ''' port is closed in Finally on every path.
    ''' </summary>
    Private Function serialtohere()
        Dim mySerialPort As SerialPort = Nothing

        Try
            'Create a read and write port.
            mySerialPort = My.Computer.Ports.OpenSerialPort("COM3")

            ' ReadTimeout is in milliseconds, so each ReadLine waits up to 9.6 seconds.
            mySerialPort.ReadTimeout = 9600

            'Data structures.
            Dim buffer As Integer() = New Integer(6) {}
            Dim i As Integer = -1
            Dim lineIn As String
            Dim result

Begin:
            While True
                lineIn = mySerialPort.ReadLine()
                If lineIn Is Nothing Then
                    Throw New Exception("No")
                End If

                i = i + 1
                buffer(i) = CInt(lineIn)
                If (i > 4) Then
                    If buffer(0) = buffer(5) Then
                        result = buffer(0)
                        Exit While
                    Else
                        buffer(0) = 0
                        buffer(1) = 0
                        buffer(2) = 0
                        buffer(3) = 0
                        buffer(4) = 0
                        buffer(5) = 0
                        i = -1
                        ' Jumps back to collect a fresh batch of six readings into the zeroed
                        ' buffer.
                        GoTo Begin

                    End If
                End If
            End While

            Return result

        Catch ex As Exception
            Throw New Exception("No")

        Finally
            If mySerialPort IsNot Nothing Then mySerialPort.Close()
        End Try

    End Function

    Private Sub PictureEdit4_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit4.EditValueChanged

    End Sub

    ''' <summary>
    ''' Fires once: it starts a new invoice and then stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        SimpleButton9_Click(Nothing, Nothing)
        Timer1.Stop()
    End Sub

    Private Sub SimpleButton7_Click_1(sender As Object, e As EventArgs) Handles SimpleButton7.Click
        ' Ends the whole application, not just this screen.
        Application.Exit()
    End Sub

    Private Sub SimpleButton10_Click(sender As Object, e As EventArgs) Handles SimpleButton10.Click
        Me.FindForm.WindowState = FormWindowState.Minimized

    End Sub
End Class
