' Builds a receipt notification from an RTF template and sends it as an SMS through an HTTP
' request or as an email with a PDF attachment. The constructor fills the receipt query for one id
' and stores the mode and PDF stream. Load creates the rich edit control, and Shown posts
' Senditnow. Senditnow loads the template, fills its bracketed tags from dates, company settings
' and the current grid row, dispatches by mode, then closes the form. The rich edit control is
' created in Load and disposed in FormClosed, so sending must happen between those two events.
Imports System.Net.Mail
Imports System.ServiceModel.Security
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Services

Public Class frmReceiptNotify
    ''' <summary>
    ''' Wraps the tag in brackets, so "Company Name" replaces every whole-word "[Company Name]" in
    ''' the loaded document.
    ''' </summary>
    Public Sub Replace(ByVal tag As String, ByVal value As String)
        richcontrol.Document.ReplaceAll("[" + tag + "]", value, SearchOptions.WholeWord)
    End Sub


    ''' <summary>
    ''' Declared without a type, so it is Object and calls on it are resolved at run time.
    ''' </summary>
    Dim richcontrol

    Dim publicmode As NotifyMode
    Public Sub Senditnow(ByVal Mode As NotifyMode)
        If Mode = NotifyMode.Email Then
            richcontrol.LoadDocument("EMAIL\EMAIL Receipt.rtf")
            ' Email templates get two blank lines and then an image resource appended at the
            ' document's end.
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + vbNewLine)
            richcontrol.Document.Images.Insert(richcontrol.Document.Range.End, My.Resources.jsadd)
        Else
            richcontrol.LoadDocument("SMS\SMS Receipt.rtf")
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + "Sent By- Example Company")
        End If

        ' Dates use a two-digit day, an abbreviated month and a four-digit year.
        Replace("Today Date", DateTime.Now.ToString("dd MMM yyyy"))
        Replace("Yesterday", DateTime.Now.AddDays(-1).ToString("dd MMM yyyy"))
        Replace("Next Day", DateTime.Now.AddDays(1).ToString("dd MMM yyyy"))

        Replace("Company Name", _CompayName)
        Replace("Company State", _CompanyState)
        Replace("Company Address", _CompanyAddress)

        ' Each grid column's field name is used as a tag. A display text of "0" is shown as
        ' "[FieldName Empty]", so a Mobile column showing 0 becomes "[Mobile Empty]".
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            Replace(col.FieldName, IIf(GetRowDisplayText(GridView1, col).ToString <> "0", GetRowDisplayText(GridView1, col), "[" & col.FieldName.ToString & " Empty]"))
        Next

        Replace("Customer Name", GetRowDisplayText(GridView1, colUserName))

        ' The form closes after dispatch whether or not sending succeeded.
        If Mode = NotifyMode.SMS Then
            FinalSMSSend()
        Else
            FinalEMAILSend(PublicMEM)
        End If

        Me.Close()
    End Sub

    Dim PublicMEM As System.IO.MemoryStream = Nothing
    Public Sub New(ByVal id As Integer, ByVal mode As NotifyMode, ByVal MEM As System.IO.MemoryStream)
        InitializeComponent()
        SQLReceipt.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        ' Binds the id to the first parameter of the first query; Fill then loads the receipt row
        ' that GridView1 reads from.
        SQLReceipt.Queries(0).Parameters(0).Value = id
        SQLReceipt.Fill()
        publicmode = mode
        ' Kept for the email attachment; the SMS path does not read it.
        PublicMEM = MEM
    End Sub

    Private Sub frmReceiptNotify_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Sending is posted to the UI thread so it starts after the form is shown.
        Me.BeginInvoke(New Action(Sub() Senditnow(publicmode)))

    End Sub

    Public Sub FinalMAILSend()

    End Sub

    Private Sub FinalSMSSend()
        If My.Computer.Network.IsAvailable = False Then Msg("Internet not connected, Try after connect internet") : Exit Sub

        ' A mobile value of "0" counts as missing.
        If GetRowValue(GridView1, colMobile).ToString = "0" Then Msg("Mobile Number not available") : Exit Sub
        Try
            ' Fills the <MOBNO> and <MSG> placeholders of the SMS API template. The number has its
            ' parentheses and hyphens stripped before URL-encoding, so "(555)123-4567" becomes
            ' "5551234567". The message is the document's plain text.
            Dim _APICommand As String = _SMSAPI.Replace("<MOBNO>", System.Uri.EscapeDataString(GetRowValue(GridView1, colMobile).ToString.Replace("(", "").Replace(")", "").Replace("-", ""))).Replace("<MSG>", System.Uri.EscapeDataString(richcontrol.Document.Text))
            Dim request As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(_APICommand), System.Net.HttpWebRequest)
            ' The response is only opened and disposed. Success means GetResponse did not throw,
            ' and an error status code raises a WebException.
            Using response As System.Net.HttpWebResponse = CType(request.GetResponse(), System.Net.HttpWebResponse)
            End Using
        Catch ex As Exception
            Msg("We can't send message. Because may be.." + vbNewLine +
            "1. Mobile number not available" + vbNewLine +
            "2. SMS API not specified" + vbNewLine +
            "3. Internet is limited")
            ErrorMessage(ex)
        End Try

    End Sub

    Private Sub FinalEMAILSend(ByVal MEM As System.IO.MemoryStream)
        If My.Computer.Network.IsAvailable = False Then Msg("Internet not connected, Try after connect internet") : Exit Sub

        ' An empty address stops the email before any message is built.
        If GetRowValue(GridView1, colEmailID) = "" Then Msg("Business Email address not available.") : Exit Sub
        Try
            Dim FromAddress As New Net.Mail.MailAddress(_From, _EmailDisplayName)
            Dim ToAddress As New Net.Mail.MailAddress(GetRowValue(GridView1, colEmailID), GetRowValue(GridView1, colBusinessName))
            Using MailMessage As New Net.Mail.MailMessage(FromAddress, ToAddress)
            If _SendInvoiceCopyToMe Then MailMessage.[To].Add("sales@vendor.example")
            MailMessage.Subject = "Receipt: " + GetRowValue(GridView1, colBusinessName)

            Dim attachment As Attachment
            ' The PDF is named from today's date, for example "dd MMM yy" plus ".pdf".
            attachment = New Attachment(MEM, DateTime.Today.ToString("dd MMM yy") + ".pdf", "application/pdf")
            MailMessage.Attachments.Add(attachment)

            Dim r As Send_Email.RichEditMailMessageExporter = New Send_Email.RichEditMailMessageExporter(richcontrol, MailMessage)
            r.Export()

            Using smtp As New Net.Mail.SmtpClient(_EmailHost)
            ' Port 587 is used with EnableSsl set below.
            smtp.Port = 587

            Dim EmailPassword As String = IIf(_EmailPassword = "123%Hidden%123", "<EMAIL_PASSWORD>", _EmailPassword)
            smtp.Credentials = New Net.NetworkCredential(_From, EmailPassword)
            smtp.EnableSsl = True
            smtp.Send(MailMessage)
            ' OK is set only after Send returns; any exception in the block sets No instead.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            End Using
            End Using
        Catch ex As Exception
            Me.DialogResult = Windows.Forms.DialogResult.No
            ErrorMessage(ex)
        End Try

    End Sub

    Private Sub frmReceiptNotify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        richcontrol = New DevExpress.XtraRichEdit.RichEditControl()
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub frmReceiptNotify_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the control created in Load.
        richcontrol.Dispose()
    End Sub
End Class
