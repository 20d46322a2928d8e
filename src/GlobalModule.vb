Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Tile
Imports System.Drawing.Text
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports Brasatix_Workstation

''' <summary>
''' Holds application-wide state and helpers for the main window, DevExpress grids, dialogs,
''' messages and encrypted registry settings. The public fields are shared by every caller.
''' ProductRoutine fills the vendor details from a text file, and AddNewRow and alert read
''' _CompanyCode and appcolor. Child and Msg/Question/ErrorMessage pair with WaitStart/WaitStop:
''' Child shows the wait form and its Shown handler closes it, while each message box closes it
''' first so it never covers the dialog. GridMajorProperty wires the private handlers below onto
''' grid views, and setreg/getreg wrap values with EncryptData/DecryptString.
''' </summary>
Module GlobalModule

    ''' <summary>
    ''' The five _ProductCompany* fields are set only by ProductRoutine, and stay unset if it exits
    ''' on an unknown service code.
    ''' </summary>
    Public _ProductCompanyName
    Public _ProductCompanyAddress
    Public _ProductCompanyHelpLineNumber
    Public _ProductCompanyWebSite As String
    Public _ProductCompanyOfficeNumber
    ''' <summary>
    ''' Filled by ErrorMessage with the full exception text just before the Report dialog opens.
    ''' </summary>
    Public ErrorReport As String = ""
    Public _ProductName As String = "Jasmine Studio"
    ''' <summary>
    ''' Used as the caption colour of the alerts raised by alert.
    ''' </summary>
    Public appcolor As Color = Color.FromArgb(25, 71, 138)
    Public _CompayName As String = ""
    ''' <summary>
    ''' Written into the "Company Code" cell of every row started by AddNewRow.
    ''' </summary>
    Public _CompanyCode As Integer = 0
    Public _CompanyAddress As String = ""
    Public _Companyregisterdate As Date = Now
    Public _InvoiceLength As Integer = 0
    Public _NewSalePrefix As String = ""
    Public ManagementState As String = "M"
    Public _NewReceiptPrefix As String = ""
    Public _NewExpensePrefix As String = ""
    Public _CompanyAnualTurnOver As Double
    Public _companyQuartlyTurnOver As Double
    Public _availablecompany As New ArrayList
    Public _verson As String = "1.1.2"
    Public _Build As String = "3600"
    Public _CompanyState As String = ""
    Public _UserName As Integer
    Public EditRecordID As Integer = 0
    Public EditRecordInvoiceID As String = ""
    Public _CompanyGSTTin As String = ""
    Public _globalloginJson As Login_Json
    Public _EmailHost As String = ""
    Public _SendInvoiceCopyToMe As Boolean = False
    Public _EmailDisplayName As String = ""
    Public _EmailPassword As String = ""
    Public _From As String = ""
    Public _SMSAPI As String = ""
    Public _SMSRESPONSE As String = ""
    Public Sub StopAnimation()
        Startup.TransitionManager1.EndTransition()
    End Sub
    Public Sub HideAllHeader()
        For Each headers As DevExpress.XtraBars.Ribbon.RibbonPageCategory In Startup.RibbonControl1.TotalPageCategory.Collection
            headers.Visible = False
        Next
    End Sub
    ''' <summary>
    ''' The file is read from the current working directory. Only an exact match of "B" or "S" is
    ''' accepted, so surrounding whitespace or a trailing newline falls to the Else branch, which
    ''' shows a message and exits. A missing file makes ReadAllText throw, and nothing here catches
    ''' it.
    ''' </summary>
    Public Sub ProductRoutine()

        Dim ResourceName As String = File.ReadAllText("service.txt")
        If ResourceName = "B" Then
            _ProductCompanyName = "Contoso Labs"
            _ProductCompanyAddress = "12 Example Street, Sample Nagar
Sample City - 000000
Sample State (India)"
            _ProductCompanyHelpLineNumber = "(555)-010-0100"
            _ProductCompanyOfficeNumber = "(555)-010-0101"
            _ProductCompanyWebSite = "www.contoso-labs.example"
        ElseIf ResourceName = "S" Then
            _ProductCompanyName = "Fabrikam Group"
            _ProductCompanyAddress = "7 Placeholder Road, Demo Park
