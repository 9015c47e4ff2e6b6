' Stand-in for DevExpress: the types of DevExpress.XtraEditors.DXErrorProvider that the program uses.
' Validation rules per control; Validate() checks them and marks the failing controls with an ErrorProvider.
Imports System.ComponentModel

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum ConditionOperator
        [None]
        Equals
        NotEquals
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        BeginsWith
        EndsWith
        Contains
        NotContains
        IsBlank
        IsNotBlank
    End Enum

    Public Enum ErrorType
        [Default]
        Information
        Warning
        Critical
        User1
    End Enum

    Public Enum ValidationMode
        [Default]
        [Auto]
        Manual
        [None]
        Disabled
    End Enum

    ''' <summary>A rule a control's value must follow.</summary>
    Public MustInherit Class ValidationRuleBase
        Public Property ErrorText As String = ""
        Public Property ErrorType As ErrorType = ErrorType.Default
        Public MustOverride Function Validate(control As Control, value As Object) As Boolean
    End Class

    ''' <summary>A rule given by an operator and up to two values (IsNotBlank, Greater...).</summary>
    Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Sub New()
        End Sub
        Public Sub New(conditionOperator As ConditionOperator, value1 As Object)
            Me.ConditionOperator = conditionOperator
            Me.Value1 = value1
        End Sub

        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property CaseSensitive As Boolean

        Private Shared Function IsBlank(value As Object) As Boolean
            Return value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "")
        End Function

        Private Function Compare(a As Object, b As Object) As Integer
            If IsNumeric(a) AndAlso IsNumeric(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            If TypeOf a Is Date AndAlso TypeOf b Is Date Then Return CDate(a).CompareTo(CDate(b))
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase))
        End Function

        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Dim s As String = If(IsBlank(value), "", Convert.ToString(value))
            Dim cmp As StringComparison = If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Select Case ConditionOperator
                Case ConditionOperator.IsNotBlank : Return Not IsBlank(value)
                Case ConditionOperator.IsBlank : Return IsBlank(value)
                Case ConditionOperator.Equals : Return Not IsBlank(value) AndAlso Compare(value, Value1) = 0
                Case ConditionOperator.NotEquals : Return IsBlank(value) OrElse Compare(value, Value1) <> 0
                Case ConditionOperator.Less : Return Not IsBlank(value) AndAlso Compare(value, Value1) < 0
                Case ConditionOperator.Greater : Return Not IsBlank(value) AndAlso Compare(value, Value1) > 0
                Case ConditionOperator.LessOrEqual : Return Not IsBlank(value) AndAlso Compare(value, Value1) <= 0
                Case ConditionOperator.GreaterOrEqual : Return Not IsBlank(value) AndAlso Compare(value, Value1) >= 0
                Case ConditionOperator.Between : Return Not IsBlank(value) AndAlso Compare(value, Value1) >= 0 AndAlso Compare(value, Value2) <= 0
                Case ConditionOperator.NotBetween : Return IsBlank(value) OrElse Compare(value, Value1) < 0 OrElse Compare(value, Value2) > 0
                Case ConditionOperator.BeginsWith : Return s.StartsWith(Convert.ToString(Value1), cmp)
                Case ConditionOperator.EndsWith : Return s.EndsWith(Convert.ToString(Value1), cmp)
                Case ConditionOperator.Contains : Return s.IndexOf(Convert.ToString(Value1), cmp) >= 0
                Case ConditionOperator.NotContains : Return s.IndexOf(Convert.ToString(Value1), cmp) < 0
            End Select
            Return True
        End Function
    End Class

    ''' <summary>Checks the rules set on controls; failing controls get an error icon.</summary>
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _rules As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly _errors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property ValidationMode As ValidationMode = ValidationMode.Default
        Public Property ContainerControl As ContainerControl

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            If control Is Nothing Then Return
            If rule Is Nothing Then
                _rules.Remove(control)
                RemoveControlError(control)
                Return
            End If
            If Not _rules.ContainsKey(control) Then AddHandler control.Validating, AddressOf Control_Validating
            _rules(control) = rule
        End Sub

        Public Function GetValidationRule(control As Control) As ValidationRuleBase
            Dim r As ValidationRuleBase = Nothing
            If control IsNot Nothing Then _rules.TryGetValue(control, r)
            Return r
        End Function

        ''' <summary>Checks every rule; False when any fails.</summary>
        Public Function Validate() As Boolean
            Dim ok As Boolean = True
            For Each c As Control In _rules.Keys.ToList()
                If Not Validate(c) Then ok = False
            Next
            Return ok
        End Function

        ''' <summary>Checks the rule of one control.</summary>
        Public Function Validate(control As Control) As Boolean
            Dim rule As ValidationRuleBase = GetValidationRule(control)
            If rule Is Nothing Then Return True
            Dim value As Object
            Dim be As BaseEdit = TryCast(control, BaseEdit)
            value = If(be IsNot Nothing, be.EditValue, CObj(control.Text))
            If be IsNot Nothing AndAlso TypeOf be Is TextEdit AndAlso TypeOf value Is String Then value = be.Text
            If rule.Validate(control, value) Then
                RemoveControlError(control)
                Return True
            End If
            SetError(control, If(rule.ErrorText = "", "Valor no válido", rule.ErrorText))
            Return False
        End Function

        Private Sub SetError(control As Control, text As String)
            _errors.SetError(control, text)
        End Sub

        Public Sub RemoveControlError(control As Control)
            If control Is Nothing Then Return
            _errors.SetError(control, "")
        End Sub


        Private Sub Control_Validating(sender As Object, e As CancelEventArgs)
            If ValidationMode = ValidationMode.Auto Then Validate(DirectCast(sender, Control))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _errors.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
