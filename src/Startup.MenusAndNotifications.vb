' Handles the main ribbon form's menu commands, its notification flyout and a few cosmetic
' touches. Most ribbon buttons do one of three things: swap a full-size screen into PanelControl1
' after starting a transition, open a form through Child, or set the shared TheReportFileName and
' open Rpt_Devloper. The SMS and Email buttons create a notify form only to read its grid column
' field names, and pass that list to the matching workshop form. The notification button sizes
' FlyoutPanel3 from ListBoxControl1's item count. Showing the flyout, clearing it and removing one
' item each call CreateBedger with a different one of its three flags set. Permission checks
' against _globalloginJson guard the expense and receipt commands, and the POS buttons hide this
' form while the POS handler dialog runs.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils.Win

Partial Public Class Startup
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''this veriable used for sending report file name to "Rpt_Devloper" Form.

    Private Sub BarButtonItem46_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem53_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem53.ItemClick
        Child(Bank, False)
    End Sub

    Private Sub BarButtonItem54_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem54.ItemClick
        ' The transition starts before the panel's contents change, so it begins from the screen
        ' that is currently shown. Clearing the panel first keeps exactly one docked screen in
        ' PanelControl1; without it, the new screen would be stacked over the old one.
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frmMonthly_Report With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub PanelControl2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles PanelControl2.Paint
        ' The Using block disposes the pen after each paint, so repeated repaints do not pile up
        ' GDI pen handles.
        Using linePen As New System.Drawing.Pen(System.Drawing.Color.FromArgb(208, 208, 124), 1)
            ' Draws a one-pixel rule along the bottom edge. The y coordinate is Height - 1 because
            ' Height itself is one row below the panel's last visible pixel. For example, a panel
            ' 40 pixels high gets its line at y = 39.
            e.Graphics.DrawLine(linePen, 0, PanelControl2.Height - 1, PanelControl2.Width, PanelControl2.Height - 1)
        End Using
    End Sub

    Private Sub ToolTipController1_BeforeShow_1(sender As Object, e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTipController1.BeforeShow
        ' Only bar item links are examined. Tooltips for any other object pass through unchanged.
        Dim clink As BarItemLink = TryCast(e.SelectedObject, BarItemLink)

        ' A link whose item has no SuperTip has its tooltip suppressed, so plain ribbon buttons
        ' show nothing on hover instead of an empty tip.
        If clink IsNot Nothing AndAlso clink.Item.SuperTip Is Nothing Then
            e.Show = False
        End If

    End Sub

    Sub CountChanged(int As Integer)
        ' Builds the status caption with bold tags around the number. For example, a count of 12
        ' gives "Total: <B>12</b>".
        BarStaticItem1.Caption = "Total: <B>" & int.ToString & "</b>"
    End Sub

    Private Sub BarButtonItem60_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem60.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        ' The same clear-and-dock sequence as the other screen buttons, here for the business
        ' balance screen.
        PanelControl1.Controls.Add(New frmBusiness_Balance With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub SimpleButton1_Click_2(sender As Object, e As EventArgs)

    End Sub

    Private Sub BarButtonItem67_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarSubItem12_ItemPress(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSubItem12.ItemPress
        Msg("IP")
    End Sub

    Private Sub BarButtonItem61_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem61.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frmBank_Balance_List With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub BarButtonItem84_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem84.ItemClick
        ' The ledger form is opened through Child with an empty string and zero as its constructor
        ' arguments.
        Dim nbnl As New New_Bank_Ledger("", 0)
        Child(nbnl, False)
    End Sub

    ''' <summary>
    ''' Two ribbon items share this handler, so both open a new item form in new-row mode.
    ''' </summary>
    Private Sub BarButtonItem99_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem99.ItemClick, BarButtonItem169.ItemClick
        Dim nai As New Add_New_Item(Mode.NewRow, -1)
        Child(nai, False)
    End Sub

    Private Sub BarButtonItem104_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem104.ItemClick

    End Sub

    Private Sub BarButtonItem105_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem105.ItemClick

    End Sub

    Private Sub BarButtonItem106_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem106.ItemClick

    End Sub


    Private Sub PanelControl1_Paint(sender As Object, e As PaintEventArgs) Handles PanelControl1.Paint

    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frmBusiness With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Msg("In this beta version we're not allow you to choose another company")
    End Sub

    Private Sub RibbonControl1_ApplicationButtonClick(sender As Object, e As EventArgs) Handles RibbonControl1.ApplicationButtonClick

    End Sub

    Private Sub RibbonGalleryBarItem1_GalleryItemClick(sender As Object, e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem36_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem36.ItemClick
        Msg("Under Construction! Wait some time!")
    End Sub

    Private Sub BarButtonItem45_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem45.ItemClick

    End Sub

    Private Sub SimpleButton1_MouseHover(sender As Object, e As EventArgs) Handles SimpleButton1.MouseHover
        ' Hovering the button shows FlyoutPanel2 as a beak-style popup, and MouseLeave below hides
        ' it again. The two handlers must stay paired, or the popup is left open.
        FlyoutPanel2.ShowBeakForm()
    End Sub

    Private Sub SimpleButton1_MouseLeave(sender As Object, e As EventArgs) Handles SimpleButton1.MouseLeave
        FlyoutPanel2.HideBeakForm()
    End Sub

    Private Sub BarButtonItem43_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem43.ItemClick
        Throw New Exception

    End Sub

    Private Sub BarButtonItem109_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem109.ItemClick
        ' Users without the Expenses permission get the denial message and return before the panel
        ' is cleared, so the current screen stays in place.
        If _globalloginJson.Expenses = False Then
            permistiondenied()
            Exit Sub
        End If
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frmExpanses With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub BarButtonItem101_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem101.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frminventory With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub BarSubItem7_ItemPress(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub

    Private Sub BarLinkContainerItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        RibbonControl1.ApplicationCaption = e.Link.Caption
    End Sub

    Private Sub BarListItem1_ListItemClick(sender As Object, e As DevExpress.XtraBars.ListItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem126_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem127_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem126_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem131_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem131.ItemClick

    End Sub

    Private Sub BarButtonItem132_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem132.ItemClick

    End Sub

    ''' <summary>
    ''' Shared by two ribbon items, so both open the business form in new-row mode.
    ''' </summary>
    Private Sub BarButtonItem130_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem130.ItemClick, BarButtonItem167.ItemClick
        Dim nb As New New_Business(Mode.NewRow, -1)
        Child(nb, False)
    End Sub

    Private Sub BarButtonItem133_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem133.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New Sale_InvoiceWindow With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub ninvoiceclick()
        Dim nb As New New_Sale_Invoice(Mode.NewRow)
        Child(nb, False)

    End Sub

    Private Sub BarButtonItem100_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem100.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frmManageItem With {.Dock = DockStyle.Fill})
    End Sub

    Private Sub BarButtonItem137_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem137.ItemClick
        ' Calls CreateBedger with the first of its three flags set. The clear-all and
        ' single-removal handlers below set the second and third flags instead.
        CreateBedger(True, False, False)
    End Sub

    Private Sub BarButtonItem134_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem134.ItemClick

        ' With a manual anchor, the flyout is placed at fixed offsets of 65 horizontally and 70
        ' vertically from its owner. It slides in and closes on any click outside it.
        FlyoutPanel3.Options.AnchorType = PopupToolWindowAnchor.Manual
        FlyoutPanel3.Options.HorzIndent = 65
        FlyoutPanel3.Options.VertIndent = 70

        FlyoutPanel3.Options.AnimationType = PopupToolWindowAnimation.Slide

        FlyoutPanel3.Options.CloseOnOuterClick = True

        ' The label is reset to its enabled blue "Clear All" state on every show, because an
        ' earlier show with an empty list may have left it disabled and gray.
        LabelControl8.Enabled = True
        LabelControl8.ForeColor = Color.RoyalBlue
        LabelControl8.Text = "Clear All"

        ' The height grows by 50 per item on a base of 100 and is capped at 355 once the list has
        ' more than five items. Three items give 100 + 150 = 250, five give 350, and six or more
        ' give 355.
        If ListBoxControl1.Items.Count > 5 Then
            FlyoutPanel3.Height = 355
        Else
            FlyoutPanel3.Height = (100 + (50 * ListBoxControl1.Items.Count))
        End If

        ' This check runs after the sizing above and overrides it. An empty list would get 100
        ' from the formula, but ends up 70 high, with the label disabled and showing the
        ' no-notifications text.
        If ListBoxControl1.Items.Count = 0 Then
            FlyoutPanel3.Height = 70
            LabelControl8.Enabled = False
            LabelControl8.ForeColor = Color.Gray
            LabelControl8.Text = "There're no notification available"
        End If

        FlyoutPanel3.ShowPopup()
    End Sub


    Private Sub LabelControl8_Click(sender As Object, e As EventArgs) Handles LabelControl8.Click
        ' The popup is hidden before the list is emptied. CreateBedger is then called with its
        ' second flag set, the clear-all case.
        FlyoutPanel3.HidePopup()
        ListBoxControl1.Items.Clear()
        CreateBedger(False, True, False)
    End Sub

    Private Sub ListBoxControl1_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles ListBoxControl1.ContextButtonClick

        ' The clicked context item's DataItem is converted to an integer and used as the list
        ' index to remove. CreateBedger is then called with its third flag set, the single-removal
        ' case.
        ListBoxControl1.Items.RemoveAt(CInt(e.DataItem))
        CreateBedger(False, False, True)


    End Sub


    Private Sub BarButtonItem138_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem139_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem139.ItemClick
        Msg("")
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Child(HSN_Code, False)
    End Sub

    Private Sub BarButtonItem174_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem174.ItemClick
        Child(New frmItemGroup, False)
    End Sub


    Private Sub BarButtonItem138_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem150_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem151_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem148_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem148.ItemClick
        ' The notify form is created only to read the FieldName of each column in its GridView1.
        ' It is never shown, and those names become the field list passed to the SMS workshop.
        Dim fci As New frmsaleinvoicenotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        ' The second argument is the workshop's title, which tells apart the sale invoice,
        ' receipt, expense and balance variants that share SMS_WorkShop.
        Child(New SMS_WorkShop(colList, "SMS Sale Invoice"), False)
    End Sub

    Private Sub BarButtonItem163_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem163.ItemClick
        Dim fci As New frmsaleinvoicenotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        ' Identical column gathering to the SMS sale invoice button, but the list goes to
        ' Email_WorkShop with the email title.
        Child(New Email_WorkShop(colList, "Email Sale Invoice"), False)

    End Sub

    Private Sub BarButtonItem164_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem164.ItemClick
        WaitStart()
        ' The report name is assigned after WaitStart and before Child opens Rpt_Devloper, so the
        ' value is already in place when the form is opened. Every report button below follows the
        ' same order.
        TheReportFileName = "Sale Invoice"
        Child(Rpt_Devloper, False)
    End Sub

    Private Sub BarButtonItem154_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem154.ItemClick
        WaitStart()
        TheReportFileName = "Receipt_Report"
        Child(Rpt_Devloper, False)
    End Sub

    Private Sub BarButtonItem162_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem162.ItemClick
        WaitStart()
        TheReportFileName = "rptExpenses"
        Child(Rpt_Devloper, False)
    End Sub

    Private Sub BarButtonItem159_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem159.ItemClick
        WaitStart()
        TheReportFileName = "Ledger_Report"
        Child(Rpt_Devloper, False)
    End Sub

    Private Sub BarButtonItem157_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem157.ItemClick

    End Sub

    Private Sub BarButtonItem147_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem147.ItemClick
        Dim fci As New frmUserBalanceNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        ' The balance variants append three names after the grid's own columns: "From", "To" and
        ' "Current Balance". The workshop therefore receives more field names than the grid has
        ' columns.
        colList.Add("From")
        colList.Add("To")
        colList.Add("Current Balance")
        Child(New SMS_WorkShop(colList, "SMS Business Balance"), False)
    End Sub

    Private Sub BarButtonItem158_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem158.ItemClick
        Dim fci As New frmUserBalanceNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        colList.Add("From")
        colList.Add("To")
        colList.Add("Current Balance")
        ' Same column list as the SMS balance button, including the three appended names, sent to
        ' the email workshop.
        Child(New Email_WorkShop(colList, "Email Business Balance"), False)
    End Sub

    Private Sub BarButtonItem160_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem160.ItemClick
        ' Builds the expense field list from frmExprensesNotify's grid columns, with nothing
        ' appended.
        Dim fci As New frmExprensesNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        Child(New SMS_WorkShop(colList, "SMS Expenses"), False)
    End Sub

    Private Sub BarButtonItem161_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem161.ItemClick
        Dim fci As New frmExprensesNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        Child(New Email_WorkShop(colList, "Email Expenses"), False)
    End Sub

    Private Sub BarButtonItem149_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem149.ItemClick
        ' Builds the receipt field list from frmReceiptNotify's grid columns, with nothing
        ' appended.
        Dim fci As New frmReceiptNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        Child(New SMS_WorkShop(colList, "SMS Receipt"), False)
    End Sub

    Private Sub BarButtonItem153_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem153.ItemClick
        Dim fci As New frmReceiptNotify(0, NotifyMode.SMS, Nothing)
        Dim colList As New List(Of String)
        For Each item As GridColumn In fci.GridView1.Columns
            colList.Add(item.FieldName)
        Next
        Child(New Email_WorkShop(colList, "Email Receipt"), False)
    End Sub

    Private Sub BarButtonItem144_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    Private Sub BarButtonItem152_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem152.ItemClick
        ' Shows frmTemplates modally over this form in a FlyoutDialog styled as a message box.
        Dim fd As New FlyoutDialog(Me, New frmTemplates)
        fd.Properties.Style = FlyoutStyle.MessageBox
        If fd.ShowDialog = DialogResult.Yes Then

        End If

    End Sub


    Private Sub BarEditItem4_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItem4.EditValueChanged
        ' A chosen size of 8 is mapped to 8.5 points instead of 8, and the method returns early.
        ' Any other value is converted to Single and used as is, so choosing 10 sets a 10-point
        ' Segoe UI default.
        If BarEditItem4.EditValue = 8 Then
            DevExpress.Utils.AppearanceObject.DefaultFont = New Font("Segoe UI", 8.5)
            Exit Sub
        End If
        DevExpress.Utils.AppearanceObject.DefaultFont = New Font("Segoe UI", CSng(BarEditItem4.EditValue))
    End Sub

    Private Sub BarButtonItem138_ItemClick_2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem138.ItemClick

    End Sub


    Private Sub BarButtonItem175_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem175.ItemClick
        WaitStart()
        ' The same report sequence as the other report buttons, with the POS sale invoice report
        ' name.
        TheReportFileName = "Sale Invoice_POS"
        Child(Rpt_Devloper, False)
    End Sub

    Private Sub BarButtonItem176_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem176.ItemClick

        ' The main form is hidden before the POS handler dialog opens and stays hidden for as long
        ' as that dialog is up.
        Me.Visible = False

        'POS screen handler

        Dim fh As New frmHandler
        ' The welcome alert is raised before the modal dialog, because ShowDialog blocks until the
        ' POS screen closes.
        alert(Me, "Welcome to POS", "You're fliped to POS screen for sale items via counters.")
        ' Only a Yes result brings the main form back. Any other result ends the whole application
        ' with Application.Exit, so closing the POS screen any other way also closes this form.
        If fh.ShowDialog = DialogResult.Yes Then
            Me.Visible = True
        Else
            Application.Exit()
        End If

    End Sub

    Private Sub BarButtonItem177_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem177.ItemClick
        ' Reuses the POS handler directly. Passing Nothing for sender and e is enough because that
        ' handler reads neither argument.
        BarButtonItem176_ItemClick(Nothing, Nothing)
    End Sub

    ' The radial menu's New Receipt and New Expense (Purchase, Local), under the same permissions as
    ' the Receipt and Expense Studio screens.
    Private Sub BarButtonItem168_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem168.ItemClick
        ' Receipt is tested against 0, so any nonzero value lets the user in. Expenses below is
        ' tested against False.
        If _globalloginJson.Receipt = 0 Then permistiondenied() : Exit Sub
        Child(New New_Receipt(Mode.NewRow), False)
    End Sub

    Private Sub BarButtonItem172_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem172.ItemClick, BarButtonItem173.ItemClick
        If _globalloginJson.Expenses = False Then permistiondenied() : Exit Sub
        ' Two items share this handler. BarButtonItem172 passes "Purchase" to the new expense
        ' form, and BarButtonItem173 passes an empty string.
        Child(New frmNew_Expenses(If(e.Item Is BarButtonItem172, "Purchase", "")), False)
    End Sub

    ''' <summary>
    ''' The licence strip's button: XtraClasses.Activation captions it "Update" for a licensed product
    ''' (check for a newer version) and "Activate" during the trial (the activation dialog).
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' The branch depends on the button's caption text, so a caption other than exactly
        ' "Update" always opens the activation dialog.
        If SimpleButton3.Text = "Update" Then XtraClasses.UpdateVerson() Else Activatebox.ShowDialog()
    End Sub


End Class
