' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (flyouts): flyout panels shown next to their owner, and flyout dialogs that host a control or an action.

Imports DevExpress.Utils

Namespace DevExpress.Utils

    Partial Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize

        Public Property OwnerControl As Control
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions

        Public Sub ShowBeakForm()
            ' Part 3: show the panel in a window with a beak (OptionsBeakPanel) pointing at OwnerControl
        End Sub

        Public Sub ShowBeakForm(location As Point, Optional immediate As Boolean = False)
            ' Part 3: show the panel in a window with a beak pointing at the screen location
        End Sub

        Public Sub HideBeakForm()
            ' Part 3: hide the beak window
        End Sub

        Public Sub ShowPopup()
            ' Part 3: show the panel next to OwnerControl as Options says (AnchorType, indents, CloseOnOuterClick)
        End Sub

        Public Sub HidePopup()
            ' Part 3: hide the panel shown by ShowPopup
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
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

    Partial Public Class FlyoutDialog
        Inherits XtraEditors.XtraForm

        Public Sub New(owner As Form, content As Control)
            ' Part 3: host the content over the owner; ShowDialog returns the DialogResult the content sets
        End Sub

        Public ReadOnly Property Properties As New Views.WindowsUI.FlyoutProperties

        Public Overloads Shared Function Show(owner As Form, content As Control, properties As Views.WindowsUI.FlyoutProperties) As DialogResult
            ' Part 3: show the content in a flyout dialog over the owner and return the DialogResult it sets
            Return DialogResult.Cancel
        End Function

        Public Overloads Shared Function Show(owner As Form, action As Views.WindowsUI.FlyoutAction, properties As Views.WindowsUI.FlyoutProperties) As DialogResult
            ' Part 3: show the action's caption, description and commands over the owner and return the Result of the command chosen
            Return DialogResult.Cancel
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
