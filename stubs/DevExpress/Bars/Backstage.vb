' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (backstage, alerts): the backstage view of the ribbon's application button, and alert windows.

Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Ribbon

    Partial Public Class BackstageViewControl
        Inherits Control
        Implements ISupportInitialize

        Public Property SelectedTabIndex As Integer
        Public Property Style As BackstageViewStyle
        Public Property SelectedTab As BackstageViewTabItem
        Public ReadOnly Property Items As New DXCollection(Of BackstageViewItemBase)

        Public Event ItemClick As BackstageViewItemEventHandler
        Public Event ItemPressed As BackstageViewItemEventHandler
        Public Event Shown As EventHandler

        Public Sub Close()
            ' Part 3: close the backstage view and show the ribbon again
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class BackstageViewClientControl
        Inherits Panel
    End Class

    Partial Public Class BackstageViewItemBase
        Inherits Component

        Public Property Name As String = ""
        Public Property Caption As String = ""
    End Class

    Partial Public Class BackstageViewButtonItem
        Inherits BackstageViewItemBase

        Public Event ItemClick As BackstageViewItemEventHandler
    End Class

    Partial Public Class BackstageViewTabItem
        Inherits BackstageViewItemBase

        Public Property ContentControl As BackstageViewClientControl
        Public Property Selected As Boolean

        Public Event SelectedChanged As BackstageViewItemEventHandler
    End Class

    Partial Public Class BackstageViewItemSeparator
        Inherits BackstageViewItemBase
    End Class

    Partial Public Class BackstageViewItemEventArgs
        Inherits EventArgs

        Public Sub New(item As BackstageViewItemBase)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BackstageViewItemBase
    End Class

    Public Delegate Sub BackstageViewItemEventHandler(sender As Object, e As BackstageViewItemEventArgs)

End Namespace

Namespace DevExpress.XtraBars.Alerter

    Partial Public Class AlertControl
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property AllowHotTrack As Boolean
        Public Property AutoHeight As Boolean
        Public Property ControlBoxPosition As AlertFormControlBoxPosition
        Public Property FormDisplaySpeed As AlertFormDisplaySpeed
        Public Property FormLocation As AlertFormLocation
        Public Property FormShowingEffect As AlertFormShowingEffect
        Public Property ShowCloseButton As Boolean
        Public Property ShowPinButton As Boolean
        Public Property ShowToolTips As Boolean
        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        Public Sub Show(owner As Form, caption As String, text As String, allowHotTrack As Boolean, image As Image)
            ' Part 3: show a small topmost window with the image, caption and text near the screen's FormLocation corner
        End Sub
    End Class

End Namespace
