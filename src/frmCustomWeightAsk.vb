''' <summary>
''' The weight of a sale line typed by the cashier when the scale on COM3 gives none
''' (frmPOSMainScreen): kilograms in ComboBoxEdit1 and grams in ComboBoxEdit2, read by the caller
''' as 1000 * kg + g after the FlyoutDialog closes.
''' </summary>
Public Class frmCustomWeightAsk

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Setting DialogResult closes the flyout dialog that hosts this control.
        Me.FindForm.DialogResult = DialogResult.OK
    End Sub
End Class
