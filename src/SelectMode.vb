''' <summary>
''' Mode picker that hides its close, minimize and maximize boxes on load, so the window is left
''' only through its three buttons.
''' </summary>
Public Class SelectMode
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ManagementState = "P"
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Closes without touching ManagementState, so it keeps its prior value.
        Me.Close()
    End Sub

    Private Sub SelectMode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Select One"
        Me.CloseBox = False
        Me.MinimizeBox = False
        Me.MaximizeBox = False
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Application.Exit()
    End Sub
End Class
