' Turns iCalendar recurrence text into a DevExpress pattern appointment, offers a replaceable
' logging hook, and links a form to Google Calendar. ConectarGoogleCalendario must run first: it
' authorizes with OAuth, builds the calendar service and fills the combo box with the user's
' calendars. EscribirCalendario, EditarCalendario and EliminarCalendario then read the combo's
' selected entry. Each builds a fresh CalendarExporter over that entry and the shared service to
' create, change or delete an event.
Imports System.Windows.Forms
Imports DevExpress.XtraRichEdit.Layout
Imports DevExpress.XtraScheduler

Namespace GoogleCalendarExample
  Public NotInheritable Class Log

    ''' <summary>
    ''' Holds a single sink; each Register call replaces the previous one.
    ''' </summary>
    Private Shared logAction As Action(Of String)
    Private Sub New()
    End Sub

    Public Shared Sub Register(ByVal logDelegate As Action(Of String))
      logAction = logDelegate
    End Sub

    ''' <summary>
    ''' Does nothing until a delegate has been registered, so callers may log before any sink
    ''' exists.
    ''' </summary>
    Public Shared Sub WriteLine(ByVal message As String)
      If logAction Is Nothing Then
        Return
      End If

      logAction.Invoke(message)
    End Sub
  End Class
End Namespace
Namespace GoogleCalendarExample
  Public Class RecurrencePatternParser
    Private ReadOnly storage_Renamed As DevExpress.XtraScheduler.SchedulerStorage
    ''' <summary>
    ''' Overwritten on each Parse call and left as Nothing when the text has no RRULE.
    ''' </summary>
    Private rule As DevExpress.XtraScheduler.iCalendar.Components.VRecurrenceRule = Nothing
    Public Sub New(ByVal storage As DevExpress.XtraScheduler.SchedulerStorage)
      storage_Renamed = storage
      rule = Nothing
    End Sub
    Public ReadOnly Property Storage() As DevExpress.XtraScheduler.SchedulerStorage
      Get
        Return storage_Renamed
      End Get
    End Property
    ''' <summary>
    ''' The lines are joined with line feeds and parsed as one component. Without an RRULE the
    ''' result is Nothing, not a normal appointment. Otherwise a Pattern appointment spans start to
    ''' end and carries the rule, anchored at start.
    ''' </summary>
    Public Function Parse(ByVal stringValue As System.Collections.Generic.IList(Of String), ByVal start As Date, ByVal [end] As Date) As DevExpress.XtraScheduler.Appointment

      Dim iCalendarParser As DevExpress.XtraScheduler.iCalendar.iCalendarEntryParser = New DevExpress.XtraScheduler.iCalendar.iCalendarEntryParser()
      Dim vComponent = iCalendarParser.ParseString(String.Join(vbLf, stringValue.ToArray()))
      rule = vComponent.GetPropertyValue(Of DevExpress.XtraScheduler.iCalendar.Components.VRecurrenceRule)("RRULE")
      If rule Is Nothing Then
        Return Nothing
      End If

      Dim apt As DevExpress.XtraScheduler.Appointment = Storage.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Pattern)
      apt.Start = start
      apt.[End] = [end]
      DevExpress.XtraScheduler.iCalendar.iCalendarHelper.ApplyRecurrenceInfo(apt.RecurrenceInfo, start, rule)

      Dim prop = TryCast(vComponent.GetProperty("EXDATE"), DevExpress.XtraScheduler.iCalendar.Components.ExceptionDateTimesProperty)
      If prop IsNot Nothing Then
        ' Time zone conversion runs before lookup, so the exception dates are compared with
        ' occurrences on the same time basis.
        prop.ApplyTimeZone()

        Dim calculator = DevExpress.XtraScheduler.OccurrenceCalculator.CreateInstance(apt.RecurrenceInfo)
        For Each exDate As Date In prop.Values
          ' For a daily rule starting Monday 09:00, an EXDATE of Wednesday 09:00 finds the third
          ' occurrence, and that index becomes a deleted occurrence. Dates matching no occurrence
          ' give a negative index and are skipped.
          Dim index As Integer = calculator.FindOccurrenceIndex(exDate, apt)
          If index < 0 Then
            Continue For
          End If
          apt.CreateException(DevExpress.XtraScheduler.AppointmentType.DeletedOccurrence, index)
        Next exDate
      End If

      Return apt
    End Function
  End Class
End Namespace

Public Class clsGestionCalendarioGoogle
  Public cboCalendarioSeleccionado As ComboBox
  Public lstInfoProcesos As DevExpress.XtraEditors.ListBoxControl

  Private components As System.ComponentModel.IContainer

  Protected Overloads Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
  End Sub

  Private isConnected As Boolean = False

  ''' <summary>
  ''' Full read/write access to calendars is requested, so the stored credential grants that scope.
  ''' </summary>
  Private Shared Scopes() As String = New String() {Google.Apis.Calendar.v3.CalendarService.Scope.Calendar}
  Private Shared ApplicationName As String = "GoogleCalendarExample"

  Public Sub New()
    privateCalendarService = CalendarService1
  End Sub
  Public apt As Appointment

  ''' <summary>
  ''' Returns True when the appointment is rejected, after telling the user. Only the time of day is
  ''' compared. Start 10:00 on one day with end 09:00 the next day is rejected even though the end
  ''' is later overall.
  ''' </summary>
  Private Function CompruebahorasApt(apt As Appointment) As Boolean
    If apt.Start.TimeOfDay > apt.End.TimeOfDay Then
      Call objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final", False, False, False, "", "")
      Return True
    End If
    Return False
  End Function
  Public Sub EscribirCalendario(apt As Appointment, nColor As Integer)
    If CompruebahorasApt(apt) = True Then
      Exit Sub
    End If
    ' TryCast yields Nothing when nothing is selected. This works because the combo is bound
    ' without a ValueMember, so SelectedValue is the CalendarListEntry itself.
    Dim calendarEntry As Google.Apis.Calendar.v3.Data.CalendarListEntry = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)

    calendarEntry1 = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)

    Dim exporter As New GoogleCalendarExample.CalendarExporter(CalendarService, calendarEntry)
    ' Only the create path hands the progress list box to the exporter.
    exporter.lstInfoProcesosExporter = lstInfoProcesos
    exporter.Exportar(apt, nColor)
  End Sub
  Public Sub EditarCalendario(apt As Appointment, nColor As Integer, sIdEvento As String)
    If CompruebahorasApt(apt) = True Then
      Exit Sub
    End If
    Dim calendarEntry As Google.Apis.Calendar.v3.Data.CalendarListEntry = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)

    calendarEntry1 = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)
    Dim exporter As New GoogleCalendarExample.CalendarExporter(CalendarService, calendarEntry)
    exporter.Editar(apt, nColor, sIdEvento)
  End Sub
  ''' <summary>
  ''' Unlike create and edit, deletion skips the start/end time check.
  ''' </summary>
  Public Sub EliminarCalendario(apt As Appointment, sIdEvento As String)

    Dim calendarEntry As Google.Apis.Calendar.v3.Data.CalendarListEntry = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)

    calendarEntry1 = TryCast(cboCalendarioSeleccionado.SelectedValue, Google.Apis.Calendar.v3.Data.CalendarListEntry)
    Dim exporter As New GoogleCalendarExample.CalendarExporter(CalendarService, calendarEntry)
    exporter.Eliminar(apt, sIdEvento)

  End Sub
  Private privateCalendarService As Google.Apis.Calendar.v3.CalendarService
  Private Property CalendarService() As Google.Apis.Calendar.v3.CalendarService
    Get
      Return privateCalendarService
    End Get
    Set(value As Google.Apis.Calendar.v3.CalendarService)
      privateCalendarService = value
    End Set
  End Property
  Private privateLockStorageEvents As Boolean
  Private Property LockStorageEvents() As Boolean
    Get
      Return privateLockStorageEvents
    End Get
    Set(value As Boolean)
      privateLockStorageEvents = value
    End Set
  End Property
  ''' <summary>
  ''' Runs only when the user configuration enables Google Calendar.
  ''' </summary>
  Public Sub ConectarGoogleCalendario()
    Dim objrichext As New RichTextBox
    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
      ' A missing client secret is rebuilt from the first row's stored bytes. Any database or
      ' write error ends the method silently with no connection.
      If Not System.IO.File.Exists("secret\client_secret.json") Then
        Dim strfichero As String = "secret\client_secret.json"
        Try
          Dim dtbFichero As DataTable = objFunciones.LlenarDataTable("SELECT memFicheroJason FROM ConfiguracionGeneral ", False, Nothing)
          If dtbFichero.Rows.Count > 0 Then
            Dim dr As DataRow = dtbFichero.Rows(0)
            Dim fichero As Byte() = CType(dr("memFicheroJason"), Byte())
            objFunciones.AbrirArchivo(strfichero, fichero)
          End If
        Catch ex As Exception
          Exit Sub
        End Try
      End If
      ' The file goes through a RichTextBox as plain text so that a missing final closing brace
      ' can be added before the JSON is parsed.
      objrichext.LoadFile("secret\client_secret.json", RichTextBoxStreamType.PlainText)
      ' Solo se cierra el JSON al que le falta la llave final; el fichero bueno se guarda igual, sin otra llave en cada entrada.
      If Not objrichext.Text.TrimEnd().EndsWith("}") Then objrichext.Text = objrichext.Text & "}"
      'uso este xq me lo interpreta con UTF-8
      objrichext.SaveFile("secret\client_secret.json", RichTextBoxStreamType.PlainText)
      Using stream As New System.IO.FileStream("secret\client_secret.json", System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' Tokens are kept in a .credentials folder under the current working directory, so a later
        ' run from the same folder reuses them without a browser prompt.
        Dim credPath As String = Environment.CurrentDirectory
        credPath = System.IO.Path.Combine(credPath, ".credentials")
        Dim credential As Google.Apis.Auth.OAuth2.UserCredential
        Try
          ' Result blocks the calling thread until the user finishes authorization or it fails.
          ' Any failure, including the later list request, lands in the Catch below.
          credential = Google.Apis.Auth.OAuth2.GoogleWebAuthorizationBroker.AuthorizeAsync(Google.Apis.Auth.OAuth2.GoogleClientSecrets.Load(stream).Secrets, Scopes, "user", System.Threading.CancellationToken.None, New Google.Apis.Util.Store.FileDataStore(credPath, True), Nothing).Result
          credential1 = credential
          ' This is set before the service is built and the calendars are listed; a failure sets it
          ' back to False and is told to the user.
          isConnected = True
          'Crear servicio calendario
          CalendarService = New Google.Apis.Calendar.v3.CalendarService(New Google.Apis.Services.BaseClientService.Initializer() With {.HttpClientInitializer = credential, .ApplicationName = ApplicationName, .BaseUri = My.Settings.UrlApiGoogleCalendar})
          ' A second service is built with the same credential and settings.
          CalendarService1 = New Google.Apis.Calendar.v3.CalendarService(New Google.Apis.Services.BaseClientService.Initializer() With {.HttpClientInitializer = credential, .ApplicationName = ApplicationName, .BaseUri = My.Settings.UrlApiGoogleCalendar})
          ' Lista de IDs de calendarios
          Dim listRequest As Google.Apis.Calendar.v3.CalendarListResource.ListRequest = CalendarService.CalendarList.List()
          Dim SCL As Google.Apis.Calendar.v3.Data.CalendarList = listRequest.Execute()
          cboCalendarioSeleccionado.DisplayMember = "Summary"
          ' The items themselves become the data source, so each list entry carries its full
          ' calendar data for the write methods.
          cboCalendarioSeleccionado.DataSource = SCL.Items
        Catch ex As Exception
          isConnected = False
          objMsgBoxVoz.Show("No se ha podido conectar con el calendario de Google. Error original: " & ex.Message, False, False, False, "", "")
        End Try
      End Using
    End If
  End Sub
  ''' <summary>
  ''' Builds a throwaway scheduler control and storage only to obtain an empty Normal appointment in
  ''' the public apt field.
  ''' </summary>
  Public Sub CreateApt()
    Dim control As New DevExpress.XtraScheduler.SchedulerControl()
    Dim storage1 As New DevExpress.XtraScheduler.SchedulerStorage(components)
    control.Storage = storage1

    control.Storage.Appointments.Clear()
    apt = control.Storage.CreateAppointment(AppointmentType.Normal)

  End Sub
End Class
