' Stand-in for the VeriFactu intermediary that ctlFacturasEvento calls: a local HTTP server that keeps each invoice it
' receives (one JSON file per invoice in a folder, chained by their fingerprints) and answers the status and list calls
' from what it keeps. Every call needs a Bearer key, as the service asks; none is checked against a list.
' Uso: VeriFactu <puerto> <carpeta> [NIF emisor]      Dirección del servicio: http://127.0.0.1:<puerto>/verifactu/
Imports System.Globalization
Imports System.Security.Cryptography
Imports QRCoder

Module Program
    Private sCarpeta As String
    Private sNifEmisor As String
    Private ReadOnly bloqueo As New Object
    Private ReadOnly es As CultureInfo = CultureInfo.InvariantCulture

    Sub Main(args As String())
        Dim nPuerto = If(args.Length > 0, CInt(args(0)), 8092)
        sCarpeta = Path.GetFullPath(If(args.Length > 1, args(1), "verifactu"))
        sNifEmisor = If(args.Length > 2, args(2), "")
        Directory.CreateDirectory(sCarpeta)
        Dim oyente As New HttpListener
        oyente.Prefixes.Add($"http://127.0.0.1:{nPuerto}/")
        oyente.Start()
        Console.WriteLine($"VeriFactu (local) en http://127.0.0.1:{nPuerto}/verifactu/ sobre {sCarpeta}")
        Do
            Dim ctx = oyente.GetContext()
            Task.Run(Sub() Atender(ctx))
        Loop
    End Sub

    Private Sub Atender(ctx As HttpListenerContext)
        Dim req = ctx.Request, res = ctx.Response
        Try
            Dim sRuta = req.Url.AbsolutePath.TrimEnd("/"c)
            If req.HttpMethod = "GET" AndAlso sRuta = "/verifactu/ver" Then
                Dim f = Buscar(Function(x) x("uuid")?.ToString() = req.QueryString("uuid"))
                Responder(res, If(f Is Nothing, 404, 200), If(f, Fallo("Factura no encontrada")))
                Return
            End If
            Dim sClave = If(req.Headers("Authorization"), "")
            If Not sClave.StartsWith("Bearer ") OrElse sClave.Substring(7).Trim() = "" Then
                Responder(res, 401, Fallo("Falta la clave de la API (cabecera Authorization: Bearer)."))
                Return
            End If
            Dim cuerpo As New JsonObject
            If req.HttpMethod = "POST" Then
                Using sr As New StreamReader(req.InputStream, Encoding.UTF8)
                    Dim sTexto = sr.ReadToEnd()
                    If Not String.IsNullOrWhiteSpace(sTexto) Then cuerpo = JsonNode.Parse(sTexto).AsObject()
                End Using
            End If
            SyncLock bloqueo
                Select Case req.HttpMethod & " " & sRuta
                    Case "POST /verifactu/create"
                        Crear(cuerpo, res, req.Url.Authority)
                    Case "POST /verifactu/status", "GET /verifactu/status"
                        Dim f As JsonObject
                        If req.QueryString("uuid") IsNot Nothing Then
                            f = Buscar(Function(x) x("uuid")?.ToString() = req.QueryString("uuid"))
                        Else
                            Dim sSerie = cuerpo("serie")?.ToString(), sNumero = cuerpo("numero")?.ToString(), sFecha = cuerpo("fecha_expedicion")?.ToString()
                            f = Buscar(Function(x) x("serie")?.ToString() = sSerie AndAlso x("numero")?.ToString() = sNumero AndAlso x("fecha_expedicion")?.ToString() = sFecha)
                        End If
                        If f Is Nothing Then
                            Responder(res, 404, Fallo("No hay ningún registro de esa factura."))
                        Else
                            Responder(res, 200, Estado(f))
                        End If
                    Case "POST /verifactu/list"
                        Responder(res, 200, Listar(cuerpo))
                    Case Else
                        Responder(res, 404, Fallo("Ruta desconocida: " & req.HttpMethod & " " & sRuta))
                End Select
            End SyncLock
        Catch ex As Text.Json.JsonException
            Responder(res, 400, Fallo("El cuerpo no es un JSON válido: " & ex.Message))
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try : Responder(res, 500, Fallo(ex.Message)) : Catch : End Try
        End Try
    End Sub

    Private Function Fallo(sMensaje As String) As JsonObject
        Return New JsonObject From {{"error", sMensaje}}
    End Function

    Private Sub Responder(res As HttpListenerResponse, nCodigo As Integer, json As JsonNode)
        Dim datos = Encoding.UTF8.GetBytes(json.ToJsonString())
        res.StatusCode = nCodigo
        res.ContentType = "application/json; charset=utf-8"
        res.ContentLength64 = datos.Length
        res.OutputStream.Write(datos, 0, datos.Length)
        res.Close()
    End Sub

    Private Function Guardadas() As List(Of JsonObject)
        Return Directory.GetFiles(sCarpeta, "*.json").Select(Function(f) JsonNode.Parse(File.ReadAllText(f)).AsObject()).
            OrderBy(Function(f) CLng(f("orden").ToString())).ToList()
    End Function

    Private Function Buscar(condicion As Func(Of JsonObject, Boolean)) As JsonObject
        Return Guardadas().LastOrDefault(condicion)
    End Function

    Private Function Fecha(s As String) As Date?
        Dim d As Date
        If s IsNot Nothing AndAlso Date.TryParseExact(s, "dd-MM-yyyy", es, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function

    Private Function Importe(nodo As JsonNode) As Decimal?
        Dim d As Decimal
        If nodo IsNot Nothing AndAlso Decimal.TryParse(nodo.ToString(), NumberStyles.Number, es, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>Comprueba la factura como la comprueba el servicio, la guarda encadenada a la anterior y responde su estado.</summary>
    Private Sub Crear(f As JsonObject, res As HttpListenerResponse, sServidor As String)
        Dim errores As New List(Of String)
        For Each sCampo In {"serie", "numero", "fecha_expedicion", "tipo_factura", "importe_total"}
            If String.IsNullOrWhiteSpace(f(sCampo)?.ToString()) Then errores.Add($"Falta el campo '{sCampo}'.")
        Next
        If f("fecha_expedicion") IsNot Nothing AndAlso Fecha(f("fecha_expedicion").ToString()) Is Nothing Then errores.Add("'fecha_expedicion' debe ser dd-mm-aaaa.")
        If f("importe_total") IsNot Nothing AndAlso Importe(f("importe_total")) Is Nothing Then errores.Add("'importe_total' no es un importe.")
        If f("tipo_factura")?.ToString() = "F1" AndAlso (String.IsNullOrWhiteSpace(f("nif")?.ToString()) OrElse String.IsNullOrWhiteSpace(f("nombre")?.ToString())) Then errores.Add("Una factura F1 necesita 'nif' y 'nombre' del destinatario.")
        Dim lineas = TryCast(f("lineas"), JsonArray)
        Dim nCuota As Decimal = 0
        If lineas Is Nothing OrElse lineas.Count = 0 Then
            errores.Add("La factura necesita al menos una línea en 'lineas'.")
        Else
            For Each l In lineas
                Dim b = Importe(l("base_imponible")), t = Importe(l("tipo_impositivo")), c = Importe(l("cuota_repercutida"))
                If b Is Nothing OrElse t Is Nothing OrElse c Is Nothing Then
                    errores.Add("Cada línea necesita 'base_imponible', 'tipo_impositivo' y 'cuota_repercutida'.")
                Else
                    nCuota += c.Value + If(Importe(l("cuota_recargo_equivalencia")), 0D)
                End If
            Next
        End If
        If errores.Count > 0 Then
            Responder(res, 400, Fallo(String.Join(" ", errores)))
            Return
        End If
        Dim sSerie = f("serie").ToString(), sNumero = f("numero").ToString(), sFecha = f("fecha_expedicion").ToString()
        Dim anterior = Buscar(Function(x) x("serie")?.ToString() = sSerie AndAlso x("numero")?.ToString() = sNumero AndAlso x("fecha_expedicion")?.ToString() = sFecha)
        If anterior IsNot Nothing AndAlso anterior("estado")?.ToString() = "Correcta" Then
            Responder(res, 409, New JsonObject From {{"error", "La factura ya está registrada."}, {"uuid", anterior("uuid").ToString()}})
            Return
        End If
        Dim todas = Guardadas()
        Dim sUuid = Guid.NewGuid().ToString()
        Dim sAhora = DateTimeOffset.Now.ToString("yyyy-MM-dd'T'HH:mm:sszzz", es)
        Dim sHuellaAnterior = If(todas.Count > 0, todas.Last()("huella").ToString(), "")
        Dim sTotal = Importe(f("importe_total")).Value.ToString("0.00", es)
        Dim sCadena = $"IDEmisorFactura={sNifEmisor}&NumSerieFactura={sSerie}{sNumero}&FechaExpedicionFactura={sFecha}&TipoFactura={f("tipo_factura")}&CuotaTotal={nCuota.ToString("0.00", es)}&ImporteTotal={sTotal}&Huella={sHuellaAnterior}&FechaHoraHusoGenRegistro={sAhora}"
        f("uuid") = sUuid
        f("orden") = If(todas.Count > 0, CLng(todas.Last()("orden").ToString()) + 1, 1L)
        ' Every invoice that passes the checks is stored as Correcta at once. The stub never sends
        ' it on to the tax agency, so it never gives a rejected record or one accepted with
        ' errors, both of which the real system can return.
        f("estado") = "Correcta"
        f("operacion") = If(anterior Is Nothing, "Alta", "Subsanacion")
        f("subsanacion") = If(anterior Is Nothing, "N", "S")
        f("rechazo_previo") = "N"
        f("cuota_total") = nCuota.ToString("0.00", es)
        f("huella") = Convert.ToHexString(SHA256.HashData(Encoding.UTF8.GetBytes(sCadena)))
        f("fecha_registro") = sAhora
        f("url") = $"http://{sServidor}/verifactu/ver?uuid={sUuid}"
        ' The QR code here encodes this server's own /verifactu/ver address, whereas a real
        ' VeriFactu QR code leads to the tax agency's checking page with the issuer's NIF, the
        ' invoice number, the date and the total.
        f("qr") = Convert.ToBase64String(PngByteQRCodeHelper.GetQRCode(f("url").ToString(), QRCodeGenerator.ECCLevel.M, 4))
        File.WriteAllText(Path.Combine(sCarpeta, sUuid & ".json"), f.ToJsonString(New Text.Json.JsonSerializerOptions With {.WriteIndented = True, .Encoder = Text.Encodings.Web.JavaScriptEncoder.UnsafeRelaxedJsonEscaping}))
        Responder(res, 200, New JsonObject From {{"estado", "Correcta"}, {"uuid", sUuid}, {"url", f("url").ToString()}, {"qr", f("qr").ToString()}})
    End Sub

    ''' <summary>El estado de una factura guardada, con los campos que leen las dos consultas (por serie y número, y por uuid).</summary>
    Private Function Estado(f As JsonObject) As JsonObject
        Dim s = Function(c As String) If(f(c)?.ToString(), "")
        ' codigo_error and mensaje_error are always empty and estado_registro_duplicado is always
        ' 0, because no stored record here ever carries an error or a duplicate state from the tax
        ' agency.
        Return New JsonObject From {
            {"uuid", s("uuid")}, {"estado", s("estado")}, {"operacion", s("operacion")},
            {"nif_emisor", sNifEmisor}, {"nif", sNifEmisor}, {"serie", s("serie")}, {"numero", s("numero")}, {"num_serie", s("serie") & s("numero")},
            {"fecha_expedicion", s("fecha_expedicion")}, {"subsanacion", s("subsanacion")}, {"rechazo_previo", s("rechazo_previo")},
            {"tipo_factura", s("tipo_factura")}, {"descripcion", s("descripcion")}, {"nif_destinatario", s("nif")}, {"nombre_destinatario", s("nombre")},
            {"importe_total", s("importe_total")}, {"cuota_total", s("cuota_total")}, {"huella", s("huella")},
            {"ultima_modificacion", s("fecha_registro")}, {"url", s("url")}, {"qr", s("qr")},
            {"codigo_error", ""}, {"mensaje_error", ""}, {"estado_registro_duplicado", "0"}}
    End Function

    ''' <summary>Las facturas guardadas de un rango de fechas de expedición, o del ejercicio y periodo (mes) pedidos.</summary>
    Private Function Listar(cuerpo As JsonObject) As JsonObject
        Dim dDesde = Fecha(cuerpo("rango_fecha_expedicion")?("desde")?.ToString())
        Dim dHasta = Fecha(cuerpo("rango_fecha_expedicion")?("hasta")?.ToString())
        Dim nEjercicio = If(Importe(cuerpo("ejercicio")), 0D), nPeriodo = If(Importe(cuerpo("periodo")), 0D)
        Dim lst = Guardadas().Where(Function(f)
                                        Dim d = Fecha(f("fecha_expedicion").ToString()).Value
                                        If dDesde.HasValue OrElse dHasta.HasValue Then
                                            Return (Not dDesde.HasValue OrElse d >= dDesde.Value) AndAlso (Not dHasta.HasValue OrElse d <= dHasta.Value)
                                        End If
                                        Return (nEjercicio = 0 OrElse d.Year = nEjercicio) AndAlso (nPeriodo = 0 OrElse d.Month = nPeriodo)
                                    End Function)
        Return New JsonObject From {{"facturas", New JsonArray(lst.Select(Function(f) CType(Estado(f), JsonNode)).ToArray())}, {"total", lst.Count()}}
    End Function
End Module
