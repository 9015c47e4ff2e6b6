' Stand-in for DevExpress: the types of DevExpress.XtraScheduler.UI that the program uses.
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler.UI

    ''' <summary>What an appointment form binds to: it reads and writes the edited appointment itself, so Start, End and Subject go back to it.</summary>
    Partial Public Class AppointmentFormController
        Implements INotifyPropertyChanged

        Private ReadOnly cita As Appointment
        Private _readOnly As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Sub New(control As SchedulerControl, apt As Appointment)
            cita = apt
            IsNewAppointment = apt.Id Is Nothing OrElse Convert.ToString(apt.Id) = "0"
        End Sub

        Public ReadOnly Property IsNewAppointment As Boolean
        Public ReadOnly Property IsAppointmentChanged As Boolean = True
        Public ReadOnly Property ShouldShowRecurrenceButton As Boolean
        Public ReadOnly Property IsDateTimeEditable As Boolean = True

        Public ReadOnly Property EditedAppointmentCopy As Appointment
            Get
                Return cita
            End Get
        End Property

        Public ReadOnly Property AppointmentType As AppointmentType
            Get
                Return cita.Type
            End Get
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(cita.Subject), "Cita", cita.Subject)
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("ReadOnly"))
            End Set
        End Property

        Public Property Subject As String
            Get
                Return cita.Subject
            End Get
            Set(value As String)
                cita.Subject = value
            End Set
        End Property

        Public Property Location As String
            Get
                Return cita.Location
            End Get
            Set(value As String)
                cita.Location = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return cita.Description
            End Get
            Set(value As String)
                cita.Description = value
            End Set
        End Property

        Public Property DisplayStartDate As DateTime
            Get
                Return cita.Start
            End Get
            Set(value As DateTime)
                Dim duracion As TimeSpan = cita.End - cita.Start
                cita.Start = value
                cita.End = value + duracion
            End Set
        End Property

        ' An all-day appointment ends at the start of the next day; the form shows the last day.
        Public Property DisplayEndDate As DateTime
            Get
                Return If(cita.AllDay, cita.End.AddDays(-1), cita.End)
            End Get
            Set(value As DateTime)
                cita.End = If(cita.AllDay, value.AddDays(1), value)
            End Set
        End Property

        ''' <summary>
        ''' Always True here; DevExpress checks the edited times against other appointments.
        ''' </summary>
        Public Function IsConflictResolved() As Boolean
            Return True
        End Function

        ''' <summary>
        ''' Always False here; DevExpress reports whether a recurring series has changed or deleted
        ''' occurrences.
        ''' </summary>
        Public Function AreExceptionsPresent() As Boolean
            Return False
        End Function

        Public Function PrepareToRecurrenceEdit() As Appointment
            Return cita
        End Function

        ''' <summary>
        ''' Empty, as is RemoveRecurrence: the pattern is neither applied to nor removed from the
        ''' appointment, unlike DevExpress.
        ''' </summary>
        Public Sub ApplyRecurrence(patternCopy As Appointment)
        End Sub

        Public Sub RemoveRecurrence()
        End Sub
    End Class

    Partial Public Class AppointmentModificationControllerBase
        Public Shared Function ValidateInterval(startDate As DateTime, startTime As TimeSpan, endDate As DateTime, endTime As TimeSpan) As Boolean
            Return startDate + startTime <= endDate + endTime
        End Function
    End Class

    Partial Public Class AppointmentRecurrenceForm
        Inherits XtraEditors.XtraForm

        ''' <summary>
        ''' The arguments are ignored and no editors are added, unlike the DevExpress recurrence
        ''' dialog.
        ''' </summary>
        Public Sub New(pattern As Appointment, firstDayOfWeek As FirstDayOfWeek, controller As AppointmentFormController)
        End Sub

        Public Property ShowExceptionsRemoveMsgBox As Boolean

        Public Sub SetMenuManager(menuManager As Utils.Menu.IDXMenuManager)
        End Sub
    End Class

End Namespace
