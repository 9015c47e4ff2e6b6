Imports DevExpress.Data.Filtering

' Cambia el filtro de una rejilla para que busque sin distinguir acentos: en cada comparación de
' texto (Contains, StartsWith, EndsWith, Like, =) los dos lados pasan por RemoveDiacritics.
' clsBuscarGridSearchControl lo aplica en el evento SubstituteFilter de la vista.
Public Class GridFilterSubstitutor

    ''' <summary>
    ''' Rebuilds the filter tree recursively, so the caller's criteria object is left unmodified.
    ''' Operators of any kind not handled below are returned as the same instance.
    ''' </summary>
    Public Shared Function Substitute(ByVal objFiltro As CriteriaOperator) As CriteriaOperator

        Dim objGrupo As GroupOperator = TryCast(objFiltro, GroupOperator)
        Dim objFuncion As FunctionOperator = TryCast(objFiltro, FunctionOperator)
        Dim objBinario As BinaryOperator = TryCast(objFiltro, BinaryOperator)

        If objGrupo IsNot Nothing Then
            ' The new group keeps the And or Or type, and each child passes back through
            ' Substitute.
            Dim objNuevo As New GroupOperator With {.OperatorType = objGrupo.OperatorType}
            For Each objOperando As CriteriaOperator In objGrupo.Operands
                objNuevo.Operands.Add(Substitute(objOperando))
            Next
            Return objNuevo
        End If

        If objFuncion IsNot Nothing Then
            Select Case objFuncion.OperatorType
                Case FunctionOperatorType.Contains, FunctionOperatorType.StartsWith, FunctionOperatorType.EndsWith
                    Dim objNueva As New FunctionOperator With {.OperatorType = objFuncion.OperatorType}
                    For Each objOperando As CriteriaOperator In objFuncion.Operands
                        objNueva.Operands.Add(SinAcentos(objOperando))
                    Next
                    Return objNueva
            End Select
            ' Other function types, such as IsNullOrEmpty, come back unchanged, and their operands
            ' are not visited.
            Return objFiltro
        End If

        If objBinario IsNot Nothing AndAlso (objBinario.OperatorType = BinaryOperatorType.Like OrElse objBinario.OperatorType = BinaryOperatorType.Equal) Then
            ' An equality against a non-text value, such as [Id] = 5, is left as it is.
            If TypeOf objBinario.RightOperand Is OperandValue AndAlso TypeOf CType(objBinario.RightOperand, OperandValue).Value Is String Then
                ' Both sides are converted, so [Nombre] = 'José' becomes
                ' RemoveDiacritics([Nombre]) = 'Jose'.
                Return New BinaryOperator(SinAcentos(objBinario.LeftOperand), SinAcentos(objBinario.RightOperand), objBinario.OperatorType)
            End If
        End If

        Return objFiltro

    End Function

    ''' <summary>
    ''' A text constant loses its accents straight away. A column reference is wrapped in a
    ''' RemoveDiacritics call, which is evaluated for each row. Any other operand is returned
    ''' untouched.
    ''' </summary>
    Private Shared Function SinAcentos(ByVal objOperando As CriteriaOperator) As CriteriaOperator
        Dim objValor As OperandValue = TryCast(objOperando, OperandValue)
        If objValor IsNot Nothing AndAlso TypeOf objValor.Value Is String Then
            Return New OperandValue(RemoveDiacriticsFunction.QuitarAcentos(CStr(objValor.Value)))
        End If
        If TypeOf objOperando Is OperandProperty Then
            Return New FunctionOperator(RemoveDiacriticsFunction.sNombreFuncion, objOperando)
        End If
        Return objOperando
    End Function

End Class
