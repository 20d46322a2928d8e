' Handles the ribbon commands and the due-date flyout of the sale invoice form. The ribbon buttons
' show the customer's Role, open the new-business and new-item dialogs and refill the lookup
' tables afterwards, pin the item and total columns, and show or hide the Type and HSN/SAC
' columns. change() derives the due date from the invoice date, SpinEdit1's count and
' ComboBoxEdit1's unit, and runs again whenever either of them changes or the flyout opens.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns

Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Private Sub AdvanceTextEdit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AdvanceTextEdit.SelectedIndexChanged
        ' FlyoutPanel1 (Reverse, Fix Quantity, 1 Quantity) serves only "Reverse Changes".
        If AdvanceTextEdit.Text = "Reverse Changes" Then
            FlyoutPanel1.ShowPopup()
        Else
            FlyoutPanel1.HidePopup()
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ' Tag holds the customer's Role, set by TextEdit2_EditValueChanged, which enables this
        ' button only when that value is not empty.
        Msg(BarButtonItem3.Tag)
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Child(New New_Business(Mode.NewRow, 1), False)
        ' Refilling the Business table reloads the rows behind the customer lookup.
        Me.BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Child(New Add_New_Item(Mode.NewRow, -1), False)
        ' The Item table feeds RepositoryItemSearchLookUpEdit1, the item picker of the grid lines.
        Me.ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged
        If BarCheckItem1.Checked = True Then
            ' A column fixed to the left stays in view while the grid scrolls sideways.
            colItem.Fixed = FixedStyle.Left
        Else
            colItem.Fixed = FixedStyle.None
        End If
    End Sub

    Private Sub BarCheckItem2_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem2.CheckedChanged
        If BarCheckItem2.Checked = True Then
            colTotalAmt_.Fixed = FixedStyle.Right
        Else
            colTotalAmt_.Fixed = FixedStyle.None
        End If
    End Sub

    Private Sub BarCheckItem3_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem3.CheckedChanged
        If BarCheckItem3.Checked = True Then
            colType.Visible = True
            colhsn_sac.Visible = True
            ' The indexes are set after the columns are shown, so Type and HSN/SAC always come
            ' back at the same places.
            colType.VisibleIndex = 4
            colhsn_sac.VisibleIndex = 5
        Else
            colType.Visible = False
            colhsn_sac.Visible = False
        End If
    End Sub

    Private Sub RepositoryItemButtonEdit1_MouseHover(sender As Object, e As EventArgs) Handles RepositoryItemButtonEdit1.MouseHover
        ' The tip is placed at the remove button (ViaControll), with its beak on the left.
        FlyHelp(sender, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Left, "Remove this item from the invoice")
    End Sub

    Public Sub change()
        ' The due date is the invoice date plus SpinEdit1 days, months or years (index 0, 1, 2).
        Select Case ComboBoxEdit1.SelectedIndex
            ' A SelectedIndex outside 0 to 2, such as -1 when no unit is chosen, matches no case
            ' and leaves DateEdit2 as it was.
            Case 0
                DateEdit2.DateTime = DateEdit1.DateTime.AddDays(SpinEdit1.Text)
            Case 1
                ' AddMonths clamps to the end of the month: 31 January plus 1 month gives the last
                ' day of February.
                DateEdit2.DateTime = DateEdit1.DateTime.AddMonths(SpinEdit1.Text)
            Case 2
                DateEdit2.DateTime = DateEdit1.DateTime.AddYears(SpinEdit1.Text)
        End Select
    End Sub

    Private Sub SpinEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit1.EditValueChanged
        change()
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        change()
    End Sub

    Private Sub DateEdit2_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles DateEdit2.ButtonClick
        ' The glyph button opens the "After n days/months/years" flyout.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            ' change() runs as the flyout opens, so DateEdit2 already shows the current count and
            ' unit before either one is touched.
            FlyoutPanel2.ShowBeakForm(Cursor.Position)
            SpinEdit1.Focus()
            change()
        End If
    End Sub
End Class
