' Drives a DevExpress form that adds, edits or removes an item row, picked by the Mode given to
' the constructor, and on save writes the tax (HSN) row and then the item row. For a new item with
' CheckEdit3 checked, it then adds an inventory row and a ledger entry. The constructor prepares
' the bound row, Load fills the lookup tables, and the save button validates before it calls save,
' which closes the form. The lookup buttons open child forms and then refill their lists, and the
' hover handlers show help flyouts.
Imports MitaTix.Mode

Partial Public Class Add_New_Item
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Mode picks the set-up path and is kept in globalmode for save. What is the type index for a
    ''' new row: 0 means Good and 1 means Service.
    ''' </summary>
    Public Sub New(ByVal Mode As Mode, ByVal What As Integer)
        globalmode = Mode

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Select Case (Mode)
            Case MitaTix.Mode.NewRow
                ' AddNew makes a new current row, so the SetCurrentRowValueViaBinding calls below
                ' write into it.
                ItemBindingSource.AddNew()
                ' Setting SelectedIndex raises TypeTextEdit_SelectedIndexChanged, which sets the
                ' matching icon.
                TypeTextEdit.SelectedIndex = What
                SetCurrentRowValueViaBinding(ItemBindingSource, "AskWeight", True)
                ' For any What other than 0 or 1, the Type column is left unset.
                If (What = 0) Then
                    SetCurrentRowValueViaBinding(ItemBindingSource, "Type", "Good")
                ElseIf (What = 1) Then
                    SetCurrentRowValueViaBinding(ItemBindingSource, "Type", "Service")
                End If
            Case MitaTix.Mode.DeleteRow
                ' Guarded, so an empty binding source is left alone instead of throwing.
                If ItemBindingSource.Count > 0 Then
                    ItemBindingSource.RemoveCurrent()
                End If

            Case MitaTix.Mode.EditRow
                ' Edit mode turns off and locks the inventory option, so save never reaches the
                ' inventory part for an edited item.
                CheckEdit3.Checked = False
                CheckEdit3.Enabled = False
                LabelControl1.Text = "Edit Product"

                ' Loads the record keyed by EditRecordID, not by What, so EditRecordID must
                ' already hold the id when the form is built in this mode.
                ' The HSN list is filled first, so the item's HSN code shows its rates.
                Me.HSNTableAdapter.Fill(Me.MitaTixDataSet.HSN)
                ItemTableAdapter.FillBy(MitaTixDataSet.Item, EditRecordID)
        End Select
    End Sub
    Dim flyout As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Flyout()
