' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the grid control, its levels and summary items.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    Partial Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        ' Row handles of no row, and of the new item row (the row being added until it is posted).
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Public Const NewItemRowHandle As Integer = Integer.MinValue + 1

        Private fDataSource As Object
        Private fDataMember As String = ""
        Private fMainView As Views.Base.BaseView

        Public Property MenuManager As Object
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property ViewCollection As New DXCollection(Of Views.Base.BaseView)

        ' MainView shows the rows of DataSource (a BindingSource, DataTable, DataView, list, or a SqlDataSource with
        ' DataMember naming the query) and follows its changes.
        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value
                TryCast(fMainView, Views.Base.ColumnView)?.Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return fDataMember
            End Get
            Set(value As String)
                fDataMember = If(value, "")
                TryCast(fMainView, Views.Base.ColumnView)?.Bind()
            End Set
        End Property

        ' The view shown; the view left keeps no rows.
        Public Property MainView As Views.Base.BaseView
            Get
                Return fMainView
            End Get
            Set(value As Views.Base.BaseView)
                If value Is fMainView Then Return
                Dim old = fMainView
                fMainView = value
                TryCast(old, Views.Base.ColumnView)?.Bind()
                If value IsNot Nothing AndAlso value.GridControl Is Nothing Then value.GridControl = Me
                ShowView()
            End Set
        End Property

        ''' <summary>Puts MainView's control in the grid and binds it.</summary>
        Friend Sub ShowView()
            Controls.Clear()
            If fMainView Is Nothing Then Return
            Dim shown = fMainView.ViewControl()
            If shown IsNot Nothing Then
                shown.Dock = DockStyle.Fill
                Controls.Add(shown)
            End If
            TryCast(fMainView, Views.Base.ColumnView)?.Bind()
        End Sub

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

        ' The column whose Summary holds the item.
        Friend Property Column As Columns.GridColumn

        ' The summary (SummaryType over FieldName) of the rows the view shows.
        Public ReadOnly Property SummaryValue As Object
            Get
                If Column Is Nothing OrElse Column.View Is Nothing Then Return Nothing
                Return Column.View.ComputeSummary(Me)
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
