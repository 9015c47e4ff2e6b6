' Stand-in for DevExpress: the types of DevExpress.Data.Filtering that the program uses (a criteria tree that prints and evaluates rows, and the registry of custom functions).
Imports System.Collections.ObjectModel
Imports System.Globalization

Namespace DevExpress.Data.Filtering

    Public Enum FilterCondition
        Contains
        StartsWith
    End Enum

    Public Enum FindPanelParserKind
        [And] = 2
        [Or] = 3
        Exact = 4
        Advanced = 5
    End Enum

    Public Enum FunctionOperatorType
        [Custom]
        Contains
        StartsWith
        EndsWith
        Upper
        Lower
        IsNullOrEmpty
        Concat
        ToStr
        Trim
    End Enum

    Public Enum GroupOperatorType
        [And]
        [Or]
    End Enum

    Public Enum BinaryOperatorType
        Equal
        NotEqual
        Greater
        Less
        LessOrEqual
        GreaterOrEqual
        [Like]
    End Enum

    ''' <summary>A function that criteria can call by name (registered with CriteriaOperator.RegisterCustomFunction).</summary>
    Public Interface ICustomFunctionOperator
        ReadOnly Property Name As String
        Function Evaluate(ParamArray operands As Object()) As Object
        Function ResultType(ParamArray operands As Type()) As Type
    End Interface

    Public Class CriteriaOperatorCollection
        Inherits List(Of CriteriaOperator)
    End Class

    ''' <summary>Base of a criteria tree.</summary>
    Public MustInherit Class CriteriaOperator

        Private Shared ReadOnly _functions As New Dictionary(Of String, ICustomFunctionOperator)(StringComparer.OrdinalIgnoreCase)

        Public Shared Function RegisterCustomFunction(customFunction As ICustomFunctionOperator) As Boolean
            If customFunction Is Nothing Then Return False
            SyncLock _functions
                _functions(customFunction.Name) = customFunction
            End SyncLock
            Return True
        End Function


        Public Shared Function GetCustomFunction(name As String) As ICustomFunctionOperator
            Dim f As ICustomFunctionOperator = Nothing
            SyncLock _functions
                _functions.TryGetValue(If(name, ""), f)
            End SyncLock
            Return f
        End Function

        ''' <summary>The value of this criteria for a row whose fields getValue returns.</summary>
        Public MustOverride Function Evaluate(getValue As Func(Of String, Object)) As Object

        ''' <summary>Whether a row (given by getValue) passes this criteria.</summary>
        Public Function Fit(getValue As Func(Of String, Object)) As Boolean
            Return ToBoolean(Evaluate(getValue))
        End Function

        Public MustOverride Function LegacyToString() As String

        Public Overrides Function ToString() As String
            Return LegacyToString()
        End Function

        Public Overloads Shared Function ToString(criteria As CriteriaOperator) As String
            Return If(criteria Is Nothing, "", criteria.LegacyToString())
        End Function

        Public Shared Function [And](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            ' DevExpress And and Or skip null operands, return a lone operand itself and give null
            ' when none remain. This stub always builds a new GroupOperator: the constructor drops
            ' nulls, and an empty group still fits every row.
            Return New GroupOperator(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [Or](ParamArray operands As CriteriaOperator()) As CriteriaOperator
            Return New GroupOperator(GroupOperatorType.Or, operands)
        End Function

        Friend Shared Function ToBoolean(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            Try
                Return Convert.ToBoolean(v, CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return False
            End Try
        End Function

        Friend Shared Function ToText(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function
    End Class

    ''' <summary>A column of the row: [Name]. "*" stands for all the searched columns.</summary>
    Public Class OperandProperty
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            Me.PropertyName = propertyName
        End Sub
        Public Property PropertyName As String = ""
        Public Overrides Function Evaluate(getValue As Func(Of String, Object)) As Object
            Return If(getValue Is Nothing, Nothing, getValue(PropertyName))
        End Function
        Public Overrides Function LegacyToString() As String
            Return "[" & PropertyName & "]"
        End Function
    End Class

    ''' <summary>A constant.</summary>
    Public Class OperandValue
        Inherits CriteriaOperator
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Overrides Function Evaluate(getValue As Func(Of String, Object)) As Object
            Return Value
        End Function
        Public Overrides Function LegacyToString() As String
            If Value Is Nothing Then Return "null"
            If TypeOf Value Is String Then Return "'" & CStr(Value).Replace("'", "''") & "'"
            If TypeOf Value Is Date Then Return "#" & CDate(Value).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf Value Is Boolean Then Return If(CBool(Value), "True", "False")
            Return Convert.ToString(Value, CultureInfo.InvariantCulture)
        End Function
    End Class


    ''' <summary>A function call: Contains([Field], 'text'), Upper(...), or a registered custom function.</summary>
    Public Class FunctionOperator
        Inherits CriteriaOperator

        Public Sub New()
        End Sub
        Public Sub New(operatorType As FunctionOperatorType, ParamArray operands As CriteriaOperator())
            Me.OperatorType = operatorType
            If operands IsNot Nothing Then Me.Operands.AddRange(operands)
        End Sub
        ''' <summary>A custom function: its name is the first operand.</summary>
        Public Sub New(customFunctionName As String, ParamArray operands As CriteriaOperator())
            OperatorType = FunctionOperatorType.Custom
            Me.Operands.Add(New OperandValue(customFunctionName))
            If operands IsNot Nothing Then Me.Operands.AddRange(operands)
        End Sub

        Public Property OperatorType As FunctionOperatorType
        Public ReadOnly Property Operands As New CriteriaOperatorCollection

        Public Overrides Function Evaluate(getValue As Func(Of String, Object)) As Object
            Dim args As New List(Of Object)
            For Each op As CriteriaOperator In Operands
                args.Add(If(op Is Nothing, Nothing, op.Evaluate(getValue)))
            Next
            Select Case OperatorType
                Case FunctionOperatorType.Contains, FunctionOperatorType.StartsWith, FunctionOperatorType.EndsWith
                    If args.Count < 2 Then Return False
                    Dim a As String = ToText(args(0))
                    Dim b As String = ToText(args(1))
                    If a Is Nothing OrElse b Is Nothing Then Return False
                    Dim ci As CompareInfo = CultureInfo.CurrentCulture.CompareInfo
                    Select Case OperatorType
                        Case FunctionOperatorType.Contains : Return ci.IndexOf(a, b, CompareOptions.IgnoreCase) >= 0
                        Case FunctionOperatorType.StartsWith : Return ci.IsPrefix(a, b, CompareOptions.IgnoreCase)
                        Case Else : Return ci.IsSuffix(a, b, CompareOptions.IgnoreCase)
                    End Select
                Case FunctionOperatorType.Upper
                    Return If(args.Count > 0, ToText(args(0))?.ToUpper(), Nothing)
                Case FunctionOperatorType.Lower
                    Return If(args.Count > 0, ToText(args(0))?.ToLower(), Nothing)
                Case FunctionOperatorType.Trim
                    Return If(args.Count > 0, ToText(args(0))?.Trim(), Nothing)
                Case FunctionOperatorType.ToStr
                    Return If(args.Count > 0, ToText(args(0)), Nothing)
                Case FunctionOperatorType.IsNullOrEmpty
                    Return args.Count = 0 OrElse String.IsNullOrEmpty(ToText(args(0)))
                Case FunctionOperatorType.Concat
                    Dim sb As New Text.StringBuilder()
                    For Each v As Object In args
                        sb.Append(ToText(v))
                    Next
                    Return sb.ToString()
                Case FunctionOperatorType.Custom
                    If args.Count = 0 Then Return Nothing
                    Dim f As ICustomFunctionOperator = GetCustomFunction(ToText(args(0)))
                    If f Is Nothing Then Return Nothing
                    Return f.Evaluate(args.Skip(1).ToArray())
            End Select
            Return Nothing
        End Function

        Public Overrides Function LegacyToString() As String
            Dim parts As New List(Of String)
            Dim name As String = OperatorType.ToString()
            Dim ops As IEnumerable(Of CriteriaOperator) = Operands
            If OperatorType = FunctionOperatorType.Custom AndAlso Operands.Count > 0 Then
                Dim first As OperandValue = TryCast(Operands(0), OperandValue)
                If first IsNot Nothing Then name = Convert.ToString(first.Value)
                ops = Operands.Skip(1)
            End If
            For Each op As CriteriaOperator In ops
                parts.Add(CriteriaOperator.ToString(op))
            Next
            Return name & "(" & String.Join(", ", parts) & ")"
        End Function
    End Class

    ''' <summary>Operands joined by And or Or.</summary>
    Public Class GroupOperator
        Inherits CriteriaOperator

        Public Sub New()
        End Sub
        Public Sub New(operatorType As GroupOperatorType, ParamArray operands As CriteriaOperator())
            Me.OperatorType = operatorType
            If operands IsNot Nothing Then
                For Each op As CriteriaOperator In operands
                    If op IsNot Nothing Then Me.Operands.Add(op)
                Next
            End If
        End Sub
        Public Sub New(ParamArray operands As CriteriaOperator())
            Me.New(GroupOperatorType.And, operands)
        End Sub

        Public Property OperatorType As GroupOperatorType
        Public ReadOnly Property Operands As New CriteriaOperatorCollection

        Public Overrides Function Evaluate(getValue As Func(Of String, Object)) As Object
            If OperatorType = GroupOperatorType.And Then
                For Each op As CriteriaOperator In Operands
                    If Not op.Fit(getValue) Then Return False
                Next
                Return True
            End If
            For Each op As CriteriaOperator In Operands
                If op.Fit(getValue) Then Return True
            Next
            Return Operands.Count = 0
        End Function

        Public Overrides Function LegacyToString() As String
            Dim parts As New List(Of String)
            For Each op As CriteriaOperator In Operands
                parts.Add("(" & CriteriaOperator.ToString(op) & ")")
            Next
            Return String.Join(If(OperatorType = GroupOperatorType.And, " And ", " Or "), parts)
        End Function
    End Class

    ''' <summary>A comparison of two operands.</summary>
    Public Class BinaryOperator
        Inherits CriteriaOperator

        Public Sub New()
        End Sub
        Public Sub New(leftOperand As CriteriaOperator, rightOperand As CriteriaOperator, operatorType As BinaryOperatorType)
            Me.LeftOperand = leftOperand
            Me.RightOperand = rightOperand
            Me.OperatorType = operatorType
        End Sub
        Public Sub New(propertyName As String, value As Object, operatorType As BinaryOperatorType)
            Me.New(New OperandProperty(propertyName), New OperandValue(value), operatorType)
        End Sub
        Public Sub New(propertyName As String, value As Object)
            Me.New(propertyName, value, BinaryOperatorType.Equal)
        End Sub

        Public Property LeftOperand As CriteriaOperator
        Public Property RightOperand As CriteriaOperator
        Public Property OperatorType As BinaryOperatorType

        Public Overrides Function Evaluate(getValue As Func(Of String, Object)) As Object
            Dim a As Object = If(LeftOperand Is Nothing, Nothing, LeftOperand.Evaluate(getValue))
            Dim b As Object = If(RightOperand Is Nothing, Nothing, RightOperand.Evaluate(getValue))
            If OperatorType = BinaryOperatorType.Like Then
                Dim sa As String = ToText(a)
                Dim sb As String = ToText(b)
                If sa Is Nothing OrElse sb Is Nothing Then Return False
                Return sa Like sb.Replace("%", "*").Replace("_", "?")
            End If
            Dim c As Integer
            If a Is Nothing OrElse TypeOf a Is DBNull OrElse b Is Nothing OrElse TypeOf b Is DBNull Then
                Dim bothNull As Boolean = (a Is Nothing OrElse TypeOf a Is DBNull) AndAlso (b Is Nothing OrElse TypeOf b Is DBNull)
                If OperatorType = BinaryOperatorType.Equal Then Return bothNull
                If OperatorType = BinaryOperatorType.NotEqual Then Return Not bothNull
                Return False
            End If
            Try
                If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then
                    c = DirectCast(a, IComparable).CompareTo(b)
                ElseIf IsNumeric(a) AndAlso IsNumeric(b) Then
                    c = Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
                Else
                    c = String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
                End If
            Catch ex As Exception
                c = String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
            End Try
            Select Case OperatorType
                Case BinaryOperatorType.Equal : Return c = 0
                Case BinaryOperatorType.NotEqual : Return c <> 0
                Case BinaryOperatorType.Greater : Return c > 0
                Case BinaryOperatorType.Less : Return c < 0
                Case BinaryOperatorType.GreaterOrEqual : Return c >= 0
                Case BinaryOperatorType.LessOrEqual : Return c <= 0
            End Select
            Return False
        End Function

        Public Overrides Function LegacyToString() As String
            Dim op As String
            Select Case OperatorType
                Case BinaryOperatorType.Equal : op = " = "
                Case BinaryOperatorType.NotEqual : op = " <> "
                Case BinaryOperatorType.Greater : op = " > "
                Case BinaryOperatorType.Less : op = " < "
                Case BinaryOperatorType.GreaterOrEqual : op = " >= "
                Case BinaryOperatorType.LessOrEqual : op = " <= "
                Case Else : op = " Like "
            End Select
            Return CriteriaOperator.ToString(LeftOperand) & op & CriteriaOperator.ToString(RightOperand)
        End Function
    End Class

    ''' <summary>Builds the criteria of a find-panel search.</summary>
    Public NotInheritable Class DxFtsContainsHelperAlt
        Private Sub New()
        End Sub

        ''' <summary>Each value becomes Contains over its column, or a group over all columns;
        ''' the values are joined with And (Or for the Or parser).</summary>
        Public Shared Function Create(results As DevExpress.Data.Helpers.FindSearchParserResults, condition As FilterCondition) As CriteriaOperator
            If results Is Nothing OrElse results.Fields.Count = 0 Then Return Nothing
            Dim fnType As FunctionOperatorType = If(condition = FilterCondition.StartsWith, FunctionOperatorType.StartsWith, FunctionOperatorType.Contains)
            Dim parts As New List(Of CriteriaOperator)
            For Each f As DevExpress.Data.Helpers.FindSearchField In results.Fields
                If f.FieldName <> "" Then
                    parts.Add(New FunctionOperator(fnType, New OperandProperty(f.FieldName), New OperandValue(f.Value)))
                Else
                    Dim cols As New List(Of CriteriaOperator)
                    If results.ColumnNames.Count = 0 Then
                        cols.Add(New FunctionOperator(fnType, New OperandProperty("*"), New OperandValue(f.Value)))
                    Else
                        For Each c As String In results.ColumnNames
                            cols.Add(New FunctionOperator(fnType, New OperandProperty(c), New OperandValue(f.Value)))
                        Next
                    End If
                    parts.Add(New GroupOperator(GroupOperatorType.Or, cols.ToArray()))
                End If
            Next
            If parts.Count = 1 Then Return parts(0)
            Return New GroupOperator(If(results.ParserKind = FindPanelParserKind.Or, GroupOperatorType.Or, GroupOperatorType.And), parts.ToArray())
        End Function
    End Class

End Namespace
