' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.iCalendar that the program uses.
Imports DevExpress.XtraScheduler.iCalendar.Components

Namespace DevExpress.XtraScheduler.iCalendar

    Partial Public Class iCalendarEntryParser
        ' Reads the RRULE and EXDATE lines of an event.
        Public Function ParseString(texto As String) As iCalendarComponent
            Dim entrada As New iCalendarComponent
            ' Folded continuation lines are not rejoined here, as DevExpress's parser does, so a
            ' folded rule is cut at the fold.
            For Each linea In texto.Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries)
                Dim dosPuntos As Integer = linea.IndexOf(":"c)
                If dosPuntos < 0 Then Continue For
                Dim nombre As String = linea.Substring(0, dosPuntos).Split(";"c)(0).Trim().ToUpperInvariant()
                Dim valor As String = linea.Substring(dosPuntos + 1)
                If nombre = "RRULE" Then entrada.Propiedades(nombre) = VRecurrenceRule.Leer(valor)
                If nombre = "EXDATE" Then entrada.Propiedades(nombre) = New ExceptionDateTimesProperty(valor)
            Next
            Return entrada
        End Function
    End Class

    Partial Public Class iCalendarHelper
        Public Shared Sub ApplyRecurrenceInfo(info As RecurrenceInfo, start As DateTime, rule As VRecurrenceRule)
            info.Start = start
            info.Type = rule.Frequency
            info.Periodicity = rule.Interval
            info.OccurrenceCount = rule.Count
            info.End = rule.Until
        End Sub
    End Class

End Namespace
