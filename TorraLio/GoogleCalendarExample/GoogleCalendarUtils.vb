Imports Google.Apis.Calendar.v3.Data

Namespace GoogleCalendarExample
    ''' <summary>
    ''' Conversiones entre las fechas del programador de citas y las del calendario de Google.
    ''' </summary>
    Public NotInheritable Class GoogleCalendarUtils
        Private Sub New()
        End Sub

        ''' <summary>
        ''' La fecha y hora de una cita como la escribe el calendario de Google (RFC 3339 con la diferencia horaria local).
        ''' </summary>
        Public Shared Function ConvertEventDateTime(ByVal dFecha As Date) As EventDateTime
            Return New EventDateTime() With {.DateTime = dFecha}
        End Function
    End Class
End Namespace
