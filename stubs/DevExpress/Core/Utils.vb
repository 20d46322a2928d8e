' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): the collection base all parts use, and small shared types.

Namespace DevExpress.Utils

    ''' <summary>The list behind every collection property: Add, AddRange (the arrays the designers pass),
    ''' Remove, Clear, Count, indexer and For Each. Override InsertItem/RemoveItem/ClearItems to follow changes.</summary>
    Partial Public Class DXCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Public Sub AddRange(items As T())
            For Each value In items
                Add(value)
            Next
        End Sub
    End Class

    Partial Public Class Guard
        Public Shared Sub ArgumentNotNull(value As Object, name As String)
            If value Is Nothing Then Throw New ArgumentNullException(name)
        End Sub
    End Class

    Partial Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class

    Partial Public Class PointFloat
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Property X As Single
        Public Property Y As Single
    End Class

    Partial Public Class SimpleContextButton
        Public Property AnchorAlignment As AnchorAlignment
        Public Property AnchorIndent As Integer
        Public Property Glyph As Image
        Public Property Id As Guid
        Public Property Name As String
    End Class

    Partial Public Class ContextButtonOptions
        Public Property AnimationType As ContextAnimationType
        Public Property Indent As Integer
        Public Property ShowToolTips As Boolean = True
    End Class

    Partial Public Class ContextItemClickEventArgs
        Inherits EventArgs
        ' A list box's item index.
        Public Property DataItem As Object
    End Class

    Public Delegate Sub ContextItemClickEventHandler(sender As Object, e As ContextItemClickEventArgs)

    Public Enum AnchorAlignment
        Left
        Right
        Top
        Near
        Far
    End Enum

    Public Enum ContextAnimationType
        [Default]
    End Enum

End Namespace
