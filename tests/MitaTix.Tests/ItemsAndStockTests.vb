Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports MitaTix

''' <summary>
''' Items, their masters, HSN codes and stock (see JoinedCommandsTests.Run): each screen reached as the user
''' reaches it (the main window's ribbon item, or the caller's Child(New X(...))), used as a user uses it,
''' and what it wrote.
''' </summary>
Partial Public Class JoinedCommandsTests

    ''' <summary>An item of the company (Goods, 18%), with its SKU/barcode.</summary>
    Private Function Item(name As String, Optional barcode As String = Nothing) As Integer
        Return Value("INSERT INTO Item ([Item Name], Type, [HSN/SAC], IGST, CGST, SGST, CESS, [Selling Price], [SKU/Barcode], [Company Code]) VALUES (@p0, 'Goods', '9608', 18, 9, 9, 0, 100, @p1, @p2); SELECT SCOPE_IDENTITY()", name, If(barcode, CObj(DBNull.Value)), _CompanyCode)
    End Function

    ''' <summary>The HSN code 9608 (Pens, 12%), shared by every company.</summary>
    Private Sub HSN()
        Value("DELETE FROM HSN WHERE HSN_Code = '9608'; INSERT INTO HSN (HSN_Code, Description, IGST, CGST, SGST, CESS) VALUES ('9608', 'Pens', 12, 6, 6, 0); SELECT 0")
    End Sub

    <Fact>
    Public Sub Add_New_Item_saves_a_good_with_its_HSN_rates_and_its_opening_stock()
        HSN()
        Run(New Control,
            Click(MitaTix.My.MyProject.Forms.Startup.BarButtonItem99),
            Fill(Of Add_New_Item)(Sub(f)
                                      f.TextEdit1.EditValue = "Pen"
                                      f.TypeTextEdit.SelectedIndex = 0
                                      f.TextEdit2.EditValue = "9608"
                                      f.IGSTTextEdit.EditValue = "18"
                                      f.TextEdit7.EditValue = 100.0
                                      f.CheckEdit3.Checked = True
                                      f.ComboBoxEdit1.SelectedIndex = 0
                                      f.SpinEdit1.EditValue = 25D
                                      f.TextEdit5.EditValue = "5"
                                      f.TextEdit6.EditValue = "10"
                                  End Sub, Function(f) f.SimpleButton1),
            Closed(Of Add_New_Item)())

        Dim item = Table("SELECT * FROM Item WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Pen", "Good", "9608", "Pens", 18.0, 9.0, 9.0, 0.0, 100.0}, {"Item Name", "Type", "HSN/SAC", "HSN/SAC Detail", "IGST", "CGST", "SGST", "CESS", "Selling Price"}.Select(Function(c) item(c)))
        Assert.Equal({"Pens", 18.0, 9.0, 9.0}, Table("SELECT Description, IGST, CGST, SGST FROM HSN WHERE HSN_Code = '9608'").Rows(0).ItemArray)
        Assert.Equal({25, 5, 10}, Table("SELECT CreditDebit, [Warn Quantity], [ReOrder Quantity] FROM tblInventory WHERE Item = @p0 AND [Company Code] = @p1", item("id"), _CompanyCode).Rows(0).ItemArray)
        Assert.Equal({"Opening", 25, 25, DBNull.Value}, Table("SELECT Type, Purchased, Available, Sold FROM tblinventoryledger WHERE Item = @p0", item("id")).Rows.Cast(Of DataRow).Single().ItemArray)
    End Sub

    ''' <summary>A step focusing the row of that id once the list shows that many rows.</summary>
    Private Shared Function Focus(view As DevExpress.XtraGrid.Views.Base.ColumnView, count As Integer, Optional id As Integer = 0) As Func(Of Boolean)
        Return Function()
                   If view.DataRowCount <> count Then Return False
                   view.FocusedRowHandle = Enumerable.Range(0, count).First(Function(h) id = 0 OrElse Val(view.GetRowCellValue(h, "id")) = id)
                   Return True
               End Function
    End Function

    ''' <summary>A step pressing the item of that caption on the page the screen selected and answering Yes to the question it asks.</summary>
    Private Shared Function PressYes(caption As String) As Func(Of Boolean)
        Return Function()
                   If Not Press(caption)() Then Return False
                   ' Posted after the click, so it runs inside the question's own loop, before the answers see it.
                   Application.OpenForms(0).BeginInvoke(New MethodInvoker(Sub()
                                                                              Dim question = Application.OpenForms.Cast(Of Form)().Last()
                                                                              question.AcceptButton = Nothing
                                                                              DialogAnswers.Press(question, "Yes")
                                                                          End Sub))
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub Manage_Item_lists_the_companys_items_and_refreshes_edits_and_removes_them()
        HSN()
        Dim pen = Item("Pen"), ink = 0
        Value("INSERT INTO Item ([Item Name], [Company Code]) VALUES ('Not ours', @p0); SELECT 0", _CompanyCode + 1000)
        Dim list As New frmManageItem
        Run(list, OwnPage(), Focus(list.GridView1, 1),
            Function()
                ink = Item("Ink")
                Return True
            End Function,
            Press("Refresh"), Focus(list.GridView1, 2, pen), Press("Edit"),
            Fill(Of Add_New_Item)(Sub(f)
                                      ' The rates show empty on an edit (the code's lookup is filled after the item), so the user types them.
                                      f.IGSTTextEdit.EditValue = "18" : f.CESSTextEdit.EditValue = "0"
                                      f.TextEdit7.EditValue = 120.0
                                  End Sub, Function(f) f.SimpleButton1),
            Closed(Of Add_New_Item)(),
            Focus(list.GridView1, 2, ink), PressYes("Remove"),
            Function() Not CBool(Value("SELECT COUNT(*) FROM Item WHERE id = @p0", ink)))

        Assert.Equal({"Pen", 120.0, "9608"}, Table("SELECT [Item Name], [Selling Price], [HSN/SAC] FROM Item WHERE [Company Code] = @p0", _CompanyCode).Rows.Cast(Of DataRow).Single().ItemArray)
    End Sub

    ''' <summary>A step pressing the + (Delete-kind) button of the item form's editor, on the tab that holds it.</summary>
    Private Shared Function Plus(editor As Func(Of Add_New_Item, ButtonEdit), tab As Integer) As Func(Of Boolean)
        Return Fill(Of Add_New_Item)(Sub(f) f.TabbedControlGroup1.SelectedTabPageIndex = tab, Function(f) editor(f).Controls.OfType(Of Button)().First(Function(b) CType(b.Tag, Controls.EditorButton).Kind = Controls.ButtonPredefines.Delete))
    End Function

    ''' <summary>A step typing the text for the column of that caption in the grid's edit form, then Update.</summary>
    Private Shared Function EditForm(caption As String, text As String) As Func(Of Boolean)
        Return Function()
                   Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Visible AndAlso o.GetType().Name = "EditForm")
                   If f Is Nothing Then Return False
                   Dim cells = DialogAnswers.Find(Of TableLayoutPanel)(f).Controls.Cast(Of Control)().ToList()
                   cells(cells.FindIndex(Function(c) c.Text = caption) + 1).Text = text
                   DialogAnswers.Press(f, "Update")
                   Return True
               End Function
    End Function

    ''' <summary>The steps adding a row named so to the master list that the item form's editor opens, then saving the list.</summary>
    Private Shared Function Master(Of T As Form)(editor As Func(Of Add_New_Item, ButtonEdit), add As Func(Of T, Button), caption As String, name As String, save As Func(Of T, Button), Optional tab As Integer = 4) As Func(Of Boolean)()
        Return {Plus(editor, tab), Fill(Of T)(Sub(f) Return, add), EditForm(caption, name), Fill(Of T)(Sub(f) Return, save), Closed(Of T)()}
    End Function

    <Fact>
    Public Sub Item_masters_added_from_the_item_forms_lookups_belong_to_the_company_and_go_on_the_item()
        HSN()
        Dim steps As New List(Of Func(Of Boolean)) From {Click(MitaTix.My.MyProject.Forms.Startup.BarButtonItem99)}
        steps.AddRange(Master(Of frmItemGroup)(Function(f) f.GroupLookUpEdit, Function(f) f.SimpleButton1, "Group Name", "Stationery", Function(f) f.SimpleButton4, 0))
        steps.AddRange(Master(Of frmTags)(Function(f) f.LookUpEdit4, Function(f) f.SimpleButton1, "Name", "New", Function(f) f.SimpleButton4))
        steps.AddRange(Master(Of frmVariant)(Function(f) f.LookUpEdit3, Function(f) f.SimpleButton1, "Type", "Colour", Function(f) f.SimpleButton4))
        steps.AddRange(Master(Of frmForm)(Function(f) f.LookUpEdit5, Function(f) f.SimpleButton1, "Name", "Diwali", Function(f) f.SimpleButton4))
        ' A product type is saved as its row is updated, and the list closes.
        steps.AddRange({Plus(Function(f) f.LookUpEdit1, 4), Fill(Of frmProductType)(Sub(f) Return, Function(f) f.SimpleButton2), EditForm("Name", "Pens"), Closed(Of frmProductType)()})
        Dim shown As String() = Nothing
        steps.Add(Function()
                      Application.OpenForms.OfType(Of Add_New_Item)().Single().LookUpEdit1.EditValue = Value("SELECT id FROM [Product Type] WHERE [Company Code] = @p0", _CompanyCode)
                      Return True
                  End Function)
        steps.AddRange(Master(Of frmAddBrands)(Function(f) f.LookUpEdit2, Function(f) f.SimpleButton2, "Name", "Parker", Function(f) f.SimpleButton4))
        steps.Add(Fill(Of Add_New_Item)(Sub(f)
                                            f.TextEdit1.EditValue = "Pen" : f.TypeTextEdit.SelectedIndex = 1
                                            f.TextEdit2.EditValue = "9608"
                                            f.GroupLookUpEdit.EditValue = Value("SELECT id FROM [Item Group] WHERE [Company Code] = @p0", _CompanyCode)
                                            f.LookUpEdit2.EditValue = Value("SELECT id FROM Brand WHERE [Company Code] = @p0", _CompanyCode)
                                            shown = {f.GroupLookUpEdit.Text, f.LookUpEdit1.Text, f.LookUpEdit2.Text}
                                        End Sub, Function(f) f.SimpleButton1))
        steps.Add(Closed(Of Add_New_Item)())
        Run(New Control, steps.ToArray())

        Assert.Equal({"Stationery", "Pens", "Parker"}, shown)
        For Each list In {"[Item Group] WHERE [Group Name] = 'Stationery'", "Tag WHERE Name = 'New'", "[Variant Type] WHERE Type = 'Colour'", "tblOffer WHERE Name = 'Diwali'", "[Product Type] WHERE Name = 'Pens'"}
            Assert.Equal(_CompanyCode, Value("SELECT [Company Code] FROM " & list))
        Next
        Dim type = Value("SELECT id FROM [Product Type] WHERE [Company Code] = @p0", _CompanyCode)
        Assert.Equal({_CompanyCode, type}, Table("SELECT [Company Code], ProductType FROM Brand WHERE Name = 'Parker'").Rows(0).ItemArray)
        Dim item = Table("SELECT [Group], [Product Type] FROM Item WHERE [Company Code] = @p0", _CompanyCode).Rows(0)
        Assert.Equal({Value("SELECT id FROM [Item Group] WHERE [Company Code] = @p0", _CompanyCode).ToString, type}, item.ItemArray)
    End Sub
End Class
