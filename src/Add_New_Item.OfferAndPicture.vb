' Handles two controls on the item form. A delete-kind button on the offer lookup calls Child with
' a new frmForm, then refills tblOffer for _CompanyCode. A left click on the picture editor opens
' that editor's own context menu where the mouse was pressed.
Imports System.Reflection

Partial Public Class Add_New_Item
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LookUpEdit5_Properties_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit5.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Child(New frmForm, False)
            ' Refilling after the Child call reloads the lookup's offer list from the database.
            Me.TblOfferTableAdapter.Fill(Me.MitaTixDataSet.tblOffer _
                                         , _CompanyCode)
        End If
    End Sub


    Private Sub PictureEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureEdit1.EditValueChanged

    End Sub

    Private Sub PictureEdit1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureEdit1.MouseDown
        If (e.Button = MouseButtons.Left) Then
            ' The editor does not expose its menu publicly, so reflection reads the non-public
            ' instance property "Menu".
            Dim property_info As PropertyInfo = GetType(DevExpress.XtraEditors.PictureEdit).GetProperty("Menu", BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim popupMenu As DevExpress.Utils.Menu.DXPopupMenu = TryCast(property_info.GetValue(Me.PictureEdit1, Nothing), DevExpress.Utils.Menu.DXPopupMenu)
            ' The point stays in the editor's own coordinates, because the editor itself is passed
            ' to ShowMenu.
            Dim location As New Point(e.X, e.Y)
            DevExpress.Utils.Menu.MenuManagerHelper.ShowMenu(popupMenu, Me.PictureEdit1.LookAndFeel, Me.PictureEdit1.MenuManager, Me.PictureEdit1, location)
        End If
    End Sub
End Class
