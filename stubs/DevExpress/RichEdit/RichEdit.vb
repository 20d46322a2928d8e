' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (rich edit): the rich text editor with its document API (templates, text, images, HTML export).

Imports System.IO

Namespace DevExpress.XtraRichEdit

    ''' <summary>A RichTextBox with the document API the program calls (the notify forms call it late-bound).</summary>
    Partial Public Class RichEditControl
        Inherits RichTextBox

        Public Sub New()
            Document = New API.Native.Document(Me)
        End Sub

        ''' <summary>
        ''' Unlike the DevExpress control, where these switch the view and decide whether the caret
        ''' shows in a read-only editor, here both are plain stored values that the RichTextBox
        ''' never reads, so setting them changes nothing on screen.
        ''' </summary>
        Public Property ActiveViewType As RichEditViewType
        Public Property ShowCaretInReadOnly As Boolean = True
        Public ReadOnly Property Document As API.Native.Document

        Public Event BeforeExport As BeforeExportEventHandler

        Friend Sub OnBeforeExport(e As BeforeExportEventArgs)
            RaiseEvent BeforeExport(Me, e)
        End Sub

        ''' <summary>Loads an .rtf file (a file that is not RTF as plain text); the path may use '\'. Edits run on the
        ''' program's first form's thread (UiThread).</summary>
        Public Sub LoadDocument(fileName As String)
            Dim content = File.ReadAllText(fileName.Replace("\"c, Path.DirectorySeparatorChar))
            Document.Pictures.Clear()
            XtraEditors.UiThread.Run(Sub()
                                         If content.StartsWith("{\rtf") Then Rtf = content Else Text = content
                                     End Sub)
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

    ''' <summary>The document of a RichEditControl: its text (an image stands in it as U+FFFC, the images kept
    ''' in their order), positions, edits, and its HTML.</summary>
    Partial Public Class Document
        Friend Const ImageMark As Char = ChrW(&HFFFC)
        Private ReadOnly editor As RichEditControl
        Friend ReadOnly Pictures As New List(Of Image)

        Friend Sub New(editor As RichEditControl)
            Me.editor = editor
            Images = New DocumentImageCollection(Me)
        End Sub

        Public ReadOnly Property Images As DocumentImageCollection

        Public Property CaretPosition As DocumentPosition
            Get
                Return New DocumentPosition(editor.SelectionStart)
            End Get
            Set(value As DocumentPosition)
                editor.Select(value.Offset, 0)
            End Set
        End Property

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(New DocumentPosition(0), New DocumentPosition(editor.TextLength))
            End Get
        End Property

        Public ReadOnly Property Text As String
            Get
                Return editor.Text
            End Get
        End Property

        Public Sub InsertText(position As DocumentPosition, text As String)
            XtraEditors.UiThread.Run(Sub()
                                         editor.Select(position.Offset, 0)
                                         editor.SelectedText = text
                                     End Sub)
        End Sub

        ''' <summary>Replaces each occurrence (only where it stands as a whole word when the options say so) and
        ''' returns how many it replaced.</summary>
        Public Function ReplaceAll(find As String, replaceWith As String, options As SearchOptions) As Integer
            Return XtraEditors.UiThread.Run(Function() Replace(find, replaceWith, options))
        End Function

        Private Function Replace(find As String, replaceWith As String, options As SearchOptions) As Integer
            If String.IsNullOrEmpty(find) Then Return 0
            Dim text = editor.Text, count = 0
            Dim at = text.LastIndexOf(find, StringComparison.OrdinalIgnoreCase)
            While at >= 0
                Dim before = at = 0 OrElse Not Char.IsLetterOrDigit(text(at - 1))
                Dim after = at + find.Length >= text.Length OrElse Not Char.IsLetterOrDigit(text(at + find.Length))
                If (options And SearchOptions.WholeWord) = 0 OrElse (before AndAlso after) Then
                    editor.Select(at, find.Length)
                    editor.SelectedText = replaceWith
                    count += 1
                End If
                at = If(at = 0, -1, text.LastIndexOf(find, at - 1, StringComparison.OrdinalIgnoreCase))
            End While
            Return count
        End Function

        ''' <summary>The range as HTML (BeforeExport may set the encoding); each image is an &lt;img&gt; whose
        ''' address the provider gives.</summary>
        Public Function GetHtmlText(range As DocumentRange, provider As Office.Services.IUriProvider) As String
            Dim options As New Export.HtmlDocumentExporterOptions()
            editor.OnBeforeExport(New BeforeExportEventArgs(options))
            Dim s As New Text.StringBuilder()
            s.AppendFormat("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset={0}""></head>", options.Encoding.WebName)
            ' All text is written in the editor's one font and size. Per-character formatting such
            ' as bold, colour or paragraph styles is not exported, unlike the DevExpress HTML
            ' export, which carries the document's formatting.
            s.AppendFormat("<body><div style=""font-family:'{0}';font-size:{1}pt"">", editor.Font.Name, editor.Font.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture))
            Dim text = editor.Text, image = editor.Text.Substring(0, range.Start.Offset).Count(Function(c) c = ImageMark)
            For i = range.Start.Offset To Math.Min(range.End.Offset, text.Length) - 1
                Select Case text(i)
                    Case ImageMark
                        s.AppendFormat("<img src=""{0}"">", provider.CreateImageUri("", New Office.Utils.OfficeImage(Pictures(image)), ""))
                        image += 1
                    Case ControlChars.Lf : s.Append("<br>")
                    Case ControlChars.Cr
                    Case Else : s.Append(Net.WebUtility.HtmlEncode(text(i).ToString()))
                End Select
            Next
            s.Append("</div></body></html>")
            Return s.ToString()
        End Function

        Friend Sub InsertImage(position As DocumentPosition, image As Image)
            Pictures.Insert(editor.Text.Substring(0, position.Offset).Count(Function(c) c = ImageMark), image)
            InsertText(position, ImageMark)
        End Sub
    End Class

    Partial Public Class DocumentRange
        Friend Sub New(start As DocumentPosition, [end] As DocumentPosition)
            Me.Start = start
            Me.End = [end]
        End Sub

        Friend ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
    End Class

    ''' <summary>A place in the document: the number of characters before it.</summary>
    Partial Public Class DocumentPosition
        Friend Sub New(offset As Integer)
            Me.Offset = offset
        End Sub

        Friend ReadOnly Property Offset As Integer
    End Class

    Partial Public Class DocumentImageCollection
        Private ReadOnly document As Document

        Friend Sub New(document As Document)
            Me.document = document
        End Sub

        Public Sub Insert(position As DocumentPosition, image As Image)
            document.InsertImage(position, image)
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
        Public Property Encoding As System.Text.Encoding = System.Text.Encoding.UTF8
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

    ''' <summary>An image of a document, as the HTML export hands it to an IUriProvider.</summary>
    Partial Public Class OfficeImage
        Private ReadOnly image As Image

        Friend Sub New(image As Image)
            Me.image = image
            RawFormat = If(image.RawFormat.Equals(Imaging.ImageFormat.Png), OfficeImageFormat.Png,
                        If(image.RawFormat.Equals(Imaging.ImageFormat.Jpeg), OfficeImageFormat.Exif, OfficeImageFormat.MemoryBmp))
        End Sub

        Public Property RawFormat As OfficeImageFormat

        Public Shared Function GetContentType(format As OfficeImageFormat) As String
            Select Case format
                Case OfficeImageFormat.Png : Return "image/png"
                Case OfficeImageFormat.Exif : Return "image/jpeg"
                Case Else : Return "image/bmp"
            End Select
        End Function

        Public Function GetImageBytes(format As OfficeImageFormat) As Byte()
            Using ms As New IO.MemoryStream()
                image.Save(ms, If(format = OfficeImageFormat.Png, Imaging.ImageFormat.Png, If(format = OfficeImageFormat.Exif, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Bmp)))
                Return ms.ToArray()
            End Using
        End Function
    End Class

    Public Enum OfficeImageFormat
        Png
        Exif
        MemoryBmp
    End Enum

End Namespace
