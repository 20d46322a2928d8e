' Creates, views or deletes one business record through a binding source over a typed dataset,
' chosen by the mode passed to the constructor. NewRow adds a blank row, Readonly loads a row by
' the given value, and UpdateRow loads a row, removes it, writes that removal back and closes the
' form. On load the state list, input masks, default role and business groups are filled. The save
' button checks the GST number for business-role rows, then save writes the row and, for new rows
' with the opening box checked, a balance row and an opening ledger entry, before closing the
' form.
Imports DevExpress.XtraEditors.Controls

Public Class New_Business
    ''' <summary>
    ''' Role index given to the constructor in NewRow mode; Load turns 0 into "Business" and 1 into
    ''' "Individual" and uses it as the role combo index.
    ''' </summary>
    Dim roledefault As Integer
    ''' <summary>
    ''' Holds the constructor's mode; Load and save compare against it, so the initial New Mode is
    ''' always replaced before use.
    ''' </summary>
    Dim def As New Mode
    ''' <summary>
    ''' Role is a role index in NewRow mode but is passed as the FillBy parameter in UpdateRow and
    ''' Readonly mode.
    ''' </summary>
    Sub New(ByVal Mode As Mode, ByVal Role As Integer)
        def = Mode
        ' This call is required by the designer.
        InitializeComponent()
        Select Case Mode
            Case MitaTix.Mode.NewRow
                ' The row added here is the current row that Load, the save button and save read
                ' and write through the binding source.
                BusinessBindingSource.AddNew()
                roledefault = Role
            Case MitaTix.Mode.UpdateRow
                BusinessTableAdapter.FillBy(MitaTixDataSet.Business, Role)
                ' RemoveCurrent marks the loaded row deleted, so the Update below sends a delete
                ' for it.
                BusinessBindingSource.RemoveCurrent()
                Try
                    Me.Validate()
                    Me.BusinessBindingSource.EndEdit()
                    Me.BusinessTableAdapter.Update(Me.MitaTixDataSet.Business)
                    Me.Close()
                Catch ex As Exception
                    ErrorMessage(ex)
                End Try
            Case MitaTix.Mode.Readonly
                LayoutControlItem14.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BusinessTableAdapter.FillBy(MitaTixDataSet.Business, Role)
        End Select
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Validate pushes pending editor values into the bindings, EndEdit commits the current row and
    ''' Update writes it; on failure the error is shown and the form stays open with nothing further
    ''' saved.
    ''' </summary>
    Sub save()
        SetCurrentRowValueViaBinding(BusinessBindingSource, "Company Code", _CompanyCode)
        Try
            Me.Validate()
            Me.BusinessBindingSource.EndEdit()
            Me.BusinessTableAdapter.Update(Me.MitaTixDataSet.Business)
        Catch ex As Exception
            ErrorMessage(ex)
            Exit Sub
        End Try
        ' The balance row and ledger entry are only written for new rows, and only when CheckEdit1
        ' is ticked.
        If def = Mode.NewRow Then
            If CheckEdit1.Checked Then
                BusinessBalanceBindingSource.AddNew()
                SetCurrentRowValueViaBinding(BusinessBalanceBindingSource, "Company Code", _CompanyCode)
                ' Links the balance row to the business by the business row's id as read from the
                ' binding after the update above.
                SetCurrentRowValueViaBinding(BusinessBalanceBindingSource, "Business", GetCurrentRowValueViaBinding(BusinessBindingSource, "id"))
                Try
                    Me.Validate()
                    Me.BusinessBalanceBindingSource.EndEdit()
                    Me.Business_BalanceTableAdapter.Update(Me.MitaTixDataSet.Business_Balance)
                Catch ex As Exception
                    ErrorMessage(ex)
                    Exit Sub
                End Try
                ' The ledger entry goes through a separate LINQ data context, after the balance
                ' row has already been saved by its adapter.
                Dim dc As New DataClasses1DataContext
                Dim Ledger As New Business_Balance_Ledger
                With Ledger
                    .Date = Now
                    .Type = "Opening"
                    ' For example, 500 with the first combo item gives "Opening with 500 Credit".
                    .Note = "Opening with " & SpinEdit1.Text.ToString & IIf(ComboBoxEdit1.SelectedIndex = 0, " Credit", " Debit")
                    .Doc_No = "Not Available"
                    .Company_Code = _CompanyCode
                    .Identy = Val(GetCurrentRowValueViaBinding(BusinessBindingSource, "id"))
                    ' Only one of Credit or Debit is set; the other keeps its default.
                    If ComboBoxEdit1.SelectedIndex = 0 Then
                        .Credit = Val(SpinEdit1.EditValue)
                    Else
                        .Debit = Val(SpinEdit1.EditValue)
                    End If
                    ' A credit opens positive and a debit opens negative. For example, 500 CR
                    ' gives 500 and 500 DR gives -500 (If takes one branch, so an emptied box is 0 CR).
                    .Closing_Balance = If(ComboBoxEdit1.SelectedIndex = 0, Val(SpinEdit1.Text), Val(-SpinEdit1.Text))
                End With
                dc.Business_Balance_Ledgers.InsertOnSubmit(Ledger)
                dc.SubmitChanges()
            End If

        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one state entry per row of the Stbltates table, opens the first tab and applies masks
    ''' to the name, phone and mail editors.
    ''' </summary>
    Private Sub New_Business_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim dc As New DataClasses1DataContext
        For Each i In (From s In dc.Stbltates)
            StateComboBoxEdit.Properties.Items.Add(i.State)
        Next
        TabbedControlGroup1.SelectedTabPageIndex = 0
        Mask(TextEdit1, EnumMask.UserName)
        Mask(MobileTextEdit, EnumMask.Phone)
        Mask(TextEdit3, EnumMask.UserName)
        Mask(TextEdit8, EnumMask.Gmail)
        If def = Mode.NewRow Then
            ' A role index other than 0 or 1 leaves Role unset but is still used as the combo
            ' index.
            If roledefault = 0 Then
                SetCurrentRowValueViaBinding(BusinessBindingSource, "Role", "Business")
            ElseIf roledefault = 1 Then
                SetCurrentRowValueViaBinding(BusinessBindingSource, "Role", "Individual")
            End If
            RoleImageComboBoxEdit.SelectedIndex = roledefault
        End If
        ' The group lookup list only holds groups of the current company code.
        TblBusinessGroupTableAdapter.Fill(MitaTixDataSet.tblBusinessGroup, _CompanyCode)

    End Sub

    ''' <summary>
    ''' Rows with role "Business" must have a GST Tin that is neither empty nor "0" and not used by
    ''' another business of the same company; for any other role the GST Tin is cleared before
    ''' saving.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If DxValidationProvider1.Validate() Then
            Dim BusinessInstance As linqBusiness
            If GetCurrentRowValueViaBinding(BusinessBindingSource, "Role").ToString = "Business" Then
                If GetCurrentRowValueViaBinding(BusinessBindingSource, "GST Tin").ToString = "0" Or GetCurrentRowValueViaBinding(BusinessBindingSource, "GST Tin").ToString = "" Then
                    Msg("GST Number not fill up")
                    Exit Sub
                End If


                Dim dc As New DataClasses1DataContext

                ' Ids are compared as text to leave out the row being edited, so a row never
                ' counts as a duplicate of itself.
                BusinessInstance = (From i In dc.linqBusinesses Where i.Company_Code = _CompanyCode And i.id.ToString <> GetCurrentRowValueViaBinding(BusinessBindingSource, "id").ToString And
                           i.GST_Tin = GetCurrentRowValueViaBinding(BusinessBindingSource, "GST Tin").ToString Select i).FirstOrDefault

                If BusinessInstance IsNot Nothing Then
                    Msg("GST Tin number already available.")
                    Exit Sub
                End If
            Else
                SetCurrentRowValueViaBinding(BusinessBindingSource, "GST Tin", "")
            End If

            save()
        End If
    End Sub

    Private Sub RoleTextEdit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Shows LayoutControlItem4 only for the first role entry.
        If RoleImageComboBoxEdit.SelectedIndex = 0 Then
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub StateTextEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same rule as the role handler above: LayoutControlItem4 is visible only for the first
        ' role entry.
        If RoleImageComboBoxEdit.SelectedIndex = 0 Then
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub GroupLookUpEdit_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles GroupLookUpEdit.ButtonClick
        ' After the group form opened by Child, the list is refilled so it reflects what the table
        ' now holds for this company.
        If e.Button.Kind = ButtonPredefines.Plus Then
            Child(New frmBusiness_Group, False)
            TblBusinessGroupTableAdapter.Fill(MitaTixDataSet.tblBusinessGroup, _CompanyCode)
            If IsDBNull(GroupLookUpEdit.EditValue) Then GroupLookUpEdit.ItemIndex = 5000
        End If

    End Sub

    Private Sub GroupLookUpEdit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupLookUpEdit.MouseEnter
        FlyHelp(sender, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Right, "This will categorize the business/customer" & vbCrLf & "like customer,wholeseller etc..")
    End Sub

    Private Sub RoleImageComboBoxEdit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoleImageComboBoxEdit.SelectedIndexChanged
        Try
            ' Compares the edit value with "Individual"; any other value, including none, shows
            ' LayoutControlItem4, and exceptions are ignored.
            Select Case RoleImageComboBoxEdit.EditValue
                Case "Individual"
                    LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Case Else
                    LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select
        Catch ex As Exception
        Finally
        End Try
    End Sub

    Private Sub GroupLookUpEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupLookUpEdit.EditValueChanged
    End Sub

    Private Sub TextEdit7_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEdit1.EditValueChanged
        ' A zero amount disables the credit/debit choice and forces the first entry, so a zero
        ' opening is saved as a credit.
        If SpinEdit1.EditValue = 0 Then
            ComboBoxEdit1.Enabled = False
            ComboBoxEdit1.SelectedIndex = 0
        Else
            ComboBoxEdit1.Enabled = True
        End If
    End Sub

    Private Sub CheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged
        ' The checkbox shows or hides layout items 13 and 15 together, matching the check that
        ' save makes before writing the opening entry.
        If CheckEdit1.Checked Then
            LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem13.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem15.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub CheckEdit1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckEdit1.MouseHover
        FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Right, "Add this user into balancing ledger")
    End Sub
End Class
