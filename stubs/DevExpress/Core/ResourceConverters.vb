' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Resources: how the forms' .resx values become the DevExpress types the designers cast them to
' (CType(resources.GetObject(key), T)). The resource reader builds them with these converters.

Imports System.Globalization
Imports System.IO

Namespace DevExpress.Utils

    <TypeConverter(GetType(ImageCollectionStreamerConverter))>
    Partial Public Class ImageCollectionStreamer
        ''' <summary>The images of the resource in their order, each with its key name.</summary>
        Friend ReadOnly Images As New List(Of KeyValuePair(Of String, Image))
    End Class

    ''' <summary>Reads an ImageStream resource: an Int32 count, then per image its key (a BinaryWriter
    ''' string), an Int32 length and that many bytes of the image file.</summary>
    Friend Class ImageCollectionStreamerConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim data = TryCast(value, Byte())
            If data Is Nothing Then Return MyBase.ConvertFrom(context, culture, value)
            Dim streamer As New ImageCollectionStreamer
            Using reader As New BinaryReader(New MemoryStream(data))
                For i = 1 To reader.ReadInt32()
                    Dim key = reader.ReadString()
                    Dim bytes = reader.ReadBytes(reader.ReadInt32())
                    ' Bitmap keeps reading its stream, so the stream stays open with it.
                    streamer.Images.Add(New KeyValuePair(Of String, Image)(key, New Bitmap(New MemoryStream(bytes))))
                Next
            End Using
            Return streamer
        End Function
    End Class

End Namespace

Namespace DevExpress.Utils.Svg

    <TypeConverter(GetType(SvgImageConverter))>
    Partial Public Class SvgImage
    End Class

    ''' <summary>Reads an SvgImage resource: the bytes of an SVG document.</summary>
    Friend Class SvgImageConverter
        Inherits TypeConverter

        Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
            Return sourceType Is GetType(Byte()) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function

        Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As CultureInfo, value As Object) As Object
            Dim data = TryCast(value, Byte())
            If data Is Nothing Then Return MyBase.ConvertFrom(context, culture, value)
            Dim document As New Xml.XmlDocument
            document.Load(New MemoryStream(data))
            If document.DocumentElement.LocalName <> "svg" Then Throw New FormatException("not an SVG document")
            Return New SvgImage
        End Function
    End Class

End Namespace
