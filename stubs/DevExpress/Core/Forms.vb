' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): forms, user controls, message boxes, dialogs, the wait form and the splash screen.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Partial Public Class XtraForm
        Inherits Form

        Public Property FormBorderEffect As FormBorderEffect

        ' Without a close box the title bar shows no buttons (WinForms can't hide the close box alone).
        Public Property CloseBox As Boolean
            Get
                Return ControlBox
            End Get
            Set(value As Boolean)
                ControlBox = value
            End Set
        End Property
    End Class

    Partial Public Class XtraUserControl
        Inherits UserControl

        Public ReadOnly Property Appearance As New AppearanceObject
        Private creatingHandle, createDeferred As Boolean

        ' Mono raises OnCreateControl (and so Load) while the window is still being made, before Invoke knows the
        ' window's thread (Invoke from another thread then runs there); WinForms raises it once the handle exists.
        Protected Overrides Sub CreateHandle()
            creatingHandle = True
            Try
                MyBase.CreateHandle()
            Finally
                creatingHandle = False
            End Try
            If createDeferred Then createDeferred = False : OnCreateControl()
        End Sub

        Protected Overrides Sub OnCreateControl()
            If creatingHandle Then createDeferred = True : Return
            MyBase.OnCreateControl()
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    ''' <summary>Runs work that a worker thread asks of the controls (the notify forms send from a pool thread: their
    ''' messages, wait form and rich text) on the thread of the program's first form, as Invoke does: Mono's WinForms
    ''' lays out and measures text with state its threads share, and two threads at it corrupt it.</summary>
    Friend Module UiThread
        Friend Function Run(Of T)(work As Func(Of T)) As T
            Dim first = If(Application.OpenForms.Count > 0, Application.OpenForms(0), Nothing)
            If first IsNot Nothing AndAlso first.IsHandleCreated AndAlso first.InvokeRequired Then Return CType(first.Invoke(work), T)
            Return work()
        End Function

        Friend Sub Run(work As Action)
            Run(Function()
                    work()
                    Return True
                End Function)
        End Sub
    End Module

    ''' <summary>A modal message: the text, and a button for each answer that the buttons allow; Show returns the
    ''' answer picked (Escape or the close box give Cancel, or No, or the only answer).</summary>
    Partial Public Class XtraMessageBox
        Public Shared Property AllowHtmlText As Boolean

        Public Shared Function Show(text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
            Return UiThread.Run(Function()
                                    Dim message As New Label With {.Text = text, .Padding = New Padding(12)}
                                    message.Size = TextRenderer.MeasureText(message.Text, message.Font, New Size(460, 0), TextFormatFlags.WordBreak) + New Size(30, 30)
                                    Return XtraDialog.ShowModal(message, caption, buttons)
                                End Function)
        End Function
    End Class

    ''' <summary>A modal dialog hosting the control above a row of buttons; Show returns the button picked. The control
    ''' leaves the dialog when it closes, so it can be shown again.</summary>
    Partial Public Class XtraDialog
        Public Shared Function Show(content As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Return ShowModal(content, caption, buttons)
        End Function

        Friend Shared Function ShowModal(content As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            Dim choices = Answers(buttons)
            Using dialog As New Form With {.Text = caption, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False,
                                           .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent}
                Dim row As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 40, .Padding = New Padding(6)}
                For i = choices.Length - 1 To 0 Step -1
                    Dim button As New Button With {.Text = choices(i).ToString(), .DialogResult = choices(i)}
                    row.Controls.Add(button)
                    If i = 0 Then dialog.AcceptButton = button
                Next
                dialog.CancelButton = CType(row.Controls(0), Button)
                Dim dock = content.Dock
                content.Dock = DockStyle.Fill
                dialog.ClientSize = New Size(Math.Max(content.Width, 80 * choices.Length + 20), content.Height + row.Height)
                dialog.Controls.Add(content)
                dialog.Controls.Add(row)
                Dim result = dialog.ShowDialog()
                dialog.Controls.Remove(content)
                content.Dock = dock
                Return If(choices.Contains(result), result, CType(row.Controls(0), Button).DialogResult)
            End Using
        End Function

        Private Shared Function Answers(buttons As MessageBoxButtons) As DialogResult()
            Select Case buttons
                Case MessageBoxButtons.OKCancel : Return {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.YesNo : Return {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : Return {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : Return {DialogResult.Retry, DialogResult.Cancel}
                Case MessageBoxButtons.AbortRetryIgnore : Return {DialogResult.Abort, DialogResult.Retry, DialogResult.Ignore}
            End Select
            Return {DialogResult.OK}
        End Function
    End Class

    Partial Public Class WindowsFormsSettings
        Public Shared Property ScrollUIMode As ScrollUIMode
    End Class

End Namespace

Namespace DevExpress.XtraWaitForm

    ''' <summary>The base of a wait form (shown by SplashScreenManager.ShowForm): a small borderless form in the middle
    ''' of the screen; a subclass shows the caption and description it is given.</summary>
    Partial Public Class WaitForm
        Inherits XtraEditors.XtraForm

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            ShowInTaskbar = False
            TopMost = True
        End Sub

        Public Overridable Sub SetCaption(caption As String)
        End Sub

        Public Overridable Sub SetDescription(description As String)
        End Sub

        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    ''' <summary>Shows one wait or splash form at a time over the program (not modal) until CloseForm.</summary>
    Partial Public Class SplashScreenManager
        Inherits Component

        Private Shared splash As Form

        Public Shared Sub ShowForm(formType As Type)
            XtraEditors.UiThread.Run(Sub()
                                         CloseForm(False)
                                         Show(CType(Activator.CreateInstance(formType), Form))
                                     End Sub)
        End Sub

        Public Shared Sub ShowImage(image As Image, fadeIn As Boolean)
            CloseForm(False)
            Show(New Form With {.FormBorderStyle = FormBorderStyle.None, .StartPosition = FormStartPosition.CenterScreen, .ShowInTaskbar = False,
                                .TopMost = True, .BackgroundImage = image, .BackgroundImageLayout = ImageLayout.Stretch, .ClientSize = image.Size})
        End Sub

        Public Shared Sub HideImage()
            CloseForm(False)
        End Sub

        Private Shared Sub Show(form As Form)
            splash = form
            splash.Show()
            splash.Refresh()
        End Sub

        Public Shared Sub CloseForm(Optional fadeOut As Boolean = True)
            XtraEditors.UiThread.Run(Sub()
                                         If splash IsNot Nothing Then splash.Close() : splash.Dispose() : splash = Nothing
                                     End Sub)
        End Sub
    End Class

End Namespace
