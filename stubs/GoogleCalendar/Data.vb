' Stand-in for Google.Apis.Calendar.v3 (not served): the data classes of Google.Apis.Calendar.v3.Data that the program uses,
' kept as the JSON of the Calendar API in the local store (Almacen.vb).
Imports Newtonsoft.Json

Namespace Google.Apis.Calendar.v3.Data

    Public Class CalendarList
        <JsonProperty("items")> Public Property Items As IList(Of CalendarListEntry)
        <JsonProperty("nextPageToken")> Public Property NextPageToken As String
    End Class

    Public Class CalendarListEntry
        <JsonProperty("id")> Public Property Id As String
        <JsonProperty("summary")> Public Property Summary As String
        <JsonProperty("description")> Public Property Description As String
        <JsonProperty("timeZone")> Public Property TimeZone As String
        <JsonProperty("primary")> Public Property Primary As Boolean?
        <JsonProperty("accessRole")> Public Property AccessRole As String
    End Class

    Public Class Events
        <JsonProperty("summary")> Public Property Summary As String
        <JsonProperty("items")> Public Property Items As IList(Of [Event])
        <JsonProperty("nextPageToken")> Public Property NextPageToken As String
    End Class

    Public Class [Event]
        <JsonProperty("id")> Public Property Id As String
        <JsonProperty("status")> Public Property Status As String
        <JsonProperty("summary")> Public Property Summary As String
        <JsonProperty("description")> Public Property Description As String
        <JsonProperty("location")> Public Property Location As String
        <JsonProperty("colorId")> Public Property ColorId As String
        <JsonProperty("start")> Public Property Start As EventDateTime
        <JsonProperty("end")> Public Property [End] As EventDateTime
        <JsonProperty("recurrence")> Public Property Recurrence As IList(Of String)
        <JsonProperty("recurringEventId")> Public Property RecurringEventId As String
        <JsonProperty("originalStartTime")> Public Property OriginalStartTime As EventDateTime
        <JsonProperty("attachments")> Public Property Attachments As IList(Of EventAttachment)
        <JsonProperty("attendees")> Public Property Attendees As IList(Of EventAttendee)
        <JsonProperty("reminders")> Public Property Reminders As RemindersData
        <JsonProperty("created")> Public Property CreatedRaw As String
        <JsonProperty("updated")> Public Property UpdatedRaw As String

        Public Class RemindersData
            <JsonProperty("useDefault")> Public Property UseDefault As Boolean?
            <JsonProperty("overrides")> Public Property [Overrides] As IList(Of EventReminder)
        End Class
    End Class

    ''' <summary>Fecha de un evento: "date" (aaaa-mm-dd) en los de todo el día, "dateTime" (RFC 3339) en los demás.</summary>
    Public Class EventDateTime
        <JsonProperty("date")> Public Property [Date] As String
        <JsonProperty("dateTime")> Public Property DateTimeRaw As String
        <JsonProperty("timeZone")> Public Property TimeZone As String

        <JsonIgnore> Public Property DateTimeDateTimeOffset As DateTimeOffset?
            Get
                If String.IsNullOrEmpty(DateTimeRaw) Then Return Nothing
                Return DateTimeOffset.Parse(DateTimeRaw, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(value As DateTimeOffset?)
                DateTimeRaw = If(value.HasValue, value.Value.ToString("yyyy-MM-dd'T'HH:mm:ssK", Globalization.CultureInfo.InvariantCulture), Nothing)
            End Set
        End Property

        ''' <summary>La hora local de DateTimeRaw; una fecha sin zona se toma como hora local.</summary>
        <JsonIgnore> Public Property DateTime As Date?
            Get
                Dim dto = DateTimeDateTimeOffset
                Return If(dto.HasValue, dto.Value.LocalDateTime, CType(Nothing, Date?))
            End Get
            Set(value As Date?)
                If Not value.HasValue Then
                    DateTimeRaw = Nothing
                ElseIf value.Value.Kind = DateTimeKind.Utc Then
                    DateTimeDateTimeOffset = New DateTimeOffset(value.Value)
                Else
                    DateTimeDateTimeOffset = New DateTimeOffset(System.DateTime.SpecifyKind(value.Value, DateTimeKind.Local))
                End If
            End Set
        End Property

        ''' <summary>El instante que marca (el comienzo del día en los de todo el día), para comparar y ordenar.</summary>
        Friend Function Instante() As DateTimeOffset?
            ' Instante is not part of the library's EventDateTime; for an all-day date it builds
            ' the DateTimeOffset from an unspecified-kind date, so it takes the machine's local
            ' offset and the day starts at local midnight.
            If Not String.IsNullOrEmpty(DateTimeRaw) Then Return DateTimeDateTimeOffset
            If Not String.IsNullOrEmpty([Date]) Then Return New DateTimeOffset(System.DateTime.ParseExact([Date], "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture))
            Return Nothing
        End Function
    End Class

    Public Class EventAttachment
        <JsonProperty("fileUrl")> Public Property FileUrl As String
        <JsonProperty("fileId")> Public Property FileId As String
        <JsonProperty("mimeType")> Public Property MimeType As String
        <JsonProperty("title")> Public Property Title As String
    End Class

    Public Class EventAttendee
        <JsonProperty("email")> Public Property Email As String
        <JsonProperty("displayName")> Public Property DisplayName As String
        <JsonProperty("responseStatus")> Public Property ResponseStatus As String
    End Class

    Public Class EventReminder
        <JsonProperty("method")> Public Property Method As String
        <JsonProperty("minutes")> Public Property Minutes As Integer?
    End Class

End Namespace
