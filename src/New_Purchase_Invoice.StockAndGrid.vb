' Runs the purchase invoice grid. Picking an item in the search lookup fills the row with its
' type, HSN/SAC, price, discount and tax rates, and leaving a cell or row recalculates that row's
' discount, taxable value, tax split and total. Saving validates the form, writes inventory ledger
' entries, and then runs the other save routines in a fixed order. Deleting a row first records
' its item and quantity in iDeletedDictionary. The due date is the invoice date plus a spin count
' in days, months or years, chosen in a combo box.
Imports System.Data.SqlClient
Imports Workstation.ServiceModel.Ua
Imports Newtonsoft.Json
Imports MitaTix.GlobalModule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports System.Xml.Serialization


Partial Public Class New_Purchase_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Goes through every data row, finds the item's newest ledger entry by highest id, and appends
    ''' a Purchase entry whose Available is that balance plus the row quantity. For example, a last
    ''' Available of 10 and a quantity of 4 give Purchased 4 and Available 14. Items with no earlier
    ''' ledger entry get no entry at all.
    ''' </summary>
    Public Sub saveinventory()
        Dim db As New NewsDBMLDataContext
        Dim qb As tblinventoryledger
        Dim Oldavailable As Integer?
        For id = 0 To GridView1.DataRowCount - 1
            Dim Item As Integer = GridView1.GetRowCellValue(id, colItem)
            Dim qty As Integer = GridView1.GetRowCellValue(id, colQuantity)
            qb = (From i In db.tblinventoryledgers Where i.Item = Val(Item) Order By i.id Descending Select i).FirstOrDefault
            If qb IsNot Nothing Then
                Oldavailable = qb.Available

                Dim q As New tblinventoryledger 'add in inventory
                With q
                    .Purchased = qty

                    ' Oldavailable is boxed when passed to Convert.ToInt32, so a null Available
                    ' counts as 0.
                    .Available = Convert.ToInt32(Oldavailable) + Convert.ToInt32(qty)
                    .Date = Now
                    .Note = "<color=gray>" & qty.ToString & " Item Purchased"
                    .Type = "Purchase"
                    ' Links the ledger entry to the invoice number typed in TextEdit1.
                    .Doc_No = TextEdit1.Text
                    .Item = Val(Item)
                End With
                db.tblinventoryledgers.InsertOnSubmit(q)
                ' Submits each row on its own, so a later row for the same item reads the balance
                ' that this row just wrote.
                db.SubmitChanges()

            End If
        Next
    End Sub
    ''' <summary>
    ''' Returns a field from the DataRowView behind the LookUpEdit's current key. Any failure gives
    ''' an empty string, such as a sender that is not a LookUpEdit, no matching row, or a missing
    ''' field.
    ''' </summary>
    Function LookUpColumn(sender As Object, Field As String) As String
        Try
            Dim ee As LookUpEdit = CType(sender, LookUpEdit)
            Dim view As DataRowView = CType(ee.Properties.GetDataSourceRowByKeyValue(ee.EditValue), DataRowView)
            Return view(Field)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Styles the calculated columns and hooks recalculation to the grid losing focus. It also
    ''' builds the item lookup's popup columns.
    ''' </summary>
    Private Sub New_Purchase_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        For Each c As GridColumn In {colTotalDiscount,
                                     colTaxableValues, colCGSTAmt_, colSGSTAmt_, colIGSTAmt_, colIGSTAmt_, colType, colCESSAmt_, colTotalAmt_}
            c.AppearanceCell.ForeColor = Color.DarkGray
            c.Image = My.Resources.BuildingBlocksSaveHeader

            ' Builds the header from the field name, so "CGSTAmt_" shows as "CGSTAmt.".
            c.Caption = c.FieldName.ToString.Replace("_", ".")
        Next
        ' Leaving the grid recalculates the focused row, the same as moving between cells.
        AddHandler GridControl1.Leave, AddressOf Me.LeaveOrEditvalueEvent


        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Item").Visible = False
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Item Name").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Type").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("HSN/SAC").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("SKU/Barcode").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("ExpireDate").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns.AddField("Purchase Include Tax").Visible = True
        RepositoryItemSearchLookUpEdit1.View.Columns("Purchase Include Tax").Caption = "Include Tax"
        ' Groups the popup by item Type, and AutoExpandAllGroups keeps every group open so items
        ' stay visible without clicking.
        RepositoryItemSearchLookUpEdit1.View.Columns("Type").GroupIndex = 0
        RepositoryItemSearchLookUpEdit1.View.OptionsBehavior.AutoExpandAllGroups = True

    End Sub

    ''' <summary>
    ''' Shows the button's Tag text through Msg.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Msg(BarButtonItem3.Tag)
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Msg(BarButtonItem4.Tag)
    End Sub
    ''' <summary>
    ''' Save button. The steps run in order: validate, write inventory, run Linq_Management_ForNew,
    ''' then save("").
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Moving focus to another column fires FocusedColumnChanged, which recalculates and
        ' commits the row being edited before validation reads it.
        GridView1.FocusedColumn = GridView1.VisibleColumns(1)
        GridView1.FocusedColumn = GridView1.VisibleColumns(0)
        If DxValidationProvider1.Validate Then
            WaitStart()
            ' Edit mode uses the edit-time ledger routine, while a new invoice appends purchase
            ' entries through saveinventory.
            If globamode = Mode.EditRow Then
                Saveinventoryfor_edit_time()
            Else
                saveinventory()
            End If
            Linq_Management_ForNew()

            save("")

            WaitStop()


        End If

    End Sub

    ''' <summary>
    ''' Recalculates the focused row only. For example, rate 100, quantity 5 and a per-unit discount
    ''' of 10 give a total discount of 50 and a taxable value of 450. With CGST 9 and SGST 9 that
    ''' gives 40.5 each, IGST 0, CESS 1 gives 4.5, and the total is 535.5.
    ''' </summary>
    Sub LeaveOrEditvalueEvent()
        ' The discount column is per unit, so the row discount is that value times the quantity.
        GlobalModule.SetRowValue(GridView1, colTotalDiscount, GetRowValue(GridView1, col1discount) * GetRowValue(GridView1, colQuantity))
        ' Taxable value is rate times quantity less the row discount worked out just above, so
        ' this line depends on that order.
        GlobalModule.SetRowValue(GridView1, colTaxableValues, (GetRowValue(GridView1, col1rate) * GetRowValue(GridView1, colQuantity)) - GetRowValue(GridView1, colTotalDiscount))
        ' Stamps the current company code on every row it recalculates.
        GlobalModule.SetRowValue(GridView1, colCompanyCode, GlobalModule._CompanyCode)


        '*****Tax calculate prosedure********************Tax calculate prosedure************

        If RibbonControl1.ApplicationDocumentCaption = GlobalModule._CompanyState Then '~~~~~~~~~~~~~CGST & SGST~~~~~~~~~~~~~~~~~~~~~~
            ' A caption matching the company state means an intra-state purchase, so the tax is
            ' split into SGST and CGST on the same taxable value.
            GlobalModule.SetRowValue(GridView1, colSGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colSGST) / 100)
            GlobalModule.SetRowValue(GridView1, colCGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colCGST) / 100)
            ' Zeroes the other tax set so a row that switched branches leaves no stale amounts
            ' behind.
            GlobalModule.SetRowValue(GridView1, colIGSTAmt_, 0)
        Else                                                  '~~~~~~~~~~~~~IGST~~~~~~~~~~~~~~~~~~~~~~
            ' Any other state charges IGST only.
            GlobalModule.SetRowValue(GridView1, colIGSTAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colIGST) / 100)
            GlobalModule.SetRowValue(GridView1, colSGSTAmt_, 0)
            GlobalModule.SetRowValue(GridView1, colCGSTAmt_, 0)

        End If
        'Cess Value IS Same in Both Conditions~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        GlobalModule.SetRowValue(GridView1, colCESSAmt_, GetRowValue(GridView1, colTaxableValues) * GetRowValue(GridView1, colCESS) / 100)
        'Taxable Value mins discount
        Dim taxable As Integer = Val(GetRowValue(GridView1, colTaxableValues)) - Val(GetRowValue(GridView1, colTotalDiscount))
        'Caculate all tax with this equation ans store in variable Tatal_Tax_value
        Dim Tatal_Tax_value As Double = Val(GetRowValue(GridView1, colCGSTAmt_)) + Val(GetRowValue(GridView1, colSGSTAmt_)) + Val(GetRowValue(GridView1, colIGSTAmt_)) + Val(GetRowValue(GridView1, colCESSAmt_))

        ' The total is the taxable value, already net of discount, plus the CGST, SGST, IGST and
        ' CESS amounts.
        GlobalModule.SetRowValue(GridView1, colTotalAmt_, Val(GetRowValue(GridView1, colTaxableValues)) + Tatal_Tax_value)

    End Sub
    ''' <summary>
    ''' Each column change recalculates the row, refits the column widths and commits the row to the
    ''' data source.
    ''' </summary>
    Private Sub GridView1_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles GridView1.FocusedColumnChanged
        LeaveOrEditvalueEvent()
        GridView1.BestFitColumns()
        GridView1.UpdateCurrentRow()
    End Sub
    ''' <summary>
    ''' Recalculates and commits before focus leaves a row, so the stored totals match that row's
    ''' final values.
    ''' </summary>
    Private Sub GridView1_BeforeLeaveRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowAllowEventArgs) Handles GridView1.BeforeLeaveRow
        LeaveOrEditvalueEvent()
        GridView1.BestFitColumns()
        GridView1.UpdateCurrentRow()

    End Sub

    ''' <summary>
    ''' Reads a column from the focused row of the lookup editor's popup view, which after a pick is
    ''' the chosen item. The call is late-bound, so the sender must expose Properties.View as a
    ''' GridView.
    ''' </summary>
    Function GetFromSearchLookup(s As Object, col As String) As Object
        Dim gridview2 As DevExpress.XtraGrid.Views.Grid.GridView = s.Properties.View

        Return gridview2.GetRowCellValue(gridview2.FocusedRowHandle, col)
    End Function


    ''' <summary>
    ''' Fills the focused row from the chosen item, but only if the form passes validation.
    ''' Otherwise it closes the editor and shows a message.
    ''' </summary>
    Private Sub RepositoryItemSearchLookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemSearchLookUpEdit1.EditValueChanged
        If DxValidationProvider1.Validate Then
            Dim as1 As String = GridView1.GetFocusedRowCellDisplayText(colItem)


            GlobalModule.SetRowValue(GridView1, colType, GetFromSearchLookup(sender, "Type"))
            Try
                ' A past expiry date only warns. A missing or unparsable date is ignored.
                If Now >= Convert.ToDateTime(GetFromSearchLookup(sender, "ExpireDate")) Then
                    Msg("W:Item Date expired")
                End If
            Catch ex As Exception

            End Try

            GlobalModule.SetRowValue(GridView1, colhsn_sac, GetFromSearchLookup(sender, "HSN/SAC"))
            ' A newly picked item starts with a quantity of 1.
            GlobalModule.SetRowValue(GridView1, colQuantity, 1)
            Try
                ' A tax-inclusive price is brought back to pre-tax using the IGST rate. For
                ' example, a price of 118 with IGST 18 gives 118 / 1.18 = 100, and the alert shows
                ' both values.
                If GetFromSearchLookup(sender, "Purchase Include Tax") = True Then
                    GlobalModule.SetRowValue(GridView1, col1rate, GetFromSearchLookup(sender, "Purchase Price") / (1 + (GetFromSearchLookup(sender, "IGST") / 100)))
                    Dim r As String = (GetFromSearchLookup(sender, "Purchase Price") / (1 + (GetFromSearchLookup(sender, "IGST") / 100))).ToString

                    GlobalModule.alert(Me, "Purchase value included", "This item current prise is " & GetFromSearchLookup(sender, "Purchase Price").ToString & ". But now it is " & r)

                Else
                    GlobalModule.SetRowValue(GridView1, col1rate, GetFromSearchLookup(sender, "Purchase Price"))
                End If
            Catch ex As Exception
                ' If the flag or the division fails, the purchase price is used unchanged.
                GlobalModule.SetRowValue(GridView1, col1rate, GetFromSearchLookup(sender, "Purchase Price"))
            End Try

            GlobalModule.SetRowValue(GridView1, col1discount, GetFromSearchLookup(sender, "Discount"))
            GlobalModule.SetRowValue(GridView1, colDescription, GetFromSearchLookup(sender, "Description"))
            ' Which tax set is loaded depends on whether the IGST column is visible, and the other
            ' set is zeroed.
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

            ' Moving focus across columns fires FocusedColumnChanged, which recalculates the row.
            ' The row is then committed and a new one added for the next item.
            GridView1.FocusedRowHandle = GridView1.FocusedRowHandle
            GridView1.FocusedColumn = GridView1.VisibleColumns(2)
            GridView1.ShowEditor()
            GridView1.FocusedRowHandle = GridView1.FocusedRowHandle
            GridView1.FocusedColumn = GridView1.VisibleColumns(0)
            GridView1.ShowEditor()
            GridView1.UpdateCurrentRow()
            GridView1.AddNewRow()
        Else
            GridView1.HideEditor()
            Msg("Business Name not available")
        End If
    End Sub
    ''' <summary>
    ''' Each change in row count deletes rows whose item shows "No Item", then reapplies formatting.
    ''' DateTime columns get a long date, and Double columns get a rupee format with a sum summary.
    ''' </summary>
    Private Sub GridView1_RowCountChanged(sender As Object, e As EventArgs) Handles GridView1.RowCountChanged
        For row As Integer = 0 To GridView1.RowCount - 1
            If GridView1.GetRowCellDisplayText(row, colItem) = "No Item" Then GridView1.DeleteRow(row)
        Next
        For Each c As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            If c.ColumnType.ToString = "System.DateTime" Then
                c.DisplayFormat.FormatType = FormatType.DateTime
                c.DisplayFormat.FormatString = "dd MMMM yyyy, dddd"
            End If
            If c.ColumnType.ToString = "System.Double" Then
                c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                c.DisplayFormat.FormatString = "₹ {0:n2}"

                c.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                c.SummaryItem.DisplayFormat = "₹ {0:n2}"
            End If

        Next

    End Sub

    ''' <summary>
    ''' The "new" caption adds a row and opens the first column's editor. Any other caption records
    ''' the focused row's item and quantity before deleting the selected rows.
    ''' </summary>
    Private Sub WindowsUIButtonPanel1_ButtonClick(sender As Object, e As ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonClick
        If e.Button.Properties.Caption = "new" Then
            GridView1.AddNewRow()
            GridView1.FocusedRowHandle = GridView1.FocusedRowHandle
            GridView1.FocusedColumn = GridView1.VisibleColumns(0)
            GridView1.ShowEditor()
        Else
            Dim e1 As New DeletedList
            Dim LD As DeletedList
            With e1
                .ItemID = GridView1.GetFocusedRowCellValue(colItem)
                .ItemQuantity = GridView1.GetFocusedRowCellValue(colQuantity)
            End With
            LD = e1
            iDeletedDictionary.Add(LD)
            GridView1.DeleteSelectedRows()
        End If
    End Sub
    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click
    End Sub

    ''' <summary>
    ''' Opens the New_Business form, then refills the Business table for the current company.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Child(New New_Business(Mode.NewRow, 1), False)
        Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
    End Sub


    ''' <summary>
    ''' Sets the due date from DateEdit1 plus SpinEdit1's count in the unit picked in the combo box.
    ''' For example, 31 January plus 1 month gives the last day of February, because AddMonths
    ''' clamps the day. Any index other than 0 to 2 leaves the due date unchanged.
    ''' </summary>
    Public Sub change()
        Select Case ComboBoxEdit1.SelectedIndex
            Case 0
                DateEdit2.DateTime = DateEdit1.DateTime.AddDays(SpinEdit1.Text)
            Case 1
                DateEdit2.DateTime = DateEdit1.DateTime.AddMonths(SpinEdit1.Text)
            Case 2
                DateEdit2.DateTime = DateEdit1.DateTime.AddYears(SpinEdit1.Text)
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the due date whenever the count changes.
    ''' </summary>
    Private Sub SpinEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit1.EditValueChanged
        change()
    End Sub

    ''' <summary>
    ''' Recomputes the due date whenever the unit changes.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        change()
    End Sub

    ''' <summary>
    ''' The glyph button opens the flyout at the cursor with the count focused, and refreshes the
    ''' due date straight away.
    ''' </summary>
    Private Sub DateEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles DateEdit2.ButtonClick
        If e.Button.Kind = ButtonPredefines.Glyph Then
            FlyoutPanel2.ShowBeakForm(Cursor.Position)
            SpinEdit1.Focus()
            change()
        End If
    End Sub

    ''' <summary>
    ''' Opens the Add_New_Item form, then refills the Item table for the current company.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Child(New Add_New_Item(Mode.NewRow, -1), False)
        Me.ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
    End Sub
End Class
