' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.Drawing that the program uses.
Namespace DevExpress.XtraScheduler.Drawing

    Partial Public Class AppointmentImageInfo
        Public Property Image As Image
    End Class

    ''' <summary>What the list shows of one appointment: the colours the handlers choose.</summary>
    Public Class AppointmentViewInfo
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub

        Public ReadOnly Property Appointment As Appointment
        Public ReadOnly Property Appearance As New Utils.AppearanceObject
    End Class

End Namespace
