' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.iCalendar.Native that the program uses.
Imports DevExpress.XtraScheduler.iCalendar.Components

Namespace DevExpress.XtraScheduler.iCalendar.Native

    Public Interface IWritable
        Sub WriteToStream(writer As iCalendarWriter)
    End Interface

    Partial Public Class iCalendarWriter
        Public Sub New(writer As IO.TextWriter)
            Me.Writer = writer
        End Sub

        Public ReadOnly Property Writer As IO.TextWriter
    End Class

    Partial Public Class VRecurrenceConverter
        ''' <summary>
        ''' The type is ignored; DevExpress returns a converter made for that recurrence type.
        ''' </summary>
        Public Shared Function CreateInstance(type As RecurrenceType) As VRecurrenceConverter
            Return New VRecurrenceConverter
        End Function

        Public Function FromRecurrenceInfo(info As RecurrenceInfo, pattern As Appointment) As IWritable
            Return New VRecurrenceRule With {.Frequency = info.Type, .Interval = info.Periodicity, .Count = info.OccurrenceCount, .Until = info.End}
        End Function
    End Class

End Namespace
