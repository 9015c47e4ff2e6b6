Imports System.Globalization
Imports System.Text
Imports DevExpress.Data.Filtering

' Función de los filtros RemoveDiacritics(texto): el texto sin tildes ni diéresis, para buscar sin
' distinguir acentos. Program la registra con CriteriaOperator.RegisterCustomFunction y la usa
' GridFilterSubstitutor en los buscadores de las rejillas.
Public Class RemoveDiacriticsFunction
    Implements ICustomFunctionOperator

    Public Const sNombreFuncion As String = "RemoveDiacritics"

    Public ReadOnly Property Name As String Implements ICustomFunctionOperator.Name
        Get
            Return sNombreFuncion
        End Get
    End Property

    Public Function Evaluate(ParamArray operands() As Object) As Object Implements ICustomFunctionOperator.Evaluate
        If operands Is Nothing OrElse operands.Length = 0 OrElse operands(0) Is Nothing OrElse IsDBNull(operands(0)) Then Return Nothing
        Return QuitarAcentos(operands(0).ToString())
    End Function

    Public Function ResultType(ParamArray operands() As Type) As Type Implements ICustomFunctionOperator.ResultType
        Return GetType(String)
    End Function

    ''' <summary>Quita las marcas de acento (á→a, ü→u); la ñ se queda como está.</summary>
    Public Shared Function QuitarAcentos(ByVal sTexto As String) As String
        Dim sbTexto As New StringBuilder(sTexto.Length)
        For Each c As Char In sTexto
            If c = "ñ"c OrElse c = "Ñ"c Then
                sbTexto.Append(c)
            Else
                For Each d As Char In c.ToString().Normalize(NormalizationForm.FormD)
                    If CharUnicodeInfo.GetUnicodeCategory(d) <> UnicodeCategory.NonSpacingMark Then sbTexto.Append(d)
                Next
            End If
        Next
        Return sbTexto.ToString().Normalize(NormalizationForm.FormC)
    End Function

End Class
