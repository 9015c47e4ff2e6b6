' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.Printing that the program uses (print styles are stored only).
Namespace DevExpress.XtraScheduler.Printing

    ''' <summary>
    ''' Carries no page or layout settings here, unlike DevExpress's print styles.
    ''' </summary>
    Public Class SchedulerPrintStyle
    End Class

    Public Class ResourceOptions
        Public Property GroupType As SchedulerGroupType
    End Class

    Partial Public Class CalendarDetailsPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Partial Public Class DailyPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Partial Public Class MemoPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Partial Public Class MonthlyPrintStyle
        Inherits SchedulerPrintStyle

        Public ReadOnly Property ResourceOptions As New ResourceOptions
    End Class

    Public Enum SchedulerPrintStyleKind
        Weekly
    End Enum

    Partial Public Class TriFoldPrintStyle
        Inherits SchedulerPrintStyle
    End Class

    Partial Public Class WeeklyPrintStyle
        Inherits SchedulerPrintStyle
    End Class

End Namespace
