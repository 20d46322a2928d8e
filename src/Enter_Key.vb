''' <summary>
''' The product-key dialog Activatebox opens. No key can be verified here, so none is accepted:
''' the product is activated only through Activatebox's registration.
''' </summary>
Public Class Enter_Key
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Msg("W:This product key can't be verified. Activate the product through its registration instead.")
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
