' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (layout): layout controls, groups and items that place their control with its caption.

Imports DevExpress.Utils

Namespace DevExpress.XtraLayout

    Partial Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize

        ' Part 1: lay out Root's items, each placing its control at its designer position with its Text as caption
        Public Property Root As LayoutControlGroup

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property Location As Point
        Public Property Size As Size
        Public Property Text As String = ""
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        ' Part 1: Visibility set from code hides or shows the item and its control
        Public Property Visibility As Utils.LayoutVisibility

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class LayoutGroup
        Inherits BaseLayoutItem
    End Class

    Partial Public Class LayoutControlGroup
        Inherits LayoutGroup

        Public Property AllowDrawBackground As Boolean
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property ExpandButtonVisible As Boolean
        Public Property Expanded As Boolean
        Public Property GroupBordersVisible As Boolean
        Public ReadOnly Property Items As New DXCollection(Of BaseLayoutItem)
        Public ReadOnly Property OptionsItemText As New OptionsItemText
    End Class

    Partial Public Class LayoutControlItem
        Inherits BaseLayoutItem

        Public Property AllowHtmlStringInCaption As Boolean
        Public Property CustomizationFormText As String
        Public Property Image As Image
        Public Property MaxSize As Size
        Public Property MinSize As Size
        Public Property Padding As Utils.Padding
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Spacing As Utils.Padding
        Public Property StartNewLine As Boolean
        Public Property TextAlignMode As TextAlignModeItem
        Public Property TextToControlDistance As Integer
        Public Property Control As Control
        ' Part 1: Enabled set from code enables or disables the item's control
        Public Property Enabled As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
    End Class

    Partial Public Class EmptySpaceItem
        Inherits BaseLayoutItem

        Public Property AllowHotTrack As Boolean
    End Class

    Partial Public Class TabbedControlGroup
        Inherits BaseLayoutItem

        Public Property SelectedTabPage As LayoutControlGroup
        Public Property SelectedTabPageIndex As Integer
        Public ReadOnly Property TabPages As New DXCollection(Of LayoutControlGroup)
    End Class

    Partial Public Class OptionsItemText
        Public Property TextToControlDistance As Integer
    End Class

    Public Enum SizeConstraintsType
        Custom
    End Enum

    Public Enum TextAlignModeItem
        AutoSize
        CustomSize
    End Enum

End Namespace

Namespace DevExpress.XtraLayout.Utils

    Partial Public Class Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub

        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Class

    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
    End Enum

End Namespace

Namespace DevExpress.XtraDataLayout

    Partial Public Class DataLayoutControl
        Inherits XtraLayout.LayoutControl

        Public Property DataSource As Object
        Public ReadOnly Property HiddenItems As New DXCollection(Of XtraLayout.BaseLayoutItem)
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
    End Class

    Partial Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class

End Namespace
