' Links users to the companies they may use, kept as rows of the AllowUserForCompany table. Load
' fills that table plus the login and company tables, and choosing a user in LookUpEdit1 then
' filters GridView2 to that user's rows. SimpleButton1 adds a row pairing the chosen user with the
' company focused in GridView1 and saves it at once. SimpleButton2 only removes rows locally, and
' SimpleButton3 writes all pending changes and closes the form.
Imports MitaTix.GlobalModule
Imports DevExpress.XtraEditors

Public Class frmAllowedCompany
    Private Sub frmAllowedCompany_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.AllowUserForCompanyTableAdapter.Fill(Me.DatasetExtra.AllowUserForCompany)
        Me.LoginTableAdapter.Fill(Me.MitaTixDataSet.Login)
        Me.CompanyTableAdapter.Fill(Me.MitaTixDataSet.Company)
        GridMajorProperty(GridView1, True, GridDesign.Simple, True)
        GridView1.OptionsView.ShowColumnHeaders = False
        GridView1.OptionsFind.AlwaysVisible = False
        GridMajorProperty(GridView2, True, GridDesign.Simple, True)
        GridView2.OptionsFind.AlwaysVisible = False
        GridView1.OptionsView.ShowGroupPanel = False
        GridView2.OptionsView.ShowGroupPanel = False
        GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False
        ' Selecting the first user changes EditValue, which raises EditValueChanged and so applies
        ' the first filter on GridView2.
        LookUpEdit1.ItemIndex = 0
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        ' The UserName column holds the login id, not the name, because the user lookups use id as
        ' ValueMember. With no user selected, only rows without a user are shown.
        If LookUpEdit1.EditValue Is Nothing OrElse IsDBNull(LookUpEdit1.EditValue) Then
            GridView2.ActiveFilterString = "[UserName] Is Null"
            Return
        End If
        GridView2.ActiveFilterString = "[UserName]=" & LookUpEdit1.EditValue.ToString
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GridView2.ActiveFilterString = ""
        GridView2.OptionsBehavior.Editable = True
        GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        GridView2.AddNewRow()
        GridView2.SetFocusedRowCellValue(colUserName, LookUpEdit1.EditValue)
        GridView2.SetFocusedRowCellValue(colCompany, GridView1.GetFocusedRowCellValue(colid))
        Try
            Me.Validate()
            AllowUserForCompanyBindingSource.EndEdit()
            ' Update sends every pending change in the table, so rows removed with SimpleButton2
            ' are also written here; Fill then reloads the table from the database.
            AllowUserForCompanyTableAdapter.Update(DatasetExtra.AllowUserForCompany)
            AllowUserForCompanyTableAdapter.Fill(DatasetExtra.AllowUserForCompany)
        Catch ex As Exception
            ' RejectChanges on an Added row removes it from the table, so a failed insert leaves
            ' no pending row behind.
            For Each row As System.Data.DataRow In DatasetExtra.AllowUserForCompany.Select("", "", System.Data.DataViewRowState.Added)
                row.RejectChanges()
            Next
            ErrorMessage(ex)
        End Try
        GridView2.OptionsBehavior.Editable = False
        GridView2.ActiveFilterString = "[UserName]=" & LookUpEdit1.EditValue.ToString
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        ' Rows are only marked deleted in the dataset; they reach the database on the next Update.
        GridView2.DeleteSelectedRows()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        Try
            Me.Validate()
            AllowUserForCompanyBindingSource.EndEdit()
            AllowUserForCompanyTableAdapter.Update(DatasetExtra.AllowUserForCompany)
            ' The form closes only after Update succeeds; on an error it stays open with its
            ' changes still pending.
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
