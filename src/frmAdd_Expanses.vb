Imports System.Data.SqlClient

''' <summary>
''' Every control, data binding and validation rule comes from InitializeComponent.
''' A payment against a purchase ("Purchase") or a local expense (""), saved in tblExpenses and
''' posted to the business and bank ledgers.
''' </summary>
Public Class frmNew_Expenses
    Dim gmode As String
    Dim CompanyTableAdapter As New MitaTixDataSetTableAdapters.CompanyTableAdapter

    Sub New(ByVal mode As String)
        gmode = mode
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub frmNew_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BusinessTableAdapter.Fill(MitaTixDataSet.Business, _CompanyCode)
        BanksTableAdapter.Fill(MitaTixDataSet.Banks, _CompanyCode)
        ExpensesOfCategoryTableAdapter.Fill(DatasetExtra.ExpensesOfCategory, _CompanyCode)
        Master_CategoryTableAdapter.Fill(DatasetExtra.Master_Category, _CompanyCode)
        Sub_CategoryTableAdapter.Fill(DatasetExtra.Sub_Category, _CompanyCode)
        ' The purchase adapter only reads one invoice, so the company's purchases are read here.
        Using cmd As New SqlCommand("SELECT id, [Invoice ID], [Vendor Name], [Grand Total] FROM [Purchase Invoice] WHERE [Company Code] = @ccode", New SqlConnection(My.Settings.MitaTixConnectionString))
            cmd.Parameters.AddWithValue("@ccode", _CompanyCode)
            Call New SqlDataAdapter(cmd).Fill(MitaTixDataSet.Purchase_Invoice)
        End Using
        CompanyTableAdapter.FillBy(MitaTixDataSet.Company, _CompanyCode)

        TblExpensesBindingSource.AddNew()
        SetCurrentRowValueViaBinding(TblExpensesBindingSource, "Date", Now.Date)
        SetCurrentRowValueViaBinding(TblExpensesBindingSource, "Expense ID", GETCODE())
        SetCurrentRowValueViaBinding(TblExpensesBindingSource, "Type", IIf(gmode = "Purchase", "Purchase", "Local"))
        CheckEdit1.Checked = (gmode = "Purchase")
        CheckEdit1_CheckedChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The next expense number from the company's "New Expense Last", as New_Receipt numbers
    ''' receipts; the counter is written on save.
    ''' </summary>
    Public Function GETCODE()
        Dim company As DataRow = MitaTixDataSet.Company.Rows(0)
        Dim last As Integer = Val(company("New Expense Last").ToString)
        company("New Expense Last") = last + 1
        Return _NewExpensePrefix & String.Format("{0:" & New String("0"c, _InvoiceLength) & "}", last + 1)
    End Function

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        ' The purchase and its invoice number are asked only for a payment against a purchase.
        Dim show = If(CheckEdit1.Checked, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        ItemForAllPurchases.Visibility = show
        ItemForInvoiceID.Visibility = show
    End Sub

    Private Sub AllPurchasesGridLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles AllPurchasesGridLookUpEdit.EditValueChanged
        ' The chosen purchase brings its number, its vendor and its total.
        Dim purchase = MitaTixDataSet.Purchase_Invoice.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("id").ToString = AllPurchasesGridLookUpEdit.EditValue.ToString)
        If purchase Is Nothing Then Exit Sub
        InvoiceIDTextEdit.EditValue = purchase("Invoice ID")
        LookUpEdit1.EditValue = Val(purchase("Vendor Name").ToString)
        AmountTextEdit.EditValue = purchase("Grand Total")
    End Sub

    Private Sub DropDownButton1_Click(sender As Object, e As EventArgs) Handles DropDownButton1.Click
        ' The hidden category combo carries the chosen category, so its rule passes with it.
        ComboBoxEdit1.EditValue = MasterCategoryGridLookUpEdit.EditValue
        If Not DxValidationProvider1.Validate() Or (CheckEdit1.Checked And Not DxValidationProvider2.Validate()) Then Exit Sub
        WaitStart()
        SetCurrentRowValueViaBinding(TblExpensesBindingSource, "Category", MasterCategoryGridLookUpEdit.EditValue)
        SetCurrentRowValueViaBinding(TblExpensesBindingSource, "Company Code", _CompanyCode)
        Try
            Me.Validate()
            TblExpensesBindingSource.EndEdit()
            BusinessLedger()
            BankLedger()
            TblExpensesTableAdapter.Update(DatasetExtra.tblExpenses)
            CompanyTableAdapter.Update(MitaTixDataSet.Company)
            WaitStop()
            Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' As New_Receipt posts: the entry with the highest id for this business holds the running
    ''' balance, and a business with no earlier entry gets nothing posted. A payment against a
    ''' purchase debits what the purchase credited; a local expense is credited, and with "Add
    ''' Debit Also" (Adjust Credit/Debit) debited after that, as paid at once.
    ''' </summary>
    Private Sub BusinessLedger()
        Dim db1 = New DataClasses1DataContext
        Dim ClosingBalance = (From i In db1.Business_Balance_Ledgers Where i.Identy = Val(LookUpEdit1.EditValue) And i.Company_Code = _CompanyCode).OrderByDescending(Function(i) i.id).FirstOrDefault()
        If ClosingBalance Is Nothing Then Exit Sub
        Dim amount As Double = Val(AmountTextEdit.EditValue)
        Dim balance As Double = Convert.ToDouble(ClosingBalance.Closing_Balance)
        Dim entries As New List(Of Double)
        If CheckEdit1.Checked Then
            entries.Add(-amount)
        Else
            entries.Add(amount)
            If CheckEdit3.Checked Then entries.Add(-amount)
        End If
        For Each entry In entries
            balance += entry
            Dim m = New Business_Balance_Ledger
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Expenses"
                .Doc_No = GetCurrentRowValueViaBinding(TblExpensesBindingSource, "Expense ID")
                .Note = amount.ToString & IIf(entry > 0, " Rupees credit added", " Rupees paid") & IIf(CheckEdit1.Checked, " against purchase " & InvoiceIDTextEdit.Text, "")
                .Company_Code = _CompanyCode
                .Identy = Val(LookUpEdit1.EditValue)
                If entry > 0 Then .Credit = amount Else .Debit = amount
                .Closing_Balance = balance
            End With
            db1.Business_Balance_Ledgers.InsertOnSubmit(m)
        Next
        db1.SubmitChanges()
    End Sub

    ''' <summary>
    ''' The amount leaves the chosen bank of the company: a debit on its running balance.
    ''' </summary>
    Private Sub BankLedger()
        If IsDBNull(LookUpEdit2.EditValue) OrElse LookUpEdit2.EditValue Is Nothing Then Exit Sub
        Dim db1 = New DataClasses1DataContext
        Dim ClosingBalance = (From i In db1.Bank_Balance_Ledgers Where i.identy = Val(LookUpEdit2.EditValue) And i.Company_Code = _CompanyCode).OrderByDescending(Function(i) i.id).FirstOrDefault()
        If ClosingBalance Is Nothing Then Exit Sub
        Dim m = New Bank_Balance_Ledger
        With m
            .Date = DateDateEdit.DateTime
            .Type = "Expenses"
            .note = AmountTextEdit.Text & " Rupees paid"
            .Doc_No = GetCurrentRowValueViaBinding(TblExpensesBindingSource, "Expense ID")
            .Company_Code = _CompanyCode
            .identy = Val(LookUpEdit2.EditValue)
            .Debit = Val(AmountTextEdit.EditValue)
            .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) - Val(AmountTextEdit.EditValue)
        End With
        db1.Bank_Balance_Ledgers.InsertOnSubmit(m)
        db1.SubmitChanges()
    End Sub
End Class
