''' <summary>
''' Peek-form content of the "Tile" item of an OfficeNavigationBar that OfficeBarPicking sets up.
''' </summary>
Public Class TileViewHelp2
End Class
