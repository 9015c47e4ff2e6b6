' Stand-in for Google Drive: a local HTTP server for the Drive v3 calls that the program makes through Google.Apis.Drive.v3
' (files list with the q filters used, get and download, create folders and files, resumable upload, update, delete).
' Each file is <carpeta>/meta/<id>.json (its Drive metadata) and <carpeta>/datos/<id> (its content); "root" is the root.
' Uso: GoogleDrive <puerto> <carpeta>      Dirección del servicio: http://127.0.0.1:<puerto>/drive/v3/
'      GoogleDrive credenciales <carpeta de trabajo del programa>
'        escribe el inicio de sesión guardado que el programa carga (secret/client_secret.json y el token de "user" en
'        .credentials, como lo deja FileDataStore), para que no se abra el navegador. Nadie comprueba el token.
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions

Module Program
    Private sCarpeta As String
    Private ReadOnly bloqueo As New Object
    Private ReadOnly subidas As New Dictionary(Of String, (Meta As JsonObject, Datos As MemoryStream, Total As Long))
    Private Const TipoCarpeta As String = "application/vnd.google-apps.folder"

    Sub Main(args As String())
        If args.Length > 1 AndAlso args(0) = "credenciales" Then
            EscribirCredenciales(args(1))
            Return
        End If
        Dim nPuerto = If(args.Length > 0, CInt(args(0)), 8093)
        sCarpeta = Path.GetFullPath(If(args.Length > 1, args(1), "drive"))
        Directory.CreateDirectory(Path.Combine(sCarpeta, "meta"))
        Directory.CreateDirectory(Path.Combine(sCarpeta, "datos"))
        Dim oyente As New HttpListener
        oyente.Prefixes.Add($"http://127.0.0.1:{nPuerto}/")
        oyente.Start()
        Console.WriteLine($"Google Drive (local) en http://127.0.0.1:{nPuerto}/drive/v3/ sobre {sCarpeta}")
        Do
            Dim ctx = oyente.GetContext()
            Task.Run(Sub() Atender(ctx))
        Loop
    End Sub

    Private Sub EscribirCredenciales(sTrabajo As String)
        Dim sSecreto = New JsonObject From {{"installed", New JsonObject From {{"client_id", "torralio-local"}, {"client_secret", "local"}}}}.ToJsonString()
        Directory.CreateDirectory(Path.Combine(sTrabajo, "secret"))
        File.WriteAllText(Path.Combine(sTrabajo, "secret", "client_secret.json"), sSecreto)
        ' El calendario abre "secret\client_secret.json" tal cual: en Linux es un solo nombre de archivo.
        File.WriteAllText(Path.Combine(sTrabajo, "secret\client_secret.json"), sSecreto)
        Dim dAhora = DateTime.UtcNow
        Dim token As New JsonObject From {
            {"access_token", Guid.NewGuid().ToString("N")}, {"token_type", "Bearer"}, {"expires_in", 10L * 365 * 24 * 3600},
            {"refresh_token", Guid.NewGuid().ToString("N")}, {"scope", "https://www.googleapis.com/auth/drive https://www.googleapis.com/auth/calendar"},
            {"Issued", dAhora.ToLocalTime().ToString("yyyy-MM-dd'T'HH:mm:ss.fffzzz")}, {"IssuedUtc", dAhora.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'")}}
        Directory.CreateDirectory(Path.Combine(sTrabajo, ".credentials"))
        File.WriteAllText(Path.Combine(sTrabajo, ".credentials", "Google.Apis.Auth.OAuth2.Responses.TokenResponse-user"), token.ToJsonString())
        Console.WriteLine("Credenciales escritas en " & Path.GetFullPath(sTrabajo))
    End Sub

    Private Sub Atender(ctx As HttpListenerContext)
        Dim req = ctx.Request, res = ctx.Response
        ' No request's Authorization header is read, so any token or none is accepted, whereas
        ' Drive answers 401 to a missing or invalid token; the credentials written above only let
        ' the program skip its browser sign-in.
        Try
            Dim sRuta = req.Url.AbsolutePath
            Dim m = Regex.Match(sRuta, "^(/upload)?/drive/v3/files(?:/([^/]+))?$")
            SyncLock bloqueo
                If Not m.Success Then
                    Responder(res, 404, Fallo(404, "Not Found"))
                ElseIf m.Groups(1).Success Then
                    Subir(req, res)
                ElseIf Not m.Groups(2).Success Then
                    If req.HttpMethod = "GET" Then
                        Responder(res, 200, Listar(req.QueryString("q"), req.QueryString("orderBy")))
                    ElseIf req.HttpMethod = "POST" Then
                        Responder(res, 200, Crear(LeerJson(req), Nothing))
                    Else
                        Responder(res, 405, Fallo(405, "Method Not Allowed"))
                    End If
                Else
                    Dim sId = Uri.UnescapeDataString(m.Groups(2).Value)
                    Dim meta = LeerMeta(sId)
                    If meta Is Nothing Then
                        Responder(res, 404, Fallo(404, "File not found: " & sId & "."))
                    ElseIf req.HttpMethod = "GET" AndAlso req.QueryString("alt") = "media" Then
                        Descargar(req, res, sId)
                    ElseIf req.HttpMethod = "GET" Then
                        Responder(res, 200, meta)
                    ElseIf req.HttpMethod = "PATCH" OrElse req.HttpMethod = "PUT" Then
                        Responder(res, 200, Cambiar(meta, LeerJson(req), req.QueryString("addParents"), req.QueryString("removeParents")))
                    ElseIf req.HttpMethod = "DELETE" Then
                        Borrar(sId)
                        res.StatusCode = 204 : res.Close()
                    Else
                        Responder(res, 405, Fallo(405, "Method Not Allowed"))
                    End If
                End If
            End SyncLock
        Catch ex As ArgumentException
            ' ArgumentException comes from an unknown parent in Crear or an unsupported q
            ' condition in Listar, and both get 404 here, while Drive answers an invalid query
            ' with 400.
            Try : Responder(res, 404, Fallo(404, ex.Message)) : Catch : End Try
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try : Responder(res, 500, Fallo(500, ex.Message)) : Catch : End Try
        End Try
    End Sub

    Private Function Fallo(nCodigo As Integer, sMensaje As String) As JsonObject
        Return New JsonObject From {{"error", New JsonObject From {{"code", nCodigo}, {"message", sMensaje},
            {"errors", New JsonArray(New JsonObject From {{"message", sMensaje}, {"domain", "global"}, {"reason", If(nCodigo = 404, "notFound", "invalid")}})}}}}
    End Function

    Private Sub Responder(res As HttpListenerResponse, nCodigo As Integer, json As JsonNode)
        Dim datos = Encoding.UTF8.GetBytes(json.ToJsonString())
        res.StatusCode = nCodigo
        res.ContentType = "application/json; charset=UTF-8"
        res.ContentLength64 = datos.Length
        res.OutputStream.Write(datos, 0, datos.Length)
        res.Close()
    End Sub

    ''' <summary>El cuerpo de la petición; el cliente de Google lo envía comprimido con gzip.</summary>
    Private Function Entrada(req As HttpListenerRequest) As Stream
        If String.Equals(req.Headers("Content-Encoding"), "gzip", StringComparison.OrdinalIgnoreCase) Then Return New Compression.GZipStream(req.InputStream, Compression.CompressionMode.Decompress)
        Return req.InputStream
    End Function

    Private Function LeerJson(req As HttpListenerRequest) As JsonObject
        Using sr As New StreamReader(Entrada(req), Encoding.UTF8)
            Dim sTexto = sr.ReadToEnd()
            Return If(String.IsNullOrWhiteSpace(sTexto), New JsonObject, JsonNode.Parse(sTexto).AsObject())
        End Using
    End Function

    Private Function FicheroMeta(sId As String) As String
        Return Path.Combine(sCarpeta, "meta", sId & ".json")
    End Function
    Private Function FicheroDatos(sId As String) As String
        Return Path.Combine(sCarpeta, "datos", sId)
    End Function

    Private Function LeerMeta(sId As String) As JsonObject
        If sId = "root" Then
            Return New JsonObject From {{"kind", "drive#file"}, {"id", "root"}, {"name", "Mi unidad"}, {"mimeType", TipoCarpeta}, {"trashed", False}}
        End If
        If Not Regex.IsMatch(sId, "^[A-Za-z0-9_-]+$") OrElse Not File.Exists(FicheroMeta(sId)) Then Return Nothing
        Return JsonNode.Parse(File.ReadAllText(FicheroMeta(sId))).AsObject()
    End Function

    Private Sub GuardarMeta(meta As JsonObject)
        File.WriteAllText(FicheroMeta(meta("id").GetValue(Of String)()), meta.ToJsonString(New Text.Json.JsonSerializerOptions With {.WriteIndented = True, .Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}))
    End Sub

    Private Function Ahora() As String
        Return DateTime.UtcNow.ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Crea un archivo o carpeta con los metadatos enviados; con datos, guarda su contenido, tamaño y MD5.</summary>
    Private Function Crear(cuerpo As JsonObject, datos As Byte()) As JsonObject
        Dim sId = Convert.ToBase64String(Guid.NewGuid().ToByteArray()).TrimEnd("="c).Replace("+", "-").Replace("/", "_")
        Dim padres = If(cuerpo("parents")?.AsArray(), New JsonArray("root"))
        For Each p In padres
            Dim padre = LeerMeta(p.GetValue(Of String)())
            If padre Is Nothing OrElse padre("mimeType")?.GetValue(Of String)() <> TipoCarpeta Then Throw New ArgumentException("File not found: " & p.GetValue(Of String)() & ".")
        Next
        Dim sTipo = If(cuerpo("mimeType")?.GetValue(Of String)(), "application/octet-stream")
        ' A file created without a name is called "Sin título" here, where Drive names it
        ' "Untitled".
        Dim meta As New JsonObject From {
            {"kind", "drive#file"}, {"id", sId}, {"name", If(cuerpo("name")?.GetValue(Of String)(), "Sin título")},
            {"mimeType", sTipo}, {"parents", JsonNode.Parse(padres.ToJsonString())}, {"trashed", False},
            {"createdTime", Ahora()}, {"modifiedTime", Ahora()},
            {"webViewLink", $"https://drive.google.com/file/d/{sId}/view"}}
        If cuerpo("description") IsNot Nothing Then meta("description") = cuerpo("description").GetValue(Of String)()
        If sTipo <> TipoCarpeta Then
            datos = If(datos, Array.Empty(Of Byte)())
            File.WriteAllBytes(FicheroDatos(sId), datos)
            meta("size") = datos.LongLength.ToString()
            meta("md5Checksum") = Convert.ToHexString(MD5.HashData(datos)).ToLowerInvariant()
        End If
        GuardarMeta(meta)
        Return meta
    End Function

    Private Function Cambiar(meta As JsonObject, cuerpo As JsonObject, sAñadir As String, sQuitar As String) As JsonObject
        If meta("id").GetValue(Of String)() = "root" Then Return meta
        ' Only these four fields are taken from the body; other fields Drive lets a client update,
        ' such as properties, are ignored here.
        For Each sCampo In {"name", "description", "trashed", "mimeType"}
            If cuerpo(sCampo) IsNot Nothing Then meta(sCampo) = JsonNode.Parse(cuerpo(sCampo).ToJsonString())
        Next
        Dim padres = meta("parents").AsArray().Select(Function(p) p.GetValue(Of String)()).ToList()
        If Not String.IsNullOrEmpty(sQuitar) Then padres.RemoveAll(Function(p) sQuitar.Split(","c).Contains(p))
        ' Ids in addParents that do not exist are dropped without error, and none is checked to be
        ' a folder, while Drive refuses an unknown parent with 404.
        If Not String.IsNullOrEmpty(sAñadir) Then padres.AddRange(sAñadir.Split(","c).Where(Function(p) LeerMeta(p) IsNot Nothing))
        meta("parents") = New JsonArray(padres.Distinct().Select(Function(p) CType(JsonValue.Create(p), JsonNode)).ToArray())
        meta("modifiedTime") = Ahora()
        GuardarMeta(meta)
        Return meta
    End Function

    ''' <summary>Borra para siempre el archivo y, si es una carpeta, todo lo que contiene.</summary>
    Private Sub Borrar(sId As String)
        If sId = "root" Then Return
        For Each hijo In Todos().Where(Function(m) m("parents").AsArray().Any(Function(p) p.GetValue(Of String)() = sId)).ToList()
            Borrar(hijo("id").GetValue(Of String)())
        Next
        File.Delete(FicheroMeta(sId))
        If File.Exists(FicheroDatos(sId)) Then File.Delete(FicheroDatos(sId))
    End Sub

    Private Function Todos() As List(Of JsonObject)
        Return Directory.GetFiles(Path.Combine(sCarpeta, "meta"), "*.json").Select(Function(f) JsonNode.Parse(File.ReadAllText(f)).AsObject()).ToList()
    End Function

    ''' <summary>Los archivos que cumplen q: condiciones unidas por "and" de las formas 'id' in parents, trashed = true|false,
    ''' name = 'x', name contains 'x', mimeType = 'x' y mimeType != 'x'.</summary>
    Private Function Listar(sQ As String, sOrden As String) As JsonObject
        Dim lst = Todos()
        If Not String.IsNullOrWhiteSpace(sQ) Then
            For Each sCond In Regex.Split(sQ.Trim(), "\s+and\s+", RegexOptions.IgnoreCase)
                Dim c = sCond.Trim()
                Dim m = Regex.Match(c, "^'((?:[^'\\]|\\.)*)'\s+in\s+parents$", RegexOptions.IgnoreCase)
                If m.Success Then
                    Dim sPadre = Regex.Unescape(m.Groups(1).Value)
                    lst = lst.Where(Function(f) f("parents").AsArray().Any(Function(p) p.GetValue(Of String)() = sPadre)).ToList()
                    Continue For
                End If
                m = Regex.Match(c, "^trashed\s*=\s*(true|false)$", RegexOptions.IgnoreCase)
                If m.Success Then
                    Dim bPapelera = m.Groups(1).Value.ToLowerInvariant() = "true"
                    lst = lst.Where(Function(f) f("trashed").GetValue(Of Boolean)() = bPapelera).ToList()
                    Continue For
                End If
                m = Regex.Match(c, "^(name|mimeType)\s*(=|!=|contains)\s*'((?:[^'\\]|\\.)*)'$", RegexOptions.IgnoreCase)
                If Not m.Success Then Throw New ArgumentException("Invalid Value")
                Dim sCampo = If(m.Groups(1).Value.ToLowerInvariant() = "name", "name", "mimeType")
                Dim sOp = m.Groups(2).Value.ToLowerInvariant(), sValor = Regex.Unescape(m.Groups(3).Value)
                lst = lst.Where(Function(f)
                                    Dim s = f(sCampo).GetValue(Of String)()
                                    Return If(sOp = "=", s = sValor, If(sOp = "!=", s <> sValor, s.Contains(sValor, StringComparison.OrdinalIgnoreCase)))
                                End Function).ToList()
            Next
        End If
        ' The list comes back whole, without pageSize or nextPageToken, and the fields parameter
        ' is ignored, so every file carries its full metadata; Drive pages results and returns
        ' only the fields asked for.
        Dim orden = lst.OrderBy(Function(f) 0)
        For Each sClave In If(sOrden, "").Split(","c).Select(Function(s) s.Trim()).Where(Function(s) s <> "")
            ' Only each key's prefix is matched, so "desc" is ignored and "modifiedTime desc"
            ' sorts oldest first; keys other than folder, name and modifiedTime are skipped,
            ' whereas Drive honours desc.
            If sClave.StartsWith("folder") Then
                orden = orden.ThenBy(Function(f) If(f("mimeType").GetValue(Of String)() = TipoCarpeta, 0, 1))
            ElseIf sClave.StartsWith("name") Then
                orden = orden.ThenBy(Function(f) f("name").GetValue(Of String)(), StringComparer.CurrentCultureIgnoreCase)
            ElseIf sClave.StartsWith("modifiedTime") Then
                orden = orden.ThenBy(Function(f) f("modifiedTime").GetValue(Of String)(), StringComparer.Ordinal)
            End If
        Next
        Return New JsonObject From {{"kind", "drive#fileList"}, {"incompleteSearch", False},
            {"files", New JsonArray(orden.Select(Function(f) CType(f, JsonNode)).ToArray())}}
    End Function

    ''' <summary>Contenido de un archivo, entero o por el intervalo que pide la cabecera Range.</summary>
    Private Sub Descargar(req As HttpListenerRequest, res As HttpListenerResponse, sId As String)
        If Not File.Exists(FicheroDatos(sId)) Then
            Responder(res, 403, Fallo(403, "Only files with binary content can be downloaded."))
            Return
        End If
        Dim datos = File.ReadAllBytes(FicheroDatos(sId))
        Dim nDesde As Long = 0, nHasta As Long = datos.LongLength - 1
        Dim m = Regex.Match(If(req.Headers("Range"), ""), "bytes=(\d+)-(\d*)")
        res.ContentType = "application/octet-stream"
        If m.Success AndAlso datos.Length > 0 Then
            ' A start beyond the end is clamped to the last byte instead of drawing 416, and a
            ' suffix range such as bytes=-500 does not match the pattern, so the whole file comes
            ' back with 200.
            nDesde = Math.Min(CLng(m.Groups(1).Value), datos.LongLength - 1)
            If m.Groups(2).Value <> "" Then nHasta = Math.Min(CLng(m.Groups(2).Value), datos.LongLength - 1)
            res.StatusCode = 206
            res.Headers("Content-Range") = $"bytes {nDesde}-{nHasta}/{datos.LongLength}"
        Else
            res.StatusCode = 200
        End If
        Dim nLargo = Math.Max(0, nHasta - nDesde + 1)
        res.ContentLength64 = nLargo
        res.OutputStream.Write(datos, CInt(nDesde), CInt(nLargo))
        res.Close()
    End Sub

    ''' <summary>Subida reanudable: el POST con los metadatos abre la sesión (cabecera Location) y los PUT con Content-Range
    ''' envían los trozos; a cada trozo intermedio se responde 308 con lo recibido y al último con el archivo creado.
    ''' También acepta la subida de un solo envío (uploadType=media) y la multipart.</summary>
    Private Sub Subir(req As HttpListenerRequest, res As HttpListenerResponse)
        Dim sTipoSubida = req.QueryString("uploadType")
        Dim sSesion = req.QueryString("upload_id")
        If req.HttpMethod = "POST" AndAlso sTipoSubida = "resumable" Then
            Dim meta = LeerJson(req)
            If meta("mimeType") Is Nothing AndAlso Not String.IsNullOrEmpty(req.Headers("X-Upload-Content-Type")) Then meta("mimeType") = req.Headers("X-Upload-Content-Type")
            sSesion = Guid.NewGuid().ToString("N")
            subidas(sSesion) = (meta, New MemoryStream, -1)
            res.StatusCode = 200
            res.Headers("Location") = $"http://{req.Url.Authority}/upload/drive/v3/files?uploadType=resumable&upload_id={sSesion}"
            res.ContentLength64 = 0
            res.Close()
        ElseIf sSesion IsNot Nothing AndAlso (req.HttpMethod = "PUT" OrElse req.HttpMethod = "POST") Then
            If Not subidas.ContainsKey(sSesion) Then
                Responder(res, 404, Fallo(404, "Upload session not found."))
                Return
            End If
            Dim s = subidas(sSesion)
            Dim m = Regex.Match(If(req.Headers("Content-Range"), ""), "bytes (\*|(\d+)-(\d+))/(\*|\d+)")
            If m.Success AndAlso m.Groups(4).Value <> "*" Then s.Total = CLng(m.Groups(4).Value)
            If m.Success AndAlso m.Groups(2).Success AndAlso m.Groups(2).Value <> "" Then s.Datos.Position = CLng(m.Groups(2).Value)
            Entrada(req).CopyTo(s.Datos)
            subidas(sSesion) = s
            If (m.Success AndAlso s.Total >= 0 AndAlso s.Datos.Length >= s.Total) OrElse Not m.Success Then
                subidas.Remove(sSesion)
                Responder(res, 200, Crear(s.Meta, s.Datos.ToArray()))
            Else
                res.StatusCode = 308
                If s.Datos.Length > 0 Then res.Headers("Range") = $"bytes=0-{s.Datos.Length - 1}"
                res.ContentLength64 = 0
                res.Close()
            End If
        ElseIf req.HttpMethod = "POST" AndAlso sTipoSubida = "media" Then
            Using ms As New MemoryStream
                Entrada(req).CopyTo(ms)
                Responder(res, 200, Crear(New JsonObject From {{"mimeType", req.ContentType}}, ms.ToArray()))
            End Using
        ElseIf req.HttpMethod = "POST" AndAlso sTipoSubida = "multipart" Then
            Dim sLimite = "--" & Regex.Match(req.ContentType, "boundary=""?([^"";]+)").Groups(1).Value
            Using ms As New MemoryStream
                Entrada(req).CopyTo(ms)
                Dim partes = Encoding.Latin1.GetString(ms.ToArray()).Split(sLimite).Where(Function(p) p.Contains(vbCrLf & vbCrLf)).ToList()
                Dim Cuerpo = Function(p As String) p.Substring(p.IndexOf(vbCrLf & vbCrLf) + 4).TrimEnd(ChrW(13), ChrW(10))
                Dim meta = JsonNode.Parse(Encoding.UTF8.GetString(Encoding.Latin1.GetBytes(Cuerpo(partes(0))))).AsObject()
                Responder(res, 200, Crear(meta, Encoding.Latin1.GetBytes(Cuerpo(partes(1)))))
            End Using
        Else
            Responder(res, 400, Fallo(400, "Bad Request"))
        End If
    End Sub
End Module
