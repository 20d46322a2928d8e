''' <summary>
''' Adds a bank account of the company ("new") or edits the one whose id is given ("edit").
''' Bank refills its list after this closes.
''' </summary>
Public Class Bank_Add_New

    Sub New(ByVal mode As String, ByVal id As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If mode = "edit" Then
            BanksTableAdapter.FillBy(MitaTixDataSet.Banks, id)
        Else
            BanksBindingSource.AddNew()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If DxValidationProvider1.Validate() Then
            ' Set before EndEdit so the company code is committed with the row.
            SetCurrentRowValueViaBinding(BanksBindingSource, "Company Code", _CompanyCode)
            Try
                Me.Validate()
                Me.BanksBindingSource.EndEdit()
                Me.BanksTableAdapter.Update(Me.MitaTixDataSet.Banks)
                Me.Close()
            Catch ex As Exception
                ErrorMessage(ex)
            End Try
        End If
    End Sub
End Class
