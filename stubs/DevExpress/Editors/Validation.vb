' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 1 (validation): the validation provider and its rules.

Namespace DevExpress.XtraEditors.DXErrorProvider

    ''' <summary>Checks controls against their rules: Validate() marks each control whose value breaks its rule with the
    ''' rule's ErrorText (an error icon beside it) and returns False if any does. In Auto mode a control is also
    ''' checked when the user leaves it.</summary>
    Partial Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly rules As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly marks As New ErrorProvider()

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ValidationMode As ValidationMode

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            If Not rules.ContainsKey(control) Then AddHandler control.Validated, Sub() If ValidationMode = ValidationMode.Auto Then Validate(control)
            rules(control) = rule
        End Sub

        Public Function Validate() As Boolean
            Dim valid = True
            For Each control In rules.Keys
                If Not Validate(control) Then valid = False
            Next
            Return valid
        End Function

        Private Function Validate(control As Control) As Boolean
            Dim rule = rules(control)
            Dim editor = TryCast(control, BaseEdit)
            Dim valid = rule.Validate(If(editor Is Nothing, CObj(control.Text), editor.EditValue))
            marks.SetError(control, If(valid, "", If(rule.ErrorText = "", "Invalid value", rule.ErrorText)))
            Return valid
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ValidationRuleBase
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType

        Public Overridable Function Validate(value As Object) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>A rule on the value: IsNotBlank wants a value with text; None takes any.</summary>
    Partial Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object

        Public Overrides Function Validate(value As Object) As Boolean
            If ConditionOperator = ConditionOperator.IsNotBlank Then Return value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso value.ToString().Trim() <> ""
            Return True
        End Function
    End Class

    Public Enum ConditionOperator
        None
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
