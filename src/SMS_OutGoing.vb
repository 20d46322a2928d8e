Imports DevExpress.DataAccess.Sql

Public Class SMS_OutGoing

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub SMS_OutGoing_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Prefixes the stored connection string with the provider name the DevExpress data source
        ' needs, before any query runs.
        SQLExpenses.Connection.ConnectionString = "XpoProvider=MSSqlServer;" + My.Settings.MitaTixConnectionString
        Me.SQLExpenses.Queries(0).Parameters(0).Value = 18
        ' Runs the queries using the connection and parameter set above.
        Me.SQLExpenses.Fill()
    End Sub
End Class
