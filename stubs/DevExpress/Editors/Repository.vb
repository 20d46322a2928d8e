' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): repository items, the settings of an editor (its Properties), also used as grid cell and bar editors.

Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Repository

    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property AllowFocused As Boolean = True
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As Controls.BorderStyles
        Public Property NullText As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        Public Event EditValueChanged As EventHandler

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public Property AllowHtmlDraw As DefaultBoolean
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property PasswordChar As Char
        Public Property UseSystemPasswordChar As Boolean
        Public Property ContextImage As Image
        Public ReadOnly Property Mask As New XtraEditors.Mask.MaskProperties
    End Class

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Public Property ButtonsStyle As Controls.BorderStyles
        Public Property TextEditStyle As Controls.TextEditStyles
        Public ReadOnly Property Buttons As New DXCollection(Of Controls.EditorButton)

        Public Event ButtonClick As Controls.ButtonPressedEventHandler
    End Class

    Partial Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit

        Public Property ShowClearButton As Boolean
    End Class

    Partial Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property AllowNullInput As DefaultBoolean
        Public Property EditValueChangedFiringMode As Controls.EditValueChangedFiringMode
        Public Property IsFloatValue As Boolean
        Public Property MaxValue As Decimal
        Public Property MinValue As Decimal
    End Class

    Partial Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property Items As New DXCollection(Of Object)
    End Class

    Partial Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Public Property SmallImages As Object
    End Class

    Partial Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
    End Class

    Partial Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
    End Class

    Partial Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Public Property DataSource As Object
        Public Property DisplayMember As String = ""
        Public Property ValueMember As String = ""
        Public Property ShowFooter As Boolean = True
        Public Property ShowPopupShadow As Boolean = True
    End Class

    Partial Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New DXCollection(Of Controls.LookUpColumnInfo)

        Public Function GetDataSourceRowByKeyValue(keyValue As Object) As Object
            ' Part 1: the row of DataSource (a DataRowView for a binding source) whose ValueMember equals keyValue
            Return Nothing
        End Function
    End Class

    Partial Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property ImmediatePopup As Boolean
        Public Property KeyMember As String
        Public Property UseReadOnlyAppearance As Boolean
        Public Property View As XtraGrid.Views.Grid.GridView
        Public ReadOnly Property RepositoryItems As New DXCollection(Of RepositoryItem)
    End Class

    Partial Public Class RepositoryItemSearchLookUpEdit
        Inherits RepositoryItemGridLookUpEdit

        Public Property AllowMouseWheel As Boolean
        Public Property PopupFormSize As Size
        Public Property ShowClearButton As Boolean
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property AutoWidth As Boolean
        Public Property Caption As String
        Public Property GlyphAlignment As HorzAlignment
    End Class

    Partial Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Property Padding As Padding
        Public Property PictureAlignment As ContentAlignment
        Public Property PictureStoreMode As Controls.PictureStoreMode
        Public Property ShowCameraMenuItem As Controls.CameraMenuItemVisibility
        Public Property ShowMenu As Boolean
        Public Property SizeMode As Controls.PictureSizeMode
        Public Property ZoomAccelerationFactor As Double
    End Class

    Partial Public Class RepositoryItemProgressBar
        Inherits RepositoryItem

        Public Property AllowAnimationOnValueChanged As DefaultBoolean
        Public Property FlowAnimationEnabled As Boolean
        Public Property ShowTitle As Boolean
    End Class

    Partial Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemProgressBar
    End Class

    Partial Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Property ItemsLayout As RadioGroupItemsLayout
        Public ReadOnly Property Items As New DXCollection(Of Controls.RadioGroupItem)
    End Class

    Partial Public Class RepositoryItemRatingControl
        Inherits RepositoryItem
    End Class

    Partial Public Class RepositoryItemRichTextEdit
        Inherits RepositoryItem

        Public Property ShowCaretInReadOnly As Boolean
    End Class

    Partial Public Class RepositoryItemTrackBar
        Inherits RepositoryItem
    End Class

    Partial Public Class RepositoryItemZoomTrackBar
        Inherits RepositoryItemTrackBar

        Public Property Maximum As Integer
        Public Property Middle As Integer
        Public Property Minimum As Integer
        Public Property ScrollThumbStyle As ScrollThumbStyle
    End Class

    Partial Public Class ClearButton
        Inherits Controls.EditorButton
    End Class

    Partial Public Class SearchButton
        Inherits Controls.EditorButton

        Public Sub New()
        End Sub

        Public Sub New(width As Integer, imageLocation As ImageLocation, image As Image, enabled As Boolean, visible As Boolean)
            MyBase.New(Controls.ButtonPredefines.Glyph)
            Me.Width = width
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.Enabled = enabled
            Me.Visible = visible
        End Sub
    End Class

    Public Enum ScrollThumbStyle
        ArrowDownRight
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Partial Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class

    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

End Namespace
