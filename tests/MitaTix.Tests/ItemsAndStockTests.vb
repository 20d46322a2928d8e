Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports MitaTix

''' <summary>
''' Items, their masters, HSN codes and stock (see JoinedCommandsTests.Run): each screen reached as the user
''' reaches it, used as a user uses it, and what it wrote.
''' </summary>
Partial Public Class JoinedCommandsTests

    ''' <summary>An item of the company (Goods, 18%, HSN 9608), with its SKU/barcode.</summary>
    Private Function Item(name As String, Optional barcode As String = Nothing) As Integer
        ' A null barcode is sent as DBNull so the column is stored as NULL; SCOPE_IDENTITY gives
        ' Value a single cell to return as the new id. The item's 18/9/9 rates differ on purpose
        ' from the HSN row's 12/6/6, which the Manage Item test uses to tell which rates the edit
        ' form shows.
        Return Value("INSERT INTO Item ([Item Name], Type, [HSN/SAC], IGST, CGST, SGST, CESS, [Selling Price], [SKU/Barcode], [Company Code]) VALUES (@p0, 'Goods', '9608', 18, 9, 9, 0, 100, @p1, @p2); SELECT SCOPE_IDENTITY()", name, If(barcode, CObj(DBNull.Value)), _CompanyCode)
    End Function

    ''' <summary>The HSN code 9608 (Pens, 12%), shared by every company.</summary>
    Private Sub HSN()
        ' HSN rows carry no company, so every test shares them; deleting before inserting resets
        ' 9608 to 12/6/6 even after a test changed it, and the trailing SELECT 0 gives Value its
        ' first cell.
        Value("DELETE FROM HSN WHERE HSN_Code = '9608'; INSERT INTO HSN (HSN_Code, Description, IGST, CGST, SGST, CESS) VALUES ('9608', 'Pens', 12, 6, 6, 0); SELECT 0")
    End Sub

    Private Function Rows(sql As String, ParamArray values As Object()) As IEnumerable(Of String)
        ' Each row becomes one space-joined string; a NULL cell prints as empty and a Double 18 as
        ' "18", so a ledger row with no Sold reads "Opening 25 25 " with a trailing space.
        Return db.Query(sql, values).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))
    End Function

    ''' <summary>A step focusing the row of that id (or the first) once the list shows that many.</summary>
    Private Shared Function Focus(view As DevExpress.XtraGrid.Views.Base.ColumnView, count As Integer, Optional id As Integer = 0) As Func(Of Boolean)
        Return Function()
                   ' Returning False makes Run try this step again on its next tick, so the focus
                   ' waits until the grid has reloaded to exactly that many rows.
                   If view.DataRowCount <> count Then Return False
                   ' With id 0 the first handle is taken; with an id that no row has, First
                   ' throws, and Run records that as the test's failure.
                   view.FocusedRowHandle = Enumerable.Range(0, count).First(Function(h) id = 0 OrElse Val(view.GetRowCellValue(h, "id")) = id)
                   Return True
               End Function
    End Function

    ''' <summary>A step pressing the button of that text on the dialog of that type once it shows.</summary>
    Private Shared Function Button(Of T As Form)(text As String) As Func(Of Boolean)
        Return Function()
                   ' Only a visible form counts, so a hidden instance of the same type still open
                   ' does not satisfy the step.
                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(o) o.Visible)
                   If f IsNot Nothing Then DialogAnswers.Press(f, text)
                   Return f IsNot Nothing
               End Function
    End Function

    <Fact>
    Public Sub Add_New_Item_saves_a_good_with_its_HSN_rates_its_unit_and_its_opening_stock()
        HSN()
        ' The screen is an empty Control: the form comes from the main window's ribbon item, which
        ' the first step clicks.
        Run(New Control, Ribbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem99),
            Fill(Of Add_New_Item)(Sub(f)
                                      f.TextEdit1.EditValue = "Pen" : f.TypeTextEdit.SelectedIndex = 0
                                      ' IGST 18 is typed over the HSN code whose stored rate is
                                      ' 12; after the save the HSN row reads 18 9 9, so the typed
                                      ' rate is written back and split in halves for CGST and
                                      ' SGST.
                                      f.TextEdit2.EditValue = "9608" : f.IGSTTextEdit.EditValue = "18"
                                      f.TextEdit7.EditValue = 100.0 : f.MeasureTextEdit.ItemIndex = 0
                                      f.TabbedControlGroup1.SelectedTabPageIndex = 2 : f.CheckEdit3.Checked = True
                                      ' Its stock boxes show, on the Inventory tab, once it is ticked.
                                      Assert.True({f.SpinEdit1, f.ComboBoxEdit1, f.TextEdit5, f.TextEdit6}.All(AddressOf DialogAnswers.ShownInPlace))
                                      ' Quantity 25 with warn 5 and reorder 10 lands as the
                                      ' tblInventory row "25 5 10" and as an Opening ledger row
                                      ' with 25 purchased and 25 available.
                                      f.ComboBoxEdit1.SelectedIndex = 0 : f.SpinEdit1.EditValue = 25D
                                      f.TextEdit5.EditValue = "5" : f.TextEdit6.EditValue = "10"
                                  End Sub, Function(f) f.SimpleButton1),
            Closed(Of Add_New_Item)())

        ' Each test has its own company, so this Pen is the only item the query can find.
        Dim id = Value("SELECT id FROM Item WHERE [Company Code] = @p0", _CompanyCode)
        ' [HSN/SAC Detail] holds "Pens", the description of HSN code 9608, and Measure index 0
        ' saved as "Pcs".
        Assert.Equal({"Pen Good 9608 Pens 18 9 9 0 100 Pcs"}, Rows("SELECT [Item Name], Type, [HSN/SAC], [HSN/SAC Detail], IGST, CGST, SGST, CESS, [Selling Price], Measure FROM Item WHERE id = @p0", id))
        Assert.Equal({"18 9 9"}, Rows("SELECT IGST, CGST, SGST FROM HSN WHERE HSN_Code = '9608'"))
        Assert.Equal({"25 5 10"}, Rows("SELECT CreditDebit, [Warn Quantity], [ReOrder Quantity] FROM tblInventory WHERE Item = @p0 AND [Company Code] = @p1", id, _CompanyCode))
        Assert.Equal({"Opening 25 25 "}, Rows("SELECT Type, Purchased, Available, Sold FROM tblinventoryledger WHERE Item = @p0", id))
    End Sub

    ''' <summary>A step pressing the page's item of that caption and answering Yes to its question.</summary>
    Private Shared Function PressYes(caption As String) As Func(Of Boolean)
        ' The question is taken to be the newest open form; clearing its AcceptButton makes Run's
        ' answerer return False for it, so this Yes press is its only answer. The yes action is
        ' posted only when Press found the item, and a posted BeginInvoke returns a non-null
        ' result, so the step then succeeds.
        Dim yes = Sub()
                      Dim question = Application.OpenForms.Cast(Of Form)().Last()
                      question.AcceptButton = Nothing
                      DialogAnswers.Press(question, "Yes")
                  End Sub
        ' Posted after the click: it runs inside the question's loop, before the answers see it.
        Return Function() Press(caption)() AndAlso Application.OpenForms(0).BeginInvoke(yes) IsNot Nothing
    End Function

    <Fact>
    Public Sub Manage_Item_lists_the_companys_items_and_refreshes_edits_and_removes_them()
        HSN()
        Dim pen = Item("Pen"), ink = 0, list As New frmManageItem, shown As String() = Nothing
        ' Its product type, brand, tag, variant type and find key.
        Dim kind = Value("INSERT INTO [Product Type] (Name, [Company Code]) VALUES ('Pens', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode)
        ' Product type, a brand under that type, a tag and a variant type, in the order the UPDATE
        ' below binds them to the Pen.
        Dim marks = {kind, Value("INSERT INTO Brand (Name, [Company Code], ProductType) VALUES ('Parker', @p0, @p1); SELECT SCOPE_IDENTITY()", _CompanyCode, kind),
                     Value("INSERT INTO Tag (Name, [Company Code]) VALUES ('New', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode),
                     Value("INSERT INTO [Variant Type] (Type, [Company Code]) VALUES ('Colour', @p0); SELECT SCOPE_IDENTITY()", _CompanyCode)}
        Value("UPDATE Item SET [Product Type] = @p0, Brand = @p1, Tag = @p2, [Variant Type] = @p3, [Find Key] = 42 WHERE id = @p4; SELECT 0", marks(0), marks(1), marks(2), marks(3), pen)
        ' An item of another company code: the first Focus waits for exactly one row, so it must
        ' stay out of the list.
        Value("INSERT INTO Item ([Item Name], [Company Code]) VALUES ('Not ours', @p0); SELECT 0", _CompanyCode + 1000)
        Run(list, OwnPage(), Focus(list.GridView1, 1),
            Function()
                ' Ink is added while the list is already showing, so it appears only after
                ' Refresh, when the next Focus waits for two rows.
                ink = Item("Ink")
                Return True
            End Function,
            Press("Refresh"), Focus(list.GridView1, 2, pen), Press("Edit"),
            Fill(Of Add_New_Item)(Sub(f)
                                      shown = {f.IGSTTextEdit.Text, f.CGSTTextEdit.Text, f.SGSTTextEdit.Text, f.CESSTextEdit.Text,
                                               f.LookUpEdit1.Text, f.LookUpEdit2.Text, f.LookUpEdit4.Text, f.LookUpEdit3.Text, f.TextEdit9.Text}
                                      ' The price change to 120 is what the final query finds
                                      ' saved on the Pen.
                                      f.TextEdit7.EditValue = 120.0
                                  End Sub, Function(f) f.SimpleButton1),
            Closed(Of Add_New_Item)(),
            Focus(list.GridView1, 2, ink), PressYes("Remove"),
            Function() Not CBool(Value("SELECT COUNT(*) FROM Item WHERE id = @p0", ink)))

        ' The edit shows the rates of the item's HSN code (12%, not the item's 18%) and the item's marks.
        Assert.Equal({"12.00", "6.00", "6.00", "0.00", "Pens", "Parker", "New", "Colour", "42"}, shown)
        ' Only the Pen is left: Ink was removed and the other item belongs to another company. Its
        ' IGST is now 12, the HSN rate the edit form showed, not the 18 it was inserted with.
        Assert.Equal({"Pen 120 9608 12"}, Rows("SELECT [Item Name], [Selling Price], [HSN/SAC], IGST FROM Item WHERE [Company Code] = @p0", _CompanyCode))
    End Sub

    <Fact>
    Public Sub BarCode_Sheet_previews_the_sheet_of_the_focused_item_only_when_it_has_a_barcode()
        ' Pen has barcode 8901 and Ink none, so the first press (on Ink) brings the message and
        ' the second (on Pen) opens the generator.
        Dim pen = Item("Pen", "8901"), ink = Item("Ink"), shown As String() = Nothing, list As New frmManageItem
        Dim messages = Run(list, OwnPage(), Focus(list.GridView1, 2, ink), Press("BarCode" & vbCrLf & "Sheet"),
            Focus(list.GridView1, 2, pen), Press("BarCode" & vbCrLf & "Sheet"),
            Fill(Of frmBarCode_Generator)(Sub(f)
                                              ' The generator's own box shows the barcode: its bars read back as it.
                                              Dim box As New Drawing.Bitmap(f.BarCodeControl1.Width, f.BarCodeControl1.Height)
                                              ' DrawToBitmap renders the control as it shows;
                                              ' ZXing then decodes that image, and ?. leaves
                                              ' Nothing when no barcode is read, which fails the
                                              ' comparison.
                                              f.BarCodeControl1.DrawToBitmap(box, New Drawing.Rectangle(Drawing.Point.Empty, box.Size))
                                              shown = {f.LabelControl1.Text, New ZXing.BarcodeReader().Decode(box)?.Text}
                                          End Sub, Function(f) f.SimpleButton1),
            Function()
                Dim preview = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text.EndsWith("Print Preview"))
                If preview Is Nothing Then Return False
                ' The preview's labels are appended after the generator's two values, giving the
                ' page count as the third entry.
                shown = shown.Concat(DialogAnswers.AllControls(preview).OfType(Of Label)().Select(Function(l) l.Text)).ToArray()
                preview.Close()
                ' The generator stays open under the preview, so both are closed here; Single
                ' throws if there is not exactly one.
                Application.OpenForms.OfType(Of frmBarCode_Generator)().Single().Close()
                Return True
            End Function)

        ' Only the press on Ink, the item with no barcode, raises a message.
        Assert.Equal({"May be you've not filled barcode number in selected item"}, messages)
        Assert.Equal({"Pen", "8901", "1 page(s)"}, shown)
    End Sub

    <Fact>
    Public Sub HSN_Code_List_saves_a_code_edited_in_its_grid_and_lists_one_added_by_Add()
        HSN()
        ' HSN rows are shared, so 4820 is removed first to make the Add below create it afresh.
        Value("DELETE FROM HSN WHERE HSN_Code = '4820'; SELECT 0")
        Dim codes As IEnumerable(Of String) = Nothing
        Run(New Control, Ribbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem3),
            Fill(Of HSN_Code)(Sub(f)
                                  ' The handle of the 9608 row is found by value, since the grid
                                  ' lists the codes of every test; First throws if it is missing.
                                  Dim row = Enumerable.Range(0, f.GridView1.DataRowCount).First(Function(h) f.GridView1.GetRowCellValue(h, "HSN_Code").ToString = "9608")
                                  f.GridView1.FocusedRowHandle = row
                                  f.GridView1.SetRowCellValue(row, "IGST", 5)
                                  ' UpdateCurrentRow posts the cell edit to the grid's data source
                                  ' before the button is pressed; without it the IGST 5 could stay
                                  ' in the editor unsaved.
                                  f.GridView1.UpdateCurrentRow()
                              End Sub, Function(f) f.SimpleButton1),
            Fill(Of Add_HSN)(Sub(f)
                                 f.HSN_CodeTextEdit.EditValue = "4820" : f.DescriptionMemoEdit.EditValue = "Notebooks"
                                 ' Only IGST 12 is entered; the saved row has CGST and SGST of 6
                                 ' each, half the IGST.
                                 f.IGSTTextEdit.EditValue = "12" : f.CESSTextEdit.EditValue = "0"
                             End Sub, Function(f) f.SimpleButton1),
            Closed(Of Add_HSN)(),
            Fill(Of HSN_Code)(Sub(f) codes = Enumerable.Range(0, f.GridView1.DataRowCount).Select(Function(h) f.GridView1.GetRowCellValue(h, "HSN_Code").ToString).ToList(), Function(f) f.SimpleButton2),
            Closed(Of HSN_Code)())

        ' The grid edit reached the database: IGST of 9608 is now 5.
        Assert.Equal(5.0, Value("SELECT IGST FROM HSN WHERE HSN_Code = '9608'"))
        Assert.Equal({"Notebooks 12 6 6 0"}, Rows("SELECT Description, IGST, CGST, SGST, CESS FROM HSN WHERE HSN_Code = '4820'"))
        ' The code list read on reopening includes 4820, so it was reloaded after the Add dialog
        ' closed.
        Assert.Contains("4820", codes)
    End Sub

    ''' <summary>The steps of a master added through the + of the item form's editor: Add, the name in its edit form, save.</summary>
    Private Shared Function Master(Of T As Form)(editor As Func(Of Add_New_Item, ButtonEdit), caption As String, name As String, Optional save As String = "Save", Optional tab As Integer = 4, Optional before As Action(Of Add_New_Item) = Nothing) As Func(Of Boolean)()
        ' Picks the tab holding the editor, lets the caller set other fields first, then presses
        ' the editor's inner button whose EditorButton kind is Delete.
        Dim plus = Fill(Of Add_New_Item)(Sub(f)
                                             f.TabbedControlGroup1.SelectedTabPageIndex = tab
                                             If before IsNot Nothing Then before(f)
                                         End Sub, Function(f) editor(f).Controls.OfType(Of Windows.Forms.Button)().First(Function(b) CType(b.Tag, Controls.EditorButton).Kind = Controls.ButtonPredefines.Delete))
        Dim edit = Function()
                       ' The grid's edit form is found by its type name and visibility; returning
                       ' False waits for it.
                       Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(o) o.Visible AndAlso o.GetType().Name = "EditForm")
                       If f Is Nothing Then Return False
                       Dim cells = DialogAnswers.Find(Of TableLayoutPanel)(f).Controls.Cast(Of Control)().ToList()
                       ' Cells run label then editor, so the cell after the one whose text is the
                       ' caption is the box that takes the name.
                       cells(cells.FindIndex(Function(c) c.Text = caption) + 1).Text = name
                       DialogAnswers.Press(f, "Update")
                       Return True
                   End Function
        ' Steps in order: the editor's button, Add on list T, the edit form, the save button (or
        ' an always-true step when save is Nothing), then waiting for T to close.
        Return {plus, Button(Of T)("Add"), edit, If(save Is Nothing, Function() True, Button(Of T)(save)), Closed(Of T)()}
    End Function

    <Fact>
    Public Sub Item_masters_added_from_the_item_forms_lookups_belong_to_the_company_and_go_on_the_item()
        HSN()
        ' Value returns the first cell of the first row, so this is the id of the company's row in
        ' that table; only the company is a parameter, the table name is joined into the SQL.
        Dim ofCompany = Function(list As String) Value("SELECT id FROM " & list & " WHERE [Company Code] = @p0", _CompanyCode)
        Dim steps As New List(Of Func(Of Boolean)) From {Ribbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem99)}
        steps.AddRange(Master(Of frmItemGroup)(Function(f) f.GroupLookUpEdit, "Group Name", "Stationery", tab:=0))
        steps.AddRange(Master(Of frmTags)(Function(f) f.LookUpEdit4, "Name", "New"))
        steps.AddRange(Master(Of frmVariant)(Function(f) f.LookUpEdit3, "Type", "Colour"))
        ' This list saves with OK, and its row is later found in tblOffer.
        steps.AddRange(Master(Of frmForm)(Function(f) f.LookUpEdit5, "Name", "Diwali", "OK"))
        ' A product type is saved as its row is updated, and the list closes.
        steps.AddRange(Master(Of frmProductType)(Function(f) f.LookUpEdit1, "Name", "Pens", Nothing))
        ' The product type created just before is set on the item form first, and the saved brand
        ' then carries that product type's id.
        steps.AddRange(Master(Of frmAddBrands)(Function(f) f.LookUpEdit2, "Name", "Parker", before:=Sub(f) f.LookUpEdit1.EditValue = ofCompany("[Product Type]")))
        steps.Add(Fill(Of Add_New_Item)(Sub(f)
                                            f.TextEdit1.EditValue = "Pen" : f.TypeTextEdit.SelectedIndex = 1 : f.TextEdit2.EditValue = "9608"
                                            ' Each lookup gets the id of the master the steps
                                            ' above created, so the saved item must carry all
                                            ' five.
                                            f.GroupLookUpEdit.EditValue = ofCompany("[Item Group]")
                                            f.LookUpEdit2.EditValue = ofCompany("Brand") : f.LookUpEdit3.EditValue = ofCompany("[Variant Type]")
                                            f.LookUpEdit4.EditValue = ofCompany("Tag") : f.TextEdit9.EditValue = "42"
                                        End Sub, Function(f) f.SimpleButton1))
        steps.Add(Closed(Of Add_New_Item)())
        Run(New Control, steps.ToArray())

        ' One name per master, all in this company, read in the order the masters were added.
        Assert.Equal({"Stationery", "New", "Colour", "Diwali"}, {"[Group Name] FROM [Item Group]", "Name FROM Tag", "Type FROM [Variant Type]", "Name FROM tblOffer"}.Select(Function(c) Value("SELECT " & c & " WHERE [Company Code] = @p0", _CompanyCode)))
        Assert.Equal({"Parker " & ofCompany("[Product Type]").ToString}, Rows("SELECT Name, ProductType FROM Brand WHERE [Company Code] = @p0", _CompanyCode))
        ' The expected row is the five master ids joined by spaces in column order, then the find
        ' key 42.
        Assert.Equal({String.Join(" ", {"[Item Group]", "[Product Type]", "Brand", "Tag", "[Variant Type]"}.Select(ofCompany)) & " 42"}, Rows("SELECT [Group], [Product Type], Brand, Tag, [Variant Type], [Find Key] FROM Item WHERE [Company Code] = @p0", _CompanyCode))
    End Sub

    <Fact>
    Public Sub Product_Group_on_the_ribbon_opens_the_product_group_list_and_saves_a_group_added_there()
        ' Skip(1) drops the item-form step, so the Nothing editor is never called and the list
        ' opened by the ribbon item gets the Add, edit, save and close steps.
        Run(New Control, {Ribbon(MitaTix.My.MyProject.Forms.Startup.BarButtonItem174)}.Concat(Master(Of frmItemGroup)(Nothing, "Group Name", "Stationery").Skip(1)).ToArray())

        Assert.Equal("Stationery", Value("SELECT [Group Name] FROM [Item Group] WHERE [Company Code] = @p0", _CompanyCode))
    End Sub

    <Fact>
    Public Sub Stock_Manage_takes_in_new_stock_adjusts_it_from_its_last_balance_and_shows_the_tile_s_ledger()
        Dim pen = Item("Pen"), screen As New frminventory
        Run(screen, OwnPage(), Press("New" & vbCrLf & "Inventory"),
            Fill(Of frmNew_Inventory)(Sub(f)
                                          f.ItemLookUpEdit.EditValue = pen
                                          ' Index 0 with 40 makes the Opening row: 40 purchased
                                          ' and 40 available.
                                          f.ComboBoxEdit1.SelectedIndex = 0 : f.SpinEdit1.EditValue = 40D
                                      End Sub, Function(f) f.SimpleButton1),
            Closed(Of frmNew_Inventory)(),
            Focus(screen.TileView1, 1), Press("Adjust"),
            Fill(Of frmNew_Inventory)(Sub(f)
                                          ' Its Save button shows within the form: the hidden boxes gave their room up.
                                          Assert.True(f.ClientRectangle.Contains(f.RectangleToClient(f.SimpleButton1.RectangleToScreen(f.SimpleButton1.ClientRectangle))))
                                          ' Index 1 with 5 makes the Adjust row: 5 sold, leaving
                                          ' 40 − 5 = 35 available.
                                          f.ComboBoxEdit1.SelectedIndex = 1 : f.SpinEdit1.EditValue = 5D
                                      End Sub, Function(f) f.SimpleButton1),
            Closed(Of frmNew_Inventory)(),
            Function()
                ' A click on the tile shows its ledger.
                Dim tiles = screen.GridControl1.Controls.Cast(Of Control)().Single(Function(c) c.GetType().Name = "TilesPanel")
                ' OnMouseClick is not public, so it is called by reflection on the tile panel with
                ' a left click at 20, 20, as a user's click on the tile would arrive.
                tiles.GetType().GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tiles, {New MouseEventArgs(MouseButtons.Left, 1, 20, 20, 0)})
                Return True
            End Function,
            Function() screen.GridView1.DataRowCount = 2)

        ' Empty Sold and Purchased cells print as nothing, hence the double spaces.
        Assert.Equal({"Opening 40  40", "Adjust  5 35"}, Rows("SELECT Type, Purchased, Sold, Available FROM tblinventoryledger WHERE Item = @p0 ORDER BY id", pen))
        ' The chart's figures equal the ledger's column sums: Sold 5, Purchased 40, and Available
        ' 40 + 35 = 75.
        Assert.Equal({"Sale 5", "Purchase 40", "Available 75"}, screen.ChartControl1.Series(0).Points.Cast(Of DevExpress.XtraCharts.SeriesPoint)().Select(Function(p) p.Argument & " " & p.Values(0)))
    End Sub
End Class
