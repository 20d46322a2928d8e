''' <summary>
''' Dialog that shows the stored ErrorReport text from one button, shows a send confirmation between
''' WaitStart and WaitStop from another, and enables TextEdit1 only while CheckEdit2 is checked.
''' </summary>
Public Class Report

    Private Sub Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged
        ' TextEdit1 follows CheckEdit2, so unchecking disables it again.
        If CheckEdit2.Checked = True Then
            TextEdit1.Enabled = True
        Else
            TextEdit1.Enabled = False
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        WaitStart()
        Try
            Msg("Report sended to devlopers.")
        Catch ex As Exception
            Msg("Sorry! We can't send report" & vbNewLine & "Error: " & ex.Message)
        End Try
        WaitStop()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Msg(ErrorReport)
    End Sub
End Class
