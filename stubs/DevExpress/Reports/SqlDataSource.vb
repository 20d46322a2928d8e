' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (data sources): SQL data sources built as select queries in the designers and filled at run time.

Imports DevExpress.Utils

Namespace DevExpress.DataAccess.Sql

    Partial Public Class SqlDataSource
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ConnectionName As String
        Public Property ResultSchemaSerializable As String
        Public Property Name As String = ""
        Public ReadOnly Property Connection As New SqlDataConnection
        Public ReadOnly Property Queries As New DXCollection(Of SqlQuery)

        Public Sub Fill()
            ' Part 4: run each query as one SQL SELECT (its parameter values passed as parameters) on Connection.ConnectionString
            ' and keep its rows in a DataTable named as the query, for grids and reports bound with that DataMember
        End Sub
    End Class

    Partial Public Class SqlDataConnection
        Public Property ConnectionString As String = ""
    End Class

    Partial Public Class SqlQuery
        Public Property Name As String = ""
        Public ReadOnly Property Parameters As New DXCollection(Of QueryParameter)
    End Class

    Partial Public Class SelectQuery
        Inherits SqlQuery

        Public Property FilterString As String
        Public Property GroupFilterString As String
        Public Property MetaSerializable As String
        Public ReadOnly Property Columns As New DXCollection(Of Column)
        Public ReadOnly Property Groups As New DXCollection(Of Group)
        Public ReadOnly Property Relations As New DXCollection(Of Join)
        Public ReadOnly Property Tables As New DXCollection(Of Table)
    End Class

    Partial Public Class QueryParameter
        Public Property Name As String
        Public Property [Type] As Type
        Public Property ValueInfo As String
        Public Property Value As Object
    End Class

    Partial Public Class Table
        Public Property MetaSerializable As String
        Public Property Name As String
    End Class

    Partial Public Class Column
        Public Property [Alias] As String
        Public Property Expression As SqlExpression
    End Class

    Partial Public Class AllColumns
        Inherits Column

        Public Property Table As Table
    End Class

    ''' <summary>A column of a select query: a table column or a custom expression, maybe aggregated.</summary>
    Partial Public Class SqlExpression
        Public Property Aggregate As AggregationType
    End Class

    Partial Public Class ColumnExpression
        Inherits SqlExpression

        Public Property ColumnName As String
        Public Property Table As Table
    End Class

    Partial Public Class CustomExpression
        Inherits SqlExpression

        Public Property Expression As String
    End Class

    Partial Public Class Group
        Public Property Expression As ColumnExpression
    End Class

    Partial Public Class Join
        Public Property Nested As Table
        Public Property Parent As Table
        Public Property [Type] As Xpo.DB.JoinType
        Public ReadOnly Property KeyColumns As New DXCollection(Of RelationColumnInfo)
    End Class

    Partial Public Class RelationColumnInfo
        Public Property NestedKeyColumn As String
        Public Property ParentKeyColumn As String
    End Class

    Public Enum AggregationType
        None
        Count
        Sum
    End Enum

End Namespace

Namespace DevExpress.Xpo.DB

    Public Enum JoinType
        Inner
        LeftOuter
        LeftOuterJoin
    End Enum

End Namespace
