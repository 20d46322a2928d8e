' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): image collections, SVG images and the image gallery.

Namespace DevExpress.Utils

    Partial Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageSize As Size
        Public ReadOnly Property Images As New ImageCollectionImages

        ' Part 1: setting the stream loads the images it holds into Images
        Public Property ImageStream As ImageCollectionStreamer

        Public Sub InsertGalleryImage(name As String, galleryPath As String, image As Image, index As Integer)
            InsertImage(image, name, Nothing, index, name)
        End Sub

        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer, resourceName As String)
            Dim at = Math.Min(index, Images.Count)
            Images.Insert(at, image)
            Images.SetKeyName(at, name)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The images of an ImageCollection, by index or by the key name the designer gives them.</summary>
    Partial Public Class ImageCollectionImages
        Inherits DXCollection(Of Image)

        Private ReadOnly keys As New Dictionary(Of Integer, String)

        Default Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                For Each pair In keys
                    If pair.Value = key AndAlso pair.Key < Count Then Return Me(pair.Key)
                Next
                Return Nothing
            End Get
        End Property

        Public Sub SetKeyName(index As Integer, name As String)
            keys(index) = name
        End Sub
    End Class

    Partial Public Class ImageCollectionStreamer
        ' Part 1: the images an ImageCollection's designer resource holds (what ComponentResourceManager returns for ImageStream)
    End Class

    Partial Public Class SharedImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property ImageSource As New ImageCollection
        Public Property ParentControl As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Svg

    Partial Public Class SvgImage
        ' Part 1: an SVG image read from the designer resources
    End Class

End Namespace

Namespace DevExpress.Images

    Partial Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache

        Public Function GetImage(path As String) As Image
            ' Part 1: the image of the built-in gallery at this path (e.g. "office2013/people/employee_16x16.png")
            Return Nothing
        End Function
    End Class

End Namespace
