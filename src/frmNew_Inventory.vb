''' <summary>
''' Creates, adjusts or edits an inventory item, depending on the Mode passed to the constructor.
''' The constructor also loads a lookup data source filtered by company code, then either starts a
''' new bound row or loads the record for EditRecordID. Saving runs through SimpleButton1_Click.
''' NewRow writes the item row through the table adapter and then adds an "Opening" ledger entry.
''' Adjust appends a ledger entry whose Available is computed from the item's newest ledger row, and
''' ChangeAttenstion only writes back edits to the loaded row. In every path, combo index 0 means
''' stock coming in and any other index means stock going out.
''' </summary>
Public Class frmNew_Inventory

    ''' <summary>
    ''' Inserts one opening ledger row for the selected item in its own data context; it is called
    ''' only after the inventory row has been updated. A quantity of 5 gives Purchased 5 and
    ''' Available 5 at index 0, otherwise Sold 5 and Available -5.
    ''' </summary>
    Sub SaveLedgerByLINQ()
        Using vDC As New NewsDBMLDataContext
            Dim vRecord As New tblinventoryledger
            With vRecord
                If ComboBoxEdit1.SelectedIndex = 0 Then
                    .Purchased = Convert.ToInt32(SpinEdit1.EditValue)
                    .Available = Convert.ToInt32(SpinEdit1.EditValue)
                Else
                    .Sold = Convert.ToInt32(SpinEdit1.EditValue)
                    .Available = Convert.ToInt32(-SpinEdit1.EditValue)

                End If

                .Date = Now
                .Type = "Opening"
                .Doc_No = "Not available"

                ' Val reads the lookup key as a number, and a value with no leading digits yields
                ' 0.
                .Item = Val(ItemLookUpEdit.EditValue)

            End With
            vDC.tblinventoryledgers.InsertOnSubmit(vRecord)
            vDC.SubmitChanges()
        End Using

    End Sub
    Private Sub CheckEdit1_MouseHover(sender As Object, e As EventArgs)
        FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Right, "If you have stock available in your zone" & vbCrLf & "than check it to save as credit stock")
    End Sub
    ''' <summary>
    ''' Set once by the constructor; SimpleButton1_Click branches on it to pick the save path.
    ''' </summary>
    Public gloabmode As Mode
    Public Sub New(ByVal m As Mode)
        gloabmode = m
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SqlDataSource1.Connection.ConnectionString = "XpoProvider=MSSqlServer;" & My.Settings.MitaTixConnectionString
        ' The company code fills the first query parameter before Fill, so the lookup only lists
        ' that company's rows.
        SqlDataSource1.Queries(0).Parameters(0).Value = _CompanyCode
        SqlDataSource1.Fill()

        ' Only NewRow starts a blank bound row, while both Adjust and ChangeAttenstion load the
        ' existing record and disable LayoutControlItem1.
        If m = Mode.NewRow Then
            TblInventoryBindingSource.AddNew()


        Else
            Me.TblInventoryTableAdapter.FillBy(Me.MitaTixDataSet.tblInventory, EditRecordID)

            LayoutControlItem1.Enabled = False
        End If

        ' Adjust hides four layout items and shrinks the form to 205, while ChangeAttenstion hides
        ' two items and uses 260.
        If m = Mode.Adjust Then
            LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem9.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.Height = 205
        End If

        If m = Mode.ChangeAttenstion Then
            LayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.Height = 260

        End If

    End Sub


    ''' <summary>
    ''' A zero or negative quantity clears and disables CheckEdit1, so the box can stay checked only
    ''' with a positive amount.
    ''' </summary>
    Private Sub SpinEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles SpinEdit1.EditValueChanged
        If SpinEdit1.EditValue <= 0 Then
            CheckEdit1.Checked = False
            CheckEdit1.Enabled = False
        Else
            CheckEdit1.Enabled = True

        End If
    End Sub

    Private Sub CheckEdit1_CheckedChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Adjust and NewRow save only when validation passes, but the ChangeAttenstion branch sits
    ''' outside that check.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If DxValidationProvider1.Validate() = True Then

            If gloabmode = Mode.Adjust Then
                Try
                    Using vDC = New NewsDBMLDataContext
                        ' The item's ledger row with the highest id supplies the running Available
                        ' balance.
                        Dim vLED = (From i In vDC.tblinventoryledgers Where i.Item = Val(ItemLookUpEdit.EditValue) Select i).OrderByDescending(Function(i) i.id).FirstOrDefault

                        ' With no ledger row for the item, vLED is Nothing, so reading Available
                        ' raises an error that the Catch passes to ErrorMessage, and the form
                        ' stays open.
                        Dim vAbailable = vLED.Available
                        Dim vRecord As New tblinventoryledger
                        With vRecord
                            If ComboBoxEdit1.SelectedIndex = 0 Then
                                .Purchased = Convert.ToInt32(SpinEdit1.EditValue)
                                ' With a previous balance of 10 and a quantity of 3, adding gives
                                ' 13 and removing gives 7.
                                .Available = Convert.ToInt32(vAbailable) + Convert.ToInt32(SpinEdit1.EditValue)

                            Else
                                .Sold = Convert.ToInt32(SpinEdit1.EditValue)
                                .Available = Convert.ToInt32(vAbailable) - Convert.ToInt32(SpinEdit1.EditValue)

                            End If

                            .Date = Now

                            If ComboBoxEdit1.SelectedIndex = 0 Then
                                ' The note carries a color tag, for example "<color=red>3 Item
                                ' Deleted".
                                .Note = "<color=dimgray>" & SpinEdit1.EditValue.ToString & " Item Added"
                            Else
                                .Note = "<color=red>" & SpinEdit1.EditValue.ToString & " Item Deleted"

                            End If
                            .Type = "Adjust"

                            .Doc_No = "Not available"

                            .Item = Val(ItemLookUpEdit.EditValue)

                        End With
                        vDC.tblinventoryledgers.InsertOnSubmit(vRecord)
                        vDC.SubmitChanges()

                    End Using
                    Me.Close()

                Catch ex As Exception
                    ErrorMessage(ex)
                End Try


            End If
            If gloabmode = Mode.NewRow Then
                'save to inventory
                Try
                    If ComboBoxEdit1.SelectedIndex = 0 Then
                        ' CreditDebit stores the quantity signed by direction, such as 4 for in
                        ' and -4 for out.
                        SetCurrentRowValueViaBinding(TblInventoryBindingSource, "CreditDebit", SpinEdit1.EditValue)

                    Else
                        SetCurrentRowValueViaBinding(TblInventoryBindingSource, "CreditDebit", -SpinEdit1.EditValue)

                    End If
                    SetCurrentRowValueViaBinding(TblInventoryBindingSource, "Company Code", _CompanyCode)

                    ' Validate and EndEdit push pending edits into the row before Update inserts
                    ' it. The ledger entry is written afterwards in a separate context, so if it
                    ' fails, the inventory row is already saved.
                    Me.Validate()
                    TblInventoryBindingSource.EndEdit()
                    Me.TblInventoryTableAdapter.Update(Me.MitaTixDataSet.tblInventory) 'Insert
                    SaveLedgerByLINQ()
                    Me.Close()

                Catch ex As Exception
                    ErrorMessage(ex)

                End Try
            End If
        End If

        If gloabmode = Mode.ChangeAttenstion Then
            Try
                Me.Validate()
                TblInventoryBindingSource.EndEdit()
                TblInventoryTableAdapter.Update(Me.MitaTixDataSet.tblInventory)
                Me.Close()
            Catch ex As Exception
                ErrorMessage(ex)
            End Try
        End If

    End Sub

    Private Sub CheckEdit1_MouseLeave(sender As Object, e As EventArgs)
        FlyHelpClose()
    End Sub

    Private Sub frmNew_Inventory_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckEdit1_MouseHover_1(sender As Object, e As EventArgs) Handles CheckEdit1.MouseHover
        FlyHelp(CheckEdit1, FlyOutMode.ViaControll, DevExpress.Utils.BeakPanelBeakLocation.Right, "We'll send text/SMS message to your mobile phone" & vbCrLf & "when stock will come on warning leval")

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)

    End Sub
End Class
