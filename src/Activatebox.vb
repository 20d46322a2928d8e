Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
''' <summary>
''' Runs a product activation window. It shows the machine identifier returned by GetPC_ID and asks
''' a SOAP service whether that identifier belongs to a registered client. On success it activates
''' the local license and saves the returned client details through setreg. The service call runs on
''' a background Task so the window stays responsive while ProgressPanel1 shows, and each outcome is
''' reported with a DevExpress flyout. The drag, mousex and mousey fields are shared by the three
''' mouse handlers so the form can be dragged by its body.
''' </summary>
Public Class Activatebox
    Private Sub LabelControl7_Click(sender As Object, e As EventArgs) Handles LabelControl7.Click
        HelpDialoge("Privacy policy", "privacypolicy")
    End Sub

    ''' <summary>
    ''' Set only between MouseDown and MouseUp; while it is False, mouse movement leaves the form
    ''' where it is.
    ''' </summary>
    Private drag As Boolean
    Private mousex As Integer
    Private mousey As Integer
    ''' <summary>
    ''' Keeps the grab point under the cursor by subtracting the offset saved on MouseDown. For
    ''' example, pressing at screen X 500 on a form whose Left is 300 stores mousex = 200, and
    ''' moving the cursor to 520 sets Left to 320.
    ''' </summary>
    Private Sub Activatebox_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If drag = True Then
            Top = (Cursor.Position.Y - mousey)
            Left = (Cursor.Position.X - mousex)
        End If
    End Sub
    Private Sub Activatebox_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
        ' Draws a solid one-pixel frame in appcolor around the client area on every repaint.
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, appcolor, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Activatebox_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The activation request sends this label's text, so the identifier must be in place
        ' before SimpleButton1 can be used.
        Me.LabelControl3.Text = GetPC_ID()
        ' Turns off the WinForms check for access to controls from other threads, which matters
        ' because the activation task reads LabelControl3.Text and sets DialogResult from a worker
        ' thread.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub Activatebox_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        drag = True
        mousex = Cursor.Position.X - Me.Left
        mousey = Cursor.Position.Y - Me.Top
    End Sub

    Private Sub Activatebox_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' Disables the button before the work starts so a second click cannot launch another request
    ''' while the first is still pending.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ProgressPanel1.Visible = True
        SimpleButton1.Enabled = False
        Dim linktask As New Task(Sub()
                                     Try
                                         Dim regclient As New ServiceReference1.CloudStudioSoapClient
                                         ' The reply is used as an indexed collection: slot 4 is
                                         ' the success flag, and slots 0, 1 and 2 hold the
                                         ' username, phone and support expiry.
                                         Dim resualt = regclient.RegisterdClient(Me.LabelControl3.Text)

                                         If resualt(4) = True Then
                                             ' Local activation happens only after the service
                                             ' confirms the identifier, and it comes before any
                                             ' client detail is saved.
                                             Dim reg As New Workstation.LicenseManagement("Speech", _ProductName, 15)
                                             reg.ActivateProduct()
                                             GlobalModule.setreg(_ProductName, "username", resualt(0))
                                             GlobalModule.setreg(_ProductName, "phone", resualt(1))
                                             GlobalModule.setreg(_ProductName, "supportexpire", resualt(2))
                                             Dim flyOutAction1 As New FlyoutAction() With {
                                         .Caption = "Congrechulation!",
                                         .Description = "We're happy that you're now our registred client, So thanks you by Brightleaf Works for activate it."}
                                             Dim flyOutCommand1 As New FlyoutCommand()
                                             flyOutCommand1.Text = "OK"
                                             flyOutCommand1.Result = DialogResult.Yes
                                             flyOutAction1.Commands.Add(flyOutCommand1)

                                             Dim flyOutProperties1 As New FlyoutProperties()

                                             flyOutProperties1.Appearance.BackColor = Color.RoyalBlue
                                             flyOutProperties1.AppearanceCaption.ForeColor = Color.White
                                             flyOutProperties1.AppearanceDescription.ForeColor = Color.White
                                             flyOutProperties1.ButtonSize = New Size(60, 25)
                                             flyOutProperties1.Style = FlyoutStyle.Popup
                                             FlyoutDialog.Show(Me, flyOutAction1, flyOutProperties1)
                                             ' The registration date is stored as a two-digit day,
                                             ' an abbreviated month name and a two-digit year.
                                             setreg(_ProductName, "registerdate", Today.ToString("dd MMM yy"))
                                             ' Setting DialogResult to Yes closes the form when it
                                             ' was opened with ShowDialog and lets the caller see
                                             ' that activation succeeded. On this path the
                                             ' progress panel and button are not reset.
                                             Me.DialogResult = DialogResult.Yes
                                         Else
                                             Dim flyOutAction1 As New FlyoutAction() With {
                                             .Caption = "Activation Failed!",
                                             .Description = "Sorry, but we can't activate this product via this key or without internet."}
                                             Dim flyOutCommand1 As New FlyoutCommand()
                                             flyOutCommand1.Text = "OK"
                                             flyOutCommand1.Result = DialogResult.Yes
                                             flyOutAction1.Commands.Add(flyOutCommand1)

                                             Dim flyOutProperties1 As New FlyoutProperties()

                                             flyOutProperties1.Appearance.BackColor = Color.RoyalBlue
                                             flyOutProperties1.AppearanceCaption.ForeColor = Color.White
                                             flyOutProperties1.AppearanceDescription.ForeColor = Color.White
                                             flyOutProperties1.ButtonSize = New Size(60, 25)
                                             flyOutProperties1.Style = FlyoutStyle.Popup
                                             FlyoutDialog.Show(Me, flyOutAction1, flyOutProperties1)

                                             ' Marshals the reset to the UI thread so the panel
                                             ' hides and the button comes back with retry text,
                                             ' allowing another attempt.
                                             ProgressPanel1.Invoke(Sub()
                                                                       ProgressPanel1.Visible = False
                                                                       Me.SimpleButton1.Text = "Failed, Try again"
                                                                       SimpleButton1.Enabled = True
                                                                   End Sub)
                                         End If
                                     Catch ex As Exception
                                         ' Any exception from creating the client, calling the
                                         ' service or reading the reply lands here. The user sees
                                         ' the same failure flyout and UI reset as when the
                                         ' service rejects the identifier.
                                         Dim flyOutAction1 As New FlyoutAction() With {
                                             .Caption = "Activation Failed!",
                                             .Description = "Sorry, but we can't activate this product via this key or without internet."}
                                         Dim flyOutCommand1 As New FlyoutCommand()
                                         flyOutCommand1.Text = "OK"
                                         flyOutCommand1.Result = DialogResult.Yes
                                         flyOutAction1.Commands.Add(flyOutCommand1)

                                         Dim flyOutProperties1 As New FlyoutProperties()

                                         flyOutProperties1.Appearance.BackColor = Color.RoyalBlue
                                         flyOutProperties1.AppearanceCaption.ForeColor = Color.White
                                         flyOutProperties1.AppearanceDescription.ForeColor = Color.White
                                         flyOutProperties1.ButtonSize = New Size(60, 25)
                                         flyOutProperties1.Style = FlyoutStyle.Popup
                                         FlyoutDialog.Show(Me, flyOutAction1, flyOutProperties1)

                                         ProgressPanel1.Invoke(Sub()
                                                                   ProgressPanel1.Visible = False
                                                                   Me.SimpleButton1.Text = "Failed, Try again"
                                                                   SimpleButton1.Enabled = True
                                                               End Sub)
                                     End Try
                                 End Sub)
        ' The task is built cold, so nothing runs until Start, and the click handler returns at
        ' once.
        linktask.Start()
    End Sub

    ''' <summary>
    ''' Opens the key-entry dialog and then builds a fresh LicenseManagement to read the current
    ''' state. The window closes only when License is exactly "Licensed" after that dialog returns.
    ''' </summary>
    Private Sub LabelControl4_Click(sender As Object, e As EventArgs) Handles LabelControl4.Click
        Enter_Key.ShowDialog()
        Dim reg As New Workstation.LicenseManagement("Speech", _ProductName, 15)
        If reg.License = "Licensed" Then
            Me.Close()
        End If
    End Sub

    Private Sub LabelControl6_Click(sender As Object, e As EventArgs) Handles LabelControl6.Click
        ' Opens the company web site address through the shell, which hands it to the default
        ' handler.
        Process.Start(_ProductCompanyWebSite)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class
