' Works out a discount for the shared EditRecordInvoiceID in three ways: a flat amount against
' ftotal, a percentage of stotal, or a per-unit price cut times a quantity. Key-up handlers
' recompute each result as the user types and treat empty boxes as 0. Each button copies its own
' result into EditRecordInvoiceID and closes the dialog with OK. EditRecordInvoiceID must already
' hold the quantity before the third method is used.
Imports MitaTix.GlobalModule
Public Class frmdiscountbig
    Private Sub fresult_EditValueChanged(sender As Object, e As EventArgs) Handles fresult.EditValueChanged
    End Sub

    Private Sub fdiscount_EditValueChanged(sender As Object, e As EventArgs) Handles fdiscount.EditValueChanged
    End Sub

    Private Sub sdiscount_TextChanged(sender As Object, e As EventArgs) Handles sdiscount.TextChanged
    End Sub

    Private Sub fresult_EnabledChanged(sender As Object, e As EventArgs) Handles fresult.EnabledChanged
    End Sub
    Private Sub fresult_KeyDown(sender As Object, e As KeyEventArgs) Handles fresult.KeyDown
    End Sub
    Private Sub fdiscount_KeyDown(sender As Object, e As KeyEventArgs) Handles fdiscount.KeyDown
    End Sub
    Private Sub fresult_KeyUp(sender As Object, e As KeyEventArgs) Handles fresult.KeyUp
        ' fresult holds the price after the discount, so fdiscount is the difference. For example,
        ' a total of 500 and a result of 450 give a discount of 50.
        Dim finaltotal = IIf(ftotal.Text = "", 0, ftotal.Text) - IIf(fresult.Text = "", 0, fresult.Text)
        fdiscount.Text = finaltotal
        LabelControl10.Text = IIf(ftotal.Text = "", 0, ftotal.Text) - Convert.ToDouble(IIf(fresult.Text = "", 0, fresult.Text))
    End Sub
    Private Sub fdiscount_KeyUp(sender As Object, e As KeyEventArgs) Handles fdiscount.KeyUp
        ' This mirrors fresult_KeyUp: a total of 500 and a discount of 50 put 450 in fresult.
        ' LabelControl10 then shows 50 again.
        Dim finaltotal = IIf(ftotal.Text = "", 0, ftotal.Text) - Convert.ToDouble(IIf(fdiscount.Text = "", 0, fdiscount.Text))
        fresult.Text = finaltotal
        LabelControl10.Text = IIf(ftotal.Text = "", 0, ftotal.Text) - Convert.ToDouble(IIf(fresult.Text = "", 0, fresult.Text))
    End Sub
    Private Sub stotal_KeyUp(sender As Object, e As KeyEventArgs) Handles stotal.KeyUp
    End Sub
    Private Sub sdiscount_KeyUp(sender As Object, e As KeyEventArgs) Handles sdiscount.KeyUp
        ' For example, a stotal of 200 and an sdiscount of 10 give 20. sresult then becomes 180,
        ' and LabelControl9 shows the 20 that was taken off.
        Dim multitotal = (IIf(stotal.Text = "", 0, stotal.Text) * IIf(sdiscount.Text = "", 0, sdiscount.Text)) / 100
        Dim finaltotal = IIf(stotal.Text = "", 0, stotal.Text) - multitotal
        sresult.Text = finaltotal
        LabelControl9.Text = IIf(stotal.Text = "", 0, stotal.Text) - IIf(sresult.Text = "", 0, sresult.Text)
    End Sub
    Private Sub TextEdit2_KeyUp(sender As Object, e As KeyEventArgs) Handles TextEdit2.KeyUp
        Dim newMrp = IIf(TextEdit2.Text = "", 0, TextEdit2.Text)
        TextEdit1.Text = newMrp
        ' EditRecordInvoiceID is read here as the quantity. For example, TextEdit3 at 120,
        ' TextEdit2 at 100 and a quantity of 3 give "60 : Include Quantity (3)".
        LabelControl12.Text = ((IIf(TextEdit3.Text = "", 0, TextEdit3.Text) - IIf(TextEdit2.Text = "", 0, TextEdit2.Text)) * IIf(EditRecordInvoiceID = "", 0, EditRecordInvoiceID)).ToString + " : Include Quantity (" & EditRecordInvoiceID.ToString & ")"
        Dim str As String = LabelControl12.Text.ToString
        Dim ss As String() = str.Split(" "c)

        ' Only the leading number goes in Tag, because SimpleButton3 returns the Tag and not the
        ' label text.
        LabelControl12.Tag = ss(0)
    End Sub
    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
    End Sub
    Private Sub frmdiscountbig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The returned value is the flat discount amount, not the discounted price.
        If Not fdiscount.Text = "" Then
            EditRecordInvoiceID = fdiscount.Text
            Me.FindForm.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Nothing is returned while the label still reads "-".
        If Not LabelControl9.Text.ToString = "-" Then
            EditRecordInvoiceID = LabelControl9.Text
            Me.FindForm.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Tag is set only after TextEdit2 has had a key-up.
        If LabelControl12.Tag <> Nothing Then
            EditRecordInvoiceID = LabelControl12.Tag
            Me.FindForm.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        ' All three are shown first and then the one matching the index is hidden. Any other
        ' index, such as -1, leaves all three visible.
        o1.Visible = True
        o2.Visible = True
        o3.Visible = True
        Select Case RadioGroup1.SelectedIndex
            Case 0
                o1.Visible = False
            Case 1
                o2.Visible = False
            Case 2
                o3.Visible = False
        End Select
    End Sub
End Class
