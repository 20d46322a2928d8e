' Appends ledger rows for a purchase invoice, adding new rows to history tables instead of editing
' earlier ones. Linq_Management_ForNew writes a balance-ledger row for the party. Its closing
' balance is the latest row's balance plus the invoice total or, in edit mode, plus or minus the
' change from OldValue. Saveinventoryfor_edit_time writes inventory-ledger rows for items removed
' from the invoice and for grid rows whose quantity changed, each carrying forward that item's
' latest Available figure. Both read form state kept elsewhere: globamode, OldValue,
' iDeletedDictionary, the grid's last-quantity column and the editors holding the document number
' and party identity.
Imports Microsoft.VisualBasic.Strings
Imports Bunifu
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.ServiceModel.Description
Imports DevExpress.XtraEditors
Imports System.Security.Cryptography
Partial Public Class New_Purchase_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm


    Public Sub Linq_Management_ForNew()

        'Adding Amount in Ledger----------
        Dim dc As New DataClasses1DataContext

        ' An unchanged total writes nothing, which also means the edit-mode branches below only
        ' ever see OldValue strictly greater or smaller than the total.
        If GetTotal((colTotalAmt_)) = OldValue Then

        Else
            ' The newest row for this party and company, by highest id, holds the running balance
            ' the new row extends; if the party has no row yet, nothing is inserted at all.
            Dim objtr1 = (From i In dc.Business_Balance_Ledgers Where (CType(i.Identy, Integer?) = Val(TextEdit2.EditValue)) And (i.Company_Code = _CompanyCode) Order By i.id Descending Select i).FirstOrDefault
            'If a record is found
            If objtr1 IsNot Nothing Then

                Dim objtr As New Business_Balance_Ledger

                With objtr
                    .Date = DateEdit1.DateTime
                    .Type = "Purchase Item"
                    .Note = GetTotal(colTotalAmt_).ToString + " Ruppes credit added"

                    'Edit Time Update 
                    If globamode = Mode.EditRow Then
                        ' Example: OldValue 500 and a new total of 300 give a Debit of 200, and
                        ' further down a closing balance 200 below the previous one.
                        If OldValue > GetTotal(colTotalAmt_) Then
                            Dim result = OldValue - GetTotal(colTotalAmt_)
                            .Note = result.ToString + " Ruppes cleared from purchase"
                            .Debit = result
                        ElseIf OldValue < GetTotal(colTotalAmt_) Then
                            Dim result = GetTotal(colTotalAmt_) - OldValue
                            .Note = result.ToString + " Ruppes added from sale"
                            .Credit = result
                        End If

                    End If

                    .Doc_No = TextEdit1.Text
                    .Company_Code = _CompanyCode
                    .Identy = CType(Val(TextEdit2.EditValue), Integer?)
                    ' Only new invoices credit the full total; in edit mode the Debit or Credit
                    ' set above holds just the difference.
                    If globamode = Mode.NewRow Then
                        .Credit = GetTotal(colTotalAmt_)
                    End If


                    ' Default used for new invoices; the edit-mode block below replaces it so an
                    ' edit moves the balance by the difference, not by the whole total again.
                    .Closing_Balance = Convert.ToDouble(objtr1.Closing_Balance) + GetTotal(colTotalAmt_)

                    If globamode = Mode.EditRow Then
                        If OldValue > GetTotal(colTotalAmt_) Then
                            Dim result = OldValue - GetTotal(colTotalAmt_)
                            .Closing_Balance = objtr1.Closing_Balance + -result
                        ElseIf OldValue < GetTotal(colTotalAmt_) Then
                            Dim result = GetTotal(colTotalAmt_) - OldValue
                            .Closing_Balance = objtr1.Closing_Balance + result
                        End If
                    End If
                End With

                dc.Business_Balance_Ledgers.InsertOnSubmit(objtr)
                dc.SubmitChanges()
            End If
        End If
    End Sub

    Public Sub Saveinventoryfor_edit_time()
        Dim dc As New NewsDBMLDataContext
        ' Each item deleted from the invoice during editing has its quantity taken back out of the
        ' item's latest Available figure.
        For Each positionItem In iDeletedDictionary
            Dim iID1 = positionItem.ItemID
            Dim iQty = positionItem.ItemQuantity

            Dim objtr1 = (From i In dc.tblinventoryledgers Where (CType(i.Item, Integer?) = Val(iID1)) Order By i.id Descending Select i).FirstOrDefault

            If Not objtr1 Is Nothing Then
                Dim aqty As Integer? = objtr1.Available
                Dim objtr As New tblinventoryledger
                With objtr
                    .Date = Now
                    .Doc_No = TextEdit1.Text
                    .Item = Val(iID1)
                    .Available = Convert.ToInt32(aqty) - iQty
                    .Type = "Purchase Item Return"
                    .Note = "<color=red>" + iQty.ToString + " Item returned"
                End With
                dc.tblinventoryledgers.InsertOnSubmit(objtr)
                ' Submitting inside the loop means a later lookup for the same item reads the row
                ' just inserted, so repeated items keep a correct running Available.
                dc.SubmitChanges()
            End If
        Next

        'For Grid
        For r = 0 To GridView1.DataRowCount - 1
            Dim iID As Integer = GridView1.GetRowCellValue(r, colItem)
            Dim iQty As Integer = GridView1.GetRowCellValue(r, colQuantity)
            Dim objtr1 = (From i In dc.tblinventoryledgers Where (CType(i.Item, Integer?) = Val(iID)) Order By i.id Descending Select i).FirstOrDefault

            'If Item Is Already Defined
            GlobalModule.Msg(GridView1.GetRowCellValue(r, colQuantity).ToString)
            GlobalModule.Msg(GridView1.GetRowCellValue(r, colLastQuantity).ToString)
            ' A null last quantity marks a row added during this edit; comparing it against -1
            ' makes it count as changed. Rows with an unchanged quantity, or whose item has no
            ' ledger history, get no new row.
            If Not objtr1 Is Nothing And GridView1.GetRowCellValue(r, colQuantity) <> IIf(IsDBNull(GridView1.GetRowCellValue(r, colLastQuantity)), -1, GridView1.GetRowCellValue(r, colLastQuantity)) Then
                Dim aqty As Integer? = objtr1.Available
                Dim objtr As New tblinventoryledger
                With objtr
                    If IsDBNull(GridView1.GetRowCellValue(r, colLastQuantity)) Then
                        .Date = Now
                        .Doc_No = TextEdit1.Text
                        .Item = Val(iID)
                        .Type = "Purchase Item Again"
                        ' New rows in an edit add their whole quantity to stock and record it as
                        ' purchased.
                        .Available = Convert.ToInt32(aqty) + GridView1.GetRowCellValue(r, colQuantity)
                        .Purchased = GridView1.GetRowCellValue(r, colQuantity)
                        .Note = "<color=gray>" + GridView1.GetRowCellValue(r, colQuantity).ToString + " Item purchase From Edit Invoice"
                    Else
                        .Date = Now
                        .Doc_No = TextEdit1.Text
                        .Item = Val(iID)

                        ' Example: last quantity 10 and new quantity 7 give 3 returned and
                        ' Available reduced by 3; going from 10 to 14 records 4 purchased and adds
                        ' 4.
                        If GridView1.GetRowCellValue(r, colQuantity) < GridView1.GetRowCellValue(r, colLastQuantity) Then
                            .Type = "Purchase Item Returned"
                            Dim tquantity = GridView1.GetRowCellValue(r, colLastQuantity) - GridView1.GetRowCellValue(r, colQuantity)
                            .Note = tquantity.ToString + "Purchased Item Returned"
                            .Available = Convert.ToInt32(aqty) + -tquantity
                        Else
                            .Type = "Purchase Item"
                            Dim tquantity = GridView1.GetRowCellValue(r, colQuantity) - GridView1.GetRowCellValue(r, colLastQuantity)
                            .Purchased = tquantity
                            .Note = "<color=gray>" + tquantity.ToString + " Purchase item"
                            .Available = Convert.ToInt32(aqty) + tquantity
                        End If

                    End If
                End With

                dc.tblinventoryledgers.InsertOnSubmit(objtr)
                ' Saved per row for the same reason as the deleted-items loop, so a later grid row
                ' for the same item builds on this Available value.
                dc.SubmitChanges()
            End If
        Next
    End Sub

End Class
