''' <summary>
''' Fills the dataset's tblremember table through its table adapter when the form loads.
''' </summary>
Public Class RememberTask

    Private Sub RememberTask_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TblrememberTableAdapter.Fill(Me.MitaTixDataSet.tblremember)

    End Sub
End Class
