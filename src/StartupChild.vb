''' <summary>
''' The view ShowSelectCompany docks in the main window while a company is chosen.
''' </summary>
Public Class StartupChild
End Class
