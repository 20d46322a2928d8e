' Designer-side part of a DevExpress form that declares its data components (an offer table
' adapter, and a measurement binding source and adapter alongside a lookup editor) plus a mode
' field, and releases the designer's component container when the form is disposed.
Imports DevExpress.XtraEditors.DXErrorProvider
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Add_New_Item
    Inherits DevExpress.XtraEditors.XtraForm

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TblOfferTableAdapter As MitaTix.MitaTixDataSetTableAdapters.tblOfferTableAdapter
    Friend WithEvents MeasureTextEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents MeasurementBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MeasurementTableAdapter As MitaTix.MitaTixDataSetTableAdapters.MeasurementTableAdapter

    Dim globalmode As Mode

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call releases the container, and the Nothing check guards the
        ' case where the designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
