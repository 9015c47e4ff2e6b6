' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.Localization that the program uses.
Namespace DevExpress.XtraScheduler.Localization

    Partial Public Class SchedulerLocalizer
        ''' <summary>
        ''' Fixed Spanish texts; DevExpress gives the current localizer's text.
        ''' </summary>
        Public Shared Function GetString(id As SchedulerStringId) As String
            Select Case id
                Case SchedulerStringId.Msg_InvalidEndDate : Return "La fecha de fin debe ser posterior a la de inicio."
                Case SchedulerStringId.Msg_Conflict : Return "La cita coincide con otra."
                Case Else : Return "El aviso debe ser anterior al inicio."
            End Select
        End Function
    End Class

    Public Enum SchedulerStringId
        Msg_InvalidEndDate
        Msg_Conflict
        Msg_InvalidReminderTimeBeforeStart
    End Enum

End Namespace
