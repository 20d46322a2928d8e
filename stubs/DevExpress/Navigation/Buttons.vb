' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 3 (buttons): button panels and the buttons of panels, flyouts and page headers.

Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace DevExpress.XtraEditors.ButtonPanel

    ''' <summary>A button of a button panel, flyout panel or page header.</summary>
    Public Interface IBaseButton
        ReadOnly Property Properties As ButtonProperties
    End Interface

    ''' <summary>A button with its caption and image in Properties.</summary>
    Partial Public Class BaseButton
        Implements IBaseButton

        Public Sub New(caption As String, image As Image)
            Properties.Caption = caption
            Properties.Image = image
        End Sub

        Public ReadOnly Property Properties As New ButtonProperties Implements IBaseButton.Properties
    End Class

    Partial Public Class ButtonProperties
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

End Namespace

Namespace DevExpress.XtraBars.Docking2010

    ''' <summary>A button of a page header.</summary>
    Public Interface IButton
        Inherits XtraEditors.ButtonPanel.IBaseButton
    End Interface

    Partial Public Class WindowsUIButton
        Inherits XtraEditors.ButtonPanel.BaseButton

        Public Sub New(caption As String, image As Image, imageIndex As Integer, imageLocation As ImageLocation, style As ButtonStyle,
                       toolTip As String, useCaption As Boolean, groupIndex As Integer, visible As Boolean, superTip As SuperToolTip,
                       useImage As Boolean, checked As Boolean, enabled As Boolean, appearance As Object, tag As Object,
                       visibleIndex As Integer, isLeft As Boolean, isSeparator As Boolean)
            MyBase.New(caption, image)
            Properties.ToolTip = toolTip
            Properties.Visible = visible
            Properties.Enabled = enabled
            Properties.Tag = tag
            Me.UseCaption = useCaption
        End Sub

        Friend ReadOnly UseCaption As Boolean
    End Class

    ''' <summary>A button per element of Buttons (its caption, or its tool tip when the caption is not shown or empty, in
    ''' place of the image DevExpress shows), the buttons side by side sharing the panel, each text in a font small enough
    ''' to fit; a click raises ButtonClick with the button.</summary>
    Partial Public Class WindowsUIButtonPanel
        Inherits FlowLayoutPanel

        Public Sub New()
            Dim builder As New Deferred(Me, AddressOf Build, False)
        End Sub

        Public Property ButtonBackgroundImages As Object
        Public Property ButtonInterval As Integer
        Public Property ContentAlignment As ContentAlignment
        Public Property WrapButtons As Boolean
        Public ReadOnly Property Buttons As New DXCollection(Of XtraEditors.ButtonPanel.IBaseButton)

        Public Event ButtonClick As ButtonEventHandler

        Private Sub Build()
            Deferred.DisposeChildren(Me)
            Dim count = Math.Max(1, Buttons.Where(Function(b) b.Properties.Visible).Count())
            For Each button In Buttons
                Dim properties = button.Properties
                Dim shown = TryCast(button, WindowsUIButton)
                Dim view As New Button With {.Image = properties.Image, .Tag = properties.Tag, .Enabled = properties.Enabled,
                                             .Visible = properties.Visible, .Margin = Padding.Empty, .TextImageRelation = TextImageRelation.Overlay,
                                             .Size = New Size(ClientSize.Width \ count, ClientSize.Height),
                                             .Text = If(shown Is Nothing OrElse shown.UseCaption AndAlso properties.Caption <> "", properties.Caption, properties.ToolTip)}
                view.Font = Fitted(view.Text, view.Font, view.Size - New Size(10, 10))
                AddHandler view.Click, Sub() RaiseEvent ButtonClick(Me, New ButtonEventArgs(button))
                Controls.Add(view)
            Next
        End Sub

        ' The font, smaller until the text fits the room (broken at its spaces).
        Private Shared Function Fitted(text As String, font As Font, room As Size) As Font
            Do While font.Size > 6
                Dim needed = TextRenderer.MeasureText(text, font, room, TextFormatFlags.WordBreak)
                If needed.Width <= room.Width AndAlso needed.Height <= room.Height Then Exit Do
                font = New Font(font.FontFamily, font.Size - 0.5F, font.Style)
            Loop
            Return font
        End Function
    End Class

    Partial Public Class ButtonEventArgs
        Inherits EventArgs

        Public Sub New(button As XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As XtraEditors.ButtonPanel.IBaseButton
    End Class

    Public Delegate Sub ButtonEventHandler(sender As Object, e As ButtonEventArgs)

    Public Enum ButtonStyle
        PushButton
    End Enum

    Public Enum ImageLocation
        [Default]
    End Enum

End Namespace

Namespace DevExpress.XtraBars.Docking

    Partial Public Class CustomHeaderButton
        Inherits XtraEditors.ButtonPanel.BaseButton
        Implements Docking2010.IButton

        Public Sub New(caption As String, image As Image)
            MyBase.New(caption, image)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils

    Partial Public Class PeekFormButton
        Inherits XtraEditors.ButtonPanel.BaseButton

        Public Sub New(caption As String, image As Image)
            MyBase.New(caption, image)
        End Sub
    End Class

End Namespace
