Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class New_Sale_Invoice
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when called from Dispose(); on the finalizer path
        ' disposing is False and other managed objects must not be touched. components stays
        ' Nothing when the form registered nothing in the container, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, whatever the value of disposing, so the base RibbonForm still releases its
        ' own window handle and resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim on a class field means Private. globamode starts at the default value of Mode until code
    ''' assigns it.
    ''' </summary>
    Dim globamode As Mode
    ''' <summary>
    ''' Starts at 0.0, so code that reads it before the first assignment sees zero rather than a
    ''' stored value.
    ''' </summary>
    Dim OldValue As Double
    ''' <summary>
    ''' The saved lines removed while editing, so that saving returns their stock.
    ''' </summary>
    Dim iDeletedDictionary As IList(Of DeletedList) = New List(Of DeletedList)

End Class
