''' <summary>
''' Shown at start while the registry value "whatsnew" differs from this version; OK writes it.
''' </summary>
Public Class frmWhats_New
    Private Sub frmWhats_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelControl2.Text = _ProductName & " " & _verson & " (build " & _Build & ")"
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        setreg(_ProductName, "whatsnew", _verson)
        Me.Close()
    End Sub
End Class
