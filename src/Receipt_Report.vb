''' <summary>
''' The receipt voucher. Receipt prints the layout of Report\Receipt_Report.repx, which it loads with
''' XtraReport.FromFile; this class only names the report there.
''' </summary>
Public Class Receipt_Report
    Inherits DevExpress.XtraReports.UI.XtraReport
End Class
