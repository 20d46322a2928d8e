' Shows a selectable list of companies, limited to the ids in _availablecompany, and publishes the
' chosen company's settings to shared variables. FillCompanies loads the Company table and builds
' the id filter, and keeps it in companyfilter so the search box can narrow the list without
' dropping that restriction. Choosing a company by the button or by double-clicking a row copies
' the focused row's fields and sets DialogResult.Yes. A right-click menu on a row deletes the
' current company and saves at once. Rows with no logo get a letter bitmap drawn in the logo cell.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors.Repository


Public Class Select_Company
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Filling here means the grid data and companyfilter are ready before Load runs or the
        ' search box is used.
        FillCompanies()
    End Sub
    ' The allowed-company filter that FillCompanies sets and the search keeps.
    Dim companyfilter As String
    ''' <summary>
    ''' Builds one OR clause per allowed id; for ids 3 and 7 the text is " [id] = 3 Or  [id] = 7 Or
    ''' ", and Remove strips the last four characters (" Or ") to leave " [id] = 3 Or  [id] = 7".
    ''' </summary>
    Sub FillCompanies()
        Me.CompanyTableAdapter1.Fill(Me.MitaTixDataSet1.Company)
        Dim filterstring As String = ""
        For Each value In _availablecompany
            filterstring &= " [id] = " & value.ToString & " Or "
        Next
        ' With no allowed ids the string is empty, so Remove with a start of -4 throws and the
        ' catch sets a filter on id -1, which leaves the grid empty when no row has that id.
        Try
            Me.AdvBandedGridView1.ActiveFilterString = filterstring.Remove(filterstring.Length - 4, 4)
        Catch ex As Exception
            Me.AdvBandedGridView1.ActiveFilterString = "[id] = -1"
        End Try
        companyfilter = Me.AdvBandedGridView1.ActiveFilterString
    End Sub
    Private Sub HyperlinkLabelControl1_Click(sender As Object, e As EventArgs) Handles HyperlinkLabelControl1.Click
        Child(New NewCompany(Mode.NewRow), False)
        ' Refill after the child form returns, so a company added there (and allowed for this user)
        ' shows up in the list.
        FillCompanies()
    End Sub

    ''' <summary>
    ''' Hides headers, bands, the group panel, the indicator and grid lines so the grid reads as a
    ''' plain list split by 1-pixel gray separators.
    ''' </summary>
    Private Sub Select_Company_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelControl1.ForeColor = appcolor
        LabelControl3.ForeColor = appcolor
        Me.AdvBandedGridView1.OptionsView.ShowColumnHeaders = False
        Me.AdvBandedGridView1.OptionsView.ShowBands = False
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        Me.AdvBandedGridView1.OptionsView.ShowIndicator = False
        Me.AdvBandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.AdvBandedGridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        Me.AdvBandedGridView1.RowSeparatorHeight = 1
        AdvBandedGridView1.Appearance.RowSeparator.BackColor = Color.Gainsboro

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

    End Sub
  
    ''' <summary>
    ''' Validate commits pending control edits and EndEdit pushes them into the binding source
    ''' before Update writes the Company table's changes, deletions included, back to the database;
    ''' any error goes to ErrorMessage instead of propagating.
    ''' </summary>
    Sub save()
        Try

            Me.Validate()
            companyBindingSource.EndEdit()
            Me.CompanyTableAdapter1.Update(Me.MitaTixDataSet1.Company)
        Catch x As Exception
            ErrorMessage(x)
        End Try

    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' Deleting only marks the row in the data set; saving right after is what removes it from
        ' the database.
        Me.companyBindingSource.RemoveCurrent()
        save()


    End Sub

    Private Sub AdvBandedGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles AdvBandedGridView1.MouseDown
        ' The popup menu opens only for a right-click on a row, so the delete command always has a
        ' row under the pointer.
        If e.Button = MouseButtons.Right AndAlso AdvBandedGridView1.CalcHitInfo(e.Location).InRow Then PopupMenu1.ShowPopup(Control.MousePosition)

    End Sub

    Private Sub AdvBandedGridView1_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles AdvBandedGridView1.CustomDrawCell
        If e.Column Is colLogo Then
            Dim r As DataRow = AdvBandedGridView1.GetDataRow(e.RowHandle)
            ' Only empty logo cells are custom-drawn; when a logo value exists, Handled stays
            ' False and the grid draws it normally.
            If e.CellValue Is DBNull.Value Then
                e.Appearance.FillRectangle(e.Cache, e.Bounds)

                Try
                    ' Picks "Images/<first letter of the name>.bmp", so "Acme" loads Images/A.bmp,
                    ' and centres a 45x43 image: with bounds X=0 and Width=100 the left edge is
                    ' 0+50-22=28.
                    e.Graphics.DrawImage(New Bitmap("Images/" & AdvBandedGridView1.GetRowCellDisplayText(e.RowHandle, colCompanyName).ToString().Substring(0, 1) & ".bmp"), New Rectangle((CInt(e.Bounds.X + (e.Bounds.Width / 2) - 22)), (CInt(e.Bounds.Y + (e.Bounds.Height / 2) - 21)), 45, 43))
                Catch ex As Exception
                    ' A missing letter file, or an empty name where Substring throws, falls back
                    ' to Images/0-9.bmp.
                    e.Graphics.DrawImage(New Bitmap("Images/0-9.bmp"), New Rectangle((CInt(e.Bounds.X + (e.Bounds.Width / 2) - 22)), (CInt(e.Bounds.Y + (e.Bounds.Height / 2) - 21)), 45, 43))
                End Try
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles GridControl1.Click

    End Sub

    Private Sub AdornerUIManager1_QueryGuideFlyoutControl(sender As System.Object, e As DevExpress.Utils.VisualEffects.QueryGuideFlyoutControlEventArgs) Handles AdornerUIManager1.QueryGuideFlyoutControl
        ' Supplies the guide flyout only for SimpleButton1: a 350-pixel-wide HTML label that grows
        ' vertically to fit its text.
        If e.SelectedElement.TargetElement Is Me.SimpleButton1 Then
            e.Control = New DevExpress.XtraEditors.LabelControl() With {
            .AllowHtmlString = True,
            .Width = 350,
            .AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical,
            .Padding = New Padding(20),
            .Text = "<b>Navigation Bar</b><br>A side navigation control that supports integration with Office Navigation Bar<br><br>Shows navigation options for your currently selected module"}
        End If
    End Sub

    Private Sub Select_Company_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

    End Sub

    Private Sub SearchControl1_EditValueChanged(sender As Object, e As EventArgs)
        Me.AdvBandedGridView1.Columns("CompanyName").FilterInfo = New ColumnFilterInfo("[CompanyName] LIKE '%" & SearchControl3.Text & "%'")
    End Sub

    Private Sub SearchControl1_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub SearchControl1_SelectedValueChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Select_Company_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Nothing is copied and the form stays open unless CheckRow accepts the grid's current
        ' row.
        If CheckRow(AdvBandedGridView1) Then
            _CompayName = AdvBandedGridView1.GetFocusedRowCellValue(colCompanyName)
            ' The ribbon caption shows the company name, except that the company named "Sample
            ' Works" is shown as "Demo Company".
            If _CompayName = "Sample Works" Then
                Startup.RibbonControl1.ApplicationDocumentCaption = "Demo Company"
            Else
                Startup.RibbonControl1.ApplicationDocumentCaption = _CompayName
            End If


            ' Values come from two sources: grid columns of the focused row and named fields of
            ' companyBindingSource's current item.
            _CompanyCode = CInt(AdvBandedGridView1.GetFocusedRowCellValue(colid))
            _CompanyAddress = GetCurrentRowValueViaBinding(companyBindingSource, "CompanyAddress")
            _InvoiceLength = CInt(GetCurrentRowValueViaBinding(companyBindingSource, "Invoice Length"))
            _NewExpensePrefix = CStr(GetCurrentRowValueViaBinding(companyBindingSource, "New Expense Prefix"))
            _NewReceiptPrefix = CStr(GetCurrentRowValueViaBinding(companyBindingSource, "New Receipt Prefix"))
            _NewSalePrefix = CStr(GetCurrentRowValueViaBinding(companyBindingSource, "New Sale Prefix"))
            _CompanyState = GetRowValue(AdvBandedGridView1, colCompanyState)
            _CompanyGSTTin = GetCurrentRowValueViaBinding(companyBindingSource, "Company GST-Tin")
            ' The registration date is the only field with a guard here; a value CDate cannot
            ' convert leaves _Companyregisterdate as Nothing rather than aborting the selection.
            Try
                _Companyregisterdate = CDate(GetRowValue(AdvBandedGridView1, coldate))
            Catch ex As Exception
                _Companyregisterdate = Nothing
            End Try

            _SendInvoiceCopyToMe = CBool(GetRowValue(AdvBandedGridView1, colSendInvoiceCopyToMe))
            _EmailHost = GetCurrentRowValueViaBinding(companyBindingSource, "EmailHost")
            _EmailDisplayName = GetCurrentRowValueViaBinding(companyBindingSource, "EmailDisplayName")
            _EmailPassword = GetCurrentRowValueViaBinding(companyBindingSource, "EmailPassword")
            _From = GetCurrentRowValueViaBinding(companyBindingSource, "From")
            _SMSAPI = GetRowValue(AdvBandedGridView1, colSMSURL)
            _SMSRESPONSE = GetRowValue(AdvBandedGridView1, colSMSResponse)
            ' Setting DialogResult closes the form when it is shown modally and tells the caller
            ' that a company was chosen.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub Select_Company_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
    End Sub

   
    Private Sub SearchControl3_EditValueChanged(sender As Object, e As EventArgs) Handles SearchControl3.EditValueChanged
        ' Wraps the stored company filter in parentheses so the name search narrows the allowed
        ' set instead of widening it; single quotes are doubled so "O'Neil" becomes LIKE
        ' '%O''Neil%'.
        Me.AdvBandedGridView1.ActiveFilterString = "(" & companyfilter & ") And CompanyName LIKE '%" + Replace(CStr(sender.editvalue), "'", "''") + "%'"
    End Sub

    Private Sub SearchControl3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SearchControl3.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Hit-tests the point so a double-click on empty grid space or headers does nothing; a hit on
    ''' a row runs the same path as the select button.
    ''' </summary>
    Private Sub DoRowDoubleClick(view As GridView, pt As Point)
        Dim info As GridHitInfo = view.CalcHitInfo(pt)
        If info.InRow OrElse info.InRowCell Then
            Dim colcaption As String
            If info.Column Is Nothing Then
                colcaption = "N/A"
            Else
                colcaption = info.Column.GetCaption()
            End If
            SimpleButton2_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub AdvBandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles AdvBandedGridView1.DoubleClick
        Dim view As GridView = CType(sender, GridView)
        ' MousePosition is in screen coordinates, so it is converted to the grid control's client
        ' coordinates before CalcHitInfo uses it.
        Dim pt As Point = view.GridControl.PointToClient(MousePosition)
        DoRowDoubleClick(view, pt)
    End Sub
End Class
