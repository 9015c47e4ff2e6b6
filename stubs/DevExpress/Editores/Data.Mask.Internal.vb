' Stand-in for DevExpress: the types of DevExpress.Data.Mask.Internal that the program uses.
Namespace DevExpress.Data.Mask.Internal

    ''' <summary>Mask settings as name/value pairs ("mask", "MaskManagerType"...).</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub [Set](name As String, value As Object)
            _values(name) = value
        End Sub

        Public Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function
    End Class

    ''' <summary>The typed form the designers cast to.</summary>
    Public Class MaskSettings(Of T)
        Inherits MaskSettings
    End Class

End Namespace
