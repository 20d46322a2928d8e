' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): editor buttons, list items, lookup columns and their enums.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Partial Public Class EditorButton
        Public Sub New()
        End Sub

        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        ''' <summary>
        ''' The shortcut, appearance, superTip and enableImageTransparency arguments are accepted
        ''' but dropped here, whereas a DevExpress EditorButton keeps them, among them as its
        ''' Shortcut, Appearance and SuperTip.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As KeyShortcut, appearance As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            Me.New(kind)
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.ToolTip = toolTip
            Me.Tag = tag
        End Sub

        ''' <summary>
        ''' The imageKey argument and the hovered, pressed and disabled appearances are also dropped
        ''' in this stub, whereas DevExpress stores them on the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, imageKey As String, shortcut As KeyShortcut,
                       appearance As SerializableAppearanceObject, appearanceHovered As SerializableAppearanceObject,
                       appearancePressed As SerializableAppearanceObject, appearanceDisabled As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, enableImageTransparency As Boolean)
            Me.New(kind, caption, width, enabled, visible, isLeft, imageLocation, image, shortcut, appearance, toolTip, tag, superTip, enableImageTransparency)
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageLocation As ImageLocation
        Public Property Image As Image
        Public Property ToolTip As String = ""
        Public Property Tag As Object
    End Class

    Partial Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>An item of a CheckedListBoxControl; its CheckState is the box's check of it.</summary>
    Partial Public Class CheckedListBoxItem
        Private fCheckState As CheckState
        Friend Owner As CheckedListBox

        Public Sub New(value As Object, description As String, checkState As CheckState)
            Me.Value = value
            Me.Description = description
            fCheckState = checkState
        End Sub

        Public Property Value As Object
        Public Property Description As String

        Public Property CheckState As CheckState
            Get
                Return fCheckState
            End Get
            Set(value As CheckState)
                fCheckState = value
                If Owner IsNot Nothing Then Owner.SetItemCheckState(Owner.Items.IndexOf(Me), value)
            End Set
        End Property

        Friend Sub TakeCheckState(value As CheckState)
            fCheckState = value
        End Sub

        Public Overrides Function ToString() As String
            Return If(Description, Convert.ToString(Value))
        End Function
    End Class

    Partial Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer
    End Class

    Partial Public Class LookUpColumnInfo
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String,
                       visible As Boolean, alignment As HorzAlignment)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property FormatType As FormatType
        Public Property FormatString As String
        Public Property Visible As Boolean
        Public Property Alignment As HorzAlignment
    End Class

    Partial Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        HotFlat
        UltraFlat
        Office2003
    End Enum

    ''' <summary>
    ''' This stub has only these kinds, while the DevExpress enum has more, such as Close, OK, Left,
    ''' Right and Up.
    ''' </summary>
    Public Enum ButtonPredefines
        Ellipsis
        Glyph
        Down
        Combo
        Delete
        Plus
        Redo
    End Enum

    Public Enum CameraMenuItemVisibility
        Auto
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
    End Enum

    Public Enum PictureSizeMode
        Zoom
        Squeeze
    End Enum

    Public Enum PictureStoreMode
        ByteArray
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Behaviors

    Partial Public Class StubGlyphBehaviorSourceForImageComboBox
    End Class

End Namespace
