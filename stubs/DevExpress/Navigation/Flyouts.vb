' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (flyouts): flyout panels shown next to their owner, and flyout dialogs that host a control or an action.

Imports DevExpress.Utils

Namespace DevExpress.Utils

    ''' <summary>Hidden where the designer puts it; shown in a borderless window next to its owner.</summary>
    Partial Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize

        Private fHost As FlyoutHost

        Public Sub New()
            Visible = False
        End Sub

        Public Property OwnerControl As Control
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions

        ''' <summary>Shows the panel beside OwnerControl, on the side the beak location names (below by default).</summary>
        Public Sub ShowBeakForm()
            If OwnerControl Is Nothing Then Return
            Dim r = OwnerControl.RectangleToScreen(OwnerControl.ClientRectangle)
            Select Case OptionsBeakPanel.BeakLocation
                Case BeakPanelBeakLocation.Bottom : ShowAt(New Point(r.Left, r.Top - Height), True, Options.CloseOnOuterClick)
                Case BeakPanelBeakLocation.Left : ShowAt(New Point(r.Right, r.Top), True, Options.CloseOnOuterClick)
                Case BeakPanelBeakLocation.Right : ShowAt(New Point(r.Left - Width, r.Top), True, Options.CloseOnOuterClick)
                Case Else : ShowAt(New Point(r.Left, r.Bottom), True, Options.CloseOnOuterClick)
            End Select
        End Sub

        ''' <summary>Shows the panel just below and right of the screen location.</summary>
        Public Sub ShowBeakForm(location As Point, Optional immediate As Boolean = False)
            ShowAt(location + New Size(12, 12), True, Options.CloseOnOuterClick)
        End Sub

        Public Sub HideBeakForm()
            If fHost IsNot Nothing AndAlso Not fHost.IsDisposed Then fHost.Hide()
        End Sub

        ''' <summary>Shows the panel inside OwnerControl's top right corner (bottom right for a Bottom anchor), the indents in.</summary>
        Public Sub ShowPopup()
            Dim r = If(OwnerControl Is Nothing, Screen.PrimaryScreen.WorkingArea, OwnerControl.RectangleToScreen(OwnerControl.ClientRectangle))
            Dim y = If(Options.AnchorType = Win.PopupToolWindowAnchor.Bottom, r.Bottom - Height - Options.VertIndent, r.Top + Options.VertIndent)
            ShowAt(New Point(r.Right - Width - Options.HorzIndent, y), False, Options.CloseOnOuterClick)
        End Sub

        Public Sub HidePopup()
            HideBeakForm()
        End Sub

        ' Mono measures a panel around a docked control as empty: an AutoSize panel is as large as its control wants.
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Return If(Controls.Count = 0, MyBase.GetPreferredSize(proposedSize), Controls(0).PreferredSize)
        End Function

        Private Sub ShowAt(location As Point, beak As Boolean, closeOnOuterClick As Boolean)
            If fHost Is Nothing OrElse fHost.IsDisposed Then fHost = New FlyoutHost()
            If Parent IsNot fHost Then fHost.Controls.Add(Me)
            Dock = DockStyle.None
            If AutoSize Then Size = PreferredSize
            Me.Location = New Point(1, 1)
            Visible = True
            If Not Appearance.BackColor.IsEmpty Then BackColor = Appearance.BackColor
            If beak AndAlso Not OptionsBeakPanel.BackColor.IsEmpty Then BackColor = OptionsBeakPanel.BackColor
            fHost.BackColor = If(beak AndAlso Not OptionsBeakPanel.BorderColor.IsEmpty, OptionsBeakPanel.BorderColor, SystemColors.ControlDark)
            fHost.CloseOnDeactivate = closeOnOuterClick
            fHost.Opacity = If(beak, OptionsBeakPanel.Opacity / 100.0, 1.0)
            fHost.ClientSize = Size + New Size(2, 2)
            Dim area = Screen.FromPoint(location).WorkingArea
            fHost.Location = New Point(Math.Max(area.Left, Math.Min(location.X, area.Right - fHost.Width)),
                                       Math.Max(area.Top, Math.Min(location.Y, area.Bottom - fHost.Height)))
            Dim owner = If(OwnerControl Is Nothing, Nothing, OwnerControl.FindForm())
            If fHost.Visible Then Return
            If owner Is Nothing OrElse owner.IsDisposed Then fHost.Show() Else fHost.Show(owner)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The borderless window (its back colour a 1-pixel border) a flyout panel shows in; it closes with the form
    ''' that owns it (Mono leaves an owned window open when its owner closes) and lets the panel go when it closes. With
    ''' CloseOnDeactivate a mouse press outside it (and outside the drop-downs it opened) hides it.</summary>
    Friend Class FlyoutHost
        Inherits Form
        Implements IMessageFilter

        Friend CloseOnDeactivate As Boolean

        Friend Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Owner IsNot Nothing Then AddHandler Owner.FormClosed, Sub() If Not IsDisposed Then Close()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible AndAlso CloseOnDeactivate Then Application.AddMessageFilter(Me) Else Application.RemoveMessageFilter(Me)
        End Sub

        ' Left, right or middle button down anywhere in the program.
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            If (m.Msg = &H201 OrElse m.Msg = &H204 OrElse m.Msg = &H207) AndAlso Not Bounds.Contains(MousePosition) AndAlso
               Not OwnedForms.Any(Function(f) f.Visible AndAlso f.Bounds.Contains(MousePosition)) Then Hide()
            Return False
        End Function

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            Controls.Clear()
            MyBase.OnFormClosed(e)
        End Sub
    End Class

    Partial Public Class FlyoutPanelOptions
        Public Property AnchorType As Win.PopupToolWindowAnchor
        Public Property AnimationType As Win.PopupToolWindowAnimation
        Public Property CloseOnOuterClick As Boolean
        Public Property HorzIndent As Integer
        Public Property VertIndent As Integer
    End Class

    Partial Public Class FlyoutPanelBeakOptions
        Public Property BackColor As Color
        Public Property BeakLocation As BeakPanelBeakLocation
        Public Property BorderColor As Color
        Public Property Opacity As Integer = 100
    End Class

    Partial Public Class FlyoutPanelButtonOptions
        Public ReadOnly Property Buttons As New DXCollection(Of XtraEditors.ButtonPanel.IBaseButton)
    End Class

    Partial Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Shadows Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property FlyoutPanel As FlyoutPanel
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum BeakPanelBeakLocation
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum

