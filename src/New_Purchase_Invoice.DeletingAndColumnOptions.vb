' Deletes a purchase invoice and reverses its effects, and also handles toggles for grid column
' pinning and visibility. The form's Shown handler runs the deletion when the global mode is
' DeleteRow. The deletion first appends a return row to the inventory ledger for each grid line.
' It then appends a debit row to the business balance ledger and, if the user confirms, a further
' payment row. Only after those postings does it delete the item rows and the invoice through the
' table adapters and close the form.
Imports System.Drawing.Color
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Export
Imports DevExpress
Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting.Control
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Partial Public Class New_Purchase_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Holds one grid line's item id and quantity so the ledger pass can run after the grid rows
    ''' have been read.
    ''' </summary>
    Public Class DeletedList
        Public Property ItemID As Integer
        Public Property ItemQuantity As Integer
    End Class
    ''' <summary>
    ''' Appends one inventory ledger row per invoice line, lowering that item's latest Available
    ''' figure by the line quantity.
    ''' </summary>
    Public Sub deletinginventoryoperation()
        Dim iCount As Integer = 0
        For iCount = 0 To GridView1.DataRowCount - 1
            Dim iDeleted As DeletedList = New DeletedList
            iDeleted.ItemID = GridView1.GetRowCellValue(iCount, colItem)
            iDeleted.ItemQuantity = GridView1.GetRowCellValue(iCount, colQuantity)
            ' Adds to the form-level iDeletedDictionary list, and the loop below walks that whole
            ' list.
            iDeletedDictionary.Add(iDeleted)
        Next

        Using nc As New NewsDBMLDataContext
            For Each i As DeletedList In iDeletedDictionary
                Dim pid As Integer = i.ItemID
                Dim iquant As Integer = i.ItemQuantity
                ' Takes the item's newest ledger row by highest id. If the item has no ledger row,
                ' nothing is posted for it.
                Dim getlst = (From data In nc.tblinventoryledgers
                Where data.Item = Val(pid)
                Order By data.id Descending
                Select data).FirstOrDefault

                If Not getlst Is Nothing Then
                    Dim alst As Nullable(Of Integer) = getlst.Available
                    Dim iTodo As tblinventoryledger = New tblinventoryledger
                    With iTodo
                        .Date = Now()
                        .Doc_No = TextEdit1.Text
                        .Item = Val(pid)
                        ' Available is nullable, so a latest row with no Available gives a new row
                        ' with no Available. For example, 50 available minus 8 returned gives 42.
                        .Available = alst - iquant
                        .Type = "Purchase Item Return"
                        .Note = "<color=red>" & iquant.ToString & " Return (Delete Purchase Invoice)"
                    End With
                    nc.tblinventoryledgers.InsertOnSubmit(iTodo)
                    ' Each row is submitted inside the loop, so if an item appears on two lines,
                    ' the second pass reads the row just inserted and subtracts again. For
                    ' example, 50 becomes 42, and then 39 for a second line of 3.
                    nc.SubmitChanges()
                End If
            Next
        End Using
    End Sub


    ''' <summary>
    ''' Posts the invoice total as a debit against the supplier's latest closing balance for this
    ''' company. It returns without posting if the supplier has no ledger row yet.
    ''' </summary>
    Private Sub deletingbusinessbalance()
        Using NC As New DataClasses1DataContext
            Dim getlst = (From data In NC.Business_Balance_Ledgers
                Where data.Identy = Val(TextEdit2.EditValue) _
                And data.Company_Code = _CompanyCode
                Order By data.id Descending
                Select data).FirstOrDefault

            If getlst Is Nothing Then
                Return
            End If

            Dim iTodo As Business_Balance_Ledger = New Business_Balance_Ledger
            With iTodo
                .Date = DateEdit1.DateTime
                .Type = "Purchase Invoice Deleted"
                .Note = GetTotal(colTotalAmt_).ToString & " Debit added via deleted invoice"
                .Debit = GetTotal(colTotalAmt_)
                .Doc_No = TextEdit1.Text
                .Company_Code = _CompanyCode
                .Identy = Val(TextEdit2.EditValue)
                ' For example, a closing balance of 1000 and a total of 250 gives 750.
                .Closing_Balance = getlst.Closing_Balance + -GetTotal(colTotalAmt_)
            End With
            NC.Business_Balance_Ledgers.InsertOnSubmit(iTodo)
            NC.SubmitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' The order matters: ledger postings read the grid and the invoice number before any rows are
    ''' deleted.
    ''' </summary>
    Public Sub deletingoperatin(ByVal totalamount As Double)
        WaitStart()
        deletinginventoryoperation()
        deletingbusinessbalance()
        Dim msgglobal = Question("Dear sir, If you're sure this person had given you money, then may i add debit to him?")
        If msgglobal = True Then
            Using nc As New DataClasses1DataContext
                ' Rereads the newest row, which is now the deletion row just submitted, so the
                ' payment continues from it. For example, 750 minus 250 gives 500.
                Dim getlst = (From data In nc.Business_Balance_Ledgers
                Where data.Identy = Val(TextEdit2.EditValue) _
                And data.Company_Code = _CompanyCode
                Order By data.id Descending
                Select data).FirstOrDefault

                If Not getlst Is Nothing Then
                    Dim iTodo As Business_Balance_Ledger = New Business_Balance_Ledger
                    With iTodo
                        .Date = DateEdit1.DateTime
                        .Type = "Payment Get Back"
                        .Note = totalamount.ToString & " Rupees get back"
                        .Debit = totalamount
                        .Doc_No = TextEdit1.Text
                        .Company_Code = _CompanyCode
                        .Identy = Val(TextEdit2.EditValue)
                        .Closing_Balance = getlst.Closing_Balance + -(totalamount)
                    End With
                    nc.Business_Balance_Ledgers.InsertOnSubmit(iTodo)
                    nc.SubmitChanges()
                End If
            End Using
        End If
        ' The lines and the invoice are removed only now, once the postings above have read them.
        For Each line As DataRow In Me.MitaTixDataSet.Purchase_Invoice_Item_List.Select()
            line.Delete()
        Next
        ' Drops the current invoice row from the binding source, so that the adapter Update below
        ' deletes it in the database.
        PurchaseInvoiceBindingSource.RemoveCurrent()
        Try
            Me.Validate()
            PurchaseInvoiceBindingSource.EndEdit()
            ' The invoice and its items are saved in separate Try blocks, so a failure in one
            ' still lets the other run. The form then closes either way.
            Purchase_InvoiceTableAdapter.Update(Me.MitaTixDataSet.Purchase_Invoice)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        Try
            Me.Validate()
            PurchaseInvoiceItemListBindingSource.EndEdit()
            Purchase_Invoice_Item_ListTableAdapter.Update(Me.MitaTixDataSet.Purchase_Invoice_Item_List)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
        WaitStop()
        Me.Close()
    End Sub
    Private Sub New_Purchase_Invoice_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextEdit2.Focus()
        DxValidationProvider1.Validate()
        ' Keeps the invoice total as it stood on opening. The delete path passes it on as the
        ' payment amount.
        OldValue = GetTotal(colTotalAmt_)
        Dim iModeSwitcher As Mode = globamode
        Select Case iModeSwitcher
            ' Only DeleteRow mode acts here. Declining the confirmation closes the form without
            ' changing anything.
            Case Mode.DeleteRow
                If Question("Are you sure want to delete invoice?") = True Then
                    Msg("W:Keep in mind that associated ledger in business balance and inventory will be post back directly.")
                    deletingoperatin(OldValue)
                Else
                    Me.Close()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Pins the item column to the left edge while checked.
    ''' </summary>
    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then
            colItem.Fixed = FixedStyle.Left
        Else
            colItem.Fixed = FixedStyle.None
        End If
    End Sub

    ''' <summary>
    ''' Pins the total amount column to the right edge while checked.
    ''' </summary>
    Private Sub BarCheckItem2_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        If BarCheckItem2.Checked = True Then
            colTotalAmt_.Fixed = FixedStyle.Right
        Else
            colTotalAmt_.Fixed = FixedStyle.None
        End If
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        If BarCheckItem3.Checked = True Then
            colType.Visible = True
            colhsn_sac.Visible = True
            ' Showing the columns puts them at positions 4 and 5. Hiding them leaves the other
            ' columns' order unchanged.
            colType.VisibleIndex = 4
            colhsn_sac.VisibleIndex = 5
        Else
            colType.Visible = False
            colhsn_sac.Visible = False
        End If
    End Sub
End Class
