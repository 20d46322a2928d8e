''' <summary>
''' Edits the brands of one product type for the current company. The constructor stores that type
''' before Load runs, and Load uses it both to select the product-type lookup and to load only that
''' type's brands into the grid. The add and edit buttons pass the grid to shared helpers. The
''' delete button removes rows only from the grid. Save stamps every row with the lookup's type and
''' _CompanyCode, then sends inserts, edits and deletions through Update and closes. If saving
''' throws, ErrorMessage shows the error and the form stays open.
''' </summary>
Public Class frmAddBrands
    Private type As Integer
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        AddNewRow(GridView1, 300)
    End Sub
    Private Sub frmAddBrands_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Product_TypeTableAdapter.Fill(Me.MitaTixDataSet.Product_Type, _CompanyCode)
        LookUpEdit1.EditValue = type
        GridMajorProperty(GridView1, True, GridDesign.Simple, False)
        Me.BrandTableAdapter.Fill(Me.MitaTixDataSet.Brand, type)
    End Sub

    Private Sub SimpleButton1_Click_1(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        EditRow(GridView1, 300)
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        For i As Integer = 0 To GridView1.DataRowCount - 1
            GridView1.SetRowCellValue(i, colProductType, LookUpEdit1.EditValue)
            GridView1.SetRowCellValue(i, colCompanyCode, _CompanyCode)
        Next
        Try
            Me.Validate()
            Me.BrandBindingSource.EndEdit()
            Me.BrandTableAdapter.Update(Me.MitaTixDataSet.Brand)
            Me.Close()
        Catch ex As Exception
            ErrorMessage(ex)
        End Try

    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        GridView1.DeleteSelectedRows()
    End Sub

    Public Sub New(t As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        type = t
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
