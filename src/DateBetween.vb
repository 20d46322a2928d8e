''' <summary>
''' The from and to dates of a date filter, asked in an XtraDialog (frmBank_Balance.FilterByDate).
''' </summary>
Public Class DateBetween

End Class
