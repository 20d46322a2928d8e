' These handlers reset filters on the product tile view, set a cart line's quantity and shown
' weight from a scale reading or a dialog, apply a line discount through a dialog, pass control to
' the management screen, and store the chosen print option. The cart-line handlers all work on
' GridView5's focused row. Each one reads and writes that row, then moves focus across visible
' columns and commits the row so the new values take hold. Every dialog is shown as a message-box
' style flyout over the parent form.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Partial Public Class frmPOSMainScreen
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub GridLookUpEdit4_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GridLookUpEdit4.ButtonClick
        ' Only the glyph button acts. It empties the lookup's text and replaces the Tag column's
        ' filter, and any exception raised while doing so is ignored.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            Try
                CType(GridLookUpEdit4, TextEdit).Text = ""
                TileView1.Columns("Tag").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Tag] LIKE %''%")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub GridLookUpEdit2_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GridLookUpEdit2.ButtonClick
        ' This is the same reset as the tag lookup, applied to the Brand column.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            Try
                CType(GridLookUpEdit2, TextEdit).Text = ""
                TileView1.Columns("Brand").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Brand] LIKE %''%")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub GridLookUpEdit3_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GridLookUpEdit3.ButtonClick
        ' This is the same reset as the tag lookup, applied to the Product Type column.
        If e.Button.Kind = ButtonPredefines.Glyph Then
            Try
                CType(GridLookUpEdit3, TextEdit).Text = ""
                TileView1.Columns("Product Type").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo("[Product Type] LIKE %''%")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub SimpleButton11_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub LabelControl11_Click(sender As Object, e As EventArgs) Handles LabelControl11.Click

    End Sub

    ''' <summary>
    ''' Only clicks on the posweight column open a quantity prompt. Clicks on any other cell do
    ''' nothing here.
    ''' </summary>
    Private Sub GridView5_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridView5.RowCellClick
        If e.Column.FieldName = "posweight" Then
            Dim tw As Double
            ' The flag is compared as text. Rows marked "True" take a reading from the scale
            ' through serialtohere, and any other row gets a typed quantity.
            If GridView5.GetFocusedRowCellValue(colweightfrommachine).ToString = "True" Then
                Try
                    tw = serialtohere()
                Catch ex As Exception
                    ' If the scale read throws, the weight is asked for by hand instead.
                    Dim usercontrol = New frmCustomWeightAsk()
                    Dim flyoutDialog = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(FindForm(), usercontrol)
                    flyoutDialog.Properties.Style = FlyoutStyle.MessageBox
                    ' A cancelled dialog leaves the line as it was.
                    If flyoutDialog.ShowDialog() <> DialogResult.OK Then Exit Sub
                    Dim tw2 As Integer
                    ' The first box is multiplied by 1000 and the second box is added to it. For
                    ' example, 1 and 250 give 1250, which the display step below shows as "1.250".
                    If usercontrol.ComboBoxEdit1.Text > 0 Then
                        tw2 = 1000 * usercontrol.ComboBoxEdit1.Text
                    Else
                        tw2 = 0
                    End If
                    tw2 = tw2 + usercontrol.ComboBoxEdit2.Text
                    tw = tw2
                End Try
                GridView5.SetRowCellValue(GridView5.FocusedRowHandle, colQuantity, tw)
                ' The flag is written back as True, so the next click on this row tries the scale
                ' again.
                GridView5.SetRowCellValue(GridView5.FocusedRowHandle, colweightfrommachine, True)

                ' Grams are shown as kilograms with three decimals:
                ' 1250 becomes "1.250" and 250 becomes "0.250", followed by the row's unit.
                GridView5.SetRowCellValue(GridView5.FocusedRowHandle, colposweight, (tw / 1000).ToString("0.000", System.Globalization.CultureInfo.InvariantCulture) + " " + GridView5.GetFocusedRowCellValue(colmesure))
            Else
                ' Rows not marked for the scale store the typed quantity as it was entered, with
                ' no scaling.
                Dim usercontrol = New ItemQuantity
                ' The quantity starts at 0. The text is read back only when the dialog closes with OK.
                usercontrol.TextEdit1.Text = 0
                Dim flyoutDialog = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(FindForm(), usercontrol)
                flyoutDialog.Properties.Style = FlyoutStyle.MessageBox
                If flyoutDialog.ShowDialog() = DialogResult.OK Then
                    Dim qtyText As String = usercontrol.TextEdit1.Text
                    GridView5.SetRowCellValue(GridView5.FocusedRowHandle, colQuantity, qtyText)
                    ' The row's unit is appended unless the measure is "0". For example, "3" with
                    ' "kg" becomes "3 kg", and "3" with "0" stays "3".
                    GridView5.SetRowCellValue(GridView5.FocusedRowHandle, colposweight, qtyText.ToString + IIf(GridView5.GetRowCellValue(GridView5.FocusedRowHandle, colmesure).ToString <> "0", " " + GridView5.GetRowCellValue(GridView5.FocusedRowHandle, colmesure), ""))
                End If
            End If

            ' Focus moves to the third visible column and then to the first, opening an editor
            ' each time, and then the row is committed. This needs at least three visible columns.
            GridView5.FocusedRowHandle = GridView5.FocusedRowHandle
            GridView5.FocusedColumn = GridView5.VisibleColumns(2)
            GridView5.ShowEditor()
            GridView5.FocusedRowHandle = GridView5.FocusedRowHandle
            GridView5.FocusedColumn = GridView5.VisibleColumns(0)
            GridView5.ShowEditor()
            GridView5.UpdateCurrentRow()
            ' Focus goes back to TextEdit2 once the line has been updated.
            TextEdit2.Focus()
        End If
    End Sub

    Private Sub SimpleButton11_Click_1(sender As Object, e As EventArgs) Handles SimpleButton11.Click
        ' The parent form's result is set to Yes before the alert is shown on that form.
        FindForm.DialogResult = Windows.Forms.DialogResult.Yes
        alert(FindForm, "Welcome to Management", "You're fliped into management studio for accounting")

    End Sub

    Private Sub RepositoryItemButtonEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit3.ButtonClick
        ' The flat and percent totals in the discount dialog start from the row's total before GST;
        ' the current MRP is the rate of one unit, as the dialog multiplies its change by the quantity.
        Dim usercontrol = New frmdiscountbig()
        ' The quantity before the dialog is held in EditRecordInvoiceID.
        EditRecordInvoiceID = GetRowValue(GridView5, colQuantity)
        usercontrol.ftotal.Text = GetRowValue(GridView5, colwithoutGSTTotal)
        usercontrol.stotal.Text = GetRowValue(GridView5, colwithoutGSTTotal)
        usercontrol.TextEdit3.Text = GetRowValue(GridView5, GridColumn2)
        Dim flyoutDialog = New DevExpress.XtraBars.Docking2010.Customization.FlyoutDialog(FindForm(), usercontrol)
        flyoutDialog.Properties.Style = FlyoutStyle.MessageBox
        If flyoutDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' GridColumn3 receives the quantity before the dialog divided by the quantity after
            ' it. For example, 4 before and 2 after gives 2.
            SetRowValue(GridView5, GridColumn3, EditRecordInvoiceID / GetRowValue(GridView5, colQuantity))
            ' This uses the same focus-and-commit sequence as the quantity handler.
            GridView5.FocusedRowHandle = GridView5.FocusedRowHandle
            GridView5.FocusedColumn = GridView5.VisibleColumns(2)
            GridView5.ShowEditor()
            GridView5.FocusedRowHandle = GridView5.FocusedRowHandle
            GridView5.FocusedColumn = GridView5.VisibleColumns(0)
            GridView5.ShowEditor()
            GridView5.UpdateCurrentRow()
        End If
    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        ' Each of the three choices saves its own index as text under "regposwiprint". Any other
        ' index, such as no selection, saves nothing.
        If RadioGroup1.SelectedIndex = 0 Then
            setreg(_ProductName, "regposwiprint", "0")
        End If
        If RadioGroup1.SelectedIndex = 1 Then
            setreg(_ProductName, "regposwiprint", "1")
        End If
        If RadioGroup1.SelectedIndex = 2 Then
            setreg(_ProductName, "regposwiprint", "2")
        End If
    End Sub

End Class
