' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): forms, user controls, message boxes, dialogs and the splash screen.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Partial Public Class XtraForm
        Inherits Form

        Public Property CloseBox As Boolean
        Public Property FormBorderEffect As FormBorderEffect
    End Class

    Partial Public Class XtraUserControl
        Inherits UserControl

        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Partial Public Class XtraMessageBox
        Public Shared Property AllowHtmlText As Boolean

        Public Shared Function Show(text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                                    Optional icon As MessageBoxIcon = MessageBoxIcon.None) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    Partial Public Class XtraDialog
        Public Shared Function Show(content As Control, caption As String, buttons As MessageBoxButtons) As DialogResult
            ' Part 1: host the control in a modal dialog with these buttons and return the one the user picks
            Return DialogResult.Cancel
        End Function
    End Class

    Partial Public Class WindowsFormsSettings
        Public Shared Property ScrollUIMode As ScrollUIMode
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    Partial Public Class SplashScreenManager
        Inherits Component

        Private Shared splash As Form

        Public Shared Sub ShowForm(formType As Type)
            CloseForm(False)
            splash = CType(Activator.CreateInstance(formType), Form)
            splash.Show()
            splash.Refresh()
        End Sub

        Public Shared Sub ShowImage(image As Image, fadeIn As Boolean)
            ' Part 1: show the image in a borderless, centred, topmost form until CloseForm
        End Sub

        Public Shared Sub CloseForm(Optional fadeOut As Boolean = True)
            If splash IsNot Nothing Then splash.Close() : splash = Nothing
        End Sub
    End Class

End Namespace
