' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): format rules (data bars, icon sets, expressions, dates); they may only colour cells.

Imports DevExpress.Utils

Namespace DevExpress.XtraGrid

    Partial Public Class GridFormatRule
        Public Property Name As String = ""
        Public Property Column As Columns.GridColumn
        Public Property ColumnApplyTo As Columns.GridColumn
        Public Property Rule As XtraEditors.FormatConditionRuleBase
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
