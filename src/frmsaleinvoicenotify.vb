' Sends a sale-invoice notice by email or SMS for the record whose id is passed to the
' constructor, then closes the form. The constructor fills SQLExpenses and stores the mode and PDF
' stream. Load creates an off-screen rich editor, and Shown queues Senditnow. Senditnow loads a
' template, fills its bracketed tags from dates, company globals and the current grid row, then
' hands off to the SMS or email sender. The editor exists only between Load and FormClosed.
Imports DevExpress.XtraRichEdit

Public Class frmsaleinvoicenotify
    ''' <summary>
    ''' Late-bound rich editor that is never placed on the form; it holds the template being filled.
    ''' </summary>
    Dim richcontrol


    ''' <summary>
    ''' Tags are written in the template as "[tag]"; every whole-word match is replaced.
    ''' </summary>
    Sub Replace(tag As String, value As String)
        richcontrol.Document.ReplaceAll("[" + tag + "]", value, DevExpress.XtraRichEdit.API.Native.SearchOptions.WholeWord)
    End Sub
    Public Sub Senditnow(Mode As NotifyMode)

        If Mode = NotifyMode.Email Then
            ' Relative paths resolve against the working directory. Email gets two blank lines and
            ' an embedded resource image appended; SMS gets a signature line instead.
            richcontrol.LoadDocument("EMAIL\EMAIL Sale Invoice.rtf")
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + vbNewLine)
            richcontrol.Document.Images.Insert(richcontrol.Document.Range.End, My.Resources.jsadd)
        Else
            richcontrol.LoadDocument("SMS\SMS Sale Invoice.rtf")
            richcontrol.Document.InsertText(richcontrol.Document.Range.End, vbNewLine + "Sent By- Sample Software")
        End If

        ' Dates use the "dd MMM yyyy" format, relative to the clock at send time.
        Replace("Today Date", Date.Now.ToString("dd MMM yyyy"))
        Replace("Yesterday", Date.Now.AddDays(-1).ToString("dd MMM yyyy"))
        Replace("Next Day", Date.Now.AddDays(1).ToString("dd MMM yyyy"))
        Replace("Company Name", _CompayName)
        Replace("Company State", _CompanyState)
        Replace("Company Address", _CompanyAddress)

        For Each Coll As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            ' Each grid column fills the tag matching its FieldName from the current row. A
            ' display text of "0" counts as empty, so [Amount] becomes "[Amount Empty]". IIf
            ' evaluates both branches.
            Replace(Coll.FieldName, IIf(GetRowDisplayText(GridView1, Coll).ToString <> "0", GetRowDisplayText(GridView1, Coll), "[" + Coll.FieldName.ToString + " Empty]"))

        Next


        ' This runs after the column loop, so a column whose FieldName is "Customer Name" would
        ' already have consumed the tag.
        Replace("Customer Name", GetRowDisplayText(GridView1, colUserName))

        If Mode = NotifyMode.SMS Then
            FinalSMSSend()
        Else
            FinalEMAILSend(PublicMEM)
        End If
        ' The form closes whether or not sending succeeded, and FormClosed then disposes the
        ' editor.
        Me.Close()

    End Sub
    Dim publicmode As NotifyMode
    Dim PublicMEM As System.IO.MemoryStream = Nothing
    ''' <summary>
    ''' Loads the row for id before Load and Shown run, so the grid lookups in Senditnow see that
    ''' record.
    ''' </summary>
    Public Sub New(ByVal id As Integer, mode As NotifyMode, MEM As System.IO.MemoryStream)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        SQLExpenses.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.Settings.MitaTixConnectionString
        SQLExpenses.Queries.Item(0).Parameters.Item(0).Value = id
        SQLExpenses.Fill()
        publicmode = mode
        PublicMEM = MEM
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub frmsaleinvoicenotify_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Sending is posted to the UI thread so it starts after the form is shown.
        Me.BeginInvoke(New Action(Sub() Senditnow(publicmode)))
    End Sub
    Public Sub FinalMAILSend()

    End Sub
    Private Sub FinalSMSSend()

        If My.Computer.Network.IsAvailable = False Then
            GlobalModule.Msg("Internet not connected, Try after connect internet")
            Exit Sub
        End If
        ' A mobile value whose text is "0" is treated as missing.
        If (GlobalModule.GetRowValue(GridView1, colMobile).ToString = "0") Then
            GlobalModule.Msg("Mobile Number not available")
            Exit Sub
        End If
        Try

            ' Parentheses and hyphens are stripped before escaping, so "(98)765-4321" becomes
            ' "987654321". The message is the editor's plain text, so formatting is lost.
            Dim url As String = GlobalModule._SMSAPI.Replace("<MOBNO>", Uri.EscapeDataString(GlobalModule.GetRowValue(GridView1, colMobile).ToString.Replace("(", "").Replace(")", "").Replace("-", ""))).Replace("<MSG>", Uri.EscapeDataString(richcontrol.Document.Text))
            Dim request As Net.HttpWebRequest = Net.HttpWebRequest.Create(url)
            ' The response is disposed unread; success only means no exception was thrown.
            Using response As Net.HttpWebResponse = request.GetResponse()
            End Using
        Catch ex As Exception
            GlobalModule.Msg("We can't send message. Because may be.." + vbNewLine +
                         "1. Mobile number not available" + vbNewLine +
                         "2. SMS API not specified" + vbNewLine +
                         "3. Internet is limited")
            GlobalModule.ErrorMessage(ex)

        End Try

    End Sub
    Private Sub FinalEMAILSend(MEM As System.IO.MemoryStream)
        If My.Computer.Network.IsAvailable = False Then
            GlobalModule.Msg("Internet not connected, Try after connect internet")
            Exit Sub
        End If
        ' An email value whose text is "0" is treated as missing, and no DialogResult is set on
        ' this path.
        If (GlobalModule.GetRowValue(GridView1, colEmailID).ToString = "0") Then
            GlobalModule.Msg("Business Email address not available.")
            Exit Sub
        End If
        Try

            Dim email_from As New System.Net.Mail.MailAddress(GlobalModule._From, GlobalModule._EmailDisplayName)
            Dim email_to As New System.Net.Mail.MailAddress(GlobalModule.GetRowValue(GridView1, colEmailID), GlobalModule.GetRowValue(GridView1, colBusinessName))
            Using message As New System.Net.Mail.MailMessage(email_from, email_to)
            ' When the flag is True, a second fixed recipient is added.
            If GlobalModule._SendInvoiceCopyToMe = True Then
                message.To.Add("sales@vendor.example")

            End If
            message.Subject = "Sales Invoice: " + GlobalModule.GetRowValue(GridView1, colBusinessName)

            ' The PDF stream from the constructor is attached under a name built from today's date
            ' in "dd MMM yy" format.
            Dim attachment = New System.Net.Mail.Attachment(MEM, Date.Today.ToString("dd MMM yy") + ".pdf", "application/pdf")
            message.Attachments.Add(attachment)

            ' The exporter gets the filled editor and the message, so it runs after all tag
            ' replacement.
            Dim documentExporter As New Send_Email.RichEditMailMessageExporter(richcontrol, message)
            documentExporter.Export()

            Using client As New System.Net.Mail.SmtpClient(GlobalModule._EmailHost)
            ' Port 587 with EnableSsl set makes SmtpClient upgrade the connection through
            ' STARTTLS.
            client.Port = 587
            Dim accountpassword As String
            accountpassword = IIf(GlobalModule._EmailPassword = "123%Hidden%123", "<EMAIL_PASSWORD>", GlobalModule._EmailPassword)
            client.Credentials = New System.Net.NetworkCredential(GlobalModule._From, accountpassword)
            client.EnableSsl = True

            client.Send(message)
            End Using
            ' OK is set only after Send returns; any exception sets No instead.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            End Using

        Catch ex As Exception
            Me.DialogResult = Windows.Forms.DialogResult.No
            GlobalModule.ErrorMessage(ex)
        End Try
    End Sub

    Private Sub frmsaleinvoicenotify_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        richcontrol = New DevExpress.XtraRichEdit.RichEditControl
        ' Senditnow runs on the UI thread (Shown posts it); the process-wide cross-thread check
        ' is still turned off here, as before.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    Private Sub frmsaleinvoicenotify_FormClosed(sender As Object, e As Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        richcontrol.Dispose()
    End Sub
End Class
