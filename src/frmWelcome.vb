''' <summary>
''' Shown at start until the registry value "welcome" holds "ok", which Get Started writes.
''' </summary>
Public Class frmWelcome
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        setreg(_ProductName, "welcome", "ok")
        Me.Close()
    End Sub
End Class
