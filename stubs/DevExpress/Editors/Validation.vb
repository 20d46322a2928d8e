' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (validation): the validation provider and its rules.

Namespace DevExpress.XtraEditors.DXErrorProvider

    Partial Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly rules As New Dictionary(Of Control, ValidationRuleBase)

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ValidationMode As ValidationMode

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            rules(control) = rule
        End Sub

        Public Function Validate() As Boolean
            ' Part 1: check each control against its rule, mark the ones that fail with the rule's ErrorText, return False if any fails
            Return True
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ValidationRuleBase
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType
    End Class

    Partial Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
    End Class

    Public Enum ConditionOperator
        IsNotBlank
    End Enum

    Public Enum ErrorType
        Critical
        Information
    End Enum

    Public Enum ValidationMode
        Manual
        Auto
    End Enum

End Namespace
