' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): format rules (data bars, icon sets, expressions, dates); they may only colour cells.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    Partial Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As Columns.GridColumn
        Public Property ColumnApplyTo As Columns.GridColumn
        Public Property Rule As XtraEditors.FormatConditionRuleBase

        ''' <summary>Whether the rule colours the row's cell: an expression rule whose expression holds for the row, or a
        ''' date-occurring rule whose column's date falls on one of its days (data bars and icon sets colour nothing).</summary>
        Friend Function Applies(view As Views.Base.ColumnView, rowHandle As Integer) As Boolean
            Dim expression = TryCast(Rule, XtraEditors.FormatConditionRuleExpression)
            If expression IsNot Nothing AndAlso expression.Expression <> "" Then
                Return CriteriaNode.Parse(expression.Expression).IsTrue(Function(f) view.GetRowCellValue(rowHandle, f))
            End If
            Dim occurring = TryCast(Rule, XtraEditors.FormatConditionRuleDateOccuring)
            If occurring IsNot Nothing AndAlso Column IsNot Nothing Then
                Dim value = view.GetRowCellValue(rowHandle, Column)
                If Not TypeOf value Is Date Then Return False
                Dim day = CDate(value).Date
                Return ((occurring.DateType And XtraEditors.FilterDateType.Today) <> 0 AndAlso day = Date.Today) OrElse
                       ((occurring.DateType And XtraEditors.FilterDateType.Yesterday) <> 0 AndAlso day = Date.Today.AddDays(-1))
            End If
            Return False
        End Function

        ''' <summary>The colour the rule gives: its appearance's, else its predefined one's ("Red Text").</summary>
        Friend Function ForeColor() As Color
            If Rule.Appearance.Options.UseForeColor Then Return Rule.Appearance.ForeColor
            Return If(Rule.PredefinedName.StartsWith("Red"), Color.Red, Color.Empty)
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Partial Public Class FormatConditionRuleBase
        Public Property PredefinedName As String = ""
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class

    Partial Public Class FormatConditionRuleDataBar
        Inherits FormatConditionRuleBase
    End Class

    Partial Public Class FormatConditionRuleDateOccuring
        Inherits FormatConditionRuleBase

        Public Property DateType As FilterDateType
    End Class

    Partial Public Class FormatConditionRuleExpression
        Inherits FormatConditionRuleBase

        Public Property Expression As String
    End Class

    Partial Public Class FormatConditionRuleIconSet
        Inherits FormatConditionRuleBase

        Public Property IconSet As FormatConditionIconSet
    End Class

    Partial Public Class FormatConditionIconSet
        Public Property CategoryName As String
        Public Property Name As String
        Public Property ValueType As FormatConditionValueType
        Public ReadOnly Property Icons As New DXCollection(Of FormatConditionIconSetIcon)
    End Class

    Partial Public Class FormatConditionIconSetIcon
        Public Property PredefinedName As String
        Public Property Value As Decimal
        Public Property ValueComparison As FormatConditionComparisonType
    End Class

    Public Enum FormatConditionComparisonType
        GreaterOrEqual
        Number
    End Enum

    Public Enum FormatConditionValueType
        Number
    End Enum

End Namespace