End Namespace

Namespace DevExpress.Utils.Win

    Public Enum PopupToolWindowAnchor
        Manual
        Top
        Bottom
    End Enum

    Public Enum PopupToolWindowAnimation
        Slide
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Customization

    ''' <summary>A borderless modal window over the owner hosting a control (or an action's caption, description and
    ''' command buttons); it closes with the DialogResult the control sets on FindForm() or the pressed command carries.</summary>
    Partial Public Class FlyoutDialog
        Inherits XtraEditors.XtraForm

        Private ReadOnly fOwner As Form

        Public Sub New(owner As Form, content As Control)
            fOwner = owner
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.Manual
            ShowInTaskbar = False
            content.Location = New Point(12, 12)
            Controls.Add(content)
            ClientSize = content.Size + New Size(24, 24)
        End Sub

        Private Sub New(owner As Form, content As Control, props As Views.WindowsUI.FlyoutProperties)
            Me.New(owner, content)
            Properties = props
        End Sub

        Public ReadOnly Property Properties As New Views.WindowsUI.FlyoutProperties

        ''' <summary>Shows the window modally, centred over the owner (a band across it in the MessageBox style).</summary>
        Public Shadows Function ShowDialog() As DialogResult
            Dim ownerShown = fOwner IsNot Nothing AndAlso Not fOwner.IsDisposed AndAlso fOwner.Visible
            Dim area = If(ownerShown, fOwner.Bounds, Screen.PrimaryScreen.WorkingArea)
            If Properties.Style = Views.WindowsUI.FlyoutStyle.MessageBox AndAlso Width < area.Width Then
                Dim content = Controls(0)
                Width = area.Width
                content.Left = (ClientSize.Width - content.Width) \ 2
            End If
            If Not Properties.Appearance.BackColor.IsEmpty Then BackColor = Properties.Appearance.BackColor
            Location = New Point(area.Left + (area.Width - Width) \ 2, area.Top + (area.Height - Height) \ 2)
            Return If(ownerShown, MyBase.ShowDialog(fOwner), MyBase.ShowDialog())
        End Function

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If keyData <> Keys.Escape Then Return MyBase.ProcessCmdKey(msg, keyData)
            DialogResult = DialogResult.Cancel
            Return True
        End Function

        Public Overloads Shared Function Show(owner As Form, content As Control, properties As Views.WindowsUI.FlyoutProperties) As DialogResult
            Return OnOwnerThread(owner, Function() New FlyoutDialog(owner, content, properties).ShowDialog())
        End Function

        ''' <summary>Shows the action's caption, description and a button per command; returns the Result of the command pressed.</summary>
        Public Overloads Shared Function Show(owner As Form, action As Views.WindowsUI.FlyoutAction, properties As Views.WindowsUI.FlyoutProperties) As DialogResult
            Return OnOwnerThread(owner, Function() New FlyoutDialog(owner, ActionView(action, properties), properties).ShowDialog())
        End Function

        ' Callers on a worker thread show the dialog on the owner's thread.
        Private Shared Function OnOwnerThread(owner As Form, show As Func(Of DialogResult)) As DialogResult
            If owner IsNot Nothing AndAlso owner.InvokeRequired Then Return CType(owner.Invoke(show), DialogResult)
            Return show()
        End Function

        Private Shared Function ActionView(action As Views.WindowsUI.FlyoutAction, props As Views.WindowsUI.FlyoutProperties) As Control
            Const width = 420
            Dim caption As New Label With {.Text = action.Caption, .AutoSize = True, .ForeColor = props.AppearanceCaption.ForeColor,
                                           .Font = New Font(SystemFonts.DefaultFont.FontFamily, 14)}
            Dim description As New Label With {.Text = action.Description, .AutoSize = True, .MaximumSize = New Size(width, 0),
                                               .ForeColor = props.AppearanceDescription.ForeColor, .Top = 36}
            Dim view As New Panel With {.Width = width}
            view.Controls.AddRange({caption, description})
            Dim buttonSize = If(props.ButtonSize.IsEmpty, New Size(90, 30), props.ButtonSize)
            Dim top = description.Top + description.GetPreferredSize(New Size(width, 0)).Height + 16
            Dim left = width
            For Each flyoutCommand In action.Commands.Reverse()
                left -= buttonSize.Width + 6
                view.Controls.Add(New Button With {.Text = flyoutCommand.Text, .DialogResult = flyoutCommand.Result, .Bounds = New Rectangle(New Point(left, top), buttonSize)})
            Next
            view.Height = top + buttonSize.Height
            Return view
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI

    Partial Public Class Flyout
    End Class

    Partial Public Class FlyoutAction
        Public Property Caption As String
        Public Property Description As String
        Public ReadOnly Property Commands As New DXCollection(Of FlyoutCommand)
    End Class

    Partial Public Class FlyoutCommand
        Public Property Result As DialogResult
        Public Property Text As String
    End Class

    Partial Public Class FlyoutProperties
        Public Property ButtonSize As Size
        Public Property Style As FlyoutStyle
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property AppearanceDescription As New AppearanceObject
    End Class

    Public Enum FlyoutStyle
        Popup
        MessageBox
    End Enum

End Namespace