#Region "function"
    ''' <summary>
    ''' Runs three writes in order. An HSN failure only shows a message and the item save still goes
    ''' on. An item failure shows the error and stops. The inventory part runs only when the item
    ''' save did not close the form.
    ''' </summary>
    Public Sub save()
        ' The filter narrows the HSN source to the typed code, so the HSN writes below go to that
        ' code's row.
        HSNBindingSource.Filter = "HSN_Code='" & TextEdit2.Text & "'"
        Try
            ' The HSN write is skipped when no code is chosen.
            If IsDBNull(TextEdit2.EditValue) = False Then
                SetCurrentRowValueViaBinding(HSNBindingSource, "Description", TextEdit3.Text)
                SetCurrentRowValueViaBinding(HSNBindingSource, "IGST", IGSTTextEdit.Text)
                SetCurrentRowValueViaBinding(HSNBindingSource, "SGST", SGSTTextEdit.Text)
                SetCurrentRowValueViaBinding(HSNBindingSource, "CGST", CGSTTextEdit.Text)
                SetCurrentRowValueViaBinding(HSNBindingSource, "CESS", CESSTextEdit.Text)

                Validate()
                HSNBindingSource.EndEdit()

                HSNTableAdapter.Update(MitaTixDataSet.HSN)

            End If

        Catch ex As Exception
            ' This error does not stop the method, so the item is still saved without tax details.
            Msg("Attenstion! Keep in mind that you've not specified Taxation Law." + vbNewLine + ex.Message)
        End Try


        ' The company code is stamped on the item row before EndEdit commits it.
        SetCurrentRowValueViaBinding(ItemBindingSource, "Company Code", _CompanyCode)
        Try

            Validate()
            ItemBindingSource.EndEdit()
            ItemTableAdapter.Update(MitaTixDataSet.Item)
            ' A new item without inventory, or an edited item, ends here. Any other case goes on
            ' to the inventory part below.
            If globalmode = Mode.NewRow And CheckEdit3.Checked = False Then
                Me.Close()
                Return
            ElseIf globalmode = Mode.EditRow Then
                Me.Close()
                Return
            End If
        Catch ex As Exception
            ErrorMessage(ex)
            Return
        End Try

        Try
            Dim db As New NewsDBMLDataContext()
            ' Takes the company's item with the highest id to stand for the item just saved. Its
            ' id keys both the inventory row and the ledger entry.
            Dim item = ((From i In db.Itemslinqtables Where i.Company_Code = _CompanyCode Order By (i.id) Descending Select i)).FirstOrDefault()

            TblInventoryBindingSource.AddNew()
            SetCurrentRowValueViaBinding(TblInventoryBindingSource, "Item", item.id)
            SetCurrentRowValueViaBinding(TblInventoryBindingSource, "Warn Quantity", Val(TextEdit5.Text))
            SetCurrentRowValueViaBinding(TblInventoryBindingSource, "ReOrder Quantity", Val(TextEdit6.Text))
            SetCurrentRowValueViaBinding(TblInventoryBindingSource, "Notify", CheckEdit4.EditValue)
            ' Index 0 stores the quantity as a credit and any other index stores it negated. For
            ' example, a quantity of 10 with index 1 becomes -10.
            If ComboBoxEdit1.SelectedIndex = 0 Then
                SetCurrentRowValueViaBinding(TblInventoryBindingSource, "CreditDebit", SpinEdit1.EditValue)
            Else
                SetCurrentRowValueViaBinding(TblInventoryBindingSource, "CreditDebit", -SpinEdit1.EditValue)
            End If
            SetCurrentRowValueViaBinding(TblInventoryBindingSource, "Company Code", _CompanyCode)

            Validate()
            TblInventoryBindingSource.EndEdit()
            TblInventoryTableAdapter.Update(MitaTixDataSet.tblInventory)
            ' The ledger insert runs only after the inventory table update succeeds. Any exception
            ' from it lands in the Catch below.
            SaveLedgerByLINQ(item.id)
            Me.Close()
        Catch ex As Exception

            ' The form closes before the error is shown, so the user cannot correct the values and
            ' retry.
            Me.Close()
            ErrorMessage(ex)

        End Try


    End Sub
    ''' <summary>
    ''' Writes one opening ledger row through a LINQ to SQL context. There is no Catch, so insert
    ''' errors reach the caller, while Finally still disposes the context.
    ''' </summary>
    Sub SaveLedgerByLINQ(ByVal id As Integer)
        Dim db As New NewsDBMLDataContext

        Try
            Dim tbl As New tblinventoryledger

            With tbl
                ' This mirrors the CreditDebit rule in save. With a quantity of 10, index 0 gives
                ' Purchased 10 and Available 10, and any other index gives Sold 10 and Available
                ' -10.
                If ComboBoxEdit1.SelectedIndex = 0 Then
                    .Purchased = Convert.ToInt32(SpinEdit1.EditValue)
                    .Available = Convert.ToInt32(SpinEdit1.EditValue)
                Else
                    .Sold = Convert.ToInt32(SpinEdit1.EditValue)
                    .Available = Convert.ToInt32(-SpinEdit1.EditValue)
                End If

                .Date = Now()
                .Type = "Opening"
                .Doc_No = "Not available"
                .Item = id
            End With
            db.tblinventoryledgers.InsertOnSubmit(tbl)
            db.SubmitChanges()
        Finally
            If db IsNot Nothing Then
                db.Dispose()
            End If
        End Try


    End Sub
#End Region
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The second validator is checked only when inventory is on, and a failure there ends the
        ' click.
        If CheckEdit3.Checked = True Then
            If DxValidationProvider2.Validate() = False Then
                Return
            End If
        End If
        If DxValidationProvider1.Validate() Then
            save()
        Else
            ' When the first check fails, the second tab page is shown and the check runs once
            ' more. save runs only if that second pass succeeds.
            TabbedControlGroup1.SelectedTabPageIndex = 1
            If DxValidationProvider1.Validate() Then
                save()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Most lookup lists are filled for the current company only. Measurement and HSN are filled
    ''' without a company filter.
    ''' </summary>
    Private Sub Add_New_Item_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MeasurementTableAdapter.Fill(MitaTixDataSet.Measurement)
        Variant_TypeTableAdapter.Fill(MitaTixDataSet.Variant_Type, _CompanyCode)
        TagTableAdapter.Fill(MitaTixDataSet.Tag, _CompanyCode)
        Product_TypeTableAdapter.Fill(MitaTixDataSet.Product_Type, _CompanyCode)
        ' The inventory group starts collapsed. CheckEdit3_CheckedChanged expands it.
        LayoutControlGroup8.Expanded = False
        Item_GroupTableAdapter.Fill(MitaTixDataSet.Item_Group, _CompanyCode)
        TblOfferTableAdapter.Fill(Me.MitaTixDataSet.tblOffer, _CompanyCode)
        Mask(MeasureTextEdit, EnumMask.UserName)
        TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.HSNTableAdapter.Fill(Me.MitaTixDataSet.HSN)
    End Sub
    ''' <summary>
    ''' Reads a column from the focused row of the HSN lookup's grid view. It returns 0 when the
    ''' cell is DBNull or when the read throws, so callers always get a value.
    ''' </summary>
    Function SearchLookUpColumn(ByVal Field As String)
        Dim lookUp As DevExpress.XtraGrid.Views.Grid.GridView = TextEdit2.Properties.View
        Dim iRow As Integer = lookUp.FocusedRowHandle

        Try
            If IsDBNull(lookUp.GetRowCellValue(iRow, Field)) = False Then
                Return lookUp.GetRowCellValue(iRow, Field)
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    Private Sub TextEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit2.EditValueChanged
        ' Setting IGSTTextEdit.Text below raises its handler, which halves IGST into SGST and
        ' CGST. The next two lines then overwrite those with the stored SGST and CGST.
        TextEdit3.Text = SearchLookUpColumn("Description")
        IGSTTextEdit.Text = SearchLookUpColumn("IGST")
        SGSTTextEdit.Text = SearchLookUpColumn("SGST")
        CGSTTextEdit.Text = SearchLookUpColumn("CGST")
        CESSTextEdit.Text = SearchLookUpColumn("CESS")
    End Sub
    Private Sub IGSTTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles IGSTTextEdit.EditValueChanged
        Try

            ' With IGST at 18, SGST and CGST each become 9. Text that is not a number throws, and
            ' the empty Catch keeps the previous values.
            SGSTTextEdit.Text = (IGSTTextEdit.Text) / 2
            CGSTTextEdit.Text = (IGSTTextEdit.Text) / 2
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TextEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles TextEdit2.ButtonClick
        If e.Button.Caption = "add" Then
            Child(New Add_HSN, False)
            ' Refills the HSN table after the child form call, so the lookup can list codes added
            ' there.
            Me.HSNTableAdapter.Fill(Me.MitaTixDataSet.HSN)
        End If
    End Sub
    Private Sub TextEdit7_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit7.EditValueChanged
        ' The tax-inclusive box is usable only while a price is entered. Clearing the price also
        ' unchecks the box.
        If TextEdit7.Text <> "" Then
            CheckEdit1.Enabled = True
        Else
            CheckEdit1.Enabled = False
            CheckEdit1.Checked = False
        End If
    End Sub
    Private Sub TextEdit8_EditValueChanged(sender As Object, e As EventArgs) Handles TextEdit8.EditValueChanged
        If TextEdit8.Text <> "" Then
            CheckEdit2.Enabled = True
        Else
            CheckEdit2.Enabled = False
            CheckEdit2.Checked = False

        End If
    End Sub
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged


    End Sub
    Private Sub CheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit2.CheckedChanged

    End Sub
    Private Sub CheckEdit3_MouseHover(sender As Object, e As EventArgs) Handles CheckEdit3.MouseHover
        FlyHelp(sender, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "The inventory'll add this item for manage" + vbNewLine + "items transitions.")
    End Sub


    Private Sub CheckEdit3_MouseLeave(sender As Object, e As EventArgs) Handles CheckEdit3.MouseLeave
        FlyHelpClose()
    End Sub
    Private Sub TextEdit4_MouseHover(sender As Object, e As EventArgs) Handles TextEdit4.MouseHover
    End Sub


    Private Sub CostTextEdit_Click(sender As Object, e As EventArgs) Handles CostTextEdit.Click

    End Sub

    Private Sub CostTextEdit_Enter(sender As Object, e As EventArgs) Handles CostTextEdit.Enter

    End Sub

    Private Sub CostTextEdit_GotFocus(sender As Object, e As EventArgs) Handles CostTextEdit.GotFocus

    End Sub

    Private Sub CostTextEdit_MouseEnter(sender As Object, e As EventArgs) Handles CostTextEdit.MouseEnter
        FlyHelp(CostTextEdit, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "Hidden price for your item. It'll hide" + vbNewLine + "from everyone.")
    End Sub

    Private Sub CostTextEdit_MouseHover(sender As Object, e As EventArgs) Handles CostTextEdit.MouseHover
    End Sub

    Private Sub CostTextEdit_MouseMove(sender As Object, e As MouseEventArgs) Handles CostTextEdit.MouseMove

    End Sub

    Private Sub CostTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles CostTextEdit.EditValueChanged

    End Sub

    Private Sub CostTextEdit_MouseLeave(sender As Object, e As EventArgs) Handles CostTextEdit.MouseLeave
        FlyHelpClose()
    End Sub

    Private Sub CheckEdit4_MouseHover(sender As Object, e As EventArgs) Handles CheckEdit4.MouseHover
        FlyHelp(CheckEdit4, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "We'll send you SMS when stock'll" + vbNewLine + "be low")
    End Sub

    Private Sub CheckEdit3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit3.CheckedChanged
        If CheckEdit3.Checked = True Then
            LayoutControlGroup8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            LayoutControlGroup8.Expanded = True
        Else
            LayoutControlGroup8.Expanded = False

            LayoutControlGroup8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    Private Sub GroupLookUpEdit_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GroupLookUpEdit.ButtonClick
        ' The button of Delete kind opens the group form, and the group list is refilled
        ' afterwards.
        If (e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete) Then
            Child(New frmItemGroup, False)
            Item_GroupTableAdapter.Fill(MitaTixDataSet.Item_Group, _CompanyCode)
            If IsDBNull(GroupLookUpEdit.EditValue) Then
                GroupLookUpEdit.ItemIndex = 5000
            End If
        End If
    End Sub
    Private Sub CheckEdit2_MouseHover(sender As Object, e As EventArgs) Handles CheckEdit2.MouseHover
        ' Both variables stay Nothing if their arithmetic throws. Then ToString in the first
        ' FlyHelp call throws, and the Catch shows the fallback text.
        Dim afterwithouttax
        Dim afterwithtax


        Try

            ' With a price of 100 and IGST of 18, this gives 100 / 1.18, about 84.75.
            afterwithouttax = TextEdit8.Text / (1 + IGSTTextEdit.Text / 100)

        Catch ex As Exception

        End Try
        Try
            ' With a price of 100 and IGST of 18, the string is converted to a number and added,
            ' giving 118.
            afterwithtax = TextEdit8.Text + (TextEdit8.Text * IGSTTextEdit.Text / 100)

        Catch ex As Exception

        End Try


        Try
            FlyHelp(CheckEdit2, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "If it is checked then On sell time we'll include tax in" + vbNewLine + "item selling price." + vbNewLine + "The Value will...:" + vbNewLine + "Include Tax (" + afterwithouttax.ToString + ")" + vbNewLine + "Without Tax (" + afterwithtax.ToString + ")")
        Catch ex As Exception

            FlyHelp(CheckEdit2, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "If it is checked then On sell time we'll include tax in" + vbNewLine + "item selling price." + vbNewLine + "If you want see example here, then add taxation law.")
        End Try
    End Sub


    Private Sub CheckEdit1_MouseHover(sender As Object, e As EventArgs) Handles CheckEdit1.MouseHover
        Dim afterwithouttax
        Dim afterwithtax

        Try

            ' This works like CheckEdit2_MouseHover, but takes the price from TextEdit7.
            afterwithouttax = TextEdit7.Text / (1 + IGSTTextEdit.Text / 100)

        Catch ex As Exception

        End Try

        Try
            afterwithtax = TextEdit7.Text + (TextEdit7.Text * (IGSTTextEdit.Text / 100))

        Catch ex As Exception

        End Try

        Try
            FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "If it is checked then On Purchase time we'll include tax in" + vbNewLine + "item Purchase price." + vbNewLine + "The Value will...:" + vbNewLine + "Include Tax (" + afterwithouttax.ToString + ")" + vbNewLine + "Without Tax (" + afterwithtax.ToString + ")")


        Catch ex As Exception

            FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "If it is checked then On Purchase time we'll include tax in" + vbNewLine + "item purchase price." + vbNewLine + "If you want see example here, then add taxation law.")
        End Try
    End Sub

    Private Sub CheckEdit2_MouseLeave(sender As Object, e As EventArgs) Handles CheckEdit2.MouseLeave
        FlyHelpClose()
    End Sub

    Private Sub CheckEdit1_MouseLeave(sender As Object, e As EventArgs) Handles CheckEdit1.MouseLeave
        FlyHelpClose()

    End Sub

    Private Sub TypeTextEdit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TypeTextEdit.SelectedIndexChanged

        If (TypeTextEdit.SelectedIndex = 0) Then
            ' The image paths are relative, so the files are looked up from the working directory.
            ' An index other than 0 or 1 leaves the image unchanged.
            TypeTextEdit.Properties.ContextImage = New Bitmap("Images/G.png")
        ElseIf (TypeTextEdit.SelectedIndex = 1) Then
            TypeTextEdit.Properties.ContextImage = New Bitmap("Images/S.png")
        End If
    End Sub
    Private Sub ExpireDateDateEdit_MouseEnter(sender As Object, e As EventArgs) Handles ExpireDateDateEdit.MouseEnter


    End Sub

    Private Sub ExpireDateDateEdit_MouseHover(sender As Object, e As EventArgs) Handles ExpireDateDateEdit.MouseHover
        FlyHelp(ExpireDateDateEdit, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "If you'll going to sale/purchase item after this date" + vbNewLine + "Simple message will alert you")
    End Sub
    Private Sub GroupLookUpEdit_MouseHover(sender As Object, e As EventArgs) Handles GroupLookUpEdit.MouseHover

        FlyHelp(GroupLookUpEdit, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Bottom, "Categorize item to group like Material, Product etc..")

    End Sub


    Private Sub LookUpEdit1_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit1.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Child(New frmProductType, False)
            Product_TypeTableAdapter.Fill(MitaTixDataSet.Product_Type, _CompanyCode)

        End If
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        ' The brand list is filled for the selected product type, using 0 when none is selected.
        Me.BrandTableAdapter.Fill(Me.MitaTixDataSet.Brand, IIf(IsDBNull(LookUpEdit1.EditValue), 0, LookUpEdit1.EditValue))
    End Sub

    Private Sub LookUpEdit4_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit4.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Child(New frmTags, False)
            TagTableAdapter.Fill(MitaTixDataSet.Tag, _CompanyCode)
        End If
    End Sub

    Private Sub LookUpEdit3_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit3.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            Child(New frmVariant, False)
            Variant_TypeTableAdapter.Fill(MitaTixDataSet.Variant_Type, _CompanyCode)
        End If
    End Sub

    Private Sub LookUpEdit2_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit2.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete Then
            ' A brand can only be added under a selected product type, because its value is passed
            ' to frmAddBrands and used to refill the brand list.
            If IsDBNull(LookUpEdit1.EditValue) Then
                Msg("First select a brand")
            Else
                Child(New frmAddBrands(LookUpEdit1.EditValue), False)
                Me.BrandTableAdapter.Fill(Me.MitaTixDataSet.Brand, IIf(IsDBNull(LookUpEdit1.EditValue), 0, LookUpEdit1.EditValue))
            End If
        End If
    End Sub

End Class
