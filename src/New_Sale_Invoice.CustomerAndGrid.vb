Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub New_Sale_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These columns are filled by LeaveOrEditvalueEvent and are greyed out, with underscores
        ' in field names shown as dots, e.g. "CGST Amt_" becomes "CGST Amt.".
        For Each c As GridColumn In {colTotalDiscount, colTaxableValues, colCGSTAmt_, colSGSTAmt_, colIGSTAmt_, colType, colCESSAmt_, colTotalAmt_}
            c.AppearanceCell.ForeColor = Color.DarkGray
            c.Image = My.Resources.BuildingBlocksSaveHeader
            c.Caption = c.FieldName.ToString.Replace("_", ".")
        Next
        AddHandler GridControl1.Leave, AddressOf Me.LeaveOrEditvalueEvent

        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Item").Visible = False
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Item Name").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Type").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("HSN/SAC").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("SKU/Barcode").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("ExpireDate").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Sell Include Tax").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns("Sell Include Tax").Caption = "Include Tax"
        ' Items are grouped by Type, and the groups are expanded so every item stays visible in
        ' search.
        RepositoryItemSearchLookUpEdit1.View.Columns("Type").GroupIndex = 0
        RepositoryItemSearchLookUpEdit1.View.OptionsBehavior.AutoExpandAllGroups = True
    End Sub

    Function LookUpColumn(sender As Object, Field As String) As String
        Try
            Dim ee As LookUpEdit = CType(sender, LookUpEdit)
            Dim view As DataRowView = CType(ee.Properties.GetDataSourceRowByKeyValue(ee.EditValue), DataRowView)
            Return view(Field)
        Catch ex As Exception
            ' No customer, or a field left empty, reads as an empty string.
            Return ""
        End Try
    End Function

    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        ' Each button keeps the customer's value in Tag and is enabled only when it is not empty.
        BarButtonItem3.Tag = LookUpColumn(sender, "Role")
        BarButtonItem3.Enabled = BarButtonItem3.Tag <> ""
        BarButtonItem2.Tag = LookUpColumn(sender, "GST Tin")
        BarButtonItem2.Enabled = BarButtonItem2.Tag <> ""
        ' A customer in the company's own state is charged CGST and SGST, any other IGST.
        Dim sameState As Boolean = LookUpColumn(sender, "State") = _CompanyState
        colIGST.Visible = Not sameState
        colIGSTAmt_.Visible = Not sameState
        colSGST.Visible = sameState
        colSGSTAmt_.Visible = sameState
        colCGST.Visible = sameState
        colCGSTAmt_.Visible = sameState
        If TextEdit2.Text <> "" Then
            If sameState Then
                alert(Me, "IGST Hiden", "You're going to sale item to same state")
            Else
                alert(Me, "IGST Visibled", "You're going to sale item to different state")
            End If
        End If
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "GST Tin", LookUpColumn(sender, "GST Tin"))
        SetCurrentRowValueViaBinding(SaleInvoiceBindingSource, "Role", LookUpColumn(sender, "Role"))
        ' LeaveOrEditvalueEvent taxes the lines by this caption.
        If TextEdit2.Text <> "" Then
            RibbonControl1.ApplicationDocumentCaption = LookUpColumn(sender, "State")
        Else
            RibbonControl1.ApplicationDocumentCaption = ""
        End If
        ' A new invoice drops its lines, so no line keeps tax values of the other state's
        ' columns. An invoice opened for edit or delete keeps them: its customer cannot change.
        If globamode = Mode.NewRow Then
            GridView1.SelectAll()
            GridView1.DeleteSelectedRows()
        End If
        WindowsUIButtonPanel1.Enabled = TextEdit2.Text <> ""
    End Sub

    Private Sub TextEdit3_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles TextEdit3.ButtonClick
        ' The glyph button fills the billing address with the customer's address.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            TextEdit3.EditValue = LookUpColumn(TextEdit2, "Address")
        End If
    End Sub

    Sub LeaveOrEditvalueEvent()
        ' Example: rate 100, quantity 3, discount 5 gives total discount 15 and taxable value 285.
        GlobalModule.SetRowValue(GridView1, colTotalDiscount, GetRowValue(GridView1, col1discount) * GetRowValue(GridView1, colQuantity))
        GlobalModule.SetRowValue(GridView1, colTaxableValues, (GetRowValue(GridView1, col1rate) * GetRowValue(GridView1, colQuantity)) - GetRowValue(GridView1, colTotalDiscount))
        GlobalModule.SetRowValue(GridView1, colCompanyCode, GlobalModule._CompanyCode)
        If RibbonControl1.ApplicationDocumentCaption = GlobalModule._CompanyState Then
            GlobalModule.SetRowValue(GridView1, colSGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colSGST) / 100)
            GlobalModule.SetRowValue(GridView1, colCGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colCGST) / 100)
            GlobalModule.SetRowValue(GridView1, colIGSTAmt_, 0)
        Else
            GlobalModule.SetRowValue(GridView1, colIGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colIGST) / 100)
            GlobalModule.SetRowValue(GridView1, colSGSTAmt_, 0)
            GlobalModule.SetRowValue(GridView1, colCGSTAmt_, 0)
        End If
        ' CESS applies in both cases.
        GlobalModule.SetRowValue(GridView1, colCESSAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colCESS) / 100)
        Dim totalTax As Double = Val(GetRowValue(GridView1, colCGSTAmt_)) + Val(GetRowValue(GridView1, colSGSTAmt_)) + Val(GetRowValue(GridView1, colIGSTAmt_)) + Val(GetRowValue(GridView1, colCESSAmt_))
        GlobalModule.SetRowValue(GridView1, colTotalAmt_, Val(GetRowValue(GridView1, colTaxableValues)) + totalTax)
    End Sub

    Private Sub GridView1_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GridView1.FocusedColumnChanged
        LeaveOrEditvalueEvent()
        GridView1.BestFitColumns()
        GridView1.UpdateCurrentRow()
    End Sub

    Private Sub GridView1_BeforeLeaveRow(sender As Object, e As RowAllowEventArgs) Handles GridView1.BeforeLeaveRow
        LeaveOrEditvalueEvent()
        GridView1.BestFitColumns()
        GridView1.UpdateCurrentRow()
    End Sub

    Function GetFromSearchLookup(s As Object, col As String) As Object
        Dim gridview2 As DevExpress.XtraGrid.Views.Grid.GridView = s.Properties.View
        Return gridview2.GetRowCellValue(gridview2.FocusedRowHandle, col)
    End Function

    Private Sub RepositoryItemSearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemSearchLookUpEdit1.EditValueChanged
        If DxValidationProvider1.Validate Then
            GlobalModule.SetRowValue(GridView1, colType, GetFromSearchLookup(sender, "Type"))
            Try
                ' A missing or unparsable expiry date raises no warning.
                If Now >= Convert.ToDateTime(GetFromSearchLookup(sender, "ExpireDate")) Then
                    Msg("W:Item Date expired")
                End If
            Catch ex As Exception
            End Try
            GlobalModule.SetRowValue(GridView1, colhsn_sac, GetFromSearchLookup(sender, "HSN/SAC"))
            GlobalModule.SetRowValue(GridView1, colQuantity, 1)
            Try
                ' A selling price that includes tax is divided back by the IGST rate. Example:
                ' price 118 with IGST 18 gives rate 100. Any failure falls back to the price.
                If GetFromSearchLookup(sender, "Sell Include Tax") = True Then
                    Dim r As Double = GetFromSearchLookup(sender, "Selling Price") / (1 + (GetFromSearchLookup(sender, "IGST") / 100))
                    GlobalModule.SetRowValue(GridView1, col1rate, r)
                    GlobalModule.alert(Me, "Sale value included", "This item current prise is " & GetFromSearchLookup(sender, "Selling Price").ToString & ". But now it is " & r.ToString)
                Else
                    GlobalModule.SetRowValue(GridView1, col1rate, GetFromSearchLookup(sender, "Selling Price"))
                End If
            Catch ex As Exception
                GlobalModule.SetRowValue(GridView1, col1rate, GetFromSearchLookup(sender, "Selling Price"))
            End Try
            GlobalModule.SetRowValue(GridView1, col1discount, GetFromSearchLookup(sender, "Discount"))
            GlobalModule.SetRowValue(GridView1, colDescription, GetFromSearchLookup(sender, "Description"))
            ' The visible tax columns decide whether IGST or the CGST and SGST rates are loaded.
            If colIGST.Visible Then
                GlobalModule.SetRowValue(GridView1, colIGST, GetFromSearchLookup(sender, "IGST"))
                GlobalModule.SetRowValue(GridView1, colCGST, 0)
                GlobalModule.SetRowValue(GridView1, colSGST, 0)
            Else
                GlobalModule.SetRowValue(GridView1, colIGST, 0)
                GlobalModule.SetRowValue(GridView1, colCGST, GetFromSearchLookup(sender, "CGST"))
                GlobalModule.SetRowValue(GridView1, colSGST, GetFromSearchLookup(sender, "SGST"))
            End If
            GlobalModule.SetRowValue(GridView1, colCESS, GetFromSearchLookup(sender, "CESS"))

            ' Moving focus across columns runs the recalculation for the filled line before it is
            ' committed and a fresh line is opened.
            GridView1.FocusedRowHandle = GridView1.FocusedRowHandle
            GridView1.FocusedColumn = GridView1.VisibleColumns(2)
            GridView1.ShowEditor()
            GridView1.FocusedRowHandle = GridView1.FocusedRowHandle
            GridView1.FocusedColumn = GridView1.VisibleColumns(0)
            GridView1.ShowEditor()
            GridView1.UpdateCurrentRow()
            GridView1.AddNewRow()
        Else
            ' No customer yet: choosing one drops this line.
            Msg("Business Name not available")
        End If
    End Sub

    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        ' Lines whose item shows as "No Item" are removed whenever the row count changes.
        For row As Integer = 0 To GridView1.RowCount - 1
            If GridView1.GetRowCellDisplayText(row, colItem) = "No Item" Then GridView1.DeleteRow(row)
        Next
        For Each c As GridColumn In GridView1.Columns
            If c.ColumnType Is GetType(Date) Then
                c.DisplayFormat.FormatType = FormatType.DateTime
                c.DisplayFormat.FormatString = "dd MMMM yyyy, dddd"
            End If
            ' Every Double column is shown in rupees with two decimals and summed in the footer.
            If c.ColumnType Is GetType(Double) Then
                c.DisplayFormat.FormatType = FormatType.Numeric
                c.DisplayFormat.FormatString = "₹ {0:n2}"
                c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                c.SummaryItem.DisplayFormat = "₹ {0:n2}"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes the focused line. A saved line (it has a Last Quantity) is kept in
    ''' iDeletedDictionary with that quantity, which saving the edit returns to stock.
    ''' </summary>
    Private Sub RemoveFocusedLine()
        If Not IsDBNull(GridView1.GetFocusedRowCellValue(colLastQuantity)) Then
            iDeletedDictionary.Add(New DeletedList With {.ItemID = GridView1.GetFocusedRowCellValue(colItem), .ItemQuantity = GridView1.GetFocusedRowCellValue(colLastQuantity)})
        End If
        GridView1.DeleteSelectedRows()
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick
        RemoveFocusedLine()
    End Sub

    Private Sub WindowsUIButtonPanel1_ButtonClick(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonClick
        ' Here the buttons' captions are empty; "new" and "delete" sit in their Tag.
        If e.Button.Properties.Tag = "new" Then
            ' The item column is focused first: a column change recalculates and posts the focused
            ' line, which would post the new line empty.
            GridView1.FocusedColumn = GridView1.VisibleColumns(0)
            GridView1.AddNewRow()
            GridView1.ShowEditor()
        Else
            RemoveFocusedLine()
        End If
    End Sub

    Private Sub WindowsUIButtonPanel3_ButtonClick(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel3.ButtonClick
        ' The "Reverse" page: the focused line's rate is set so that its total comes to the bill
        ' amount. Example: bill 236 for 2 at IGST 18 gives taxable 200 and rate 100.
        Dim qty = Val(GetRowValue(GridView1, colQuantity))
        If qty = 0 Then Return
        Dim gst = Val(GetRowValue(GridView1, colCESS))
        If colIGST.Visible Then
            gst += Val(GetRowValue(GridView1, colIGST))
        Else
            gst += Val(GetRowValue(GridView1, colCGST)) + Val(GetRowValue(GridView1, colSGST))
        End If
        GlobalModule.SetRowValue(GridView1, col1rate, Val(TextEdit7.Text) / (1 + gst / 100) / qty + Val(GetRowValue(GridView1, col1discount)))
        LeaveOrEditvalueEvent()
        GridView1.UpdateCurrentRow()
        FlyoutPanel1.HidePopup()
    End Sub
End Class
