' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the grid control, its levels and summary items.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    Partial Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Public Property DataMember As String = ""
        Public Property MainView As Views.Base.BaseView
        Public Property MenuManager As Object
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property ViewCollection As New DXCollection(Of Views.Base.BaseView)

        ' Part 2: MainView shows the rows of DataSource (a BindingSource, DataTable, DataView, list, or a SqlDataSource with
        ' DataMember naming the query) and follows its changes
        Public Property DataSource As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class GridLevelNode
        Public Property LevelTemplate As Views.Base.BaseView
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New DXCollection(Of GridLevelNode)
    End Class

    Partial Public Class GridSummaryItem
        Public Property SummaryType As Data.SummaryItemType
        Public Property FieldName As String = ""
        Public Property DisplayFormat As String = ""

        Public ReadOnly Property SummaryValue As Object
            Get
                ' Part 2: the summary (SummaryType over FieldName) of the rows the view shows
                Return Nothing
            End Get
        End Property
    End Class

    Partial Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

End Namespace
