Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon

''' <summary>
''' The company's businesses and customers, with their own ribbon page: new, edit (New_Business
''' in Readonly mode, whose Save writes the row), remove (New_Business in UpdateRow mode, which
''' deletes the row) and refresh.
''' </summary>
Public Class frmBusiness

    ''' <summary>
    ''' Index 0 of each array is the caption and index 1 the name, as in frmManageItem.
    ''' </summary>
    Public Sub CreateOwnPage(ByVal CategoryCaptionAndName() As String,
                               ByVal CategoryColor As Color, ByVal PageCaptionAndName() As String)
        GlobalModule.HideAllHeader()
        Dim NewCategory As RibbonPageCategory = New RibbonPageCategory(CategoryCaptionAndName(0), CategoryColor, True) With {.AutoStretchPageHeaders = True, .Name = CategoryCaptionAndName(1)}
        Dim NewPage As RibbonPage = New RibbonPage(PageCaptionAndName(0))
        NewPage.Name() = PageCaptionAndName(1)
        NewCategory.Pages.Add(NewPage)

        Dim GroupAction As RibbonPageGroup = New RibbonPageGroup("Actions") With {.ShowCaptionButton = False, .AllowTextClipping = False}
        For Each action In {({"New Business", "Images/Version_32x32.png"}), ({"Edit", "Images/Edit_32x32.png"}), ({"Remove", "Images/Delete_32x32.png"}), ({"Refresh", "Images/RefreshMeetingDetails.png"})}
            Dim ActionItem As BarButtonItem = New BarButtonItem With {.Id = Startup.RibbonControl1.Manager.GetNewItemId, .Caption = action(0), .LargeGlyph = New Bitmap(action(1))}
            AddHandler ActionItem.ItemClick, AddressOf ActionItem_ItemClick
            GroupAction.ItemLinks.Add(ActionItem)
        Next
        NewPage.Groups.Add(GroupAction)
        Startup.RibbonControl1.PageCategories.Add(NewCategory)
        Startup.RibbonControl1.SelectedPage = NewPage
    End Sub

    Sub refresh()
        BusinessTableAdapter.Fill(MitaTixDataSet.Business, _CompanyCode)
    End Sub

    Private Sub frmBusiness_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CreateOwnPage({"Business", "ctrbusiness"}, Color.FromArgb(86, 160, 228), {"Businesses", "pagebusiness"})
        refresh()
        GlobalModule.GridMajorProperty(GridView1, False, GridDesign.Advanced, True)
        GlobalModule.StopAnimation()
    End Sub

    Private Sub ActionItem_ItemClick(sender As Object, e As ItemClickEventArgs)
        Select Case e.Item.Caption
            Case "New Business"
                GlobalModule.Child(New New_Business(Mode.NewRow, 0), False)
            Case "Edit"
                If Not CheckRow(GridView1) Then Exit Sub
                GlobalModule.Child(New New_Business(Mode.Readonly, GetRowValue(GridView1, colid)), False)
            Case "Remove"
                If Not CheckRow(GridView1) Then Exit Sub
                If Not Question("Are you sure to delete this record?") Then Exit Sub
                ' UpdateRow mode deletes the row in its constructor and closes itself.
                Call New New_Business(Mode.UpdateRow, GetRowValue(GridView1, colid)).Dispose()
                alert(Me.FindForm, "Row Deleted", "We have succesfully deleted the row just you clicked")
        End Select
        refresh()
    End Sub
End Class
