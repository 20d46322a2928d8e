' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (editors): lookup and combo box editors.

Namespace DevExpress.XtraEditors

    Partial Public Class LookUpEditBase
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEditBase()
        End Function
    End Class

    Partial Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemLookUpEdit)
            End Get
        End Property

        ' Part 1: setting ItemIndex selects that row of Properties.DataSource (EditValue becomes its ValueMember)
        Public Property ItemIndex As Integer = -1

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemLookUpEdit()
        End Function
    End Class

    Partial Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemGridLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemGridLookUpEdit()
        End Function
    End Class

    Partial Public Class SearchLookUpEdit
        Inherits LookUpEditBase

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemSearchLookUpEdit
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemSearchLookUpEdit)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemSearchLookUpEdit()
        End Function
    End Class

    Partial Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemComboBox)
            End Get
        End Property

        ' Part 1: SelectedIndex and SelectedItem follow EditValue through Properties.Items (an image combo matches item values)
        Public Property SelectedIndex As Integer = -1
        Public Property SelectedItem As Object
        Public Event SelectedIndexChanged As EventHandler

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemComboBox()
        End Function
    End Class

    Partial Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Public Shadows ReadOnly Property Properties As Repository.RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, Repository.RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Function CreateRepositoryItem() As Repository.RepositoryItem
            Return New Repository.RepositoryItemImageComboBox()
        End Function
    End Class

End Namespace
