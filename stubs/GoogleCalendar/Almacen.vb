' Stand-in for Google.Apis.Calendar.v3 (not served): the store behind the requests. Every subfolder of the root is a
' calendar (its name is the id and, unless calendar.json says otherwise, the summary); each event is
' <calendario>/events/<id>.json in the Calendar API's JSON.
Imports System.IO
Imports System.Net
Imports Google.Apis.Calendar.v3.Data
Imports Newtonsoft.Json

Namespace Google.Apis.Calendar.v3

    Friend Class Almacen
        Private Shared ReadOnly bloqueo As New Object
        Private Shared ReadOnly ajustes As New JsonSerializerSettings With {.NullValueHandling = NullValueHandling.Ignore, .Formatting = Formatting.Indented}
        Private ReadOnly direccion As String
        Private ReadOnly sRaiz As String

        Public Sub New(baseUri As String)
            direccion = baseUri
            Dim uri As Uri = Nothing
            If Uri.TryCreate(baseUri, UriKind.Absolute, uri) AndAlso uri.IsFile Then
                sRaiz = uri.LocalPath
            ElseIf Path.IsPathRooted(baseUri) Then
                sRaiz = baseUri
            End If
        End Sub

        Private Function Raiz() As String
            ' An http or https base address is never contacted: with no folder root, every call
            ' throws HttpRequestException, unlike the client library, which sends the requests to
            ' that address.
            If sRaiz Is Nothing Then Throw New System.Net.Http.HttpRequestException("No se puede conectar con " & direccion)
            Return sRaiz
        End Function

        Private Shared Function Fallo(codigo As HttpStatusCode, mensaje As String) As GoogleApiException
            Return New GoogleApiException("calendar", mensaje) With {.HttpStatusCode = codigo}
        End Function

        Private Function CarpetaCalendario(calendarId As String) As String
            ' "primary" is just a folder of that name here, unlike the service, where it stands
            ' for the user's primary calendar.
            If String.IsNullOrEmpty(calendarId) OrElse calendarId.IndexOfAny({"/"c, "\"c}) >= 0 OrElse calendarId.StartsWith(".") Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
            Dim sCarpeta = Path.Combine(Raiz(), calendarId)
            If Not Directory.Exists(sCarpeta) Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
            Return sCarpeta
        End Function

        Private Function FicheroEvento(calendarId As String, eventId As String) As String
            If String.IsNullOrEmpty(eventId) OrElse eventId.IndexOfAny({"/"c, "\"c, "."c}) >= 0 Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
            Return Path.Combine(CarpetaCalendario(calendarId), "events", eventId & ".json")
        End Function

        Private Shared Function Copia(Of T)(obj As T) As T
            Return JsonConvert.DeserializeObject(Of T)(JsonConvert.SerializeObject(obj, ajustes), ajustes)
        End Function

        Private Shared Function Ahora() As String
            Return DateTimeOffset.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'", Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Function Calendarios() As IList(Of CalendarListEntry)
            SyncLock bloqueo
                Dim lst As New List(Of CalendarListEntry)
                For Each sCarpeta In Directory.GetDirectories(Raiz()).OrderBy(Function(s) s, StringComparer.Ordinal)
                    Dim sId = Path.GetFileName(sCarpeta)
                    Dim sFichero = Path.Combine(sCarpeta, "calendar.json")
                    Dim entrada = If(File.Exists(sFichero), JsonConvert.DeserializeObject(Of CalendarListEntry)(File.ReadAllText(sFichero), ajustes), New CalendarListEntry)
                    entrada.Id = sId
                    If String.IsNullOrEmpty(entrada.Summary) Then entrada.Summary = sId
                    If String.IsNullOrEmpty(entrada.AccessRole) Then entrada.AccessRole = "owner"
                    lst.Add(entrada)
                Next
                Return lst
            End SyncLock
        End Function

        Private Function LeerFichero(calendarId As String, eventId As String) As [Event]
            Dim sFichero = FicheroEvento(calendarId, eventId)
            If Not File.Exists(sFichero) Then Return Nothing
            Return JsonConvert.DeserializeObject(Of [Event])(File.ReadAllText(sFichero), ajustes)
        End Function

        Private Function Guardar(calendarId As String, ev As [Event]) As [Event]
            Dim sFichero = FicheroEvento(calendarId, ev.Id)
            Directory.CreateDirectory(Path.GetDirectoryName(sFichero))
            File.WriteAllText(sFichero, JsonConvert.SerializeObject(ev, ajustes))
            Return Copia(ev)
        End Function

        Public Function Leer(calendarId As String, eventId As String) As [Event]
            SyncLock bloqueo
                Dim ev = LeerFichero(calendarId, eventId)
                If ev Is Nothing Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
                Return ev
            End SyncLock
        End Function

        Public Function Insertar(calendarId As String, body As [Event], bAdjuntos As Boolean) As [Event]
            If body Is Nothing OrElse body.Start Is Nothing OrElse body.End Is Nothing Then Throw Fallo(HttpStatusCode.BadRequest, "Missing start or end time.")
            SyncLock bloqueo
                Dim ev = Copia(body)
                ' A client-given id is kept as long as it has no slash, backslash or dot, unlike
                ' the service, which requires base32hex characters (a to v, 0 to 9) and a length
                ' of 5 to 1024.
                If String.IsNullOrEmpty(ev.Id) Then ev.Id = Guid.NewGuid().ToString("N")
                If LeerFichero(calendarId, ev.Id) IsNot Nothing Then Throw Fallo(HttpStatusCode.Conflict, "The requested identifier already exists.")
                If Not bAdjuntos Then ev.Attachments = Nothing
                If String.IsNullOrEmpty(ev.Status) Then ev.Status = "confirmed"
                ev.CreatedRaw = Ahora() : ev.UpdatedRaw = ev.CreatedRaw
                Return Guardar(calendarId, ev)
            End SyncLock
        End Function

        ''' <summary>Update sustituye el evento entero; Patch sólo los campos que trae el cuerpo. Una repetición aún no
        ''' guardada (id "serie_fecha") se guarda la primera vez que se cambia.</summary>
        Public Function Actualizar(calendarId As String, eventId As String, body As [Event], bParcial As Boolean, bAdjuntos As Boolean) As [Event]
            If body Is Nothing Then Throw Fallo(HttpStatusCode.BadRequest, "Required")
            SyncLock bloqueo
                Dim anterior = LeerFichero(calendarId, eventId)
                If anterior Is Nothing Then
                    Dim nSep = eventId.LastIndexOf("_"c)
                    If nSep <= 0 OrElse LeerFichero(calendarId, eventId.Substring(0, nSep)) Is Nothing Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
                    anterior = New [Event] With {.Id = eventId, .CreatedRaw = Ahora()}
                End If
                Dim ev As [Event]
                If bParcial Then
                    ev = JsonConvert.DeserializeObject(Of [Event])(JsonConvert.SerializeObject(anterior, ajustes), ajustes)
                    JsonConvert.PopulateObject(JsonConvert.SerializeObject(body, ajustes), ev, ajustes)
                Else
                    ev = Copia(body)
                    If ev.Start Is Nothing OrElse ev.End Is Nothing Then Throw Fallo(HttpStatusCode.BadRequest, "Missing start or end time.")
                End If
                If Not bAdjuntos Then ev.Attachments = anterior.Attachments
                ev.Id = eventId
                ev.CreatedRaw = anterior.CreatedRaw
                If String.IsNullOrEmpty(ev.Status) Then ev.Status = "confirmed"
                ev.UpdatedRaw = Ahora()
                Return Guardar(calendarId, ev)
            End SyncLock
        End Function

        Public Sub Borrar(calendarId As String, eventId As String)
            SyncLock bloqueo
                Dim sFichero = FicheroEvento(calendarId, eventId)
                If Not File.Exists(sFichero) Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
                ' The file is removed, so a later read gives 404, unlike the service, which keeps
                ' the event with status "cancelled" and answers 410 Gone to a second delete.
                File.Delete(sFichero)
            End SyncLock
        End Sub

        Private Function Todos(calendarId As String) As List(Of [Event])
            Dim sCarpeta = Path.Combine(CarpetaCalendario(calendarId), "events")
            Dim lst As New List(Of [Event])
            If Directory.Exists(sCarpeta) Then
                For Each sFichero In Directory.GetFiles(sCarpeta, "*.json")
                    lst.Add(JsonConvert.DeserializeObject(Of [Event])(File.ReadAllText(sFichero), ajustes))
                Next
            End If
            Return lst
        End Function

        Private Shared Function Orden(ev As [Event]) As DateTimeOffset
            Dim dto = If(ev.Start Is Nothing, Nothing, ev.Start.Instante())
            Return If(dto.HasValue, dto.Value, DateTimeOffset.MinValue)
        End Function

        Public Function Listar(calendarId As String) As Events
            SyncLock bloqueo
                Dim entrada = Calendarios().FirstOrDefault(Function(c) c.Id = calendarId)
                ' Every stored event comes back in one response with no page token, unlike the
                ' service, which pages its results.
                Dim lst = Todos(calendarId).Where(Function(ev) ev.Status <> "cancelled").OrderBy(AddressOf Orden).ToList()
                Return New Events With {.Summary = entrada?.Summary, .Items = lst}
            End SyncLock
        End Function

        ''' <summary>Las repeticiones de un evento periódico: las ya guardadas y, si se pide por su comienzo original y
        ''' aún no se ha guardado, la que empieza entonces con la duración de la serie.</summary>
        Public Function Repeticiones(calendarId As String, eventId As String, sComienzo As String) As Events
            SyncLock bloqueo
                Dim serie = LeerFichero(calendarId, eventId)
                If serie Is Nothing Then Throw Fallo(HttpStatusCode.NotFound, "Not Found")
                ' The recurrence rule is never expanded: without a start time only saved
                ' repetitions come back, unlike events.instances in the service, which lists every
                ' occurrence.
                Dim lst = Todos(calendarId).Where(Function(ev) ev.RecurringEventId = eventId).ToList()
                If Not String.IsNullOrEmpty(sComienzo) Then
                    Dim dComienzo = DateTimeOffset.Parse(sComienzo, Globalization.CultureInfo.InvariantCulture)
                    lst = lst.Where(Function(ev) ev.OriginalStartTime IsNot Nothing AndAlso ev.OriginalStartTime.Instante() = dComienzo).ToList()
                    If lst.Count = 0 AndAlso serie.Recurrence IsNot Nothing AndAlso serie.Recurrence.Count > 0 Then
                        Dim dInicio = serie.Start.Instante(), dFin = serie.End.Instante()
                        Dim duracion = If(dInicio.HasValue AndAlso dFin.HasValue, dFin.Value - dInicio.Value, TimeSpan.Zero)
                        Dim rep = Copia(serie)
                        rep.Recurrence = Nothing
                        rep.Id = eventId & "_" & dComienzo.UtcDateTime.ToString("yyyyMMdd'T'HHmmss'Z'", Globalization.CultureInfo.InvariantCulture)
                        rep.RecurringEventId = eventId
                        rep.OriginalStartTime = New EventDateTime With {.DateTimeDateTimeOffset = dComienzo}
                        rep.Start = New EventDateTime With {.DateTimeDateTimeOffset = dComienzo}
                        rep.End = New EventDateTime With {.DateTimeDateTimeOffset = dComienzo + duracion}
                        lst.Add(rep)
                    End If
                End If
                Return New Events With {.Items = lst.OrderBy(AddressOf Orden).ToList()}
            End SyncLock
        End Function
    End Class

End Namespace
