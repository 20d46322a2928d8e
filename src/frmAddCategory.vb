''' <summary>
''' Edits one company's expense-category pairings, each linking a master category and a sub
''' category. The constructor fills all three tables for _CompanyCode, then by mode adds a new
''' pairing row, filters to the record EditRecordID, or deletes that record and closes. Each
''' lookup's plus button adds a master or sub category row and opens a flyout to name it. The
''' flyout's button panel stamps the company code, saves that table and hides the flyout. The save
''' button copies both lookup values and the company code into the current pairing row, writes the
''' table and closes.
''' </summary>
Public Class frmAddCategory
    Private Sub LookUpEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit1.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
            ' The new row becomes this binding source's current row, which
            ' WindowsUIButtonPanel1_ButtonClick later stamps with the company code and saves.
            MasterCategoryBindingSource.AddNew()
            FlyoutPanel1.ShowBeakForm(System.Windows.Forms.Cursor.Position, False)
            TextEdit1.Focus()
        End If
    End Sub

    Private Sub frmAddCategory_Load(sender As Object, e As EventArgs) Handles Me.Load
        Mask(TextEdit1, EnumMask.UserName)
        Mask(TextEdit2, EnumMask.UserName)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub LookUpEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles LookUpEdit2.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
            ' Same flow as the master lookup, but for sub categories, finished by
            ' WindowsUIButtonPanel2_ButtonClick.
            SubCategoryBindingSource.AddNew()
            FlyoutPanel2.ShowBeakForm(System.Windows.Forms.Cursor.Position, False)
            TextEdit2.Focus()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Nothing is written unless every rule on the validation provider passes.
        If Me.DxValidationProvider1.Validate Then
            Try
                SetCurrentRowValueViaBinding(Me.ExpensesOfCategoryBindingSource, "[Master Category]", Me.LookUpEdit1.EditValue)
                SetCurrentRowValueViaBinding(Me.ExpensesOfCategoryBindingSource, "[Sub Category]", Me.LookUpEdit2.EditValue)
                SetCurrentRowValueViaBinding(Me.ExpensesOfCategoryBindingSource, "[Company Code]", _CompanyCode)
                ' Validate and EndEdit commit pending control edits into the row before Update
                ' writes the whole ExpensesOfCategory table. If any step throws, ErrorMessage
                ' reports it and Close is skipped, so the form stays open for another try.
                Me.Validate()
                Me.ExpensesOfCategoryBindingSource.EndEdit()
                Me.ExpensesOfCategoryTableAdapter.Update(Me.DatasetExtra.ExpensesOfCategory)
                Me.Close()
            Catch ex As Exception
                ErrorMessage(ex)
            End Try

        End If
    End Sub

    Public Sub New(formMode As Mode)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Sub_CategoryTableAdapter.Fill(Me.DatasetExtra.Sub_Category, _CompanyCode)
        Me.Master_CategoryTableAdapter.Fill(Me.DatasetExtra.Master_Category, _CompanyCode)
        Me.ExpensesOfCategoryTableAdapter.Fill(Me.DatasetExtra.ExpensesOfCategory, _CompanyCode)
        Select Case formMode
            Case Mode.NewRow
                ' The new row (the last) is made current, so Save fills it and not a saved pairing.
                Me.ExpensesOfCategoryBindingSource.AddNew()
                Me.ExpensesOfCategoryBindingSource.MoveLast()
            Case Mode.EditRow
                ' Edit mode narrows the binding source to the row whose id equals EditRecordID,
                ' making it current so its two category values can preload the lookups.
                Me.ExpensesOfCategoryBindingSource.Filter = "id=" & EditRecordID.ToString
                Me.LookUpEdit1.EditValue = GetCurrentRowValueViaBinding(Me.ExpensesOfCategoryBindingSource, "[Master Category]")
                Me.LookUpEdit2.EditValue = GetCurrentRowValueViaBinding(Me.ExpensesOfCategoryBindingSource, "[Sub Category]")

            Case Mode.DeleteRow
                ' Delete mode runs without user input. Find gives the row's position,
                ' RemoveCurrent marks it deleted, and Update sends the deletion before Close.
                Me.ExpensesOfCategoryBindingSource.Position = Me.ExpensesOfCategoryBindingSource.Find("id", EditRecordID)
                Me.ExpensesOfCategoryBindingSource.RemoveCurrent()
                Me.Validate()
                Me.ExpensesOfCategoryBindingSource.EndEdit()
                Me.ExpensesOfCategoryTableAdapter.Update(Me.DatasetExtra.ExpensesOfCategory)
                Me.Close()
        End Select

    End Sub

    Private Sub WindowsUIButtonPanel1_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WindowsUIButtonPanel1.ButtonClick
        Try
            ' Stamps the row added by LookUpEdit1's plus button so it is stored under the current
            ' company.
            SetCurrentRowValueViaBinding(Me.MasterCategoryBindingSource, "Company Code", _CompanyCode)
            Me.Validate()
            Me.MasterCategoryBindingSource.EndEdit()
            Me.Master_CategoryTableAdapter.Update(Me.DatasetExtra.Master_Category)
            FlyoutPanel1.HideBeakForm()
            LookUpEdit1.ItemIndex = 5000
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub WindowsUIButtonPanel2_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles WindowsUIButtonPanel2.ButtonClick
        Try
            ' Mirrors the master-category save for the row added by LookUpEdit2's plus button.
            SetCurrentRowValueViaBinding(Me.SubCategoryBindingSource, "Company Code", _CompanyCode)
            Me.Validate()
            Me.SubCategoryBindingSource.EndEdit()
            Me.Sub_CategoryTableAdapter.Update(Me.DatasetExtra.Sub_Category)
            FlyoutPanel2.HideBeakForm()
            LookUpEdit2.ItemIndex = 5000
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
