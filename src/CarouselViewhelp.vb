''' <summary>
''' Peek-form content of the "Slide" item of an OfficeNavigationBar that OfficeBarPicking sets up.
''' </summary>
Public Class CarouselViewhelp
End Class
