''' <summary>
''' A form that creates, edits, deletes or prints one receipt row and posts matching entries to a
''' business balance ledger and, when a bank account is picked, a bank balance ledger. The
''' constructor stores the mode, loads the lookup tables, and then either loads the existing receipt
''' (keeping its amount in OldValue) or adds a new row stamped with the current time and the next
''' receipt number. The save button posts the ledger rows first, then saves the company table, which
''' holds the receipt counter, and then the receipt table, and closes the form. Each ledger entry
''' reads the newest row for the chosen account, taken as the one with the highest id. It then
''' writes a new row whose closing balance is that balance plus or minus the amount, or plus or
''' minus the change in the amount.
''' </summary>
Public Class New_Receipt

    ''' <summary>
    ''' The mode is stored before anything else because every branch below and the save handler read
    ''' gmode.
    ''' </summary>
    Sub New(Mode As Mode)
        gmode = Mode

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Select Case Mode
            Case Mode.EditRow, Mode.DeleteRow
                ' Business, bank checkbox and bank account are locked while editing or deleting,
                ' so the entries go to the same ledgers as the original receipt.
                LayoutControlItem4.Enabled = False
                LayoutControlItem3.Enabled = False
                LayoutControlItem1.Enabled = False

                BanksTableAdapter.Fill(MitaTixDataSet.Banks, _CompanyCode)
                BusinessTableAdapter.Fill(MitaTixDataSet.Business, _CompanyCode)
                ReceiptTableAdapter.FillBy(MitaTixDataSet.Receipt, EditRecordID)
                ' OldValue keeps the amount as loaded, so an edit can later post only the
                ' difference; loaded at 500 and saved at 650 gives a credit of 150.
                OldValue = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Amount")
            ' View mode loads no data here.
            Case Mode.ViewOnly
            Case Mode.PrintOnly
                BanksTableAdapter.Fill(MitaTixDataSet.Banks, _CompanyCode)
                BusinessTableAdapter.Fill(MitaTixDataSet.Business, _CompanyCode)
                ReceiptTableAdapter.FillBy(MitaTixDataSet.Receipt, EditRecordID)
                OldValue = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Amount")
                ' Print mode runs the save handler directly. Because gmode is not new, edit or
                ' delete, no ledger entry is posted, and the handler only proceeds if validation
                ' passes.
                SimpleButton1_Click(Nothing, Nothing)
            Case Mode.NewRow
                BanksTableAdapter.Fill(MitaTixDataSet.Banks, _CompanyCode)
                BusinessTableAdapter.Fill(MitaTixDataSet.Business, _CompanyCode)
                ' The company row is loaded only for new receipts because GETCODE reads and
                ' advances its counter.
                CompanyTableAdapter.FillBy(MitaTixDataSet.Company, _CompanyCode)
                ReceiptBindingSource.AddNew()
                SetCurrentRowValueViaBinding(ReceiptBindingSource, "[Date]", Now)
                ' GETCODE changes the company counter only in memory; it reaches the database when
                ' the save handler updates the company table.
                SetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number", GETCODE)
            Case Else
        End Select

    End Sub
    ''' <summary>
    ''' Builds a format of _InvoiceLength zeros, increments the company's last receipt number and
    ''' pads it. For example, with length 4, last number 41 and prefix "R", it stores 42 and returns
    ''' "R0042". Each call advances the counter again.
    ''' </summary>
    Public Function GETCODE()
        Dim d1 As Integer
        Dim d3 = New System.Text.StringBuilder
        For i = 1 To _InvoiceLength
            d3.Append("0")
        Next
        ' Val returns 0 for a blank or non-numeric value, so a company with no counter yet gets
        ' number 1.
        d1 = Val(GetCurrentRowValueViaBinding(CompanyBindingSource, "New Receipt Last"))
        SetCurrentRowValueViaBinding(CompanyBindingSource, "New Receipt Last", d1 + 1)

        ' A custom format of zeros pads to at least that many digits; a number with more digits is
        ' written in full, not cut.
        Dim NewCode As String = _NewReceiptPrefix & String.Format("{0:" & d3.ToString & "}", d1 + 1)
        Return NewCode
    End Function

    ''' <summary>
    ''' The bank account can only be picked while the checkbox is ticked; unticking it clears the
    ''' account, so no bank entry is posted.
    ''' </summary>
    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit1.CheckedChanged
        If CheckEdit1.Checked Then
            LayoutControlItem3.Enabled = True
        Else
            LayoutControlItem3.Enabled = False
            LookUpEdit2.EditValue = DBNull.Value
        End If
    End Sub

    Private Sub CheckEdit1_MouseHover(sender As Object, e As EventArgs) Handles CheckEdit1.MouseHover
        FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Right, "If this amount comes in bank directly," & vbCrLf & "then select bank also")
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click

        ' Or evaluates both sides, so the validator always runs, but in delete mode its result is
        ' ignored and the row can be removed even when fields fail the rules.
        If DxValidationProvider1.Validate = True Or gmode = Mode.DeleteRow Then
            ' POST SAVE PROCESSING
            WaitStart()
            ' Each ledger uses its own DataContext and commits at once, before the receipt row
            ' itself is saved. Only the new, edit and delete modes fill an entry; the others post none.
            If gmode = Mode.NewRow Or gmode = Mode.EditRow Or gmode = Mode.DeleteRow Then
                BusinessLedger()

                BankLedger()
            End If

            ' The company code is written on every save, edited rows included.
            SetCurrentRowValueViaBinding(ReceiptBindingSource, "Company Code", _CompanyCode)

            ' Errors from the company save are caught and not shown, so the receipt save below
            ' still runs.
            Try
                Validate()

                CompanyBindingSource.EndEdit()

                CompanyTableAdapter.Update(MitaTixDataSet.Company)
            Catch ex As Exception

            End Try

            If gmode = Mode.DeleteRow Then
                ' RemoveCurrent marks the row as deleted, so the adapter's Update below sends a
                ' delete for it.
                ReceiptBindingSource.RemoveCurrent()
            End If

            Try
                Validate()

                ReceiptBindingSource.EndEdit()

                ' Any failure here is reported through ErrorMessage, and the form then closes
                ' anyway.
                ReceiptTableAdapter.Update(MitaTixDataSet.Receipt)
            Catch ex As Exception
                ErrorMessage(ex)
            End Try

            WaitStop()
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Posts nothing when no account is selected, or when this company has no earlier ledger row
    ''' for the account, so an account needs an opening row before receipts can reach it.
    ''' </summary>
    Public Sub BankLedger()
        Dim ClosingBalance As Bank_Balance_Ledger
        If IsDBNull(LookUpEdit2.EditValue) Then
            Exit Sub
        End If
        Dim db1 = New DataClasses1DataContext
        ' The row with the highest id stands for the account's current balance.
        ClosingBalance = (From i In db1.Bank_Balance_Ledgers Where i.identy = Val(LookUpEdit2.EditValue) And i.Company_Code = _CompanyCode).OrderByDescending(Function(i) i.id).Select(Function(i) i).FirstOrDefault()
        If ClosingBalance Is Nothing Then
            Exit Sub
        End If

        Dim m = New Bank_Balance_Ledger
        If gmode = Mode.NewRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment"
                .note = AmountSpinEdit.Text.ToString & " Rupees credit added"
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .identy = Val(LookUpEdit2.EditValue)
                .Credit = Val(AmountSpinEdit.EditValue)
                ' A closing balance of 1000 and an amount of 250 give a new closing balance of
                ' 1250.
                .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + AmountSpinEdit.EditValue
            End With
        End If
        If gmode = Mode.EditRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment"
                ' The edit posts only the change. A rise from 500 to 650 credits 150; a drop to
                ' 400 debits 100; an unchanged amount falls to the else branch and posts a debit
                ' of 0.
                If OldValue < AmountSpinEdit.EditValue Then
                    Dim Adjust = AmountSpinEdit.EditValue - OldValue
                    .Credit = Adjust
                    .note = Adjust.ToString & " Adjust credit by Edit"
                    .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + Adjust
                Else
                    Dim Adjust = OldValue - AmountSpinEdit.EditValue
                    .Debit = Adjust
                    .note = Adjust.ToString & " Adjust debit by Edit"
                    .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + -Adjust
                End If
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .identy = Val(LookUpEdit2.EditValue)
            End With
        End If
        ' A delete posts a reversing debit of the full amount; a balance of 1000 with an amount of
        ' 250 becomes 750.
        If gmode = Mode.DeleteRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment Return"
                .Debit = Val(AmountSpinEdit.EditValue)
                .note = AmountSpinEdit.EditValue.ToString & " Adjust debit by Edit"
                .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + -AmountSpinEdit.EditValue
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .identy = Val(LookUpEdit2.EditValue)
            End With
        End If
        ' The row is committed at once on its own context. The save handler calls this only in
        ' new, edit or delete mode, so one of the branches above has filled it.
        db1.Bank_Balance_Ledgers.InsertOnSubmit(m)
        db1.SubmitChanges()
    End Sub

    ''' <summary>
    ''' Works like BankLedger but for the business picked in LookUpEdit1 and with no checkbox
    ''' condition; it also skips posting when the business has no earlier ledger row in this
    ''' company.
    ''' </summary>
    Private Sub BusinessLedger()
        Dim db1 = New DataClasses1DataContext
        Dim ClosingBalance As Business_Balance_Ledger
        ClosingBalance = (From i In db1.Business_Balance_Ledgers Where i.Identy = Val(LookUpEdit1.EditValue) And i.Company_Code = _CompanyCode).OrderByDescending(Function(i) i.id).Select(Function(i) i).FirstOrDefault()
        If ClosingBalance Is Nothing Then
            Exit Sub
        End If

        Dim m = New Business_Balance_Ledger
        If gmode = Mode.NewRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment"
                .Note = AmountSpinEdit.Text.ToString & " Rupees credit added"
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .Identy = Val(LookUpEdit1.EditValue)
                .Credit = Val(AmountSpinEdit.EditValue)
                .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + Val(AmountSpinEdit.EditValue)
            End With
        End If
        If gmode = Mode.EditRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment"
                If OldValue < AmountSpinEdit.EditValue Then
                    ' Val turns the editor value into a Double before the subtraction, so the
                    ' credit and the note use the plain difference.
                    Dim Adjust As Double = Val(AmountSpinEdit.EditValue) - OldValue
                    .Credit = Adjust
                    .Note = Adjust.ToString & " Adjust credit by Edit"
                    .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + Adjust
                Else
                    Dim Adjust = OldValue - AmountSpinEdit.EditValue
                    .Debit = Adjust
                    .Note = Adjust.ToString & " Adjust debit by Edit"
                    .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + -Adjust
                End If
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .Identy = Val(LookUpEdit1.EditValue)
            End With
        End If
        If gmode = Mode.DeleteRow Then
            With m
                .Date = DateDateEdit.DateTime
                .Type = "Payment Return"
                .Debit = Val(AmountSpinEdit.EditValue)
                .Note = AmountSpinEdit.EditValue.ToString & " Adjust debit by Edit"
                .Closing_Balance = Convert.ToDouble(ClosingBalance.Closing_Balance) + -Val(AmountSpinEdit.EditValue)
                .Doc_No = GetCurrentRowValueViaBinding(ReceiptBindingSource, "Receipt Number")
                .Company_Code = _CompanyCode
                .Identy = Val(LookUpEdit1.EditValue)
            End With
        End If
        db1.Business_Balance_Ledgers.InsertOnSubmit(m)
        db1.SubmitChanges()
    End Sub

    ''' <summary>
    ''' The mode chosen at construction; it selects the load branch, the ledger branch and whether
    ''' validation is enforced.
    ''' </summary>
    Private gmode As Mode
    ''' <summary>
    ''' Stays 0 for new receipts, where only the full amount is posted and no difference is taken.
    ''' </summary>
    Private OldValue As Double = 0

    Private Sub New_Receipt_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
End Class
