''' <summary>
''' The ledger of one bank account: SqlDataSource1's parameter is the bank id (frmBank_Balance sets
''' it before each export or print).
''' </summary>
Public Class Bank_Ledger_Report

End Class
