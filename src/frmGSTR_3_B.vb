' Builds the GSTR_3_B report data for one month and year. Once the form is shown it asks for a
' save path, then a background task fills the sales invoice source and then the purchase invoice
' source on the UI thread, stepping a progress bar between them. The purchase source is bound to
' the grid, and G reads a column's first summary value. When both fills succeed the OK button is
' enabled; clicking it passes the save path to the actions form and closes this one. Cancelling
' the save dialog, or any fill error, closes the form instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports System.Threading
Public Class frmGSTR_3_B
    ''' <summary>
    ''' Path returned by SaveFile in the Shown handler. When it comes back empty the form closes at
    ''' once; otherwise it is passed to frmActions on OK.
    ''' </summary>
    Dim Saving As String = ""
    ''' <summary>
    ''' Month and year from the constructor, bound as query parameters of both data sources.
    ''' </summary>
    Dim XMonth As String
    Dim XYear As Integer
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The chosen save path is handed to the actions form, which writes the workbook from this
        ' form's data, before this one closes (Mono takes a closed dialog off Application.OpenForms at once).
        Child(New frmActions(Saving), False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The month and year are stored before InitializeComponent, but they are only read later, when
    ''' the Shown handler fills the sources.
    ''' </summary>
    Public Sub New(ByVal XMonthi As String, XYeari As Integer)

        XMonth = XMonthi
        XYear = XYeari
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Has no declared return type, so it returns Object. Any exception, such as an unknown column
    ''' name or a column with no summary item, yields 0 instead of propagating.
    ''' </summary>
    Public Function G(col As String)
        Try
            Return GridView1.Columns(col).Summary(0).SummaryValue
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' Unlike the string overload, this one has no guard, so a column without a summary item throws
    ''' to the caller.
    ''' </summary>
    Public Function G(col As GridColumn)
        Return col.Summary(0).SummaryValue
    End Function
    Private Sub frmGSTR_3_B_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridControl1.Visible = True
        ' Places the grid behind the other controls in z-order, under the picture and progress
        ' bar.
        GridControl1.SendToBack()
        ' Each time the grid's row count changes, every column's first summary type is reset to
        ' None. Any error raised while doing so is ignored.
        AddHandler GridView1.RowCountChanged, Sub()
                                                  Try
                                                      For Each col As GridColumn In GridView1.Columns
                                                          col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                                                      Next
                                                  Catch

                                                  End Try
                                              End Sub
    End Sub

    Private Sub frmGSTR_3_B_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim Report = "GSTR_3_B"
        ' Offers an .xlsx file whose default name is the report name followed by the current date
        ' in "dd MMMM yyyy" form.
        Saving = SaveFile(".xlsx", Report & " - " & Now.ToString("dd MMMM yyyy"))
        If Saving = "" Then
            Me.Close()
            Exit Sub
        End If
        ' This is a relative path, so it resolves against the process's current working directory.
        PictureEdit1.Image = Image.FromFile("Images/GSTR_3_B/" & Report & ".gif")
        ' The progress steps only post work with BeginInvoke, so Wait returns once it is queued;
        ' both Fill calls go through Invoke, so an error of theirs reaches the Catch below. The UI
        ' thread runs them one after another, in order.
        Dim task As Task = Task.Run(Sub()
                                        Try
                                            ' Progress 10 and 20 are only posted. Each Wait ends
                                            ' once the post is queued, not when the bar has
                                            ' changed.
                                            Dim tasks As Task = Task.Run(Sub()
                                                                             Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                  ProgressBarControl1.EditValue = 10
                                                                                                              End Sub))
                                                                         End Sub)
                                            tasks.Wait()
                                            Dim taskp As Task = Task.Run(Sub()
                                                                             Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                  ProgressBarControl1.EditValue = 20
                                                                                                              End Sub))
                                                                         End Sub)
                                            taskp.Wait()
                                            Dim tasksi As Task = Task.Run(Sub()
                                                                              Me.Invoke(New MethodInvoker(Sub()
                                                                                                                   ' The XPO provider prefix is put in front of the
                                                                                                                   ' stored connection string. Because this runs inside
                                                                                                                   ' Invoke, Fill blocks the UI thread until the query
                                                                                                                   ' returns.
                                                                                                                   db_sale_invoice.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
                                                                                                                   ' ccode, month and year, in the order the designer added them.
                                                                                                                   db_sale_invoice.Queries(0).Parameters(0).Value = _CompanyCode
                                                                                                                   db_sale_invoice.Queries(0).Parameters(1).Value = XMonth
                                                                                                                   db_sale_invoice.Queries(0).Parameters(2).Value = XYear
                                                                                                                   db_sale_invoice.Fill()
                                                                                                                   ProgressBarControl1.EditValue = 30
                                                                                                               End Sub))
                                                                          End Sub)
                                            ' If Fill throws, this Wait raises an
                                            ' AggregateException wrapping it. The outer Catch then
                                            ' receives that wrapper, and the purchase step never
                                            ' runs.
                                            tasksi.Wait()

                                            Dim otherTasks As Task = Task.Run(Sub()
                                                                                  Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                       ProgressBarControl1.EditValue = 40
                                                                                                                   End Sub))
                                                                              End Sub)
                                            otherTasks.Wait()

                                            Dim otherTask As Task = Task.Run(Sub()
                                                                                 Me.Invoke(New MethodInvoker(Sub()

                                                                                                                      ' Rebinds the grid to the purchase source and fills
                                                                                                                      ' it. Progress jumps from 40 to 80 only after it
                                                                                                                      ' returns.
                                                                                                                      DB_Purchase()
                                                                                                                      ProgressBarControl1.EditValue = 80
                                                                                                                  End Sub))
                                                                             End Sub)
                                            otherTask.Wait()
                                            ' The finishing steps are posted without waiting. A
                                            ' failure at any of them, such as a missing image or
                                            ' sound file, silently skips the remaining ones, which
                                            ' can leave the OK button disabled.
                                            Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                 Try
                                                                                     PictureEdit1.Image = Image.FromFile("Images/ok/ok.gif")
                                                                                     ProgressBarControl1.EditValue = 100
                                                                                     SimpleButton1.Enabled = True
                                                                                     SimpleButton1.Text = "OK"
                                                                                     My.Computer.Audio.Play("Agore/complete.wav", AudioPlayMode.Background)
                                                                                 Catch ex As Exception
                                                                                 End Try
                                                                             End Sub))

                                        Catch ex As Exception
                                            ' The error is shown and the form closed on the UI
                                            ' thread. No file is written because frmActions is
                                            ' never opened.
                                            Me.BeginInvoke(New MethodInvoker(Sub()
                                                                                 ErrorMessage(ex)
                                                                                 Me.Close()
                                                                             End Sub))
                                        End Try
                                    End Sub)
    End Sub
    ''' <summary>
    ''' Fills the purchase invoice source that the grid displays. It must run on the UI thread
    ''' because it touches GridControl1 and GridView1.
    ''' </summary>
    Sub DB_Purchase()
        ' Drops any columns left from an earlier binding before the grid is pointed at the
        ' "Purchase Invoice" member.
        GridView1.Columns.Clear()
        GridControl1.DataSource = db_purchase_Invoice
        GridControl1.DataMember = "Purchase Invoice"
        db_purchase_Invoice.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        db_purchase_Invoice.Queries(0).Parameters(0).Value = _CompanyCode
        ' In this query, year goes to parameter index 1 and month to index 2, the opposite order
        ' from the sales query's indexes.
        db_purchase_Invoice.Queries(0).Parameters(1).Value = XYear
        db_purchase_Invoice.Queries(0).Parameters(2).Value = XMonth
        db_purchase_Invoice.Fill()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)

    End Sub
End Class
