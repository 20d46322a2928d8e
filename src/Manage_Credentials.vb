Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json


''' <summary>
''' Edits logins, staff and per-user company permissions in three grids, and every row change or
''' deletion is written straight back to the database.
''' </summary>
Public Class Manage_Credentials

    Private Sub Manage_Credentials_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Columns stay as designed instead of being generated from the bound data source.
        AdvBandedGridView1.OptionsBehavior.AutoPopulateColumns = False
        ' Each adapter fills its own table, so the three grids and the company list show current
        ' database rows before any edit handler can fire.
        Me.AllowUserForCompanyTableAdapter.Fill(Me.DatasetExtra.AllowUserForCompany)
        Me.CompanyTableAdapter.Fill(Me.MitaTixDataSet.Company)
        Me.StaffTableAdapter.Fill(Me.DatasetExtra.Staff)
        Me.LoginTableAdapter.Fill(Me.MitaTixDataSet.Login)

        ' Each grid saves only its own table. GridView1 saves Login, GridView2 saves Staff and
        ' GridView3 saves AllowUserForCompany, on both update and delete. The parameterless
        ' handlers are accepted through Visual Basic's relaxed delegate conversion.
        AddHandler GridView1.RowUpdated, AddressOf doit
        AddHandler GridView1.RowDeleted, AddressOf doit
        AddHandler GridView2.RowUpdated, AddressOf doit1
        AddHandler GridView2.RowDeleted, AddressOf doit1
        AddHandler GridView3.RowUpdated, AddressOf doit2
        AddHandler GridView3.RowDeleted, AddressOf doit2

        'disable find panel
        GridView1.OptionsFind.AllowFindPanel = False
        GridView1.OptionsFind.AlwaysVisible = False
        GridView2.OptionsFind.AllowFindPanel = False
        GridView2.OptionsFind.AlwaysVisible = False
        GridView3.OptionsFind.AllowFindPanel = False
        GridView3.OptionsFind.AlwaysVisible = False

        'hide column header
        GridView2.OptionsView.ShowColumnHeaders = False
        GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub

    'custom head bar button event

    Private Sub NavigationPage3_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles NavigationPage3.CustomButtonClick

        ' The action is chosen by the button's caption text, so a button whose caption matches
        ' none of these cases does nothing.
        Select Case CType(e.Button, DevExpress.XtraEditors.ButtonPanel.IBaseButton).Properties.Caption
            Case "Add New"
                AddNewRow(GridView1, 300)

            Case "Edit"
                EditRow(GridView1, 300)

            Case "Delete"
                ' On this page only Delete checks the focused row. A row whose colid value is 1 is
                ' never deleted from here.
                If GetRowValue(GridView1, colid) = 1 Then
                    Msg("You can't delete admin domain") : Exit Sub
                Else
                    ' Deleting raises RowDeleted, which runs doit and sends the deletion to the
                    ' Login table at once.
                    GridView1.DeleteSelectedRows() ' for masterview
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Validate first commits the value still held in the active editor. EndEdit then ends the
    ''' pending row edit in the binding source, and Update sends added, changed and deleted rows to
    ''' the database. If a step throws, the error is shown and the unsaved changes stay in the
    ''' in-memory table.
    ''' </summary>
    Private Sub doit2()
        Try
            Me.Validate()
            Me.AllowUserForCompanyBindingSource.EndEdit()
            Me.AllowUserForCompanyTableAdapter.Update(Me.DatasetExtra.AllowUserForCompany)

        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub


    Private Sub doit1()
        Try
            Me.Validate()
            Me.StaffBindingSource.EndEdit()
            Me.StaffTableAdapter.Update(Me.DatasetExtra.Staff)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub doit()
        Try
            Me.Validate()
            Me.LoginBindingSource.EndEdit()
            Me.LoginTableAdapter.Update(Me.MitaTixDataSet.Login)
        Catch ex As Exception
            ErrorMessage(ex)
        End Try

    End Sub
    Private Sub NavigationPage1_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles NavigationPage1.CustomButtonClick

        Select Case CType(e.Button, DevExpress.XtraEditors.ButtonPanel.IBaseButton).Properties.Caption
            Case "Add New"
                AddNewRow(GridView2, 300)

            Case "Edit"
                ' Both Edit and Delete refuse the row whose colid value is 1.
                If GetRowValue(GridView2, colid) = 1 Then
                    Msg("You can't edit admin domain") : Exit Sub
                Else
                    EditRow(GridView2, 300)
                End If

            Case "Delete"
                If GetRowValue(GridView2, colid) = 1 Then
                    Msg("You can't delete admin domain") : Exit Sub
                Else
                    GridView2.DeleteSelectedRows() ' for masterview
                End If

        End Select

    End Sub
    Private Sub NavigationPage4_CustomButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles NavigationPage4.CustomButtonClick

        Select Case CType(e.Button, DevExpress.XtraEditors.ButtonPanel.IBaseButton).Properties.Caption
            Case "Add New"
                AddNewRow(GridView3, 300)

            Case "Edit"
                ' This page uses the same protected-row rule as the staff page.
                If GetRowValue(GridView3, colid) = 1 Then
                    Msg("You can't edit admin domain") : Exit Sub
                Else
                    EditRow(GridView3, 300)
                End If

            Case "Delete"
                If GetRowValue(GridView3, colid) = 1 Then
                    Msg("You can't delete admin domain") : Exit Sub
                Else
                    GridView3.DeleteSelectedRows() ' for masterview
                End If

        End Select

    End Sub

    Public Sub UnboundSource1_ValueNeeded(ByVal sender As Object, ByVal e As DevExpress.Data.UnboundSourceValueNeededEventArgs)

    End Sub

    Public Sub UnboundSource1_ValuePushed(ByVal sender As Object, ByVal e As DevExpress.Data.UnboundSourceValuePushedEventArgs)

    End Sub

    Private Sub AdvBandedGridView1_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles AdvBandedGridView1.RowUpdated

    End Sub


    ''' <summary>
    ''' Looks up the selected item's source row by its key and reads that row's Json column. The
    ''' column is turned into a Login_Json, and its two flags are listed as check rows in
    ''' GridControl4.
    ''' </summary>
    Private Sub LookUpEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles LookUpEdit1.EditValueChanged
        Dim sl As DevExpress.XtraEditors.LookUpEdit = CType(sender, DevExpress.XtraEditors.LookUpEdit)
        Dim dr As DataRowView = CType(sl.Properties.GetDataSourceRowByKeyValue(sl.EditValue), DataRowView)
        Dim jsn As String
        Try
            ' If no source row matches the key, or the row has no Json column, the error is
            ' ignored and jsn stays Nothing.
            jsn = dr.Item("Json")
        Catch ex As Exception

        End Try

        Dim jsndt As New DataTable
        jsndt.Columns.Add("Mode", GetType(Boolean))
        jsndt.Columns.Add("Perform", GetType(String))
        jsndt.Columns.Add("Info", GetType(String))

        Dim md As String = jsn
        Dim json As New Login_Json
        Try
            ' If deserializing throws, json keeps the empty Login_Json made above.
            json = JsonConvert.DeserializeObject(Of Login_Json)(md)
        Catch ex As Exception

        End Try
        ' Each row fills Mode and Perform, and Info is left empty. For example, Expenses = 5 gives
        ' Mode True, and Expenses = 0 gives Mode False.
        jsndt.Rows.Add(json.Expenses <> 0, "Expenses")
        jsndt.Rows.Add(json.Receipt <> 0, "Receipt")

        GridControl4.DataSource = jsndt
    End Sub

    Private Sub Manage_Credentials_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim dc As New DataClasses1DataContext
        ' The shared company list is emptied and then rebuilt from the permission table for
        ' _UserName. Any permission changes saved in this form therefore take effect when it
        ' closes, with one entry added for each matching row.
        _availablecompany.Clear()
        Dim avblecmp = (From i In dc.AllowUserForCompanies Where i.UserName = _UserName Select i).ToList
        For Each i In avblecmp
            _availablecompany.Add(i.Company)
        Next
    End Sub
End Class
