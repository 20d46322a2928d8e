' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (rich edit): the rich text editor with its document API (templates, text, images, HTML export).

Namespace DevExpress.XtraRichEdit

    Partial Public Class RichEditControl
        Inherits RichTextBox

        Public Property ActiveViewType As RichEditViewType
        Public Property ShowCaretInReadOnly As Boolean = True
        Public ReadOnly Property Document As New API.Native.Document

        Public Event BeforeExport As BeforeExportEventHandler

        Public Sub LoadDocument(fileName As String)
            ' Part 4: load the .rtf file into the editor
        End Sub
    End Class

    Partial Public Class BeforeExportEventArgs
        Inherits EventArgs

        Public Sub New(options As Object)
            Me.Options = options
        End Sub

        Public ReadOnly Property Options As Object
    End Class

    Public Delegate Sub BeforeExportEventHandler(sender As Object, e As BeforeExportEventArgs)

    Public Enum RichEditViewType
        Simple
    End Enum

End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    ''' <summary>The document API of a RichEditControl (the notify forms call it late-bound, so the names must stay).</summary>
    Partial Public Class Document
        Public ReadOnly Property Images As New DocumentImageCollection

        ' Part 4: the document of the editor: its text, its whole range, the caret, and the edits below
        Public Property CaretPosition As DocumentPosition

        Public ReadOnly Property Range As DocumentRange
            Get
                ' Part 4: the range of the whole document
                Return New DocumentRange()
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                ' Part 4: the document's plain text
                Return ""
            End Get
        End Property

        Public Sub InsertText(position As DocumentPosition, text As String)
            ' Part 4: insert the text at the position
        End Sub

        Public Function ReplaceAll(find As String, replaceWith As String, options As SearchOptions) As Integer
            ' Part 4: replace each occurrence (whole words when options say so) and return how many
            Return 0
        End Function

        Public Function GetHtmlText(range As DocumentRange, provider As Office.Services.IUriProvider) As String
            ' Part 4: the range as HTML, its images named through the provider
            Return ""
        End Function
    End Class

    Partial Public Class DocumentRange
        Public Property [End] As DocumentPosition
    End Class

    Partial Public Class DocumentPosition
        ' Part 4: a place in the document
    End Class

    Partial Public Class DocumentImageCollection
        Public Sub Insert(position As DocumentPosition, image As Image)
            ' Part 4: insert the image at the position
        End Sub
    End Class

    <Flags>
    Public Enum SearchOptions
        None = 0
        WholeWord = 1
    End Enum

End Namespace

Namespace DevExpress.XtraRichEdit.Export

    Partial Public Class HtmlDocumentExporterOptions
        Public Property Encoding As System.Text.Encoding
    End Class

End Namespace

Namespace DevExpress.Office.Services

    ''' <summary>Names the CSS and images of an HTML export.</summary>
    Public Interface IUriProvider
        Function CreateCssUri(rootUri As String, styleText As String, relativeUri As String) As String
        Function CreateImageUri(rootUri As String, image As Utils.OfficeImage, relativeUri As String) As String
    End Interface

End Namespace

Namespace DevExpress.Office.Utils

    Partial Public Class OfficeImage
        Public Property RawFormat As OfficeImageFormat

        Public Shared Function GetContentType(format As OfficeImageFormat) As String
            Select Case format
                Case OfficeImageFormat.Png : Return "image/png"
                Case OfficeImageFormat.Exif : Return "image/jpeg"
                Case Else : Return "image/bmp"
            End Select
        End Function

        Public Function GetImageBytes(format As OfficeImageFormat) As Byte()
            ' Part 4: the image encoded in the format
            Return New Byte() {}
        End Function
    End Class

    Public Enum OfficeImageFormat
        Png
        Exif
        MemoryBmp
    End Enum

End Namespace