Demo Town - 000001
Sample State (India)"
            _ProductCompanyHelpLineNumber = "(555)-010-0102"
            _ProductCompanyOfficeNumber = "(555)-010-0102"
            _ProductCompanyWebSite = "fabrikam-group.example"
        Else
            Msg("You've changed something, Software is crashed now! Reinstall it")
            Application.Exit()

        End If


    End Sub
    ''' <summary>
    ''' One panel is shared by all help pop-ups, so a new FlyHelp call replaces whatever the
    ''' previous one showed.
    ''' </summary>
    Public FlyOutHelp As New FlyoutPanel
    Public Sub FlyHelpClose()
        FlyOutHelp.HideBeakForm()
    End Sub
    ''' <summary>
    ''' Rebuilds the shared panel's content and styling on every call. The Mode argument picks the
    ''' anchor: ViaControll anchors the panel to the owner control, and any other mode shows it at
    ''' the cursor. Leaving the owner with the mouse hides the panel through OwnerMouseLeave. A
    ''' failure, such as an Owner that is not a Control, is swallowed and nothing is shown.
    ''' </summary>
    Public Sub FlyHelp(Owner As Object, Mode As FlyOutMode, location As BeakPanelBeakLocation, txt As String)
        Try


            Dim CTRLL As New FlyOutHelp
            CTRLL.Dock = DockStyle.Fill
            CTRLL.LabelControl1.Text = txt
            FlyOutHelp.Controls.Clear()
            FlyOutHelp.Controls.Add(CTRLL)
            FlyOutHelp.OwnerControl = Owner
            FlyOutHelp.OptionsBeakPanel.BeakLocation = location
            FlyOutHelp.OptionsBeakPanel.BorderColor = Color.OrangeRed
            FlyOutHelp.OptionsBeakPanel.Opacity = 80
            FlyOutHelp.BorderStyle = BorderStyle.None
            FlyOutHelp.AutoSize = True
            FlyOutHelp.OptionsBeakPanel.BackColor = Color.OrangeRed
            FlyOutHelp.AutoSizeMode = AutoSizeMode.GrowAndShrink
            FlyOutHelp.Options.AnimationType = DevExpress.Utils.Win.PopupToolWindowAnimation.Slide
            AddHandler CType(Owner, Control).MouseLeave, AddressOf OwnerMouseLeave
            If Mode = FlyOutMode.ViaControll Then
                FlyOutHelp.ShowBeakForm()
            Else
                FlyOutHelp.ShowBeakForm(Cursor.Position, True)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Enum EnumMask
        Gmail
        Phone
        UserName
    End Enum
    ''' <summary>
    ''' Treats a focused key value of zero or below as "no row selected", warns the user and returns
    ''' False. The return is untyped, so callers receive a boxed Boolean.
    ''' </summary>
    Public Function CheckRow(view As TileView, Primarykeyfield As String)
        If view.GetFocusedRowCellValue(view.Columns(Primarykeyfield)) <= 0 Then
            Msg("There no one row selected to do any action.")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Same check as above, but with the key column fixed to "id".
    ''' </summary>
    Public Function CheckRow(view As TileView)
        If view.GetFocusedRowCellValue(view.Columns("id")) <= 0 Then
            Msg("There no one row selected to do any action.")
            Return False
        End If
        Return True
    End Function
    Public Function CheckRow(view As GridView)
        If view.GetFocusedRowCellValue(view.Columns("id")) <= 0 Then
            Msg("There no one row selected to do any action.")
            Return False
        End If
        Return True
    End Function
    Public Function CheckRow(view As GridView, PrimaryKeyFGiedl As String)
        If view.GetFocusedRowCellValue(view.Columns(PrimaryKeyFGiedl)) <= 0 Then
            Msg("There no one row selected to do any action.")
            Return False
        End If
        Return True
    End Function

    Public Sub showprogress()
        Startup.BarEditItem3.EditValue = My.Resources._3__1_
        Startup.BarEditItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub
    Public Sub hideprogress()
        Startup.BarEditItem3.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Startup.BarEditItem3.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Editing is turned on only long enough to open the edit form, then turned off again, so the
    ''' grid stays read-only between explicit edit and add actions.
    ''' </summary>
    Public Sub EditRow(grid As GridView, Widthtt As Integer)
        grid.OptionsBehavior.Editable = True
        grid.OptionsBehavior.EditingMode = GridEditingMode.EditFormInplaceHideCurrentRow
        grid.OptionsEditForm.PopupEditFormWidth = Widthtt
        grid.OptionsEditForm.EditFormColumnCount = 1
        grid.ShowEditForm()
        grid.OptionsView.NewItemRowPosition = NewItemRowPosition.None
        grid.OptionsBehavior.Editable = False
    End Sub
    ''' <summary>
    ''' Adds a row at the top and focuses it, then stamps the current _CompanyCode into its "Company
    ''' Code" column before the edit form opens. This requires the view to have a column with that
    ''' exact field name. Afterwards the grid returns to the read-only, no-new-row state.
    ''' </summary>
    Public Sub AddNewRow(grid As GridView, Widthtt As Integer)
        grid.OptionsBehavior.Editable = True
        grid.OptionsBehavior.EditingMode = GridEditingMode.EditFormInplaceHideCurrentRow
        grid.OptionsView.NewItemRowPosition = NewItemRowPosition.Top
        grid.OptionsNavigation.AutoFocusNewRow = True
        grid.OptionsEditForm.PopupEditFormWidth = Widthtt
        grid.OptionsEditForm.EditFormColumnCount = 1
        grid.AddNewRow()
        grid.SetFocusedRowCellValue("Company Code", _CompanyCode)
        grid.ShowEditForm()
        grid.OptionsView.NewItemRowPosition = NewItemRowPosition.None
        grid.OptionsBehavior.Editable = False
    End Sub
    ''' <summary>
    ''' Failures are swallowed, for example when a wait form is already showing, so it is harmless
    ''' to call this repeatedly.
    ''' </summary>
    Public Sub WaitStart()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(GetType(WaitForm1))
        Catch ex As Exception
        End Try

    End Sub
    Public Sub WaitStop()
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a single-entry filter from the extension, so ".pdf" gives "Save With|*.pdf". An empty
    ''' string means the user cancelled.
    ''' </summary>
    Public Function SaveFile(Externstion As String, DefaultName As String)
        Dim saveFile1 As New SaveFileDialog()
        saveFile1.Filter = "Save With|*" & Externstion
        saveFile1.Title = "Save File"
        saveFile1.FileName = DefaultName
        If saveFile1.ShowDialog() = DialogResult.OK Then
            Return saveFile1.FileName
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Hovering an item shows a preview after 1000 ms, and startpeek supplies the preview content.
    ''' </summary>
    Public Sub OfficeBarPicking(officenavbar As DevExpress.XtraBars.Navigation.OfficeNavigationBar)
        officenavbar.PeekFormShowDelay = 1000
        AddHandler officenavbar.QueryPeekFormContent, AddressOf startpeek
    End Sub
    ''' <summary>
    ''' Picks a help control by the item's caption text. Any caption other than List, Card, Slide or
    ''' Tile leaves e.Control unset, so no preview content is given.
    ''' </summary>
    Private Sub startpeek(sender As Object, e As DevExpress.XtraBars.Navigation.QueryPeekFormContentEventArgs)
        Dim txt As String = e.Item.Text

        If txt = "List" Then
            e.Control = New ListViewHelp2
        ElseIf txt = "Card" Then
            e.Control = New CardViewHelp
        ElseIf txt = "Slide" Then
            e.Control = New CarouselViewhelp
        ElseIf txt = "Tile" Then
            e.Control = New TileViewHelp2
        End If


    End Sub
    ''' <summary>
    ''' The value is encrypted with EncryptData before it is written, and the stored name is the
    ''' prefix plus the name. getreg reverses both steps. The ProductName argument is not used.
    ''' </summary>
    Public Sub setreg(ProductName As String, name As String, values As Object)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\IME\15.0\IMEJP\StyleList\WX\Color", "RGB_HEXTRANSFORM_" & name, EncryptData(values, "<ENCRYPTION_PASSPHRASE>"))
    End Sub
    ''' <summary>
    ''' Reads the value with an empty-string default and decrypts it. Any failure, in the read or in
    ''' the decryption, falls to the Catch, which returns whatever raw value had been read by then
    ''' instead of raising.
    ''' </summary>
    Public Function getreg(ProductName As String, name As String)
        Dim value As Object = ""
        Try
            value = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\IME\15.0\IMEJP\StyleList\WX\Color", "RGB_HEXTRANSFORM_" & name, "")
            If value IsNot Nothing Then
                Return DecryptString(value, "<ENCRYPTION_PASSPHRASE>")
            End If
            Return value
        Catch ex As Exception
            Return value
        End Try

    End Function
    Public Sub HelpDialoge(title As String, fileName As String)
        Child(New Help_Group(title, fileName))
    End Sub
    ''' <summary>
    ''' Closes any wait form first. A "W:" marker anywhere in the text switches to a warning box and
    ''' is stripped from the shown text. A DBNull argument shows an empty message box.
    ''' </summary>
    Public Sub Msg(msgText)
        WaitStop()
        XtraMessageBox.AllowHtmlText = True
        If Not IsDBNull(msgText) Then
            If msgText.ToString.Contains("W:") Then
                XtraMessageBox.Show(msgText.ToString.Replace("W:", ""), "Attention!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                XtraMessageBox.Show(msgText, "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            XtraMessageBox.Show("", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the user picks Yes. Closing the box any other way counts as No.
    ''' </summary>
    Public Function Question(msg) As Boolean
        WaitStop()
        XtraMessageBox.AllowHtmlText = True
        If XtraMessageBox.Show(msg, "Message", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Builds a machine ID from the volume serial of the drive the program runs from, or -1 if that
    ''' drive is not ready. For example, -1 gives "FFFFFFFF" in hex, and dashes inserted at
    ''' positions 3 and 7 give "FFF-FFF-FF". The loop bound uses the length before each "0" is
    ''' replaced by "VB": a serial shown as 12A0B3C4 becomes "12AVBB3C4", and that yields
    ''' "12A-VBB-3C4".
    ''' </summary>
    Public Function GetPC_ID() As String
        Dim fs As Object = CreateObject("Scripting.FileSystemObject")
        Dim drv As Object = fs.GetDrive(fs.GetDriveName(My.Application.Info.DirectoryPath))
        Dim SerialNumber As Integer
        If drv.IsReady Then
            SerialNumber = drv.SerialNumber
        Else
            SerialNumber = -1
        End If


        Dim result As String = SerialNumber.ToString("X2")
        Dim groups As Integer = 3
        Dim stringLength As Integer = result.Length
        Dim output As String = result
        output = output.Replace("0", "VB")
        ' In a VB For loop the Step is evaluated once, so i still advances by 3 after groups
        ' grows. Growing groups makes up for each dash already inserted, which puts dashes at
        ' positions 3, 7, 11 and so on.
        For i As Integer = 0 To stringLength - 3 Step groups
            output = output.Insert(i + groups, "-")
            groups = groups + 1
        Next

        Return output
    End Function
    ''' <summary>
    ''' The exception text is only kept when the user agrees to send a report; Cancel discards it.
    ''' </summary>
    Public Sub ErrorMessage(ex As Exception)
        WaitStop()

        XtraMessageBox.AllowHtmlText = True
        If XtraMessageBox.Show("We encounter an error! Please send us report now!", "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.OK Then
            ErrorReport = ex.ToString
            Child(Report)
        End If
    End Sub
    ''' <summary>
    ''' Opens the form as a modal dialog with shared styling. Its current size becomes its minimum
    ''' size. WaitStart runs here, and the Shown handler calls WaitStop once the dialog is on
    ''' screen. If ShowDialog throws, the error is swallowed and the function returns the default
    ''' DialogResult (None).
    ''' </summary>
    Public Function Child(ch As XtraForm, Optional fixedwith As Boolean = False) As DialogResult
        WaitStart()
        ch.FormBorderEffect = FormBorderEffect.Glow
        ch.ShowInTaskbar = False
        ch.MinimumSize = New Size(ch.Width, ch.Height)
        If fixedwith Then
            ch.FormBorderStyle = FormBorderStyle.Fixed3D
            ch.MaximizeBox = True
        Else
            ch.FormBorderStyle = FormBorderStyle.Sizable
            ch.MaximizeBox = False
        End If
        ch.MinimizeBox = False
        ch.Icon = Startup.Icon
        ch.StartPosition = FormStartPosition.CenterParent
        ch.AutoSize = False
        Dim xyz As String = ch.Text.Replace("frm", "")
        xyz = xyz.Replace("_", " ")
        xyz = StrConv(xyz, VbStrConv.ProperCase)
        ch.Text = xyz
        ch.Text = "Jasmine Studio"
        AddHandler ch.Shown, AddressOf shown

        Try
            Return ch.ShowDialog
        Catch ex As Exception
        End Try
    End Function
    Public Sub stopuser()
        WaitStop()
        Msg("You've no authority to use this function." & vbNewLine & "Contact Admine to get privilege")
    End Sub
    ''' <summary>
    ''' RegEx masking is switched on first, and UserName then turns masking off again. The Gmail
    ''' pattern asks for a local part, an @, optional dotted domain labels, and a 2-to-4-letter
    ''' ending. The Phone pattern asks for three digits in parentheses, followed by seven digits or
    ''' capital letters, for example "(555)0100100".
    ''' </summary>
    Public Sub Mask(editor As TextEdit, maskKind As EnumMask)
        editor.Properties.Mask.MaskType = MaskType.RegEx
        Select Case maskKind
            Case EnumMask.UserName
                editor.Properties.Mask.MaskType = MaskType.None
            Case EnumMask.Gmail
                editor.Properties.Mask.EditMask = "(\w|[\.\-])+@(\w|[\-]+\.)*(\w|[\-]){2,63}\.[a-zA-Z]{2,4}"
            Case EnumMask.Phone
                editor.Properties.Mask.EditMask = "\(\d{3}\)[0-9A-Z]{3}[0-9A-Z]{4}"


        End Select
    End Sub
    ''' <summary>
    ''' Errors from writing the cell, such as a value of the wrong type, are swallowed silently.
    ''' </summary>
    Public Function SetRowValue(Grid As DevExpress.XtraGrid.Views.Grid.GridView, Column As DevExpress.XtraGrid.Columns.GridColumn, value As Object)
        Try
            Grid.SetFocusedRowCellValue(Column, value)
        Catch ex As Exception
        Finally

        End Try

    End Function
    ''' <summary>
    ''' When the grid shows its null placeholder text, the field name with "col"/"Col" removed is
    ''' returned instead, so "colAmount" gives "Amount". Any exception returns 0.
    ''' </summary>
    Public Function GetRowDisplayText(Grid As DevExpress.XtraGrid.Views.Grid.GridView, Column As DevExpress.XtraGrid.Columns.GridColumn)
        Try

            If Not IsDBNull(Grid.GetFocusedRowCellDisplayText(Column)) Then

                If Grid.GetFocusedRowCellDisplayText(Column) = "[EditValue is null]" Then
                    Return Column.FieldName.ToString.Replace("col", "").Replace("Col", "")
                End If

                Return Grid.GetFocusedRowCellDisplayText(Column)
            End If
            Return Column.FieldName.ToString.Replace("col", "").Replace("Col", "")
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' DBNull and any exception both come back as 0, so callers cannot tell an empty cell from a
    ''' real zero.
    ''' </summary>
    Public Function GetRowValue(Grid As DevExpress.XtraGrid.Views.Grid.GridView, Column As DevExpress.XtraGrid.Columns.GridColumn)
        Try
            If Not IsDBNull(Grid.GetFocusedRowCellValue(Column)) Then
                Return Grid.GetFocusedRowCellValue(Column)
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Public Function GetRowValue(Grid As DevExpress.XtraGrid.Views.Tile.TileView, Column As DevExpress.XtraGrid.Columns.GridColumn)
        Try
            If Not IsDBNull(Grid.GetFocusedRowCellValue(Column)) Then
                Return Grid.GetFocusedRowCellValue(Column)
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Attached to every dialog opened by Child, this closes the wait form that Child showed.
    ''' </summary>
    Public Sub shown(sender As Object, e As EventArgs)
        WaitStop()
    End Sub

    ''' <summary>
    ''' Applies the shared grid setup first. Design = Simple or SimpleWithHeader then overrides
    ''' parts of it by hiding the find panel, the lines and the group panel, and Simple also hides
    ''' the headers. DateTime columns get a long date format, Double columns get a rupee format with
    ''' a Sum summary, and the "id" column is hidden. The empty-grid image is always drawn. The
    ''' row-count, focus and popup handlers are attached only when EventsOnOrOff is True, and the
    ''' focus guard only when group rows must not be selectable.
    ''' </summary>
    Public Sub GridMajorProperty(view As GridView, Optional alowgroupselect As Boolean = True, Optional Design As GridDesign = GridDesign.Simple, Optional EventsOnOrOff As Boolean = True)

        view.OptionsFind.ShowClearButton = False
        view.OptionsFind.ShowCloseButton = False
        view.OptionsFind.ShowFindButton = False
        view.OptionsBehavior.Editable = False
        view.OptionsView.ShowIndicator = False
        view.OptionsBehavior.AllowPixelScrolling = DefaultBoolean.True
        view.OptionsBehavior.AllowFixedGroups = DefaultBoolean.True
        view.OptionsView.ShowGroupPanel = True
        view.OptionsView.ShowIndicator = False
        view.OptionsBehavior.AutoExpandAllGroups = True
        view.OptionsView.ShowVerticalLines = DefaultBoolean.False
        view.OptionsFind.AlwaysVisible = True
        view.FocusRectStyle = DrawFocusRectStyle.RowFullFocus
        AddHandler view.CustomDrawEmptyForeground, AddressOf DrawForGround
        If EventsOnOrOff = True Then
            AddHandler view.RowCountChanged, AddressOf rowcountchaged
            If alowgroupselect = False Then
                AddHandler view.FocusedRowChanged, AddressOf focusedrowchanged
            End If
            AddHandler view.ShowingPopupEditForm, AddressOf popupopen
        End If


        view.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        view.OptionsSelection.EnableAppearanceFocusedCell = False
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            If col.ColumnType.ToString = "System.DateTime" Then
                col.DisplayFormat.FormatType = FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yyyy, dddd"

            End If
            If col.ColumnType.FullName = "System.Double" Then
                col.DisplayFormat.FormatType = FormatType.Numeric
                col.DisplayFormat.FormatString = "₹ {0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "₹ {0:n2}"
            End If
            If col.FieldName = "id" Then
                col.Visible = False
            End If
        Next
        If Design = GridDesign.Simple Then
            view.OptionsFind.AlwaysVisible = False
            view.OptionsView.ShowHorizontalLines = DefaultBoolean.False
            view.OptionsView.ShowVerticalLines = DefaultBoolean.False
            view.OptionsView.ShowGroupPanel = False
            view.OptionsView.ShowColumnHeaders = False
        End If

        If Design = GridDesign.SimpleWithHeader Then
            view.OptionsFind.AlwaysVisible = False
            view.OptionsView.ShowHorizontalLines = DefaultBoolean.False
            view.OptionsView.ShowVerticalLines = DefaultBoolean.False
            view.OptionsView.ShowGroupPanel = False
            view.OptionsView.ShowColumnHeaders = True
        End If

    End Sub
    ''' <summary>
    ''' Creates a new alert control on every call and shows it at the bottom right. The icon is
    ''' loaded from a path relative to the working directory, so a missing image makes the call
    ''' throw.
    ''' </summary>
    Public Sub alert(frm As Form, t As String, i As String)
        Dim cas As New DevExpress.XtraBars.Alerter.AlertControl
        cas.ShowToolTips = False
        cas.ShowPinButton = False
        cas.ShowCloseButton = True
        cas.AllowHotTrack = False
        cas.ControlBoxPosition = DevExpress.XtraBars.Alerter.AlertFormControlBoxPosition.Right
        cas.FormLocation = DevExpress.XtraBars.Alerter.AlertFormLocation.BottomRight
        cas.AutoHeight = True
        cas.FormDisplaySpeed = DevExpress.XtraBars.Alerter.AlertFormDisplaySpeed.Moderate
        cas.AppearanceCaption.ForeColor = appcolor
        cas.FormShowingEffect = DevExpress.XtraBars.Alerter.AlertFormShowingEffect.FadeIn
        cas.Show(frm, t, vbNewLine & i & vbNewLine, True, New Bitmap("Images/SharingOpenMailFolder.png"))
    End Sub
    ''' <summary>
    ''' The key is the MD5 hash of the UTF-8 passphrase, which gives 16 bytes and so two-key
    ''' TripleDES, used with ECB and PKCS7 padding. The input must be Base64 text produced by
    ''' EncryptData with the same passphrase. A wrong passphrase or damaged input makes
    ''' TransformFinalBlock throw.
    ''' </summary>
    Public Function DecryptString(ByVal Message As String, ByVal passphrase As String) As String
        Dim results As Byte()
        Dim UTF8 As New System.Text.UTF8Encoding()
        Dim HashProvider As New MD5CryptoServiceProvider()
        Dim TDESKey As Byte() = HashProvider.ComputeHash(UTF8.GetBytes(passphrase))
        Dim TDESAlgorithm As New TripleDESCryptoServiceProvider()
        TDESAlgorithm.Key = TDESKey
        TDESAlgorithm.Mode = CipherMode.ECB
        TDESAlgorithm.Padding = PaddingMode.PKCS7
        Dim DataToDecrypt As Byte() = Convert.FromBase64String(Message)
        Try
            Dim Decryptor As ICryptoTransform = TDESAlgorithm.CreateDecryptor
            results = Decryptor.TransformFinalBlock(DataToDecrypt, 0, DataToDecrypt.Length)
        Finally
            TDESAlgorithm.Clear()
            HashProvider.Clear()
        End Try
        Return UTF8.GetString(results)
    End Function

    ''' <summary>
    ''' Uses the same key derivation and settings as DecryptString, and Base64-encodes the result.
    ''' PKCS7 always adds padding, so a 5-byte message becomes 8 bytes (12 Base64 characters), and
    ''' an 8-byte message becomes 16 bytes (24 characters).
    ''' </summary>
    Public Function EncryptData(ByVal Message As String, ByVal passphrase As String) As String
        Dim results() As Byte
        Dim UTF8 As New System.Text.UTF8Encoding()
        Dim HashProvider As New MD5CryptoServiceProvider()
        Dim TDESKey() As Byte = HashProvider.ComputeHash(UTF8.GetBytes(passphrase))
        Dim TDESAlgorithm As New TripleDESCryptoServiceProvider()
        TDESAlgorithm.Key = TDESKey
        TDESAlgorithm.Mode = CipherMode.ECB
        TDESAlgorithm.Padding = PaddingMode.PKCS7
        Dim DataToEncrypt() As Byte = UTF8.GetBytes(Message)
        Try
            Dim Encryptor As ICryptoTransform = TDESAlgorithm.CreateEncryptor
            results = Encryptor.TransformFinalBlock(DataToEncrypt, 0, DataToEncrypt.Length)
        Finally
            TDESAlgorithm.Clear()
            HashProvider.Clear()
        End Try
        Return Convert.ToBase64String(results)
    End Function
    ''' <summary>
    ''' Square brackets are stripped from the field name, so "[Amount]" and "Amount" address the
    ''' same column. Any failure, such as no current row, is ignored.
    ''' </summary>
    Public Sub SetCurrentRowValueViaBinding(source As BindingSource, Field As String, value As Object)
        Try
            CType(source.Current, System.Data.DataRowView)(Field.Replace("[", "").Replace("]", "")) = value

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' DBNull returns 0. An error is reported through ErrorMessage, and the function then returns
    ''' Nothing.
    ''' </summary>
    Public Function GetCurrentRowValueViaBinding(source As BindingSource, Field As String)
        Try
            If Not IsDBNull(CType(source.Current, System.Data.DataRowView)(Field.Replace("[", "").Replace("]", ""))) Then
                Return CType(source.Current, System.Data.DataRowView)(Field.Replace("[", "").Replace("]", ""))
            End If
            Return 0

        Catch ex As Exception
            ErrorMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' A single badge is kept on the button, and its counter lives in the button's Tag. Existing
    ''' elements are cleared before the new badge is added. Negativ decrements the counter and
    ''' otherwise it is incremented. ClearAll, or a count that reaches zero, resets it to 0 and
    ''' hides the badge; for example, a Tag of 1 with Negativ hides it. The sound plays in the
    ''' background from a relative path.
    ''' </summary>
    Public Sub CreateBedger(playsound As Boolean, ClearAll As Boolean, Negativ As Boolean)

        Startup.AdornerUIManager1.Elements.Clear()
        Startup.AdornerUIManager1.BeginUpdate()
        Dim badge As New DevExpress.Utils.VisualEffects.Badge()
        badge.TargetElement = Startup.BarButtonItem134
        badge.Visible = True
        badge.Properties.Location = System.Drawing.ContentAlignment.TopLeft
        If Negativ = True Then
            Startup.BarButtonItem134.Tag -= 1
        Else

            Startup.BarButtonItem134.Tag += 1
        End If
        badge.Properties.Text = Startup.BarButtonItem134.Tag
        badge.Properties.Offset = New System.Drawing.Point(0, 0)
        badge.Appearance.BackColor = Color.Coral
        badge.Appearance.ForeColor = Color.White
        badge.Properties.TextMargin = New Padding(1)
        badge.Properties.ImageStretchMargins = New Padding(1)

        Startup.AdornerUIManager1.Elements.Add(badge)
        If ClearAll = True Or Startup.BarButtonItem134.Tag = 0 Then
            Startup.BarButtonItem134.Tag = 0
            badge.Visible = False
        End If
        Startup.AdornerUIManager1.EndUpdate()
        If playsound = True Then
            My.Computer.Audio.Play("Agore/message_alert.wav", AudioPlayMode.Background)
        End If

    End Sub
    ''' <summary>
    ''' Runs whenever the row count changes. It updates the status-bar total and best-fits the
    ''' columns, and it reapplies number and date formats to columns that may be new. The date
    ''' format here uses a two-digit year, so it replaces the longer one set by GridMajorProperty.
    ''' </summary>
    Private Sub rowcountchaged(sender As Object, e As EventArgs)
        Dim view As GridView = sender
        Startup.BarStaticItem1.Caption = "Total: " & view.DataRowCount.ToString
        view.BestFitColumns(True)
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In view.Columns
            If col.ColumnType.ToString = "System.DateTime" Then
                col.DisplayFormat.FormatType = FormatType.DateTime
                col.DisplayFormat.FormatString = "dd MMM yy, dddd"

            End If
            If col.ColumnType.ToString = "System.Double" Then
                col.DisplayFormat.FormatType = FormatType.Numeric
                col.DisplayFormat.FormatString = "₹ {0:n2}"
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                col.SummaryItem.DisplayFormat = "₹ {0:n2}"
            End If
        Next

    End Sub
    Public Sub SetPersonallyMessage(txt As String)
        Startup.RightStatus.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Startup.RightStatus.Caption = txt
    End Sub
    ''' <summary>
    ''' Negative handles, such as group rows or the new-item row, are not allowed to keep focus.
    ''' Focus returns to the previous row, or to row 0 when the previous handle is Integer.MinValue.
    ''' </summary>
    Private Sub focusedrowchanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        Dim view As GridView = sender

        If (e.FocusedRowHandle < 0) Then
            view.FocusedRowHandle = If(e.PrevFocusedRowHandle = Integer.MinValue, 0, e.PrevFocusedRowHandle)
        End If

    End Sub
    ''' <summary>
    ''' Every popup edit form opened from a wired grid gets the same fixed-dialog look, 300 pixels
    ''' wide.
    ''' </summary>
    Private Sub popupopen(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs)

        e.EditForm.StartPosition = FormStartPosition.CenterParent
        e.EditForm.Width = 300
        e.EditForm.Text = "Update/New"
        e.EditForm.MaximizeBox = False
        e.EditForm.MinimizeBox = False
        e.EditForm.FormBorderStyle = FormBorderStyle.FixedDialog
    End Sub
    ''' <summary>
    ''' Centres a 92-by-23 box in the empty view. For bounds of 400 by 200 this gives (154, 88.5),
    ''' which rounds to the point (154, 88) when it becomes an Integer Point. The image is loaded
    ''' from disk on every paint.
    ''' </summary>
    Private Sub DrawForGround(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomDrawEventArgs)
        Dim toppos As New Point(e.Bounds.Width / 2 - (92 / 2), e.Bounds.Height / 2 - (23 / 2))
        e.Graphics.DrawImage(New Bitmap("Images/0.png"), toppos)

    End Sub
    ''' <summary>
    ''' Attached in FlyHelp, so moving the mouse off the owner control hides the help panel.
    ''' </summary>
    Private Sub OwnerMouseLeave()
        FlyHelpClose()
    End Sub
End Module
