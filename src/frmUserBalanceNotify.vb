' Builds a balance notice for one business from an RTF template and sends it by email or SMS, then
' closes itself. The constructor fills the SQLExpenses source for the given id and keeps the mode
' and the PDF stream. Load creates the rich edit control that every step writes into. Once the
' form is shown, Senditnow loads the template, swaps its bracketed tags for dates, company
' settings, grid values and ledger figures, then passes the text to FinalSMSSend or
' FinalEMAILSend. FormClosed disposes the control.
Imports DevExpress.Export
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting.Export.Pdf
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraBars

Public Class frmUserBalanceNotify


    ''' <summary>
    ''' Created in Load rather than by the designer, so Replace and Senditnow work only after Load
    ''' has run.
    ''' </summary>
    Dim richcontrol
    ''' <summary>
    ''' Wraps the tag in square brackets, so tag "From" matches "[From]" as a whole word, and acts
    ''' on whatever document is loaded at that moment.
    ''' </summary>
    Public Sub Replace(ByVal tag As String, ByVal value As String)
        richcontrol.Document.ReplaceAll("[" + tag + "]", value, DevExpress.XtraRichEdit.API.Native.SearchOptions.WholeWord)
    End Sub
    ''' <summary>
    ''' The template must be loaded before any Replace call, because loading replaces the whole
    ''' document. The form closes after the send branch returns, whatever its outcome.
    ''' </summary>
    Public Sub Senditnow(ByVal Mode As NotifyMode)




        If Mode = NotifyMode.Email Then
            richcontrol.LoadDocument("EMAIL\EMAIL Business Balance.rtf")

            ' Two line breaks and then the jsadd resource image are appended to the end of the
            ' email body.
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + vbNewLine)
            richcontrol.Document.Images.Insert(richcontrol.Document.Range.End, My.Resources.jsadd)
        Else
            richcontrol.LoadDocument("SMS\SMS Business Balance.rtf")
            ' The signature becomes part of the document text, so it is included in the SMS body.
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + "Sent By- Demo Shop")
        End If



        Replace("Today Date", Date.Now.ToString("dd MMM yyyy"))
        Replace("Yesterday", (Date.Now.AddDays(-1)).ToString("dd MMM yyyy"))
        Replace("Next Day", (Date.Now.AddDays(1)).ToString("dd MMM yyyy"))


        Replace("Company Name", _CompayName)
        Replace("Company State", _CompanyState)
        Replace("Company Address", _CompanyAddress)


        For Each column As GridColumn In GridView1.Columns
            ' Each grid column's FieldName serves as a tag. A display text of "0" turns a column
            ' named Mobile into "[Mobile Empty]".
            Replace(column.FieldName, IIf(GetRowDisplayText(GridView1, column).ToString <> "0", GetRowDisplayText(GridView1, column), "[" + column.FieldName.ToString + " Empty]"))
        Next


        Dim db As New DataClasses1DataContext()
        Dim FirstDate As Date = Now

        Dim LastDate As Date = Now
        Dim Status As String = ""
        ' Any exception from these ledger queries leaves From and To as "Unknow" and the
        ' Current Balance as "Unknown" when it was not yet filled.
        Try
            FirstDate = (From i In db.Business_Balance_Ledgers Where i.Company_Code = _CompanyCode And i.Identy = globalid).Min(Function(i) i.Date)
            LastDate = (From i In db.Business_Balance_Ledgers Where i.Company_Code = _CompanyCode And i.Identy = globalid).Max(Function(i) i.Date)
            ' The row with the highest id is taken as the latest entry, and its Closing_Balance
            ' gives the current balance.
            Dim Cb = (From i In db.Business_Balance_Ledgers Where i.Identy = globalid And i.Company_Code = _CompanyCode Order By i.id Descending).Select(Function(i) i).FirstOrDefault

            If Not Cb Is Nothing Then
                ' The sign picks the wording: -250 becomes "250 Debit", 250 becomes "250 Credit",
                ' and zero counts as Credit.
                Replace("Current Balance", IIf(Cb.Closing_Balance < 0, Cb.Closing_Balance.ToString.Replace("-", "") + " Debit", Cb.Closing_Balance.ToString + " Credit"))
            Else
                Replace("Current Balance", "Unknown")
            End If

            Replace("From", FirstDate.ToString("dd MMM yyyy"))
            Replace("To", LastDate.ToString("dd MMM yyyy"))
        Catch ex As Exception
            Replace("From", "Unknow")
            Replace("To", "Unknow")
            Replace("Current Balance", "Unknown")
        End Try


        Replace("Customer Name", GetRowDisplayText(GridView1, colUserName))

        If Mode = NotifyMode.SMS Then
            FinalSMSSend()
        Else
            FinalEMAILSend(PublicMEM)
        End If

        Me.Close()
    End Sub
    Dim publicmode As NotifyMode
    Dim globalid As Integer
    ''' <summary>
    ''' The id also goes into globalid for the ledger queries. MEM is kept for the email attachment.
    ''' </summary>
    Public Sub New(id As Integer, mode As NotifyMode, MEM As MemoryStream)

        ' This call is required by the designer.
        InitializeComponent()

        ' The prefix selects the XPO MSSqlServer provider in front of the stored connection
        ' string.
        SQLExpenses.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.Settings.MitaTixConnectionString

        ' Add any initialization after the InitializeComponent() call.
        SQLExpenses.Queries(0).Parameters(0).Value = id
        globalid = id
        SQLExpenses.Fill()
        publicmode = mode

        PublicMEM = MEM


    End Sub

    Private Sub frmUserBalanceNotify_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Sending runs on the UI thread once the form is shown; Senditnow closes the form
        ' when it finishes.
        Me.BeginInvoke(New Action(Sub() Senditnow(publicmode)))

    End Sub

    Public Sub FinalMAILSend()

    End Sub
    Private Sub FinalSMSSend()
        ' Returns early without sending when the network is unavailable or the mobile value is
        ' "0".
        If Not My.Computer.Network.IsAvailable Then
            Msg("Internet not connected, Try after connect internet")
            Exit Sub
        End If

        If GetRowValue(GridView1, colMobile).ToString = "0" Then
            Msg("Mobile Number not available")
            Exit Sub
        End If

        Try
            ' The settings template holds <MOBNO> and <MSG>. "(98)765-4321" becomes "987654321"
            ' before it is escaped. The message is the document's plain text.
            Dim Smsurls As String = _SMSAPI.Replace("<MOBNO>", Uri.EscapeDataString(GetRowValue(GridView1, colMobile).ToString.Replace("(", "").Replace(")", "").Replace("-", ""))).Replace("<MSG>", Uri.EscapeDataString(richcontrol.Document.Text))
            Dim request As System.Net.HttpWebRequest = System.Net.WebRequest.Create(Smsurls)
            ' The response is only closed and its body is never read, so any reply that throws no
            ' exception counts as sent.
            Dim response As System.Net.HttpWebResponse = request.GetResponse()
            response.Close()
        Catch ex As Exception
            Msg("We can't send message. Because may be.." + vbNewLine + "1. Mobile number not available" + vbNewLine + "2. SMS API not specified" + vbNewLine + "3. Internet is limited")
            ErrorMessage(ex)
        End Try
    End Sub
    Dim PublicMEM As MemoryStream = Nothing

    ''' <summary>
    ''' DialogResult is set to OK after a successful send and to No on any exception.
    ''' </summary>
    Private Sub FinalEMAILSend(ByVal MEM As MemoryStream)

        If Not My.Computer.Network.IsAvailable Then
            Msg("Internet not connected, Try after connect internet")
            Exit Sub
        End If

        If GetRowValue(GridView1, colEmailID).ToString = "0" Then
            Msg("Business Email address not available.")
            Exit Sub
        End If

        Try


            Dim fromAddress As New System.Net.Mail.MailAddress(_From, _EmailDisplayName)
            Dim toAddress As New System.Net.Mail.MailAddress(GetRowValue(GridView1, colEmailID), GetRowValue(GridView1, colBusinessName))
            Using m30 As New System.Net.Mail.MailMessage(fromAddress, toAddress)

            If _SendInvoiceCopyToMe Then
                m30.To.Add("sales@company.example")
            End If

            m30.Subject = "Balance: " + GetRowValue(GridView1, colBusinessName)


            ' The attachment is named from today's date as day, short month and two-digit year,
            ' plus ".pdf".
            Dim pdfAttachment As New System.Net.Mail.Attachment(MEM, Date.Today.ToString("dd MMM yy") + ".pdf", "application/pdf")

            m30.Attachments.Add(pdfAttachment)

            ' The body is produced from the filled rich document after the PDF has been attached.
            Dim rich As New Send_Email.RichEditMailMessageExporter(richcontrol, m30)
            rich.Export()
            Using mailSmtp As New System.Net.Mail.SmtpClient(_EmailHost)


            ' Port 587 combined with EnableSsl upgrades the SMTP connection to TLS.
            mailSmtp.Port = 587

            Dim password As String = IIf(_EmailPassword = "123%Hidden%123", "YOUR_EMAIL_PASSWORD", _EmailPassword)

            mailSmtp.Credentials = New System.Net.NetworkCredential(_From, password)
            mailSmtp.EnableSsl = True

            mailSmtp.Send(m30)
            End Using

            Me.DialogResult = Windows.Forms.DialogResult.OK
            End Using


        Catch ex As Exception
            Me.DialogResult = Windows.Forms.DialogResult.No

            ErrorMessage(ex)

        End Try


    End Sub


    Private Sub frmUserBalanceNotify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        richcontrol = New RichEditControl
        CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub frmUserBalanceNotify_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the control created in Load.
        richcontrol.Dispose()
    End Sub
End Class
