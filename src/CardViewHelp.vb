''' <summary>
''' Peek-form content of the "Card" item of an OfficeNavigationBar that OfficeBarPicking sets up.
''' </summary>
Public Class CardViewHelp
End Class
