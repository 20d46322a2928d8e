' Builds the next sale invoice code by advancing the company's stored last sale number and
' zero-padding it after a prefix; a toolbar button shows its tag as a message.
Imports System.Text
Partial Public Class New_Sale_Invoice
    Public Function GETCODE()
        Dim PUDCODE As Integer
        Dim CODE As String
        Dim str As StringBuilder = New StringBuilder()
        ' Makes a mask of _InvoiceLength zeros, so with length 4 and a stored 41 the number part
        ' is "0042".
        For i As Integer = 1 To _InvoiceLength
            str.Append("0")
        Next
        PUDCODE = Val(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Sale Last"))

        ' The counter is written back on every call, so each call uses up a number.
        SetCurrentRowValueViaBinding(CompanyBindingSource, "New Sale Last", PUDCODE + 1)

        CODE = _NewSalePrefix + String.Format("{0:" + str.ToString + "}", PUDCODE + 1)
        Return CODE
    End Function

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Msg(BarButtonItem2.Tag)
    End Sub
End Class
