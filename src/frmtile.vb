' Loads a GIF on start, and one tile opens the startup form's radial menu.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Public Class frmtile

    Private Sub TileItem6_ItemClick(sender As Object, e As TileItemEventArgs) Handles TileItem6.ItemClick
        Me.Location.Offset(Me.Width \ 2, Me.Height \ 2)
        ' The menu opens 50 pixels in from the form's bottom-right corner, converted to screen
        ' coordinates.
        Startup.RadialMenu1.ShowPopup(Me.PointToScreen(New Point(Me.Width - 50, Me.Height - 50)))
    End Sub

    Private Sub frmtile_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The path is relative to the working directory, and a missing file throws.
        PictureEdit3.Image = Image.FromFile("Images/sk/sk.gif")
    End Sub
End Class
