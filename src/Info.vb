' Shows company details and acts as a launcher: each button or bar item handler passes a form to
' Child with False. The load handler fills labels from shared company values and hooks a border
' painter onto the drop-down buttons. The bar check item saves its state through setreg.
Imports DevExpress.XtraEditors

Public Class Info
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles DropDownButton2.Click
        ' ErrorReport is assigned before Report is passed to Child, so the value is already set
        ' when that form is handed over.
        ErrorReport = "Internal"
        Child(Report, False)
    End Sub

    Private Sub DropDownButton1_Click(sender As Object, e As EventArgs) Handles DropDownButton1.Click
        Child(New Manage_Credentials, False)
    End Sub
    Private Sub paintingthis(sender As Object, e As PaintEventArgs)

        Dim g = e.Graphics
        ' Runs on every Paint and draws a gray (184,184,184) border around the sender's client
        ' area; sender is late-bound, so any control exposing ClientRectangle works.
        ControlPaint.DrawBorder(g, sender.ClientRectangle, Color.FromArgb(184, 184, 184), ButtonBorderStyle.Solid)
    End Sub

    Private Sub Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelControl14.Text = _CompayName
        LabelControl2.ForeColor = appcolor
        LabelControl16.Text = _CompanyState
        LabelControl18.Text = "Auto " & _CompanyCode.ToString
        LabelControl24.Text = _InvoiceLength
        LabelControl27.Text = _Companyregisterdate
        ' Only the form's direct children are scanned; drop-down buttons nested inside panels or
        ' groups get neither the border nor the focus change.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is DropDownButton Then
                AddHandler ctrl.Paint, AddressOf paintingthis
                ' The cast works because the DevExpress DropDownButton derives from SimpleButton;
                ' turning off AllowFocus keeps these buttons from taking keyboard focus when
                ' clicked.
                DirectCast(ctrl, SimpleButton).AllowFocus = False
            End If
        Next

    End Sub





    Private Sub DropDownButton3_Click(sender As Object, e As EventArgs) Handles DropDownButton3.Click
        Child(Email_Manager, False)
    End Sub

    Private Sub DropDownButton4_Click(sender As Object, e As EventArgs) Handles DropDownButton4.Click
        RibbonClass.SMSMMANAGER()
    End Sub

    Private Sub DropDownButton2_Click(sender As Object, e As EventArgs) Handles DropDownButton2.Click

    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Child(New Add_Users, False)
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Child(New frmAllowedCompany, False)
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        Child(New frmAllowedAction, False)
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick

    End Sub

    Private Sub BarCheckItem1_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged

        If BarCheckItem1.Checked Then

            ' Checking stores "ok" under "whomasterpc"; unchecking writes an empty string rather
            ' than removing the value.
            setreg(_ProductName, "whomasterpc", "ok")

        Else
            setreg(_ProductName, "whomasterpc", "")

        End If


    End Sub
End Class
