''' <summary>
''' Form that records a bank ledger entry in one of two modes chosen by the constructor: opening a
''' balance or adjusting an existing one. In opening mode, Load adds a new bound row, and the button
''' saves it through the table adapter before inserting a ledger row. In adjust mode, the bank id is
''' placed in the edit field and the button calls Linq_Management, which builds on the newest ledger
''' row's closing balance. Both paths close the form after saving and pass exceptions to
''' ErrorMessage.
''' </summary>
Public Class New_Bank_Ledger

    ''' <summary>
    ''' Set to "Adjust" only by the constructor; any other value means opening mode.
    ''' </summary>
    Private identy As String
    Private id As Integer

    Sub Linq_Management()
        Dim DX_Bank_Balance As New DataClasses1DataContext

        ' The newest row by id for this bank and company supplies the base closing balance.
        Dim previous_balance_DX = (From i In DX_Bank_Balance.Bank_Balance_Ledgers Where i.identy = Val(BankNameTextEdit.EditValue) And i.Company_Code = _CompanyCode Order By i.id Descending Select i).FirstOrDefault

        Dim DX_Bank_Balance_ledger = New Bank_Balance_Ledger
        With DX_Bank_Balance_ledger
            .Date = Now
            .Type = "Adjust"
            .Company_Code = _CompanyCode
            .identy = Val(BankNameTextEdit.EditValue)
            If ComboBoxEdit1.Text = "CR" Then
                .Credit = Val(SpinEdit1.Text)
                .Closing_Balance = Val(previous_balance_DX.Closing_Balance) + Val(SpinEdit1.Text)
            Else
                .Debit = Val(SpinEdit1.Text)
                ' Anything other than CR subtracts, e.g. previous 500 and amount 200 give 300,
                ' while CR gives 700.
                .Closing_Balance = Val(previous_balance_DX.Closing_Balance) + Val(-SpinEdit1.Text)
            End If
        End With
        DX_Bank_Balance.Bank_Balance_Ledgers.InsertOnSubmit(DX_Bank_Balance_ledger)
        DX_Bank_Balance.SubmitChanges()

        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        If identy = "Adjust" Then
            Try
                Linq_Management()
            Catch ex As Exception
                ErrorMessage(ex)
            End Try
            Exit Sub
        End If
        Try
            ' Set before EndEdit so the company code is written by the adapter update.
            SetCurrentRowValueViaBinding(BankBalanceBindingSource, "Company Code", _CompanyCode)

            Me.Validate()
            Me.BankBalanceBindingSource.EndEdit()
            Me.Bank_BalanceTableAdapter.Update(Me.MitaTixDataSet.Bank_Balance)

            Dim DX_Bank_Balance As New DataClasses1DataContext

            Dim DX_Bank_Balance_ledger = New Bank_Balance_Ledger
            With DX_Bank_Balance_ledger
                .identy = Val(BankNameTextEdit.EditValue)
                .Company_Code = _CompanyCode
                .Date = Now
                .Type = "Opening..."
                If ComboBoxEdit1.Text = "CR" Then
                    .Credit = Val(SpinEdit1.Text)
                    ' An opening entry has no earlier balance, so the closing balance is just the
                    ' signed amount.
                    .Closing_Balance = Val(SpinEdit1.Text)
                Else
                    .Debit = Val(SpinEdit1.Text)
                    .Closing_Balance = Val(-SpinEdit1.Text)
                End If
            End With
            DX_Bank_Balance.Bank_Balance_Ledgers.InsertOnSubmit(DX_Bank_Balance_ledger)
            DX_Bank_Balance.SubmitChanges()
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    Private Sub SpinEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit1.EditValueChanged
        ' A zero amount disables the CR/DR choice and resets it to the first item.
        If SpinEdit1.EditValue = 0 Then
            ComboBoxEdit1.Enabled = False
            ComboBoxEdit1.SelectedIndex = 0
            Exit Sub
        End If
        ComboBoxEdit1.Enabled = True
    End Sub

    Sub New(ByVal modeness As String, ByVal idddd As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BanksTableAdapter.Fill(Me.MitaTixDataSet.Banks, _CompanyCode)
        If modeness = "Adjust" Then
            Me.Text = "Adjust Balance"
            ' Shrinks the form and raises the button by 25 to take up the hidden bank name item's
            ' space.
            Me.Height = -25 + Me.Height
            SimpleButton1.Top -= 25
            ItemForBankName.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem1.Text = "Amount"
            identy = "Adjust"
            id = idddd
            BankNameTextEdit.EditValue = id
        End If

    End Sub

    Private Sub New_Bank_Ledger_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Adjust mode saves no Bank_Balance row, so no new bound row is added.
        If identy = "Adjust" Then Exit Sub
        BankBalanceBindingSource.AddNew()
    End Sub
End Class
