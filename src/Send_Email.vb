' Fills a rich-text template with values from a dictionary and sends the result either as an HTML
' email with a PDF attachment or as an SMS through an HTTP URL. On Load, the template is read from
' the company row, or from a folder on disk if that fails, and placeholders are replaced in the
' editor. Shown then starts a background Task, which runs sendingformail or sendingSMS depending
' on InformType. Both routines go back to the UI thread through Invoke to read the editor and to
' close or report. RichEditMailMessageExporter turns the document into an HTML view and sends each
' image as a cid-linked resource.
Imports DevExpress.Office.Utils
Imports DevExpress.Office.Services
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Export
Imports System.IO
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Text
Imports System.Net
Imports System.Net.Mail
Public Class Send_Email
    ''' <summary>
    ''' Holds both the placeholder values and control entries such as the template name, recipient,
    ''' phone number and PDF stream; Load and both send routines look these entries up by key.
    ''' </summary>
    Dim dictionery As Dictionary(Of String, Object)
    Dim InformType As String = ""
    Private Sub Send_Email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CloseBox = True
        Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
        Try
            ' Both branches read the same column and write the same file; InformType only changes
            ' which folder the fallback below copies from.
            If InformType = "EMAIL" Then
                Dim bytes As Byte() = Nothing
                ' The value read from the column named by the template entry is used as the RTF
                ' bytes; a Nothing result throws at bytes.Length and moves to the file fallback.
                bytes = GetCurrentRowValueViaBinding(CompanyBindingSource, dictionery("[123%Mail Templet%123]"))
                Dim stream = New FileStream("resultingDocument.rtf", FileMode.Create, FileAccess.Write)
                stream.Write(bytes, 0, bytes.Length)
                stream.Close()
            Else
                Dim bytes As Byte() = Nothing
                bytes = GetCurrentRowValueViaBinding(CompanyBindingSource, dictionery("[123%Mail Templet%123]"))
                Dim stream = New FileStream("resultingDocument.rtf", FileMode.Create, FileAccess.Write)
                stream.Write(bytes, 0, bytes.Length)
                stream.Close()
            End If
        Catch ex As Exception
            If InformType = "EMAIL" Then
                ' The template name becomes a relative path, so "Invoice" loads "Email
                ' Templet\Invoice.rtf" from the working directory and overwrites
                ' resultingDocument.rtf.
                File.Copy("Email Templet\" + dictionery("[123%Mail Templet%123]") + ".rtf", "resultingDocument.rtf", True)
            Else
                File.Copy("SMS Templet\" + dictionery("[123%Mail Templet%123]") + ".rtf", "resultingDocument.rtf", True)
            End If
        End Try

        richEdit.LoadDocument("resultingDocument.rtf")

        ' The format gives the full weekday name, a two-digit day, the full month name and a
        ' four-digit year, all in the current culture.
        replace("[Today Date]", Date.Today.ToString("dddd, dd MMMM yyyy"))
        replace("[Developer]", "Powered By" & vbNewLine & "Solvino Community" & vbNewLine & vbNewLine & "Belvivex Norrotra" & vbNewLine & vbNewLine & "www.shivacommunity.example")
        replace("[Company Name]", _CompayName)
        replace("[Company State]", _CompanyState)

        ' Email gets a blank gap and an image from the resources, while SMS gets a single
        ' plain-text footer line.
        If InformType = "EMAIL" Then
            richEdit.Document.InsertText(richEdit.Document.Range.End, vbNewLine & vbNewLine)
            richEdit.Document.Images.Insert(richEdit.Document.Range.End, My.Resources.sc)
        Else
            richEdit.Document.InsertText(richEdit.Document.Range.End, vbNewLine & "Powered By: Solvino Community")
        End If


        richEdit.Document.CaretPosition = richEdit.Document.Range.End
        ' Each key is wrapped in brackets by the one-argument overload, so the key "Amount"
        ' replaces every whole-word "[Amount]" in the document.
        For Each item In dictionery
            replace(item.Key.ToString)
        Next item

    End Sub
    Public Sub replace(nameandtagfordictionery As String)

        ' TypeName gives "Double" for a boxed Double, and those values take the Integer path
        ' below.
        Dim TypeIs As String = TypeName(dictionery(nameandtagfordictionery)).ToString

        If TypeIs = "Double" Then
            ' The conversion to Integer uses banker's rounding, so 1499.6 becomes 1500, 12.5
            ' becomes 12 and 13.5 becomes 14, with no decimals left in the text.
            Dim sf As Integer = dictionery(nameandtagfordictionery)
            replace("[" & nameandtagfordictionery & "]", sf)
        Else
            ' A value that cannot become a String, such as the report stream, throws here and is
            ' skipped, so its tag stays in the document.
            Try
                replace("[" & nameandtagfordictionery & "]", dictionery(nameandtagfordictionery))
            Catch ex As Exception

            End Try

        End If

    End Sub
    Public Sub replace(tag As String, value As String)
        ' WholeWord makes ReplaceAll change only matches that stand as whole words.
        richEdit.Document.ReplaceAll(tag, value, SearchOptions.WholeWord)
    End Sub
    Sub sendingformail()

        Try


            ' This runs on the background task, so form properties are set through Invoke.
            Me.Invoke(Sub() CloseBox = False)

            ' Both the sender address and its display name come from the current company row.
            Dim senderEmail = New MailAddress(GetCurrentRowValueViaBinding(CompanyBindingSource, "From"), GetCurrentRowValueViaBinding(CompanyBindingSource, "EmailDisplayName"))

            Dim receiverEmail = New MailAddress(dictionery("[%123_TO123%]"), dictionery("[123%UserNameOfBusiness%123]"))
            Using mess = New MailMessage(senderEmail, receiverEmail)
            ' The subject is read from the column named after the template plus " Subject". If
            ' that read gives "0", the template name with every "EF" removed is used, so "OrderEF"
            ' becomes "Order".
            mess.Subject = GetCurrentRowValueViaBinding(CompanyBindingSource, dictionery("[123%Mail Templet%123]") + " Subject")
            If mess.Subject = "0" Then
                mess.Subject = dictionery("[123%Mail Templet%123]").ToString.Replace("EF", "")
            End If

            ' The entry must hold a Stream; any other value throws, and the catch below ends the
            ' form with DialogResult.No.
            Dim b As Stream = dictionery("[#123REPORTSET123#]")

            Dim attachment = New Attachment(b, Date.Today.ToString("dd MMM yy") + ".pdf", "application/pdf")
            mess.Attachments.Add(attachment)
            Dim exporter As RichEditMailMessageExporter = New RichEditMailMessageExporter(richEdit, mess)
            ' Export reads the editor, so it runs on the UI thread, while the SMTP send stays on
            ' the task.
            Me.Invoke(Sub() exporter.Export())
            Using client = New SmtpClient(GetCurrentRowValueViaBinding(CompanyBindingSource, "EmailHost"))
            Dim password As String


            If GetCurrentRowValueViaBinding(CompanyBindingSource, "EmailPassword") = "123%Hidden%123" Then
                password = "YOUR_EMAIL_PASSWORD"
            Else
                password = GetCurrentRowValueViaBinding(CompanyBindingSource, "EmailPassword")
            End If


            ' The "From" address also serves as the SMTP login name.
            client.Credentials = New NetworkCredential((GetCurrentRowValueViaBinding(CompanyBindingSource, "From")), (password))


            client.EnableSsl = True
            client.Send(mess)
            End Using
            End Using
            ' Setting DialogResult closes the form when it was shown modally and tells the caller
            ' the outcome.
            Me.Invoke(Sub()
                          alert(Startup, "Mail Sent!", "Mail has been sent to the client")
                          Me.DialogResult = Windows.Forms.DialogResult.OK
                      End Sub)
        Catch ex As Exception
            ' Any failure in building or sending the message lands here, including bad addresses,
            ' a missing dictionary key, or SMTP errors.
            Me.Invoke(Sub()
                          Me.DialogResult = DialogResult.No
                          GlobalModule.ErrorMessage(ex)
                      End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' The timer only drives the progress bar. The send itself runs on a Task, so the form stays
    ''' responsive.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Timer1.Start()


        ' Cross-thread checks are turned off. The task below passes its editor and form access to
        ' the UI thread through Invoke.
        Control.CheckForIllegalCrossThreadCalls = False
        Dim t As New Task(Sub()
                              ' Any value other than "EMAIL" goes to the SMS path.
                              If InformType = "EMAIL" Then
                                  sendingformail()
                              Else
                                  sendingSMS()
                              End If
                          End Sub)

        t.Start()
    End Sub
    Dim c As Integer = 0
    ''' <summary>
    ''' The bar climbs one step per tick and stops at 80 until the form closes; it does not track
    ''' real send progress.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        c += 1
        If c > 80 Then
            c = 80
        End If
        ProgressBarControl1.EditValue = c

    End Sub

    ''' <summary>
    ''' Sending begins as soon as the form first appears, with no user action needed.
    ''' </summary>
    Private Sub Send_Email_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        SimpleButton1_Click(Nothing, Nothing)
    End Sub


    ''' <summary>
    ''' The form needs the dictionary and type here, because Load reads both.
    ''' </summary>
    Sub New(ByVal dict As Dictionary(Of String, Object), ByVal types As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        dictionery = dict
        InformType = types
    End Sub
    Private Sub sendingSMS()
        Dim res As String
        ' The company row supplies a URL template in which "<MOBNO>" and "<MSG>" are replaced by
        ' the encoded phone number and the document text.
        Dim reqUrl As String = GetCurrentRowValueViaBinding(CompanyBindingSource, "SMSURL")
        Dim finalurl As String = reqUrl
        finalurl = finalurl.Replace("<MOBNO>", System.Net.WebUtility.UrlEncode(dictionery("[123%UserPhoneNumber%123]").ToString))
        ' The message and the phone number are URL-encoded, so "Hi there" becomes "Hi+there" and a
        ' leading "+" becomes "%2B".
        finalurl = finalurl.Replace("<MSG>", System.Net.WebUtility.UrlEncode(CStr(Me.Invoke(Function() richEdit.Document.Text))))
        Try
            ' The request goes out with the default GET method, and GetResponse fails after 20
            ' seconds without an answer.
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(finalurl), HttpWebRequest)
            request.Timeout = 20000
            request.AllowAutoRedirect = True
            request.PreAuthenticate = True
            request.KeepAlive = False
            request.ContentType = "application/x-www-form-urlencoded"
            request.Credentials = CredentialCache.DefaultCredentials
            request.UserAgent = "Mozilla/4.0 (compatible; MSIE 5.01; Windows NT 5.0)"
            Using response As HttpWebResponse = DirectCast(request.GetResponse(), HttpWebResponse)

            Dim receiveStream As Stream = response.GetResponseStream()
            Using readStream As StreamReader = New StreamReader(receiveStream)
            res = readStream.ReadToEnd()
            readStream.Close()
            End Using
            End Using
        Catch ex As Exception
            ' On a network or HTTP error, the form closes and shows the error, returning before
            ' the success check.
            res = ex.Message
            Me.Invoke(Sub()
                          Me.Close()
                          GlobalModule.ErrorMessage(ex)
                      End Sub)
            Return
        End Try

        ' Only a response body that was read is tested against the configured success text.
        If (res.Contains(GetCurrentRowValueViaBinding(CompanyBindingSource, "SMSResponse"))) Then
            ' When the body lacks the success text, no message is shown and the form stays open.
            Me.Invoke(Sub() Msg("Message Sended"))
            Me.Invoke(Sub() Me.Close())

        End If

    End Sub

    ''' <summary>
    ''' As the IUriProvider for HTML export, this class is asked for a URI for each image. It
    ''' answers with a cid reference and queues the image bytes for attachment to the same view.
    ''' </summary>
    Public Class RichEditMailMessageExporter
        Implements IUriProvider

        Private ReadOnly control As RichEditControl

        Private ReadOnly message As MailMessage

        ''' <summary>
        ''' Refilled on each Export call, while imageId keeps counting across calls on the same
        ''' instance.
        ''' </summary>
        Private attachments As List(Of AttachementInfo)

        Private imageId As Integer

        Public Sub New(ByVal control As RichEditControl, ByVal message As MailMessage)
            Guard.ArgumentNotNull(control, "control")
            Guard.ArgumentNotNull(message, "message")

            Me.control = control
            Me.message = message
        End Sub


        ''' <summary>
        ''' Must run on the thread that owns the editor, since it reads the document.
        ''' </summary>
        Public Overridable Sub Export()
            attachments = New List(Of AttachementInfo)()
            Dim view As AlternateView = CreateHtmlView()
            message.AlternateViews.Add(view)
            message.IsBodyHtml = True
        End Sub

        Protected Friend Overridable Function CreateHtmlView() As AlternateView
            ' The handler forces UTF-8 for this export only, so the HTML matches the UTF-8 view
            ' built below. It is removed afterwards so later exports from the control are
            ' unaffected.
            AddHandler control.BeforeExport, AddressOf OnBeforeExport
            Dim htmlText = control.Document.GetHtmlText(control.Document.Range, Me)
            Dim view As AlternateView = AlternateView.CreateAlternateViewFromString(htmlText, Encoding.UTF8, "text/html")
            RemoveHandler control.BeforeExport, AddressOf OnBeforeExport

            ' This loop runs after GetHtmlText because CreateImageUri fills attachments during
            ' that call.
            For i As Integer = 0 To attachments.Count - 1
                Dim info As AttachementInfo = attachments(i)
                Dim resource = New LinkedResource(info.Stream, info.MimeType)
                resource.ContentId = info.ContentId
                view.LinkedResources.Add(resource)
            Next i
            Return view
        End Function

        Private Sub OnBeforeExport(ByVal sender As Object, ByVal e As BeforeExportEventArgs)
            Dim exporterOptions As HtmlDocumentExporterOptions = TryCast(e.Options, HtmlDocumentExporterOptions)
            If exporterOptions IsNot Nothing Then
                exporterOptions.Encoding = Encoding.UTF8
            End If
        End Sub

        Public Function CreateCssUri(ByVal rootUri As String, ByVal styleText As String, ByVal relativeUri As String) As String Implements IUriProvider.CreateCssUri
            Return String.Empty
        End Function

        Public Function CreateImageUri(ByVal rootUri As String, ByVal image As OfficeImage, ByVal relativeUri As String) As String Implements IUriProvider.CreateImageUri
            ' Ids run image0, image1 and so on. The returned "cid:image0" matches the ContentId
            ' given to the LinkedResource, so the mail client shows the image inline.
            Dim contentId As String = String.Format("image{0}", imageId)
            imageId += 1
            Dim format = Me.GetActualImageFormat(image.RawFormat)
            Dim stream As Stream = New MemoryStream(image.GetImageBytes(format))
            Dim mimeString = DevExpress.Office.Utils.OfficeImage.GetContentType(format)
            Dim info = New AttachementInfo(stream, mimeString, contentId)
            attachments.Add(info)
            Return "cid:" & contentId
        End Function
        Private Function GetActualImageFormat(ByVal _officeImageFormat As OfficeImageFormat) As OfficeImageFormat

            Select Case _officeImageFormat
                ' Exif and MemoryBmp images are written as PNG, and other formats keep their own.
                ' The bytes and the MIME type from GetContentType therefore always agree.
                Case OfficeImageFormat.Exif, OfficeImageFormat.MemoryBmp : Return OfficeImageFormat.Png
                Case Else : Return _officeImageFormat
            End Select
        End Function

    End Class
    ''' <summary>
    ''' Holds the image stream, its MIME type and its content id between HTML export and the
    ''' creation of LinkedResource. The stream is handed on as is and is not disposed here.
    ''' </summary>
    Public Class AttachementInfo
        Private stream_Renamed As Stream

        Private mimeType_Renamed As String

        Private contentId_Renamed As String

        Public Sub New(ByVal stream As Stream, ByVal mimeType As String, ByVal contentId As String)
            Me.stream_Renamed = stream
            Me.mimeType_Renamed = mimeType
            Me.contentId_Renamed = contentId
        End Sub

        Public ReadOnly Property Stream() As Stream
            Get
                Return stream_Renamed
            End Get
        End Property

        Public ReadOnly Property MimeType() As String
            Get
                Return mimeType_Renamed
            End Get
        End Property

        Public ReadOnly Property ContentId() As String
            Get
                Return contentId_Renamed
            End Get
        End Property
    End Class
End Class
