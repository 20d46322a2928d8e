' Loads one expense record by id into GridView1, then builds a notice from an RTF template and
' sends it by SMS or email. The constructor fills the data and stores the mode and PDF stream.
' Load creates the off-screen rich-edit control. Shown then queues Senditnow, which fills
' bracketed placeholders from settings and the grid row, sends the message and closes the form.
' FormClosed disposes the control.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports System.IO

Public Class frmExprensesNotify

    ''' <summary>
    ''' Late-bound rich-edit control. It is created in Load, used by Senditnow and the send methods,
    ''' and disposed in FormClosed.
    ''' </summary>
    Dim richcontrol

    ''' <summary>
    ''' Wraps the tag in brackets, so the tag "Company Name" replaces every whole-word "[Company
    ''' Name]" in the loaded document.
    ''' </summary>
    Sub Replace(tag As String, value As String)
        richcontrol.Document.ReplaceAll("[" & tag & "]", value, SearchOptions.WholeWord)
    End Sub


    Sub Senditnow(Mode As NotifyMode)

        ' Email appends two blank lines and an image resource; SMS appends a one-line sender
        ' signature instead.
        If Mode = NotifyMode.Email Then
            richcontrol.LoadDocument("EMAIL\EMAIL Expenses.rtf")
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine & vbNewLine)
            richcontrol.Document.Images.Insert(richcontrol.Document.Range.End, My.Resources.jsadd)
        Else
            richcontrol.LoadDocument("SMS\SMS Expenses.rtf")
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + "Sent By- Sample Traders")
        End If


        ' Each date uses a two-digit day, an abbreviated month name and a four-digit year.
        Replace("Today Date", DateTime.Now.ToString("dd MMM yyyy"))
        Replace("Yesterday", DateTime.Now.AddDays(-1).ToString("dd MMM yyyy"))
        Replace("Next Day", DateTime.Now.AddDays(1).ToString("dd MMM yyyy"))
        Replace("Company Name", _CompayName)
        Replace("Company State", _CompanyState)
        Replace("Company Address", _CompanyAddress)
        ' Every grid column's field name acts as a placeholder. A display text of "0" becomes a
        ' marker, so a column Amount showing 0 yields "[Amount Empty]".
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            Replace(col.FieldName, IIf(GetRowDisplayText(GridView1, col).ToString <> "0", GetRowDisplayText(GridView1, col), "[" & col.FieldName.ToString & " Empty]"))
        Next


        Replace("Customer Name", GetRowDisplayText(GridView1, colUserName))
        Replace("Purchase Invoice ID", GetRowDisplayText(GridView1, colInvoiceID))
        Replace("Client Bank", GetRowDisplayText(GridView1, colBankName))


        ' The form closes after either send attempt, whether it succeeded or not.
        If Mode = NotifyMode.SMS Then
            FinalSMSSend()
        Else
            FinalEMAILSend(PublicMEM)
        End If
        Me.Close()

    End Sub
    ''' <summary>
    ''' PDF stream from the caller, attached as-is on the email path.
    ''' </summary>
    Dim PublicMEM As MemoryStream = Nothing

    ''' <summary>
    ''' Query 0's first parameter is set to id before Fill, so the grid holds that record's rows.
    ''' </summary>
    Sub New(id As Integer, mode As NotifyMode, MEM As MemoryStream)
        InitializeComponent()
        SQLExpenses.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SQLExpenses.Queries(0).Parameters(0).Value = id
        SQLExpenses.Fill()
        publicmode = mode
        PublicMEM = MEM
    End Sub

    Private Sub frmExprensesNotify_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' BeginInvoke lets the Shown handler return and the form appear before the send runs.
        Me.BeginInvoke(New Windows.Forms.MethodInvoker(Sub()
                                                           Senditnow(publicmode)
                                                       End Sub))

    End Sub

    Sub FinalMAILSend()

    End Sub
    Private Sub FinalSMSSend()
        If Not My.Computer.Network.IsAvailable Then
            Msg("Internet not connected, Try after connect internet") : Exit Sub
        End If
        ' A mobile value of "0" is treated as no number.
        If GetRowValue(GridView1, colMobile).ToString = "0" Then
            Msg("Mobile Number not available")
            Exit Sub
        End If

        Try
            ' Parentheses and hyphens are stripped from the number, so "(98)-123" becomes "98123".
            ' The number and the whole document text are escaped into the <MOBNO> and <MSG>
            ' tokens.
            Dim uri As String = _SMSAPI.Replace("<MOBNO>", System.Uri.EscapeDataString(GetRowValue(GridView1, colMobile).ToString.Replace("(", "").Replace(")", "").Replace("-", ""))).Replace("<MSG>", System.Uri.EscapeDataString(richcontrol.Document.Text))
            Dim theRequest As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(uri), System.Net.HttpWebRequest)
            ' Any failure, including an error status raised by GetResponse, goes to the catch; the
            ' response is only closed.
            Dim theResponse As System.Net.HttpWebResponse = CType(theRequest.GetResponse(), System.Net.HttpWebResponse)
            theResponse.Close()
        Catch Exp As Exception
            Msg("We can't send message. Because may be.." + vbNewLine + "1. Mobile number not available" + vbNewLine + "2. SMS API not specified" + vbNewLine + "3. Internet is limited")
            ErrorMessage(Exp)
        End Try
    End Sub
    Private Sub FinalEMAILSend(MEM As MemoryStream)
        If Not My.Computer.Network.IsAvailable Then
            Msg("Internet not connected, Try after connect internet") : Exit Sub
        End If
        ' An empty address shows a message and leaves DialogResult unset.
        If GetRowValue(GridView1, colEmailID) = "" Then
            Msg("Business Email address not available.")
        Else
            Try
                Dim Emailsendport As New System.Net.Mail.MailAddress(_From, _EmailDisplayName)
                Dim Emailreceiptmatadar As New System.Net.Mail.MailAddress(GetRowValue(GridView1, colEmailID), GetRowValue(GridView1, colBusinessName))
                Using Mail As New System.Net.Mail.MailMessage(Emailsendport, Emailreceiptmatadar)
                If _SendInvoiceCopyToMe = True Then
                    Mail.To.Add("sales@vendor.example")
                End If
                Mail.Subject = "Balance Statement: " + GetRowValue(GridView1, colBusinessName)
                ' The attachment is named after today's date with a .pdf extension.
                Dim data As New System.Net.Mail.Attachment(MEM, Date.Today.ToString("dd MMM yy") & ".pdf", "application/pdf")
                Mail.Attachments.Add(data)
                Dim exporter As New Send_Email.RichEditMailMessageExporter(richcontrol, Mail)
                exporter.Export()
                ' The message is sent on port 587 with SSL, using the configured sender and
                ' password as credentials.
                Using Client As New System.Net.Mail.SmtpClient(_EmailHost)
                Client.Port = 587
                Dim pass As String = IIf(_EmailPassword = "123%Hidden%123", "YOUR_EMAIL_PASSWORD", _EmailPassword)
                Client.Credentials = New System.Net.NetworkCredential(_From, pass)
                Client.EnableSsl = True
                Client.Send(Mail)
                End Using
                ' OK is set only after Send returns; any exception sets No instead.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                End Using
            Catch Exp As Exception
                Me.DialogResult = Windows.Forms.DialogResult.No
                ErrorMessage(Exp)
            End Try
        End If
    End Sub


    Private Sub frmExprensesNotify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        richcontrol = New RichEditControl()
        ' Senditnow runs on the UI thread (Shown posts it); the process-wide cross-thread check
        ' is still turned off here, as before.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub frmExprensesNotify_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        richcontrol.Dispose()
    End Sub
    ''' <summary>
    ''' Mode stored by the constructor and read when Shown fires.
    ''' </summary>
    Dim publicmode As NotifyMode
End Class
