''' <summary>
''' Asks the company's turnover before the GSTR-1 JSON export: the aggregate turnover of the
''' preceding financial year (gt) and of its April-June quarter (cur_gt).
''' </summary>
Public Class frmTurnOver

    Private Sub frmTurnOver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpinEdit1.EditValue = _CompanyAnualTurnOver
        SpinEdit2.EditValue = _companyQuartlyTurnOver
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        _CompanyAnualTurnOver = Val(SpinEdit1.EditValue)
        _companyQuartlyTurnOver = Val(SpinEdit2.EditValue)
        DialogResult = DialogResult.Yes
    End Sub
End Class
