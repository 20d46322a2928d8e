' Issues sequential sale codes from a counter in the current company row, loads that company's
' lookup tables when the control is built, and reads a grid column's first summary value.
Imports System.ServiceModel
Imports System.Text
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports MitaTix.MainandInventory
Imports System.Drawing
Imports System.Drawing.Imaging
Partial Public Class frmPOSMainScreen
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Function GETCODE() As Object
        Dim value As Integer
        Dim zeors As New StringBuilder()
        ' Zero mask of _InvoiceLength digits; with length 4 and a stored value of 7, the code is
        ' the prefix plus 0008.
        For i As Integer = 1 To _InvoiceLength
            zeors.Append("0")
        Next
        Dim region As String

        value = Val(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Sale Last"))
        ' Writes back the next number before formatting it, so each call advances the counter; Val
        ' yields 0 for unparsable text.
        SetCurrentRowValueViaBinding(CompanyBindingSource, "New Sale Last", value + 1)
        region = _NewSalePrefix + String.Format("{0:" + zeors.ToString + "}", value + 1)

        Return region
    End Function
    Sub New()
        globalchangenames = True
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)

        ' Each table is filled only for _CompanyCode.
        ItemTableAdapter.Fill(Me.MitaTixDataSet.Item, _CompanyCode)
        BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
        Product_TypeTableAdapter.Fill(Me.MitaTixDataSet.Product_Type, _CompanyCode)
        TagTableAdapter.Fill(Me.MitaTixDataSet.Tag, _CompanyCode)
        SqlDataSource2.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        SqlDataSource2.Fill()
    End Sub
    Public Function GetTotal(ByVal col As GridColumn) As Object
        Try
            Return CType(col.Summary(0), GridSummaryItem).SummaryValue
        Catch ex As Exception
            ' Any failure, such as a column without a summary, returns the text None instead of a
            ' value.
            Return "None"
        End Try
    End Function

End Class
