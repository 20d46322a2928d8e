Imports DevExpress.XtraReports.UI

''' <summary>
''' The barcode sheet of one item (EditRecordID, set by frmManageItem): BarCodeSheet_Report
''' filtered to that item, previewed or printed.
''' </summary>
Public Class frmBarCode_Generator

    Sub New(ByVal itemName As String, ByVal barcode As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        LabelControl1.Text = itemName
        BarCodeControl1.Text = barcode
    End Sub

    Function Sheet() As XtraReport
        Dim report As New BarCodeSheet_Report
        report.SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        report.FilterString = "id=" & EditRecordID.ToString
        Return report
    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Using pt As New ReportPrintTool(Sheet())
            pt.ShowPreviewDialog()
        End Using
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Using pt As New ReportPrintTool(Sheet())
            pt.Print()
        End Using
    End Sub
End Class
