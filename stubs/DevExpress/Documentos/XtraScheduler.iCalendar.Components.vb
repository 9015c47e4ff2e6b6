' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.iCalendar.Components that the program uses (RRULE and EXDATE of one event).
Imports DevExpress.XtraScheduler.iCalendar.Native

Namespace DevExpress.XtraScheduler.iCalendar.Components

    ''' <summary>The properties of one parsed iCalendar entry, by name.</summary>
    Public Class iCalendarComponent
        Friend ReadOnly Propiedades As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Function GetProperty(name As String) As Object
            Dim valor As Object = Nothing
            Propiedades.TryGetValue(name, valor)
            Return valor
        End Function

        Public Function GetPropertyValue(Of T)(name As String) As T
            Return CType(GetProperty(name), T)
        End Function
    End Class

    ''' <summary>An RRULE: FREQ, INTERVAL, COUNT and UNTIL.</summary>
    Partial Public Class VRecurrenceRule
        Implements IWritable

        Public Property Frequency As RecurrenceType
        Public Property Interval As Integer = 1
        Public Property Count As Integer
        Public Property Until As DateTime = DateTime.MaxValue

        Friend Shared Function Leer(texto As String) As VRecurrenceRule
            Dim regla As New VRecurrenceRule
            For Each parte In texto.Split(";"c)
                Dim par = parte.Split("="c)
                If par.Length <> 2 Then Continue For
                ' Other parts of the rule, such as BYDAY or BYMONTHDAY, are skipped here, while
                ' DevExpress's parser reads them.
                Select Case par(0).Trim().ToUpperInvariant()
                    Case "FREQ" : regla.Frequency = CType([Enum].Parse(GetType(RecurrenceType), par(1).Trim(), True), RecurrenceType)
                    Case "INTERVAL" : regla.Interval = CInt(par(1))
                    Case "COUNT" : regla.Count = CInt(par(1))
                    Case "UNTIL" : regla.Until = ExceptionDateTimesProperty.LeerFecha(par(1))
                End Select
            Next
            Return regla
        End Function

        Public Sub WriteToStream(writer As iCalendarWriter) Implements IWritable.WriteToStream
            ' Writes only these four parts; a DevExpress rule also writes BYDAY and similar parts.
            Dim texto As String = "FREQ=" & Frequency.ToString().ToUpperInvariant() & ";INTERVAL=" & Interval
            If Count > 0 Then texto &= ";COUNT=" & Count
            If Until <> DateTime.MaxValue Then texto &= ";UNTIL=" & Until.ToUniversalTime().ToString("yyyyMMdd\THHmmss\Z")
            writer.Writer.Write(texto)
        End Sub
    End Class

    ''' <summary>An EXDATE list.</summary>
    Partial Public Class ExceptionDateTimesProperty
        Private ReadOnly utc As Boolean

        Friend Sub New(texto As String)
            Values = texto.Split(","c).Select(Function(f) LeerFecha(f)).ToList()
            utc = texto.Trim().EndsWith("Z")
        End Sub

        Public ReadOnly Property Values As List(Of DateTime)

        Public Sub ApplyTimeZone()
            If utc Then
                For i As Integer = 0 To Values.Count - 1
                    Values(i) = Values(i).ToLocalTime()
                Next
            End If
        End Sub

        Friend Shared Function LeerFecha(texto As String) As DateTime
            texto = texto.Trim().TrimEnd("Z"c)
            Return DateTime.ParseExact(texto, {"yyyyMMdd\THHmmss", "yyyyMMdd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
        End Function
    End Class

End Namespace
