' Stand-in for the OpenAI API (no package can be this service): a local HTTP server for the calls that frmIA and
' frmArticulos make. POST /v1/chat/completions answers, in the shape of the API, plainly from the request (the last user
' message, the model and the length of the conversation); POST /v1/images/generations makes a plain PNG of the size asked,
' coloured from the prompt, and answers its address on this server. A request without a Bearer key is refused as the
' API refuses it.
' Uso: OpenAI <puerto>      Dirección del servicio: http://127.0.0.1:<puerto>/v1/
Imports System.IO.Compression
Imports System.Security.Cryptography

Module Program
    Private ReadOnly imagenes As New Concurrent.ConcurrentDictionary(Of String, Byte())

    Sub Main(args As String())
        Dim nPuerto = If(args.Length > 0, CInt(args(0)), 8091)
        Dim oyente As New HttpListener
        oyente.Prefixes.Add($"http://127.0.0.1:{nPuerto}/")
        oyente.Start()
        Console.WriteLine($"OpenAI (local) en http://127.0.0.1:{nPuerto}/v1/")
        Do
            Dim ctx = oyente.GetContext()
            Task.Run(Sub() Atender(ctx))
        Loop
    End Sub

    Private Sub Atender(ctx As HttpListenerContext)
        Dim req = ctx.Request, res = ctx.Response
        Try
            Dim sRuta = req.Url.AbsolutePath
            If req.HttpMethod = "GET" AndAlso sRuta.StartsWith("/v1/imagenes/") Then
                Dim datos As Byte() = Nothing
                If Not imagenes.TryGetValue(Path.GetFileNameWithoutExtension(sRuta), datos) Then
                    Responder(res, 404, Fallo("No existe la imagen.", "invalid_request_error", Nothing))
                    Return
                End If
                res.ContentType = "image/png"
                res.ContentLength64 = datos.Length
                res.OutputStream.Write(datos, 0, datos.Length)
                res.Close()
                Return
            End If
            Dim sClave = If(req.Headers("Authorization"), "")
            ' Any non-empty Bearer value is accepted. The real API also refuses, with 401, a key
            ' it does not recognise.
            If Not sClave.StartsWith("Bearer ") OrElse sClave.Substring(7).Trim() = "" Then
                Responder(res, 401, Fallo("You didn't provide an API key.", "invalid_request_error", "invalid_api_key"))
                Return
            End If
            Dim cuerpo As JsonObject
            Using sr As New StreamReader(req.InputStream, Encoding.UTF8)
                cuerpo = TryCast(JsonNode.Parse(sr.ReadToEnd()), JsonObject)
            End Using
            If req.HttpMethod = "POST" AndAlso sRuta = "/v1/chat/completions" Then
                Responder(res, 200, Conversar(cuerpo))
            ElseIf req.HttpMethod = "POST" AndAlso sRuta = "/v1/images/generations" Then
                Responder(res, 200, Dibujar(cuerpo, req.Url.Authority))
            Else
                Responder(res, 404, Fallo("Invalid URL (" & req.HttpMethod & " " & sRuta & ")", "invalid_request_error", Nothing))
            End If
        Catch ex As ArgumentException
            Responder(res, 400, Fallo(ex.Message, "invalid_request_error", Nothing))
        Catch ex As Text.Json.JsonException
            Responder(res, 400, Fallo("We could not parse the JSON body of your request.", "invalid_request_error", Nothing))
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try : Responder(res, 500, Fallo(ex.Message, "server_error", Nothing)) : Catch : End Try
        End Try
    End Sub

    Private Function Fallo(sMensaje As String, sTipo As String, sCodigo As String) As JsonObject
        Return New JsonObject From {{"error", New JsonObject From {{"message", sMensaje}, {"type", sTipo}, {"param", Nothing}, {"code", sCodigo}}}}
    End Function

    Private Sub Responder(res As HttpListenerResponse, nCodigo As Integer, json As JsonNode)
        Dim datos = Encoding.UTF8.GetBytes(json.ToJsonString())
        res.StatusCode = nCodigo
        res.ContentType = "application/json"
        res.ContentLength64 = datos.Length
        res.OutputStream.Write(datos, 0, datos.Length)
        res.Close()
    End Sub

    Private Function Texto(nodo As JsonNode, sCampo As String) As String
        Dim valor = TryCast(nodo, JsonObject)?(sCampo)
        If valor Is Nothing Then Throw New ArgumentException($"Missing required parameter: '{sCampo}'.")
        Return valor.ToString()
    End Function

    Private Function Conversar(cuerpo As JsonObject) As JsonObject
        ' The model name is echoed back without any check. The API answers a model that does not
        ' exist with an error.
        Dim sModelo = Texto(cuerpo, "model")
        Dim mensajes = TryCast(cuerpo("messages"), JsonArray)
        If mensajes Is Nothing OrElse mensajes.Count = 0 Then Throw New ArgumentException("Missing required parameter: 'messages'.")
        Dim ultimo = mensajes.LastOrDefault(Function(m) Texto(m, "role") = "user")
        If ultimo Is Nothing Then Throw New ArgumentException("The conversation has no user message.")
        Dim sPregunta = Texto(ultimo, "content")
        Dim sRespuesta = $"Respuesta del servicio local ({sModelo}) a: «{sPregunta}». La conversación lleva {mensajes.Count} mensaje(s)."
        ' These usage figures are word counts of the messages and of the answer, not tokens as the
        ' API counts them.
        Dim nEntrada = mensajes.Sum(Function(m) Texto(m, "content").Split({" "c, ChrW(10)}, StringSplitOptions.RemoveEmptyEntries).Length)
        Dim nSalida = sRespuesta.Split(" "c).Length
        Return New JsonObject From {
            {"id", "chatcmpl-" & Guid.NewGuid().ToString("N")}, {"object", "chat.completion"},
            {"created", DateTimeOffset.UtcNow.ToUnixTimeSeconds()}, {"model", sModelo},
            {"choices", New JsonArray(New JsonObject From {{"index", 0},
                {"message", New JsonObject From {{"role", "assistant"}, {"content", sRespuesta}}}, {"finish_reason", "stop"}})},
            {"usage", New JsonObject From {{"prompt_tokens", nEntrada}, {"completion_tokens", nSalida}, {"total_tokens", nEntrada + nSalida}}}}
    End Function

    Private Function Dibujar(cuerpo As JsonObject, sServidor As String) As JsonObject
        Dim sPrompt = Texto(cuerpo, "prompt")
        Dim sTamaño = If(cuerpo("size")?.ToString(), "1024x1024")
        Dim partes = sTamaño.Split("x"c)
        Dim nAncho, nAlto As Integer
        ' Any size from 1x1 up to 2048x2048 is accepted here. The API takes only the fixed sizes
        ' listed for each model.
        If partes.Length <> 2 OrElse Not Integer.TryParse(partes(0), nAncho) OrElse Not Integer.TryParse(partes(1), nAlto) OrElse nAncho < 1 OrElse nAlto < 1 OrElse nAncho > 2048 OrElse nAlto > 2048 Then
            Throw New ArgumentException($"'{sTamaño}' is not one of the supported sizes.")
        End If
        Dim n = If(cuerpo("n") Is Nothing, 1, CInt(cuerpo("n").ToString()))
        Dim color = SHA256.HashData(Encoding.UTF8.GetBytes(sPrompt))
        Dim datos As New JsonArray
        ' An n of zero or less still yields one image, whereas the API refuses an n below 1.
        ' response_format is never read, so the answer always carries URLs and never b64_json.
        For i = 1 To Math.Max(1, n)
            Dim sId = Guid.NewGuid().ToString("N")
            imagenes(sId) = Png(nAncho, nAlto, color(0), color(1), color(2))
            datos.Add(New JsonObject From {{"url", $"http://{sServidor}/v1/imagenes/{sId}.png"}, {"revised_prompt", sPrompt}})
        Next
        Return New JsonObject From {{"created", DateTimeOffset.UtcNow.ToUnixTimeSeconds()}, {"data", datos}}
    End Function

    ''' <summary>Un PNG de un solo color (RGB de 8 bits, sin filtro).</summary>
    Private Function Png(nAncho As Integer, nAlto As Integer, r As Byte, g As Byte, b As Byte) As Byte()
        Dim fila(nAncho * 3) As Byte
        For x = 0 To nAncho - 1
            fila(1 + x * 3) = r : fila(2 + x * 3) = g : fila(3 + x * 3) = b
        Next
        Dim comprimido As New MemoryStream
        Using z As New ZLibStream(comprimido, CompressionLevel.Fastest, True)
            For y = 1 To nAlto
                z.Write(fila, 0, fila.Length)
            Next
        End Using
        Dim cabecera As New MemoryStream
        Dim bw As New BinaryWriter(cabecera)
        bw.Write(Grande(nAncho)) : bw.Write(Grande(nAlto)) : bw.Write(New Byte() {8, 2, 0, 0, 0})
        Dim salida As New MemoryStream
        salida.Write(New Byte() {137, 80, 78, 71, 13, 10, 26, 10})
        Trozo(salida, "IHDR", cabecera.ToArray())
        Trozo(salida, "IDAT", comprimido.ToArray())
        Trozo(salida, "IEND", Array.Empty(Of Byte)())
        Return salida.ToArray()
    End Function

    Private Function Grande(n As UInteger) As Byte()
        Return {CByte(n >> 24), CByte((n >> 16) And 255UI), CByte((n >> 8) And 255UI), CByte(n And 255UI)}
    End Function

    Private Sub Trozo(salida As Stream, sTipo As String, datos As Byte())
        Dim tipo = Encoding.ASCII.GetBytes(sTipo)
        salida.Write(Grande(CUInt(datos.Length)))
        salida.Write(tipo) : salida.Write(datos)
        Dim crc = &HFFFFFFFFUI
        For Each bt In tipo.Concat(datos)
            crc = crc Xor bt
            For k = 1 To 8
                crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        salida.Write(Grande(crc Xor &HFFFFFFFFUI))
    End Sub
End Module
