' Sends DevExpress Scheduler appointments to a Google Calendar through the Calendar v3 API, and
' edits or deletes them there. The Export overloads and Exportar pass each appointment to
' ExportAppointment. It inserts plain events, creates one recurring master event per pattern
' through EnsurePatternId, and updates single Google instances for changed or deleted occurrences.
' The Google event id is kept in the appointment's "eventId" custom field, and the update and
' delete paths look it up there later. Exportar, Editar and Eliminar catch every exception and
' show a message, while Export, Update and Delete let exceptions reach the caller.
Option Explicit On
Imports System
Imports System.IO
Imports System.Text
Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.iCalendar.Native
Imports DevExpress.XtraScheduler.iCalendar.Internal
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Auth.OAuth2.Flows
Imports Google.Apis.Auth.OAuth2.Responses
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services
Imports System.Threading


Namespace GoogleCalendarExample
    Public Class CalendarExporter

        ''' <summary>
        ''' ListBox that addattachment adds a progress line to and scrolls to its last item; it is
        ''' only touched after the attachment update request has already run.
        ''' </summary>
        Public lstInfoProcesosExporter As DevExpress.XtraEditors.ListBoxControl
        Public Shared ApplicationName As String = "Google Console ApplicationName"
        Public Shared ClientId As String = "Google Console ClientId"
        Public Shared ClientSecret As String = "Google Console ClientSecret"
        Public Shared RedirectURL As String = "Google Console RedirectURL"
        ''' <summary>
        ''' Built once when the type is initialized, from the ClientId and ClientSecret values
        ''' declared above it. A later change to those shared fields is seen by GetUserCredential,
        ''' which builds its own ClientSecrets on each call, but not by GoogleAuthorizationCodeFlow.
        ''' </summary>
        Public Shared GoogleClientSecrets As New ClientSecrets() With {.ClientId = ClientId, .ClientSecret = ClientSecret}
        ''' <summary>
        ''' Both the read/write and the read-only calendar scopes are requested by the credential
        ''' and the code-flow helpers.
        ''' </summary>
        Public Shared Scopes As String() = {CalendarService.Scope.Calendar, CalendarService.Scope.CalendarReadonly}


        ''' <summary>
        ''' The service and calendar entry stored here are used by ExportAppointment,
        ''' EnsurePatternId and addattachment; the shared helpers further down build their own
        ''' CalendarService instead.
        ''' </summary>
        Public Sub New(ByVal calendarService As CalendarService, ByVal calendarEntry As CalendarListEntry)
            MyBase.New()
            Me.CalendarService = calendarService
            Me.CalendarEntry = calendarEntry
        End Sub

        Private privateCalendarService As CalendarService
        Private Property CalendarService() As CalendarService
            Get
                Return privateCalendarService
            End Get
            Set(ByVal value As CalendarService)
                privateCalendarService = value
            End Set
        End Property
        Private privateCalendarEntry As CalendarListEntry
        Private Property CalendarEntry() As CalendarListEntry
            Get
                Return privateCalendarEntry
            End Get
            Set(ByVal value As CalendarListEntry)
                privateCalendarEntry = value
            End Set
        End Property

        ''' <summary>
        ''' Exports the collection in enumeration order, one API round trip or more per appointment;
        ''' an exception on one appointment stops the loop, and the ones before it stay exported.
        ''' </summary>
        Public Overloads Sub [Export](ByVal appointments As AppointmentBaseCollection, ByVal nColor As Integer, ByVal sIdEvento As String)

            For Each apt As Appointment In appointments
                ExportAppointment(apt, nColor)
            Next apt


        End Sub


        ''' <summary>
        ''' Any exception, whether from the network, the API or the data, ends in the same
        ''' connection-problem message through objMsgBoxVoz, and nothing is rethrown.
        ''' </summary>
        Public Sub Exportar(ByVal apt As Appointment, ByVal nColor As Integer)
            Try

                ExportAppointment(apt, nColor)
            Catch ex As Exception
                objMsgBoxVoz.Show("Se han detectado problemas con su conexión a Internet. Revise que tenga conexión a Internet.", False, False, False, "", "")
            End Try
        End Sub

        ''' <summary>
        ''' Same catch-all pattern as Exportar, around UpdateAppointment, which turns API errors
        ''' into exceptions.
        ''' </summary>
        Public Sub Editar(ByVal apt As Appointment, ByVal nColor As Integer, ByVal sIdEvento As String)
            Try

                UpdateAppointment(apt, nColor, sIdEvento)
            Catch ex As Exception
                objMsgBoxVoz.Show("Se han detectado problemas con su conexión a Internet. Revise que tenga conexión a Internet.", False, False, False, "", "")
            End Try
        End Sub

        ''' <summary>
        ''' Same catch-all pattern around DeleteAppointment; a failed delete is reported only by the
        ''' message.
        ''' </summary>
        Public Sub Eliminar(ByVal apt As Appointment, ByVal sIdEvento As String)
            Try

                DeleteAppointment(apt, sIdEvento)
            Catch ex As Exception
                objMsgBoxVoz.Show("Se han detectado problemas con su conexión a Internet. Revise que tenga conexión a Internet.", False, False, False, "", "")
            End Try
        End Sub


        Public Overloads Sub [Export](ByVal appointments As IList(Of Appointment), ByVal nColor As Integer, ByVal sIdEvento As String)
            For Each apt As Appointment In appointments
                ExportAppointment(apt, nColor)
            Next apt
        End Sub

        ''' <summary>
        ''' Each appointment is updated separately, and the same sIdEvento fallback is passed for
        ''' all of them.
        ''' </summary>
        Public Sub Update(ByVal appointments As IList(Of Appointment), ByVal nColor As Integer, ByVal sIdEvento As String)
            For Each apt As Appointment In appointments
                UpdateAppointment(apt, nColor, sIdEvento)
            Next apt
        End Sub

        Public Sub Delete(ByVal appointments As IList(Of Appointment), ByVal sIdEvento As String)
            For Each apt As Appointment In appointments
                DeleteAppointment(apt, sIdEvento)
            Next apt
        End Sub

        ''' <summary>
        ''' Chooses the export route by scheduler appointment type: patterns become recurring master
        ''' events, occurrences are mapped to Google instances of that master, and every other type
        ''' is inserted as a new stand-alone event.
        ''' </summary>
        Private Sub ExportAppointment(ByVal apt As Appointment, ByVal nColor As Integer)
            Select Case apt.Type
                Case AppointmentType.Pattern
                    EnsurePatternId(apt, nColor)
                    Exit Sub
                Case AppointmentType.Occurrence, AppointmentType.ChangedOccurrence, AppointmentType.DeletedOccurrence
                    ' A Google instance exists only under a recurring event, so the master is
                    ' created (or its cached id reused) before any occurrence is handled.
                    Dim sId As String = EnsurePatternId(apt.RecurrencePattern, nColor)
                    Debug.Assert(Not String.IsNullOrEmpty(sId))
                    If apt.Type = AppointmentType.Occurrence Then
                        ' Occurrences have a recurrence with a specified eventId are already in the Google Calendar (see EnsurePatternId).
                        Exit Sub
                    End If
                    ' Asks Google for the instances of the master event, narrowed by OriginalStart
                    ' to the one whose original start matches this occurrence.
                    Dim request As EventsResource.InstancesRequest = CalendarService.Events.Instances(CalendarEntry.Id, sId)
                    Dim calc As OccurrenceCalculator = OccurrenceCalculator.CreateInstance(apt.RecurrencePattern.RecurrenceInfo)
                    ' The occurrence's original start is rebuilt from its RecurrenceIndex. For
                    ' example, with a daily pattern starting Monday 9:00, index 2 gives Wednesday
                    ' 9:00, and that time becomes the OriginalStart filter.
                    request.OriginalStart = GoogleCalendarUtils.ConvertEventDateTime(calc.CalcOccurrenceStartTime(apt.RecurrenceIndex)).DateTimeRaw
                    Dim eventInstances As Events = request.Execute()
                    Debug.Assert(eventInstances.Items.Count = 1)
                    Dim instance As [Event] = eventInstances.Items(0)
                    If apt.Type = AppointmentType.ChangedOccurrence Then
                        AssignProperties(apt, instance, nColor)
                    ElseIf apt.Type = AppointmentType.DeletedOccurrence Then
                        ' Setting the status to cancelled on a single instance removes just that
                        ' occurrence from the Google series and keeps the rest of the recurrence.
                        instance.Status = "cancelled"
                    End If
                    ' Update sends the whole instance back. The returned id is the instance's own
                    ' id, so the changed or deleted occurrence is linked to that instance and not
                    ' to the master.
                    Dim updatedEvent As [Event] = CalendarService.Events.Update(instance, CalendarEntry.Id, instance.Id).Execute()
                    apt.CustomFields("eventId") = updatedEvent.Id
                    Log.WriteLine(String.Format("Exported {0} occurrance: {1}, id={2}", If(apt.Type = AppointmentType.ChangedOccurrence, "changed", "deleted"), apt.Subject, updatedEvent.Id))
                    Exit Sub
            End Select
            ' Reached for every type not handled in the Select Case; the new event gets the
            ' appointment's fields and no recurrence.
            Dim eventNew As [Event] = CreateEvent(apt.Type)
            AssignProperties(apt, eventNew, nColor)
            Dim exportedEvent As [Event] = CalendarService.Events.Insert(eventNew, calendarEntry1.Id).Execute()
            ' Storing the id lets UpdateAppointment and DeleteAppointment find this event later
            ' without sIdEvento.
            apt.CustomFields("eventId") = exportedEvent.Id
            strIdNuevoEvento = exportedEvent.Id
            ' Lets the form repaint between blocking API calls.
            Application.DoEvents()
            ' When the Google Drive option is on, every id in objGoogleDrive.FileListID is
            ' attached to the new event in list order. Each call re-reads the event, so the
            ' attachments added earlier in the loop are kept.
            If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                Dim i As Integer
                Dim cId As String
                For i = 0 To (objGoogleDrive.FileListID.Count - 1)
                    cId = objGoogleDrive.FileListID.Item(i)
                    addattachment(strIdNuevoEvento, cId, CalendarEntry.Id, eventNew)
                Next
            End If

        End Sub
        ''' <summary>
        ''' Reads the current event and the Drive file's metadata, then adds an attachment entry
        ''' with the file's MIME type and name and sends the event back. Every exception is
        ''' swallowed, so a failed file leaves the event without that attachment and shows no
        ''' message.
        ''' </summary>
        Private Sub addattachment(ByVal eveID As String, ByVal fileID As String, ByVal Calid As String, instance As [Event])
            Try
                Dim ev = CalendarService.Events.Get(Calid, eveID).Execute()
                Dim service = objGoogleDrive.service
                Dim file = service.Files.Get(fileID).Execute()

                ' Existing attachments come from the freshly fetched event, not from instance. The
                ' list is Nothing when the event has none yet, which the next check handles.
                Dim attachmentList = DirectCast(ev.Attachments, List(Of EventAttachment))

                If attachmentList Is Nothing Then
                    attachmentList = New List(Of EventAttachment)
                End If

                ' The link is built from the Drive file id alone; title and MIME type come from
                ' the Files.Get response.
                attachmentList.Add(New EventAttachment() With {
                    .FileUrl = "https://" & "drive.google.com/file/d/" & fileID,
                    .MimeType = file.MimeType,
                    .Title = file.Name
                })

                ' The list is put on the caller's event object, so the requests below send that
                ' object's summary, times and other fields together with the attachments.
                instance.Attachments = attachmentList

                Dim r = CalendarService.Events.Patch(instance, Calid, eveID)
                r.SupportsAttachments = True

                Dim ae = CalendarService.Events.Patch(instance, Calid, eveID).Execute()

                ' The Calendar API keeps the attachments field only when supportsAttachments is
                ' set, which this update request does; it replaces the stored event with the
                ' contents of instance.
                Dim updateRequest = CalendarService.Events.Update(instance, Calid, eveID)
                updateRequest.SupportsAttachments = True
                Dim updatedEvent = updateRequest.Execute()
                lstInfoProcesosExporter.Items.Add("Adjuntando el Archivo " & file.Name & " en el Google Calendario...")
                lstInfoProcesosExporter.SelectedIndex = lstInfoProcesosExporter.Items.Count - 1
                Application.DoEvents()

            Catch oEx As Exception

            End Try
        End Sub
        ''' <summary>
        ''' Creates a pattern event before exporting the occurrence event. If the pattern was exported before, the existing pattern event's Id is returned.
        ''' </summary>
        Private Function EnsurePatternId(ByVal pattern As Appointment, ByVal nColor As Integer) As String
            ' A pattern that already has an eventId returns it without any API call. So handling
            ' many occurrences of one series creates the Google master event only once.
            Dim sId As String = TryCast(pattern.CustomFields("eventId"), String)
            If Not String.IsNullOrEmpty(sId) Then
                Return sId
            End If
            ' The converter is chosen by recurrence type and turns the scheduler's RecurrenceInfo
            ' into an iCalendar recurrence value.
            Dim converter As VRecurrenceConverter = VRecurrenceConverter.CreateInstance(pattern.RecurrenceInfo.Type)
            Dim value As IWritable = converter.FromRecurrenceInfo(pattern.RecurrenceInfo, pattern)
            Dim iCalendarRecurrence As String = String.Empty
            ' Disposing the StreamWriter flushes its buffer and closes the MemoryStream. ToArray
            ' still returns the bytes of a closed MemoryStream, so reading them after the inner
            ' Using is safe.
            Using stream As New MemoryStream()
                Using streamWriter As New StreamWriter(stream)
                    Dim writer As New iCalendarWriter(streamWriter)
                    value.WriteToStream(writer)
                End Using
                stream.Flush()
                iCalendarRecurrence = Encoding.ASCII.GetString(stream.ToArray())
            End Using
            Dim eventNew As [Event] = CreateEvent(pattern.Type)
            AssignProperties(pattern, eventNew, nColor)
            ' Google's Recurrence field takes RFC 5545 property lines, so the serialized text is
            ' given the RRULE: prefix, and it is the event's only recurrence line.
            eventNew.Recurrence = New String() {"RRULE:" & iCalendarRecurrence}
            Dim ev As [Event] = CalendarService.Events.Insert(eventNew, CalendarEntry.Id).Execute()
            ' Caching the id on the pattern is what makes the early return above work for later
            ' occurrences.
            pattern.CustomFields("eventId") = ev.Id
            Return ev.Id
        End Function

        ''' <summary>
        ''' Copies the text fields and start/end times from the appointment onto the Google event,
        ''' converting times through GoogleCalendarUtils.
        ''' </summary>
        Private Sub AssignProperties(ByVal apt As Appointment, ByVal instance As [Event], ByVal nColor As Integer)
            instance.Summary = apt.Subject
            instance.Description = apt.Description
            instance.Location = apt.Location
            ' Only a positive nColor is written, so nColor 5 gives ColorId "5", while 0 or a
            ' negative value leaves ColorId as it was (a new event keeps the calendar's default
            ' color).
            If nColor > 0 Then
                instance.ColorId = CStr(nColor)
            End If
            instance.Start = GoogleCalendarUtils.ConvertEventDateTime(apt.Start)
            instance.End = GoogleCalendarUtils.ConvertEventDateTime(apt.End)
        End Sub

        ''' <summary>
        ''' Returns an empty Event whatever the type; all of its content is filled in later by
        ''' AssignProperties or EnsurePatternId.
        ''' </summary>
        Private Function CreateEvent(ByVal type As AppointmentType) As [Event]
            Dim instance As New [Event]()
            Return instance
        End Function


        ''' <summary>
        ''' Runs the interactive OAuth authorization and blocks on the task with Result, keying the
        ''' stored token by the Windows user name. On any failure it returns Nothing and puts the
        ''' full exception text in error.
        ''' </summary>
        Public Shared Function GetUserCredential(ByRef [error] As String) As UserCredential
            Dim UserCredential1 As UserCredential = Nothing
            [error] = String.Empty
            Try
                UserCredential1 = GoogleWebAuthorizationBroker.AuthorizeAsync(New ClientSecrets() With {
               .ClientId = ClientId,
               .ClientSecret = ClientSecret
            },
            Scopes,
            Environment.UserName,
            CancellationToken.None,
            Nothing,
            Nothing).Result
            Catch ex As Exception
                UserCredential1 = Nothing
                [error] = "Failed to UserCredential Initialization: " & ex.ToString()
            End Try
            Return UserCredential1
        End Function

        ''' <summary>
        ''' Builds an authorization code flow from the shared GoogleClientSecrets and Scopes. No
        ''' network call happens here, so error is only set if construction throws.
        ''' </summary>
        Public Shared Function GoogleAuthorizationCodeFlow(ByRef [error] As String) _
            As IAuthorizationCodeFlow
            Dim IAuthorizationCodeFlow1 As IAuthorizationCodeFlow = Nothing
            [error] = String.Empty
            Try
                IAuthorizationCodeFlow1 = (New GoogleAuthorizationCodeFlow(New GoogleAuthorizationCodeFlow.Initializer With {
                        .ClientSecrets = GoogleClientSecrets,
                        .Scopes = Scopes}))
            Catch ex As Exception
                IAuthorizationCodeFlow1 = Nothing
                [error] = "Failed to AuthorizationCodeFlow Initialization: " & ex.ToString()
            End Try
            Return IAuthorizationCodeFlow1
        End Function

        ''' <summary>
        ''' Wraps an existing refresh token in a TokenResponse for the user key "user", then
        ''' refreshes it synchronously so the credential holds a current access token. Any exception
        ''' gives Nothing and an error message.
        ''' </summary>
        Public Shared Function GetGoogleUserCredentialByRefreshToken([refreshToken] As String, ByRef [error] As String) _
           As UserCredential
            Dim responseToken As TokenResponse = Nothing
            Dim UserCredential1 As UserCredential = Nothing
            [error] = String.Empty
            Dim credentialError As String
            Try
                Dim authorizationCodeFlow As IAuthorizationCodeFlow = GoogleAuthorizationCodeFlow(credentialError)

                responseToken = New TokenResponse With {.RefreshToken = [refreshToken]}

                ' The credential is created only when the flow exists and its ByRef error text
                ' came back empty or whitespace.
                If authorizationCodeFlow IsNot Nothing AndAlso String.IsNullOrWhiteSpace(credentialError) _
           AndAlso responseToken IsNot Nothing Then
                    UserCredential1 = (New UserCredential(authorizationCodeFlow, "user", responseToken))
                End If

                If UserCredential1 IsNot Nothing Then
                    Dim result As Boolean = UserCredential1.RefreshTokenAsync(CancellationToken.None).Result
                End If
                If UserCredential1.Token IsNot Nothing Then
                    Dim token As String = UserCredential1.Token.RefreshToken
                End If
            Catch ex As Exception
                UserCredential1 = Nothing
                [error] = "UserCredential failed: " & ex.ToString()
            End Try

            Return UserCredential1
        End Function
        ''' <summary>
        ''' Creates a CalendarService from credential1, the shared ApplicationName and the base URI
        ''' in My.Settings.UrlApiGoogleCalendar. It returns Nothing when no credential is available
        ''' or construction throws.
        ''' </summary>
        Public Shared Function GetCalendarService([refreshToken] As String, ByRef [error] As String) As   _
        CalendarService
            Dim CalendarService1 As CalendarService = Nothing
            [error] = String.Empty
            Dim credentialError As String
            Try
                Dim userCredential As UserCredential = credential1

                If userCredential IsNot Nothing AndAlso String.IsNullOrWhiteSpace(credentialError) Then
                    Dim initializer As BaseClientService.Initializer = New BaseClientService.Initializer()
                    initializer.HttpClientInitializer = userCredential
                    initializer.ApplicationName = ApplicationName
                    initializer.BaseUri = My.Settings.UrlApiGoogleCalendar
                    CalendarService1 = (New CalendarService(initializer))
                End If
            Catch ex As Exception
                CalendarService1 = Nothing
                [error] = "Calendar service failed: " & ex.ToString()
            End Try
            Return CalendarService1
        End Function
        ''' <summary>
        ''' Inserts a one-off event in the calendar whose summary equals summary, and gives the
        ''' event that same title. It returns the new event id, or an empty string when no calendar
        ''' matches or any step fails.
        ''' </summary>
        Public Shared Function AddCalenderEvents(ByVal refreshToken As String, ByVal emailAddress As String, ByVal summary As String, ByVal start As Date?,
                                              ByVal [end] As Date?, ByRef [error] As String) As String
            Dim eventId As String = String.Empty
            [error] = String.Empty

            Dim errorCredential As String
            Try
                Dim calendarService As CalendarService = GetCalendarService([refreshToken], errorCredential)
                If calendarService IsNot Nothing AndAlso String.IsNullOrWhiteSpace(errorCredential) Then
                    Dim calendarList As CalendarList = calendarService.CalendarList.List().Execute()
                    Dim resultCalendar As CalendarListEntry =
                   calendarList.Items.SingleOrDefault(Function(c) c.Summary = summary)
                    If resultCalendar IsNot Nothing Then
                        ' When end is Nothing the event lasts 12 hours, so a 09:00 start ends at
                        ' 21:00; if start is also Nothing, start.Value throws and lands in the
                        ' catch.
                        Dim newEvent As New [Event]() With {
                          .Summary = summary,
                          .Start = New EventDateTime() With {
                             .DateTime = start
                          },
                          .[End] = New EventDateTime() With {
                             .DateTime = If([end], start.Value.AddHours(12))
                          },
                          .Recurrence = New List(Of String)()
                       }

                        ' The default reminders are replaced by an email and a popup, each 24 * 60
                        ' = 1440 minutes, one day before the start.
                        newEvent.Reminders = New [Event].RemindersData() With {
                           .UseDefault = False,
                           .Overrides = New EventReminder() {New EventReminder() With {
                              .Method = "email",
                              .Minutes = 24 * 60
                           },
                                                                New EventReminder() With {
                                                                   .Method = "popup",
                                                                   .Minutes = 24 * 60
                                                                }
                           }
                        }

                        Dim attendee1 As New EventAttendee() With {
                           .Email = "invitado@correo.example"
                        }
                        Dim attendee2 As New EventAttendee() With {
                           .Email = emailAddress
                        }
                        newEvent.Attendees = New EventAttendee() {attendee1, attendee2}
                        Dim insertRequest As EventsResource.InsertRequest = calendarService.Events.Insert(newEvent,
                        resultCalendar.Id)
                        ' With notifications on, Google emails the invitation to both attendees
                        ' when the insert runs.
                        insertRequest.SendNotifications = True
                        Dim execute As [Event] = insertRequest.Execute()
                        eventId = execute.Id
                    End If
                End If
            Catch oExcepcion As Exception
                eventId = String.Empty
                [error] = oExcepcion.Message
            End Try
            Return eventId
        End Function


        ' Update event in calender.
        Public Shared Function UpdateCalenderEvents(ByVal refreshToken As String, ByVal emailAddress As String, ByVal summary As String, ByVal start As Date?, ByVal [end] As Date?, ByVal eventId As String, ByRef [error] As String, ByVal apt As Appointment, ByVal nColor As Integer) As [Event]
            ' Reads the stored event by eventId and overwrites its title, location, description,
            ' times and color from apt. It sends the event back with notifications and returns the
            ' updated event, or Nothing with the exception text in error.
            Dim eventNew As [Event] = Nothing
            [error] = String.Empty
            Dim credentialError As String
            Try
                Dim calendarService As CalendarService = GetCalendarService([refreshToken], credentialError)
                If calendarService IsNot Nothing Then
                    Dim calendarList As CalendarList = calendarService.CalendarList.List().Execute()
                    Dim resultCalendar As CalendarListEntry =
                   calendarList.Items.SingleOrDefault(Function(c) c.Summary = summary)
                    If resultCalendar IsNot Nothing Then
                        Dim instance As [Event] = calendarService.Events.Get(calendarEntry1.Id, eventId).Execute()
                        If instance IsNot Nothing Then
                            instance.Summary = apt.Subject
                            instance.Location = apt.Location
                            instance.Description = apt.Description
                            ' Same color rule as AssignProperties: only a positive nColor replaces
                            ' the event's ColorId.
                            If nColor > 0 Then
                                instance.ColorId = CStr(nColor)
                            End If
                            instance.Start = New EventDateTime() With {
                           .DateTime = apt.Start
                        }

                            instance.[End] = New EventDateTime() With {
                           .DateTime = apt.End
                        }

                            ' Update sends the whole event, so for a non-recurring appointment the
                            ' empty Recurrence list stores the event with no recurrence rule.
                            If apt.Type <> AppointmentType.Pattern Then
                                instance.Recurrence = New List(Of String)()
                            End If
                        End If

                        Dim updateRequest As EventsResource.UpdateRequest = calendarService.Events.Update(instance,
                        calendarEntry1.Id, eventId)
                        updateRequest.SendNotifications = True
                        eventNew = updateRequest.Execute()
                    End If
                End If
            Catch ex As Exception
                eventNew = Nothing
                [error] = ex.ToString()
            End Try

            Return eventNew
        End Function

        ' Delete event from calender.
        Public Shared Sub DeletCalendarEvents(ByVal refreshToken As String, ByVal emailAddress As String, ByVal summary As String, ByVal eventId As String, ByRef [error] As String)
            ' Deletes eventId after checking that a calendar with the given summary exists.
            ' FirstOrDefault is used here, so duplicate summaries do not throw, unlike in the add
            ' and update helpers. Failures are reported only through error.
            Dim eventNew As String = String.Empty
            [error] = String.Empty
            Dim credentialError As String
            Try
                Dim calendarService As CalendarService = GetCalendarService([refreshToken], credentialError)
                If calendarService IsNot Nothing Then
                    Dim calendarList As CalendarList = calendarService.CalendarList.List().Execute()
                    Dim resultCalendar As CalendarListEntry =
                   calendarList.Items.FirstOrDefault(Function(c) c.Summary = summary)
                    If resultCalendar IsNot Nothing Then
                        Dim request As EventsResource.ListRequest =
                       calendarService.Events.List(calendarEntry1.Id)
                        Dim events As Events = request.Execute()
                        Dim instance As [Event] = events.Items.FirstOrDefault(Function(x) x.Id = eventId)
                        Dim deleteRequest As EventsResource.DeleteRequest =
                       calendarService.Events.Delete(resultCalendar.Id, eventId)
                        ' Google notifies the event's attendees of the cancellation.
                        deleteRequest.SendNotifications = True
                        deleteRequest.Execute()
                    End If
                End If
            Catch ex As Exception
                eventNew = String.Empty
                [error] = ex.ToString()
            End Try

        End Sub

        ''' <summary>
        ''' Finds the Google id for apt and updates the event through UpdateCalenderEvents, turning
        ''' its error text into an exception so callers see the failure. Editar shows it as a
        ''' message, while Update lets it propagate.
        ''' </summary>
        Public Sub UpdateAppointment(ByVal apt As Appointment, ByVal nColor As Integer, ByVal sIdEvento As String)
            Dim strRefreshToken As String = String.Empty
            Dim errorCredential As String

            Dim udtUserCredential As UserCredential = credential1
            If udtUserCredential IsNot Nothing AndAlso String.IsNullOrWhiteSpace(errorCredential) Then
                ' The refresh token is read only when credential1 is set; otherwise an empty token
                ' is passed on.
                strRefreshToken = udtUserCredential.Token.RefreshToken
            End If
            Dim nombre As String = calendarEntry1.Id
            nombre = CType(apt.CustomFields("eventId"), String)

            ' sIdEvento is used only when the custom field is Nothing. An empty-string field stays
            ' empty, and the check below then skips the update without raising anything.
            If IsNothing(nombre) Then
                nombre = sIdEvento
            End If
            Dim error_ As String = ""
            If Not String.IsNullOrEmpty(nombre) Then

                ' The calendar is selected by calendarEntry1.Summary, and the event's new times
                ' come from apt, not from the Date.Now values passed here.
                UpdateCalenderEvents(strRefreshToken, "", calendarEntry1.Summary, Date.Now, Date.Now.AddDays(1), nombre, error_, apt, nColor)
                If Not String.IsNullOrEmpty(error_) Then
                    Throw New Exception(error_)
                End If

            End If

        End Sub

        ''' <summary>
        ''' Finds the Google id for apt the same way as UpdateAppointment and deletes that event,
        ''' rethrowing any reported error. A missing id on both the custom field and sIdEvento means
        ''' no request is sent.
        ''' </summary>
        Public Sub DeleteAppointment(ByVal apt As Appointment, ByVal sIdEvento As String)
            Dim strRefreshToken As String = String.Empty
            Dim errorCredential As String

            Dim udtUserCredential As UserCredential = credential1
            If udtUserCredential IsNot Nothing AndAlso String.IsNullOrWhiteSpace(errorCredential) Then
                strRefreshToken = udtUserCredential.Token.RefreshToken
            End If

            Dim nombre As String = calendarEntry1.Id
            nombre = CType(apt.CustomFields("eventId"), String)

            If IsNothing(nombre) Then
                nombre = sIdEvento
            End If
            Dim error_ As String
            If Not String.IsNullOrEmpty(nombre) Then

                ' DeletCalendarEvents reports failures only through error_, so this check is the
                ' only way a failed delete reaches Eliminar or Delete.
                DeletCalendarEvents(strRefreshToken, "", calendarEntry1.Summary, nombre, error_)
                If Not String.IsNullOrEmpty(error_) Then
                    Throw New Exception(error_)
                End If

            End If


        End Sub
    End Class
End Namespace
