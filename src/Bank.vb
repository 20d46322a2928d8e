''' <summary>
''' Manages the current company's bank list and which of those banks is the company's active one. On
''' load, the form fills the company row and its banks for _CompanyCode, and the lookup shows the
''' company's ActiveBank. Adding and editing happen in a Bank_Add_New child form, after which the
''' bank table is refilled. Deletion and changes to the active bank are saved to the database
''' straight away through the table adapters.
''' </summary>
Public Class Bank

    Private Sub Bank_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
        GridMajorProperty(GridView1)

        BanksTableAdapter.Fill(Me.MitaTixDataSet.Banks, _CompanyCode)
        ' New rows cannot be typed into the grid, so banks can only be added through the child
        ' form.
        GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
        ' This must follow the Company fill, because it reads the current company row's
        ' ActiveBank.
        LookUpEdit1.EditValue = GetCurrentRowValueViaBinding(CompanyBindingSource, "ActiveBank")
    End Sub

    Public Sub updatethis()

        Try
            Me.ValidateChildren()
            ' Pending edits are committed to the dataset first, so that Update sends them along
            ' with any deletions.
            BanksBindingSource.EndEdit()
            BanksTableAdapter.Update(Me.MitaTixDataSet.Banks)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Child(New Bank_Add_New("new", 0)) : BanksTableAdapter.Fill(Me.MitaTixDataSet.Banks, _CompanyCode)
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' The "edit" mode passes the focused row's id to the child form.
        Child(New Bank_Add_New("edit", GetRowValue(GridView1, colid))) : BanksTableAdapter.Fill(Me.MitaTixDataSet.Banks, _CompanyCode)
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click

        If Question("Are you sure?") Then
            ' DeleteSelectedRows only marks the rows deleted in the dataset, and updatethis then
            ' sends those deletions to the database.
            GridView1.DeleteSelectedRows() : updatethis()
        End If

    End Sub

    Private Sub LookUpEdit1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles LookUpEdit1.MouseHover
        FlyHelp(LookUpEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Top, "Selected active bank will be print on invoice")
    End Sub

    Private Sub LookUpEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEdit1.EditValueChanged
        Try
            ' The choice is written to the bound company row and then saved.
            SetCurrentRowValueViaBinding(CompanyBindingSource, "ActiveBank", LookUpEdit1.EditValue)
            Validate()
            CompanyBindingSource.EndEdit()
            CompanyTableAdapter.Update(Me.MitaTixDataSet.Company)

        Catch ex As Exception
            ErrorMessage(ex)
        End Try

    End Sub
End Class
