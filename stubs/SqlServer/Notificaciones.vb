' Stand-in for SQL Server: query notifications (Service Broker) as SqlDependency uses them.
Imports System.Threading

''' <summary>Una consulta suscrita: su base, las tablas que lee, el id que SqlDependency le dio y el servicio que recibe el aviso.</summary>
Public Class Suscripcion
    Public Base As String
    Public Tablas As HashSet(Of String)
    Public Id As String
    Public Servicio As String
End Class

Public Module Notificaciones
    Private ReadOnly Suscripciones As New List(Of Suscripcion)
    Private ReadOnly Colas As New Dictionary(Of String, Queue(Of String))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>Recuerda la cabecera de notificación de una consulta (id; "service=...;local database=...").</summary>
    Public Sub Suscribir(m As Motor, notif As String(), sql As String)
        Dim sServicio = notif(1).Split(";"c).Select(Function(s) s.Trim()).FirstOrDefault(Function(s) s.StartsWith("service=", StringComparison.OrdinalIgnoreCase))
        If sServicio Is Nothing Then Return
        Dim tablas As New HashSet(Of String)(Tokens(sql).Where(Function(t) t.EsNombre() AndAlso m.Esq().Tablas.ContainsKey(t.Texto)).Select(Function(t) t.Texto), StringComparer.OrdinalIgnoreCase)
        SyncLock Colas
            Suscripciones.Add(New Suscripcion With {.Base = m.Base, .Tablas = tablas, .Id = notif(0), .Servicio = sServicio.Substring(8).Trim(""""c)})
        End SyncLock
    End Sub

    ''' <summary>Tras un INSERT, UPDATE o DELETE: avisa (una vez) a las suscripciones que leen esa tabla.</summary>
    Public Sub Cambio(m As Motor, l As List(Of Tok))
        Dim k = l.FindIndex(1, Function(t) t.EsNombre() AndAlso Not t.Es("INTO", "FROM", "TOP"))
        If k < 0 Then Return
        While k + 2 < l.Count AndAlso l(k + 1).Texto = "." : k += 2 : End While
        Dim sTabla = l(k).Texto
        SyncLock Colas
            For Each s In Suscripciones.Where(Function(x) x.Base.Equals(m.Base, StringComparison.OrdinalIgnoreCase) AndAlso x.Tablas.Contains(sTabla)).ToList()
                Suscripciones.Remove(s)
                If Environment.GetEnvironmentVariable("SQLSERVER_TRAZA") = "1" Then Console.Error.WriteLine("  aviso a " & s.Servicio & " (" & s.Id & ")")
                If Not Colas.ContainsKey(s.Servicio) Then Colas(s.Servicio) = New Queue(Of String)
                Colas(s.Servicio).Enqueue("<qn:QueryNotification xmlns:qn=""http://schemas.microsoft.com/SQL/Notifications/QueryNotification"" id=""1"" type=""change"" source=""data"" info=""" &
                    l(0).Texto.ToLowerInvariant() & """ database_id=""5"" sid=""0x01""><qn:Message>" & Security.SecurityElement.Escape(s.Id) & "</qn:Message></qn:QueryNotification>")
            Next
            Monitor.PulseAll(Colas)
        End SyncLock
    End Sub

    ''' <summary>WAITFOR(RECEIVE ... FROM [cola]), TIMEOUT n: espera un aviso para esa cola hasta n ms; una atención del cliente
    ''' (SqlClient la manda al vencer su CommandTimeout, 30 s, antes que los 60 s de la escucha de SqlDependency) la corta
    ''' en el acto, como en SQL Server: si no, la escucha da la conexión por rota y avisa con Info=Error a todas las dependencias.</summary>
    Public Function Esperar(m As Motor, l As List(Of Tok), params As Dictionary(Of String, Object)) As Resultado
        Dim r As New Resultado With {.Columnas = New List(Of Columna) From {New Columna("message_type_name", "nvarchar"), New Columna("conversation_handle", "guid"), New Columna("message_body", "xml")}}
        Dim f = l.FindIndex(Function(x) x.Up = "FROM")
        Dim k = l.FindIndex(Function(x) x.Up = "TIMEOUT")
        If f < 0 Then Return r
        Dim sCola = l(f + 1).Texto
        Dim numEspera = 0L
        If k >= 0 AndAlso k + 1 < l.Count Then
            Dim v As Object = l(k + 1).Texto
            If l(k + 1).Tipo = "V"c AndAlso params IsNot Nothing Then params.TryGetValue(l(k + 1).Texto, v)
            numEspera = CLng(If(FuncionesTsql.Numero(v), 0))
        End If
        Dim fin = DateTime.UtcNow.AddMilliseconds(numEspera)
        SyncLock Colas
            Do
                If Colas.ContainsKey(sCola) AndAlso Colas(sCola).Count > 0 Then
                    r.Filas.Add({"http://schemas.microsoft.com/SQL/Notifications/QueryNotification", Guid.NewGuid(), Colas(sCola).Dequeue()})
                    Exit Do
                End If
                Dim resto = fin - DateTime.UtcNow
                If resto <= TimeSpan.Zero OrElse (m.Atencion IsNot Nothing AndAlso m.Atencion()) Then Exit Do
                Monitor.Wait(Colas, If(resto.TotalMilliseconds > 100, TimeSpan.FromMilliseconds(100), resto))
            Loop
        End SyncLock
        Return r
    End Function
End Module
