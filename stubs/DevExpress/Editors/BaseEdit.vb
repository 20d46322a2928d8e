' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): the editor base class (EditValue) and the text, button, spin, date, check, picture, radio and progress editors.

''' <summary>The designers add an editor's bindings as an array.</summary>
Public Module ControlBindingsExtensions
    <System.Runtime.CompilerServices.Extension>
    Public Sub AddRange(bindings As ControlBindingsCollection, items As Binding())
        For Each item In items
            bindings.Add(item)
        Next
    End Sub
End Module

Namespace DevExpress.XtraEditors

    Partial Public Class BaseEdit
        Inherits Control

        Private fProperties As Repository.RepositoryItem
        Private fEditValue As Object

        Public Property MenuManager As Object
        Public Property StyleController As Object
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel

        ' The editor's settings; each editor narrows them to its own repository item type.
        Public ReadOnly Property Properties As Repository.RepositoryItem
            Get
                If fProperties Is Nothing Then fProperties = CreateRepositoryItem()
                Return fProperties
            End Get
        End Property

        ' The value the editor shows and data binding reads and writes; setting another value raises EditValueChanged.
        ' Part 1: each editor shows EditValue in its inner control and sets it when the user edits
        Public Overridable Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                If Object.Equals(fEditValue, value) Then Return
                fEditValue = value
                OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        Public Event EditValueChanged As EventHandler

        Protected Overridable Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItem()
        End Function

        Protected Overridable Sub OnEditValueChanged(e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    Partial Public Class TextEdit
        Inherits BaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemTextEdit()
        End Function
    End Class

    Partial Public Class ButtonEdit
        Inherits TextEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemButtonEdit)
            End Get
        End Property

        ' Part 1: raised when the user clicks one of Properties.Buttons
        Public Event ButtonClick As Controls.ButtonPressedEventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemButtonEdit()
        End Function
    End Class

    Partial Public Class PopupBaseEdit
        Inherits ButtonEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemPopupBase)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemPopupBase()
        End Function
    End Class

    Partial Public Class MemoEdit
        Inherits TextEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMemoEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMemoEdit()
        End Function
    End Class

    Partial Public Class MemoExEdit
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMemoExEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMemoExEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMemoExEdit()
        End Function
    End Class

    Partial Public Class SpinEdit
        Inherits ButtonEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSpinEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSpinEdit()
        End Function
    End Class

    Partial Public Class DateEdit
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemDateEdit()
        End Function
    End Class

    Partial Public Class SearchControl
        Inherits ButtonEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchControl
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSearchControl)
            End Get
        End Property

        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSearchControl()
        End Function
    End Class

    Partial Public Class CheckEdit
        Inherits BaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return TypeOf EditValue Is Boolean AndAlso CBool(EditValue)
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Event CheckedChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemCheckEdit()
        End Function

        Protected Overrides Sub OnEditValueChanged(e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
        End Sub
    End Class

    Partial Public Class PictureEdit
        Inherits BaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemPictureEdit)
            End Get
        End Property

        ' Part 1: Image is the picture EditValue holds (an Image, or the bytes of one)
        Public Property Image As Image

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemPictureEdit()
        End Function
    End Class

    Partial Public Class RadioGroup
        Inherits BaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemRadioGroup)
            End Get
        End Property

        ' Part 1: SelectedIndex is the index in Properties.Items of the item whose Value is EditValue
        Public Property SelectedIndex As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemRadioGroup()
        End Function
    End Class

    Partial Public Class ProgressBarControl
        Inherits BaseEdit

        Public Property ShowProgressInTaskBar As Boolean

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemProgressBar)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemProgressBar()
        End Function
    End Class

    Partial Public Class MarqueeProgressBarControl
        Inherits ProgressBarControl

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemMarqueeProgressBar
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemMarqueeProgressBar)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemMarqueeProgressBar()
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors.ViewInfo

    Partial Public Class TextEditViewInfo
        Public Property ContextImage As Image
    End Class

End Namespace
