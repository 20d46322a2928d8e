''' <summary>
''' When loaded, fills MitaTixDataSet's Company table with the rows the adapter's FillBy query
''' returns for _CompanyCode.
''' </summary>
Public Class SMS_Manager
    Private Sub SMS_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs)

    End Sub
End Class
