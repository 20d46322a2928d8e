Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports Workstation
Imports System.IO
Imports System.Windows.Forms
Imports System.ComponentModel
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.LookAndFeel


''' <summary>
''' Settings and account form that shows license status, lets the user pick the ribbon color scheme
''' and skin, and checks for updates over FTP. On load it restores the saved color, fills the
''' license label and gives drop-down buttons a flat gray border. Color changes are applied to the
''' ribbon on Startup and written back to the registry. The update check reads the remote version,
''' and if it differs and the user agrees, it launches Update.exe and exits.
''' </summary>
Public Class Acount
    Private Sub DropDownButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub DropDownButton1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles DropDownButton1.Paint


    End Sub

    Private Sub DropDownButton1_Click_1(sender As Object, e As EventArgs) Handles DropDownButton1.Click

    End Sub


    ''' <summary>
    ''' Draws a one-pixel gray border around whichever control raised Paint; sender is Object, so
    ''' ClientRectangle is late-bound and relies on sender being a control.
    ''' </summary>
    Private Sub paintingthis(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ControlPaint.DrawBorder(g, sender.ClientRectangle,
           Color.FromArgb(184, 184, 184), ButtonBorderStyle.Solid)

    End Sub

    Private Sub Acount_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        LabelControl6.AllowHtmlString = True

        LabelControl6.Appearance.TextOptions.WordWrap = WordWrap.NoWrap
        ' Restores the saved color; selecting it can raise SelectedIndexChanged, which applies the
        ' scheme and saves it again.
        ComboBoxEdit1.SelectedItem = getreg(_ProductName, "color")
        ' With no stored value, DarkBlue becomes the default scheme.
        If ComboBoxEdit1.SelectedItem = "" Then ComboBoxEdit1.SelectedItem = "DarkBlue"
        Dim l As New LicenseManagement("Speech", _ProductName, 15)

        ' Unregistered text is written first and replaced below only when the license reads
        ' exactly "Licensed".
        LabelControl6.Text = "Limit: " & l.RestDays.ToString & " days<br>Expire On: " & l.ExpireDate.ToString("dddd, dd MMM yy") & "<br><br><image src=#Exclamation_Mark_11px> Product not registered"
        If l.License = "Licensed" Then
            DropDownButton3.Enabled = False
            PanelControl1.BackColor = Color.FromArgb(182, 255, 182)
            SeparatorControl1.LineColor = Color.Green
            LabelControl7.Text = "Jasmine Activated!"
            LabelControl6.Text = "Limit: Life time" & vbNewLine & "Expire On: 1 January 2032 "
        End If

        ' Visits only the form's direct children, so buttons inside other containers are not
        ' reached by this loop.
        For Each ctrl As Control In Me.Controls

            If TypeOf ctrl Is DropDownButton Then
                AddHandler ctrl.Paint, AddressOf paintingthis
                CType(ctrl, DropDownButton).AllowFocus = False
            End If


        Next

        ' DropDownButton3 gets the border and no-focus setting explicitly, independent of the
        ' loop.
        AddHandler DropDownButton3.Paint, AddressOf paintingthis
        DropDownButton3.AllowFocus = False


    End Sub

    Private Sub DropDownButton2_Click(sender As Object, e As EventArgs) Handles DropDownButton2.Click
        Child(New About, False)
    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged

        ' An item matching no case leaves the ribbon scheme unchanged, yet its text is still saved
        ' below.
        Select Case ComboBoxEdit1.SelectedItem

            Case "Green"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Green
            Case "Blue"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Blue
            Case "DarkBlue"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.DarkBlue
            Case "Orange"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Orange
            Case "Purple"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Purple
            Case "Red"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Red
            Case "Teal"
                Startup.RibbonControl1.ColorScheme = RibbonControlColorScheme.Teal
        End Select
        ' Saves the editor's Text, which Acount_Load reads back on the next open.
        setreg(_ProductName, "color", ComboBoxEdit1.Text)
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            WaitStart()
            ' Downloads the remote version file to the temp folder with no progress UI, a 60000 ms
            ' timeout, and overwrite enabled so a stale copy is replaced.
            My.Computer.Network.DownloadFile("ftp://updates.example/Update Manager/Jasmine Studio - Proffesional/Version.txt",
           System.IO.Path.GetTempPath & "\v123.batch", "updater@mail.example", "<PASSWORD>", False, 60000, True)

            ' Only the first line is compared, and the comparison with _verson is exact, so any
            ' difference counts as a new version.
            Dim ss As String = File.ReadLines(System.IO.Path.GetTempPath & "\v123.batch")(0)

            If ss = _verson Then
                Msg("Product is Up-to-date")
                Exit Sub
            End If

            If Question(String.Format("You have new {0} Version available to update this product.{1}Do you want to close application and update", ss, vbNewLine)) Then


                ' Relative path, resolved against the current working directory rather than the
                ' executable's folder.
                If Not File.Exists("Update.exe") Then
                    Msg("We've no resource path to update version, Please reinstall software again")
                    Exit Sub
                End If


                Dim path As String = "ftp://updates.example/Update Manager/Jasmine Studio - Proffesional/Version.zip"

                ' With spaces replaced by "?" and fields joined by "|", the URL and credentials
                ' reach Update.exe as one argument with no spaces.
                path = path.Replace(" ", "?")
                System.Diagnostics.Process.Start("Update.exe", path & "|updater@mail.example|<PASSWORD>|")
                Application.Exit()
            End If


        Catch ex As Exception
            ' Download, file, and launch failures all end here.
            ErrorMessage(ex)
        End Try

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ComboBoxEdit2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEdit2.SelectedIndexChanged
        ' Maps each displayed name to a skin name; any other item leaves the skin unchanged.
        If ComboBoxEdit2.SelectedItem = "Office 2013" Then Startup.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle("Office 2013 Light")
        If ComboBoxEdit2.SelectedItem = "Office Blue" Then Startup.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle("Office 2010 Blue")
        If ComboBoxEdit2.SelectedItem = "Colorfull" Then Startup.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle("Office 2016 Colorful")
        If ComboBoxEdit2.SelectedItem = "Apple" Then Startup.DefaultLookAndFeel1.LookAndFeel.SetSkinStyle("DevExpress Style")
    End Sub


    Private Sub DropDownButton3_Click(sender As Object, e As EventArgs) Handles DropDownButton3.Click
        ' Blocks until the activation dialog closes before the license is read again.
        Activatebox.ShowDialog()
        Dim l As New LicenseManagement("Speech", _ProductName, 15)

    End Sub
End Class
