' Stand-in for Google.Apis.Calendar.v3 (not served): CalendarService with the CalendarList and Events resources and the
' requests the program sends. Each Execute works on the local store (Almacen.vb) in the folder that the initializer's
' BaseUri names (file:///ruta/ or a plain path); Google's own address cannot be reached from here and fails as a lost
' connection would.
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Services

Namespace Google.Apis.Calendar.v3

    Public Class CalendarService
        Implements IDisposable

        Public Const DireccionGoogle As String = "https://www.googleapis.com/calendar/v3/"

        Public Class Scope
            Public Const Calendar As String = "https://www.googleapis.com/auth/calendar"
            Public Const CalendarReadonly As String = "https://www.googleapis.com/auth/calendar.readonly"
        End Class

        Public ReadOnly Property BaseUri As String
        Public ReadOnly Property ApplicationName As String
        Public ReadOnly Property HttpClientInitializer As Google.Apis.Http.IConfigurableHttpClientInitializer
        Public ReadOnly Property CalendarList As CalendarListResource
        Public ReadOnly Property Events As EventsResource
        Friend ReadOnly Property Almacen As Almacen

        Public Sub New()
            Me.New(New BaseClientService.Initializer())
        End Sub

        Public Sub New(initializer As BaseClientService.Initializer)
            BaseUri = If(String.IsNullOrEmpty(initializer.BaseUri), DireccionGoogle, initializer.BaseUri)
            ApplicationName = initializer.ApplicationName
            HttpClientInitializer = initializer.HttpClientInitializer
            Almacen = New Almacen(BaseUri)
            CalendarList = New CalendarListResource(Me)
            Events = New EventsResource(Me)
        End Sub

        ''' <summary>
        ''' Dispose does nothing in this stub, whereas the library's service disposes the HTTP
        ''' client it holds.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Base de las peticiones: Execute hace el trabajo sobre el almacén y devuelve lo que éste guarda.</summary>
    Public MustInherit Class CalendarBaseServiceRequest(Of TResponse)
        Protected ReadOnly Servicio As CalendarService

        Protected Sub New(servicio As CalendarService)
            Me.Servicio = servicio
        End Sub

        Public MustOverride Function Execute() As TResponse

        Public Function ExecuteAsync() As Task(Of TResponse)
            ' ExecuteAsync here only runs the synchronous Execute on the thread pool and has no
            ' CancellationToken overload, unlike the library, which sends the request
            ' asynchronously and also accepts a token.
            Return Task.Run(Function() Execute())
        End Function
    End Class

    Public Class CalendarListResource
        Private ReadOnly servicio As CalendarService

        Public Sub New(servicio As CalendarService)
            Me.servicio = servicio
        End Sub

        Public Function List() As ListRequest
            Return New ListRequest(servicio)
        End Function

        Public Class ListRequest
            Inherits CalendarBaseServiceRequest(Of CalendarList)
            Public Sub New(servicio As CalendarService)
                MyBase.New(servicio)
            End Sub
            Public Overrides Function Execute() As CalendarList
                ' Every calendar comes back in one response with NextPageToken left null, whereas
                ' the API splits a long calendar list into pages.
                Return New CalendarList With {.Items = Servicio.Almacen.Calendarios()}
            End Function
        End Class
    End Class

    Public Class EventsResource
        Private ReadOnly servicio As CalendarService

        Public Sub New(servicio As CalendarService)
            Me.servicio = servicio
        End Sub

        Public Function Insert(body As [Event], calendarId As String) As InsertRequest
            Return New InsertRequest(servicio, body, calendarId)
        End Function
        Public Function Update(body As [Event], calendarId As String, eventId As String) As UpdateRequest
            Return New UpdateRequest(servicio, body, calendarId, eventId)
        End Function
        Public Function Patch(body As [Event], calendarId As String, eventId As String) As PatchRequest
            Return New PatchRequest(servicio, body, calendarId, eventId)
        End Function
        Public Function [Get](calendarId As String, eventId As String) As GetRequest
            Return New GetRequest(servicio, calendarId, eventId)
        End Function
        Public Function Delete(calendarId As String, eventId As String) As DeleteRequest
            Return New DeleteRequest(servicio, calendarId, eventId)
        End Function
        Public Function List(calendarId As String) As ListRequest
            Return New ListRequest(servicio, calendarId)
        End Function
        Public Function Instances(calendarId As String, eventId As String) As InstancesRequest
            Return New InstancesRequest(servicio, calendarId, eventId)
        End Function

        Public Class InsertRequest
            Inherits CalendarBaseServiceRequest(Of [Event])
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property Body As [Event]
            ''' <summary>
            ''' SendNotifications is stored but no Execute reads it, so setting it changes nothing
            ''' here, while the API uses it to decide whether guests are emailed.
            ''' </summary>
            Public Property SendNotifications As Boolean?
            Public Property SupportsAttachments As Boolean?
            Public Sub New(servicio As CalendarService, body As [Event], calendarId As String)
                MyBase.New(servicio)
                Me.Body = body : Me.CalendarId = calendarId
            End Sub
            Public Overrides Function Execute() As [Event]
                Return Servicio.Almacen.Insertar(CalendarId, Body, SupportsAttachments.GetValueOrDefault())
            End Function
        End Class

        Public Class UpdateRequest
            Inherits CalendarBaseServiceRequest(Of [Event])
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property EventId As String
            Public ReadOnly Property Body As [Event]
            Public Property SendNotifications As Boolean?
            Public Property SupportsAttachments As Boolean?
            Public Sub New(servicio As CalendarService, body As [Event], calendarId As String, eventId As String)
                MyBase.New(servicio)
                Me.Body = body : Me.CalendarId = calendarId : Me.EventId = eventId
            End Sub
            Public Overrides Function Execute() As [Event]
                Return Servicio.Almacen.Actualizar(CalendarId, EventId, Body, False, SupportsAttachments.GetValueOrDefault())
            End Function
        End Class

        Public Class PatchRequest
            Inherits CalendarBaseServiceRequest(Of [Event])
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property EventId As String
            Public ReadOnly Property Body As [Event]
            Public Property SendNotifications As Boolean?
            Public Property SupportsAttachments As Boolean?
            Public Sub New(servicio As CalendarService, body As [Event], calendarId As String, eventId As String)
                MyBase.New(servicio)
                Me.Body = body : Me.CalendarId = calendarId : Me.EventId = eventId
            End Sub
            Public Overrides Function Execute() As [Event]
                Return Servicio.Almacen.Actualizar(CalendarId, EventId, Body, True, SupportsAttachments.GetValueOrDefault())
            End Function
        End Class

        Public Class GetRequest
            Inherits CalendarBaseServiceRequest(Of [Event])
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property EventId As String
            Public Sub New(servicio As CalendarService, calendarId As String, eventId As String)
                MyBase.New(servicio)
                Me.CalendarId = calendarId : Me.EventId = eventId
            End Sub
            Public Overrides Function Execute() As [Event]
                Return Servicio.Almacen.Leer(CalendarId, EventId)
            End Function
        End Class

        Public Class DeleteRequest
            Inherits CalendarBaseServiceRequest(Of String)
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property EventId As String
            ''' <summary>
            ''' As with insert and update, SendNotifications is ignored on delete.
            ''' </summary>
            Public Property SendNotifications As Boolean?
            Public Sub New(servicio As CalendarService, calendarId As String, eventId As String)
                MyBase.New(servicio)
                Me.CalendarId = calendarId : Me.EventId = eventId
            End Sub
            Public Overrides Function Execute() As String
                Servicio.Almacen.Borrar(CalendarId, EventId)
                Return ""
            End Function
        End Class

        Public Class ListRequest
            Inherits CalendarBaseServiceRequest(Of Events)
            Public ReadOnly Property CalendarId As String
            Public Sub New(servicio As CalendarService, calendarId As String)
                MyBase.New(servicio)
                Me.CalendarId = calendarId
            End Sub
            Public Overrides Function Execute() As Events
                ' This request has none of the API's filters or paging (timeMin, timeMax,
                ' singleEvents, q, pageToken), so only the calendar id reaches the store.
                Return Servicio.Almacen.Listar(CalendarId)
            End Function
        End Class

        Public Class InstancesRequest
            Inherits CalendarBaseServiceRequest(Of Events)
            Public ReadOnly Property CalendarId As String
            Public ReadOnly Property EventId As String
            ''' <summary>Comienzo original (RFC 3339) de la repetición que se pide.</summary>
            Public Property OriginalStart As String
            Public Sub New(servicio As CalendarService, calendarId As String, eventId As String)
                MyBase.New(servicio)
                Me.CalendarId = calendarId : Me.EventId = eventId
            End Sub
            Public Overrides Function Execute() As Events
                Return Servicio.Almacen.Repeticiones(CalendarId, EventId, OriginalStart)
            End Function
        End Class
    End Class

End Namespace
