' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (core): image collections, SVG images and the image gallery.

Imports System.Reflection

Namespace DevExpress.Utils

    ''' <summary>Images by index or key: those of the designer's ImageStream, then those the designer inserts.</summary>
    Partial Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Private fImageStream As ImageCollectionStreamer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ImageSize As Size
        Public ReadOnly Property Images As New ImageCollectionImages

        ' Setting the stream puts its images, with their keys, in Images.
        Public Property ImageStream As ImageCollectionStreamer
            Get
                Return fImageStream
            End Get
            Set(value As ImageCollectionStreamer)
                fImageStream = value
                Images.Clear()
                If value Is Nothing Then Return
                For Each keyed In value.Images
                    Images.Add(keyed.Value)
                    Images.SetKeyName(Images.Count - 1, keyed.Key)
                Next
            End Set
        End Property

        Public Sub InsertGalleryImage(name As String, galleryPath As String, image As Image, index As Integer)
            InsertImage(image, name, Nothing, index, name)
        End Sub

        ' Inserts the image (when Nothing, the resource of that name of the resource type, e.g. My.Resources.Resources).
        Public Sub InsertImage(image As Image, name As String, resourceType As Type, index As Integer, resourceName As String)
            If image Is Nothing AndAlso resourceType IsNot Nothing Then
                Dim resource = resourceType.GetProperty(resourceName, BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                If resource IsNot Nothing Then image = TryCast(resource.GetValue(Nothing, Nothing), Image)
            End If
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

        Private ReadOnly keys As New List(Of String)

        Default Public Overloads ReadOnly Property Item(key As String) As Image
            Get
                Dim index = keys.IndexOf(key)
                Return If(index < 0, Nothing, Me(index))
            End Get
        End Property

        Public Sub SetKeyName(index As Integer, name As String)
            If index >= 0 AndAlso index < keys.Count Then keys(index) = name
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Image)
            MyBase.InsertItem(index, item)
            keys.Insert(index, "")
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            keys.RemoveAt(index)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            keys.Clear()
        End Sub
    End Class

    ''' <summary>What ComponentResourceManager gives for a designer's ImageStream: its Images (declared with its
    ''' TypeConverter in ResourceConverters.vb), in order, each with its key name.</summary>
    Partial Public Class ImageCollectionStreamer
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

    ''' <summary>An SVG image read from the designer resources (the stand-in draws no SVG).</summary>
    Partial Public Class SvgImage
    End Class

End Namespace

Namespace DevExpress.Images

    ''' <summary>The built-in image gallery. The stand-in has none of its pictures: it gives a blank image of the size the
    ''' path names (e.g. "office2013/people/employee_16x16.png" gives 16x16).</summary>
    Partial Public Class ImageResourceCache
        Public Shared ReadOnly Property [Default] As New ImageResourceCache

        Public Function GetImage(path As String) As Image
            Dim size = 16
            Dim match = System.Text.RegularExpressions.Regex.Match(path, "_(\d+)x\d+\.")
            If match.Success Then size = Integer.Parse(match.Groups(1).Value)
            Return New Bitmap(size, size)
        End Function
    End Class

End Namespace
