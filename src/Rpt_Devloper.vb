Imports DevExpress.XtraReports.UI

''' <summary>
''' The report designer of the Workshop menus: opens Report\&lt;Startup.TheReportFileName&gt;.repx,
''' shows each control of its bands in a property grid to change, and saves the layout back to
''' the same file, which the list screens print with.
''' </summary>
Public Class Rpt_Devloper
    Dim Report As XtraReport
    Dim Controls_ As New List(Of XRControl)

    Function LayoutFile() As String
        Return "Report\" & Startup.TheReportFileName & ".repx"
    End Function

    ''' <summary>
    ''' The default instance is shown again for each report, so the layout is read each time it
    ''' becomes visible.
    ''' </summary>
    Private Sub Rpt_Devloper_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ListBoxControl1.Items.Clear()
        Controls_.Clear()
        PropertyGrid1.SelectedObject = Nothing
        LabelControl1.Text = Startup.TheReportFileName
        Try
            Report = XtraReport.FromFile(LayoutFile, True)
            For Each band As Band In Report.Bands
                AddControls(band, band.Name)
            Next
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Sub AddControls(parent As Band, path As String)
        For Each ctl As XRControl In parent.Controls
            Controls_.Add(ctl)
            ListBoxControl1.Items.Add(path & " / " & ctl.Name)
        Next
    End Sub

    Private Sub ListBoxControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxControl1.SelectedIndexChanged
        If ListBoxControl1.SelectedIndex >= 0 Then PropertyGrid1.SelectedObject = Controls_(ListBoxControl1.SelectedIndex)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Try
            Report.SaveLayout(LayoutFile)
            Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
