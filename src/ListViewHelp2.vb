''' <summary>
''' Peek-form content of the "List" item of an OfficeNavigationBar that OfficeBarPicking sets up.
''' </summary>
Public Class ListViewHelp2
End Class
