''' <summary>
''' A number asked of the cashier in a FlyoutDialog (frmPOSMainScreen): the quantity of a sale line,
''' or the overall discount when the caller sets LabelControl3 to "Discount". The caller reads
''' TextEdit1 after the dialog closes.
''' </summary>
Public Class ItemQuantity

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Setting DialogResult closes the flyout dialog that hosts this control.
        Me.FindForm.DialogResult = DialogResult.OK
    End Sub
End Class
