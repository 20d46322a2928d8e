''' <summary>
''' Shows the POS main screen filling this form on load, adding it inside an animated transition.
''' </summary>
Public Class frmHandler

    Private Sub frmHandler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TransitionManager1.StartTransition(Me)
        Me.Controls.Add(New frmPOSMainScreen With {.Dock = DockStyle.Fill})
        TransitionManager1.EndTransition()
    End Sub
End Class
