Imports Workstation

''' <summary>
''' The evaluation dialog XtraClasses.Activation fills and shows while the product is not
''' licensed: SimpleButton1 goes on with the trial (Activation disables it once the trial has
''' expired), SimpleButton2 opens the activation box.
''' </summary>
Public Class Trial
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Activatebox.ShowDialog()
        If New LicenseManagement("Speech", _ProductName, 15).License = "Licensed" Then Me.DialogResult = DialogResult.OK
    End Sub
End Class
