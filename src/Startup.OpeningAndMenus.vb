' Builds the main ribbon window and runs the start-up sequence behind it. The shared constructor
' shows a splash image and sets global skin options, and the instance constructor hides that
' splash once the ribbon is configured. After Load starts the menu build in the background, Shown
' walks the user through a chain of dialogs: connection setup, sign-in, company choice and mode
' choice. Any refusal exits the application. The ribbon buttons then swap a single user control
' into PanelControl1, or open child dialogs through GlobalModule.Child.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports SAPEsupport
Imports System.Threading
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI


Partial Public Class Startup
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Runs once, before the first Startup instance is created, so the splash image appears before
    ''' the designer controls are built. Skins are registered here, before any form uses them.
    ''' </summary>
    Shared Sub New()
        SplashScreenManager.ShowImage(New Bitmap("images/splash.png"), True)
        DevExpress.XtraEditors.WindowsFormsSettings.ScrollUIMode = DevExpress.XtraEditors.ScrollUIMode.Touch
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    Public Sub New()
        ' Setting the default font before InitializeComponent lets designer-created controls pick
        ' it up.
        DevExpress.Utils.AppearanceObject.DefaultFont = New Font("Segoe UI", 8.5F)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GlobalModule.ProductRoutine()
        PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Replaces the application button's menu with the backstage view, opens it on its first
        ' tab and places an Info control at its top-left corner.
        RibbonControl1.ApplicationButtonDropDownControl = BackStage_View.BackstageViewControl1
        BackStage_View.BackstageViewControl1.SelectedTab = BackStage_View.BackstageViewTabItem1
        BackStage_View.BackstageViewClientControl1.Controls.Add(New Info With {.Top = 0, .Left = 0})
        ' Reads the stored colour name from the registry and maps it to a ribbon scheme; a value
        ' that is empty or matches none of the seven names leaves the designer's scheme unchanged.
        Dim color = GlobalModule.getreg(_ProductName, "color")
        'colorSwitch
        If color = "Green" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Green
        ElseIf color = "Blue" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        ElseIf color = "DarkBlue" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.DarkBlue
        ElseIf color = "Orange" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Orange
        ElseIf color = "Purple" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Purple
        ElseIf color = "Red" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Red
        ElseIf color = "Teal" Then
            RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Teal

        End If
        ' Hides the splash shown by the shared constructor; if hiding fails, the user only gets a
        ' message box and construction still completes.
        Try
            SplashScreenManager.HideImage()
        Catch ex As Exception
            MsgBox("ERROR")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the new-business dialog with 0 as its second argument; b2cclick and BarButtonItem10
    ''' pass 1 instead.
    ''' </summary>
    Public Sub b2bclick()
        GlobalModule.Child(New New_Business(Mode.NewRow, 0), False)
    End Sub
    Private Sub b2cclick()
        GlobalModule.Child(New New_Business(Mode.NewRow, 1), False)
    End Sub
    Private Sub Startup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' BuildDropDownMenus runs on a thread-pool thread, so anything it does to controls must be
        ' marshalled back to the UI thread.
        Task.Run(AddressOf BuildDropDownMenus)

    End Sub
    Private Sub Startup_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Mono raises Shown again each time the hidden window is shown (back from POS): the start runs once.
        RemoveHandler MyBase.Shown, AddressOf Startup_Shown
        ' The later checks override the earlier ones, so a non-empty OnlyForMyPC value beats
        ' OnlyForMasterPC, which beats OnlyForLocalPC. With no values set, the mode stays
        ' OnlyForMyPC.
        Dim _rolemode As RolemodeDB = RolemodeDB.OnlyForMyPC

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForLocalPC.ToString, "") <> "" And
        My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForLocalPC.ToString, "") <> Nothing Then
            _rolemode = RolemodeDB.OnlyForLocalPC
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForMasterPC.ToString, "") <> "" And
        My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForMasterPC.ToString, "") <> Nothing Then
            _rolemode = RolemodeDB.OnlyForMasterPC
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForMyPC.ToString, "") <> "" And
        My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\RenriBex", RolemodeDB.OnlyForMyPC.ToString, "") <> Nothing Then
            _rolemode = RolemodeDB.OnlyForMyPC
        End If

        ' Fixes the connection string to a LocalDB file in the data directory before any database
        ' call, so the update query below uses it unless the connection dialog changes it.
        My.Settings("MitaTixConnectionString") = String.Format("Data Source=(LocalDB)\v11.0;AttachDbFilename=|datadirectory|\DrateNex Office.mdf;Integrated Security=True;Connect Timeout=30")

        ' Only the local- and master-PC modes need the connection dialog, and anything but Yes
        ' ends the application.
        If _rolemode <> RolemodeDB.OnlyForMyPC Then
            If GlobalModule.Child(frmConnectionAdmine, False) <> Windows.Forms.DialogResult.Yes Then Application.Exit() : Exit Sub
        End If
        RibbonClass.FireUpdateDatabaseQuery()

        Dim md2 As New FlyoutDialog(Me, New Sign_in)
        md2.Properties.Style = FlyoutStyle.MessageBox
        ' Sign-in is a message-box-style flyout over this form, and any result other than Yes
        ' quits.
        If md2.ShowDialog() <> Windows.Forms.DialogResult.Yes Then Application.Exit() : Exit Sub

        ' The welcome screen shows until the "welcome" key reads "ok", and what's-new shows
        ' whenever the stored key differs from _verson.
        If GlobalModule.getreg(_ProductName, "welcome") <> "ok" Then GlobalModule.Child(frmWelcome, False)
        If GlobalModule.getreg(_ProductName, "whatsnew") <> _verson Then GlobalModule.Child(frmWhats_New, False)
        XtraClasses.Activation()

        If GlobalModule.Child(Select_Company, False) <> Windows.Forms.DialogResult.Yes Then Application.Exit() : Exit Sub

        ' SelectMode starts from "M", and its dialog may switch this to "P"; only "P" takes the
        ' hidden-window path below.
        ManagementState = "M"
        GlobalModule.Child(New SelectMode, False)

        If ManagementState = "P" Then
            ' In "P" mode the main window stays hidden while frmHandler is modal; Yes brings it
            ' back and any other result exits.
            Me.Visible = False

            Dim shr As New frmHandler()
            If shr.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                Me.Visible = True
            Else
                Application.Exit()
            End If

        Else
            Me.Visible = True
            ' In "M" mode the main window is shown before background work starts, so the progress
            ' display and ledger creation run with the form visible.
            showprogress()
            ItemAttension()
            Task.Run(AddressOf RunAutoBackup)
        End If

    End Sub
    Sub ItemAttension()
        ' Default ledgers are created on a thread-pool thread so the UI stays responsive.
        Task.Run(AddressOf CreateDefaultLedgers)

    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Each panel-switching button follows the same order: start the transition, clear
        ' PanelControl1, then dock the new control to fill it, so only one view is hosted at a
        ' time.
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New ManageCompany With {.Dock = DockStyle.Fill})
    End Sub
    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick

    End Sub
    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        GlobalModule.Child(New New_Business(Mode.NewRow, 1), False)
    End Sub
    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick

    End Sub
    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick

    End Sub
    Private Sub BarButtonItem25_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem25.ItemClick
        GlobalModule.Child(New NewCompany(Mode.NewRow), False)
    End Sub
    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New frm_Purchase_Invoice With {.Dock = DockStyle.Fill})
    End Sub
    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ' Pops the radial menu at the centre of the primary screen, e.g. (960, 540) on a 1920×1080
        ' display.
        RadialMenu1.ShowPopup(New Point(Screen.PrimaryScreen.Bounds.Width / 2, Screen.PrimaryScreen.Bounds.Height / 2))
    End Sub
    Private Sub BarButtonItem36_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub
    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        ' Builds a new sliding flyout on each click, 239×150, anchored to the top of this form and
        ' offset 36 across and 70 down. It holds UserInfo and closes when the user clicks outside
        ' it.
        Dim sldr As New DevExpress.Utils.FlyoutPanel
        sldr.Controls.Add(New UserInfo With {.Left = 5, .Top = 5})
        sldr.OwnerControl = Me
        sldr.Width = 239
        sldr.Height = 150
        sldr.Options.AnchorType = DevExpress.Utils.Win.PopupToolWindowAnchor.Top
        sldr.Options.HorzIndent = 36
        sldr.Options.VertIndent = 70
        sldr.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.Slide
        sldr.Options.CloseOnOuterClick = True
        sldr.ShowPopup()
    End Sub
    ''' <summary>
    ''' Shows a message-box flyout with a single OK command returning Yes. The alert sound plays in
    ''' the background so it does not hold up the dialog.
    ''' </summary>
    Sub permistiondenied()
        Dim DeniedPermissionAdmin As New FlyoutAction()
        DeniedPermissionAdmin.Caption = "Permission Denied!!"
        DeniedPermissionAdmin.Description = "Your Admin have denied your permission and restricted this function for you"
        Dim okbutton As New FlyoutCommand()
        okbutton.Text = "OK"
        okbutton.Result = System.Windows.Forms.DialogResult.Yes
        DeniedPermissionAdmin.Commands.Add(okbutton)
        Dim settings As New FlyoutProperties()
        settings.ButtonSize = New Size(100, 40)

        settings.Style = FlyoutStyle.MessageBox
        My.Computer.Audio.Play("agore/alert.wav", AudioPlayMode.Background)
        FlyoutDialog.Show(Me, DeniedPermissionAdmin, settings)
    End Sub
    Private Sub BarButtonItem39_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem39.ItemClick
        ' A Receipt value of 0 in the login data blocks the screen, and any other value opens it.
        If _globalloginJson.Receipt = 0 Then permistiondenied() : Exit Sub
        TransitionManager1.StartTransition(PanelControl1)
        PanelControl1.Controls.Clear()
        PanelControl1.Controls.Add(New Receipt With {.Dock = DockStyle.Fill})
    End Sub
    Private Sub BarButtonItem40_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem40.ItemClick

    End Sub
    Private Sub BarButtonItem41_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem41.ItemClick

    End Sub
    Private Sub BarButtonItem45_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

End Class
