''' <summary>
''' Loads the company row chosen by _CompanyCode into bound controls; the button saves the edits,
''' copies the email settings into shared fields and closes, while any exception goes to
''' ErrorMessage and leaves the form open.
''' </summary>
Public Class Email_Manager

    Private Sub Email_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.CompanyTableAdapter.FillBy(Me.MitaTixDataSet.Company, _CompanyCode)
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' Validate and EndEdit commit the edit still in progress so Update also writes it.
            Me.Validate()
            Me.CompanyBindingSource.EndEdit()
            Me.CompanyTableAdapter.Update(Me.MitaTixDataSet.Company)

            _EmailHost = CStr(GetCurrentRowValueViaBinding(Me.CompanyBindingSource, "EmailHost"))
            _EmailDisplayName = CStr(GetCurrentRowValueViaBinding(Me.CompanyBindingSource, "EmailDisplayName"))
            _EmailPassword = CStr(GetCurrentRowValueViaBinding(Me.CompanyBindingSource, "EmailPassword"))
            _From = CStr(GetCurrentRowValueViaBinding(Me.CompanyBindingSource, "From"))

            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try
    End Sub
End Class
