' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): super tooltips and the tooltip controller.

Namespace DevExpress.Utils

    Partial Public Class SuperToolTip
        Public ReadOnly Property Items As New DXCollection(Of BaseToolTipItem)
    End Class

    Partial Public Class BaseToolTipItem
    End Class

    Partial Public Class ToolTipItem
        Inherits BaseToolTipItem

        Public Property LeftIndent As Integer
        Public Property Text As String
    End Class

    Partial Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    Partial Public Class ToolTipController
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property CloseOnClick As DefaultBoolean
        Public Property ShowShadow As Boolean
        Public Property ToolTipStyle As ToolTipStyle
        Public Property ToolTipType As ToolTipType
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceTitle As New AppearanceObject

        ''' <summary>
        ''' This stub never raises BeforeShow and shows no tooltips, unlike the DevExpress
        ''' controller, which raises BeforeShow before it displays a tooltip.
        ''' </summary>
        Public Event BeforeShow As ToolTipControllerShowEventHandler
    End Class

    Partial Public Class ToolTipControllerShowEventArgs
        Inherits EventArgs

        Public Sub New(selectedObject As Object)
            Me.SelectedObject = selectedObject
        End Sub

        Public ReadOnly Property SelectedObject As Object
        Public Property Show As Boolean = True
    End Class

    Public Delegate Sub ToolTipControllerShowEventHandler(sender As Object, e As ToolTipControllerShowEventArgs)

    Public Enum ToolTipStyle
        [Default]
    End Enum

    Public Enum ToolTipType
        SuperTip
    End Enum

End Namespace
