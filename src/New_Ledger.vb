' Creates a business balance record with an opening ledger entry or, in adjust mode, adds an
' adjustment entry to an existing business's ledger. The constructor picks the mode and sets the
' flag that Load and the button click both check. In normal mode, Load starts a new bound row. The
' click then saves that row through the table adapter and inserts an "Opening" ledger row through
' a LINQ to SQL data context. Each path closes the form after submitting.
Imports DevExpress.XtraEditors
Public Class New_Ledger
    ''' <summary>
    ''' Holds "adjust" only when the constructor received that mode. Otherwise it stays Nothing and
    ''' the normal path runs.
    ''' </summary>
    Dim identy As String
    Dim id As Int32

    Private Sub New_Ledger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If identy = "adjust" Then
            Exit Sub
        End If
        BusinessBalanceBindingSource.AddNew()
    End Sub
    ''' <summary>
    ''' Finds the latest ledger row (highest id) for this business and company and carries its
    ''' closing balance into a new "Adjust" row. If there is no earlier row, nothing is saved and
    ''' the form stays open.
    ''' </summary>
    Sub Linq_Management()

        Dim _conn As New DataClasses1DataContext
        Dim ledger = (From i As Business_Balance_Ledger In _conn.Business_Balance_Ledgers
                      Where
                          i.Identy = id And i.Company_Code = _CompanyCode
                      Order By i.id Descending
                      Select i).FirstOrDefault
        If ledger Is Nothing Then
            Exit Sub
        End If
        Dim ledger_new As New Business_Balance_Ledger
        With ledger_new
            .Date = Now
            .Type = "Adjust"
            .Doc_No = "Not Available"
            .Company_Code = _CompanyCode
            .Identy = id

            If ComboBoxEdit1.SelectedIndex = 0 Then
                .Credit = Val(SpinEdit1.EditValue)
            Else
                .Debit = Val(SpinEdit1.EditValue)
            End If

            ' Index 0 means credit, which adds to the balance, and any other index means debit,
            ' which subtracts. Example: a previous closing balance of 500 with 120 credit gives
            ' 620, and 120 debit gives 380.
            .Closing_Balance = IIf(ComboBoxEdit1.SelectedIndex = 0, Val(SpinEdit1.Text + ledger.Closing_Balance), Val(-SpinEdit1.Text + ledger.Closing_Balance))

        End With
        _conn.Business_Balance_Ledgers.InsertOnSubmit(ledger_new)
        _conn.SubmitChanges()
        Me.Close()

    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If identy = "adjust" Then
            Linq_Management()
            Exit Sub
        End If
        ' The business row is saved first. If that fails, the error is shown and the ledger insert
        ' is skipped, so the form stays open.
        Try
            SetCurrentRowValueViaBinding(BusinessBalanceBindingSource, "Company Code", _CompanyCode)
            Me.Validate()
            Me.BusinessBalanceBindingSource.EndEdit()
            Me.Business_BalanceTableAdapter.Update(Me.MitaTixDataSet.Business_Balance)

        Catch ex As Exception
            ErrorMessage(ex)
            Exit Sub
        End Try
        Dim _conn As New DataClasses1DataContext
        Dim ledger_new As New Business_Balance_Ledger
        With ledger_new
            .Date = Now
            .Type = "Opening"
            .Note = "Opening with " + SpinEdit1.Text.ToString + IIf(ComboBoxEdit1.SelectedIndex = 0, " Credit", " Debit")
            .Doc_No = "Not Available"
            .Company_Code = _CompanyCode
            .Identy = CInt(Val(BusinessLookUpEdit.EditValue))
            If ComboBoxEdit1.SelectedIndex = 0 Then
                .Credit = Val(SpinEdit1.EditValue)
            Else
                .Debit = Val(SpinEdit1.EditValue)
            End If

            ' An opening balance is just the amount, negated for a debit. Example: 200 debit gives
            ' -200.
            .Closing_Balance = IIf(ComboBoxEdit1.SelectedIndex = 0, Val(SpinEdit1.Text), Val(-SpinEdit1.Text))

        End With
        _conn.Business_Balance_Ledgers.InsertOnSubmit(ledger_new)
        _conn.SubmitChanges()
        Me.Close()
    End Sub

    Private Sub SpinEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpinEdit1.EditValueChanged
        ' A zero amount has no direction, so the choice is locked to credit.
        If SpinEdit1.EditValue = 0 Then
            ComboBoxEdit1.Enabled = False
            ComboBoxEdit1.SelectedIndex = 0
        Else
            ComboBoxEdit1.Enabled = True
        End If
    End Sub

    Sub New(ByVal modeness As String, ByVal idddd As Int32)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BusinessTableAdapter.Fill(Me.MitaTixDataSet.Business, _CompanyCode)
        If modeness = "adjust" Then
            ' Reloads the business table by the given id after the company-wide fill, before the
            ' lookup is set to that id.
            BusinessTableAdapter.FillBy(Me.MitaTixDataSet.Business, idddd)
            Me.Text = "Adjust Balance"
            ' Shrinks the form and moves the button up to close the space left by the hidden
            ' business row.
            Me.Height -= 25
            SimpleButton1.Top -= 25
            ItemForBusiness.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem1.Text = "Amount"
            ' Makes Load skip AddNew and sends the button click to Linq_Management.
            identy = "adjust"
            id = idddd

            BusinessLookUpEdit.EditValue = id

        End If
    End Sub

    Private Sub BusinessLookUpEdit_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BusinessLookUpEdit.EditValueChanged
    End Sub
End Class
