' Stand-in for SQL Server: one client connection (prelogin, LOGIN7, SQL batches, RPC sp_executesql, transaction requests).
Imports System.Net.Sockets

Public Class Sesion
    Private ReadOnly objCanal As CanalTds
    Private ReadOnly objMotor As New Motor()
    Private resp As Respuesta
    Private bRpc As Boolean
    Private pendiente As Integer() ' token, estado, filas y orden del último DONE, que lleva MORE si algo le sigue
    Private sBaseLogin As String = "master"
    Private Shared numTransacciones As Long
    Private bytTransaccion As Byte() = New Byte(7) {}
    Public Notificacion As String() ' id y servicio de la cabecera de notificación de la petición en curso

    Public Sub New(cliente As TcpClient)
        objCanal = New CanalTds(cliente.GetStream())
        objMotor.Salida = AddressOf Escribir
        objMotor.Atencion = AddressOf objCanal.HayDatos
    End Sub

    Public Sub Atender()
        Try
            Do
                Dim numTipo, numEstado As Byte
                Dim d = objCanal.Leer(numTipo, numEstado)
                If d Is Nothing Then Exit Do
                resp = New Respuesta() : pendiente = Nothing
                If (numEstado And 8) <> 0 Then Reiniciar()
                Select Case numTipo
                    Case &H12 : Prelogin() : Continue Do
                    Case &H10
                        If Not Login(d) Then Exit Do
                        Continue Do
                    Case &H1 : Lote(d)
                    Case &H3 : Rpc(d)
                    Case &HE : Transaccion(d)
                    Case &H6 : resp.Done(&HFD, &H20, 0)
                    Case Else : Exit Do
                End Select
                If pendiente IsNot Nothing Then resp.Done(CByte(pendiente(0)), pendiente(1), pendiente(2), pendiente(3))
                If pendiente Is Nothing AndAlso resp.ms.Length = 0 Then resp.Done(&HFD, 0, 0)
                objCanal.Enviar(4, resp.ms.ToArray())
            Loop
        Catch ex As IO.IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("Conexión cerrada por un fallo: " & ex.ToString())
        Finally
            objMotor.Cerrar()
        End Try
    End Sub

    ''' <summary>
    ''' The client's PRELOGIN payload is ignored and the same fixed reply goes back every time,
    ''' unlike SQL Server, which answers from the client's request and its own settings.
    ''' </summary>
    Private Sub Prelogin()
        Dim r As New Respuesta()
        r.B(0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 4, 4, 0, 38, 0, 1, &HFF)
        r.B(11, 0, 8, &H34, 0, 0, 2, 0, 0, 0, 0, 0, 0)
        objCanal.Enviar(4, r.ms.ToArray())
    End Sub

    Private Function Login(d As Byte()) As Boolean
        Dim l As New Lector(d)
        Dim leerCampo = Function(numPos As Integer) As String
                            l.Pos = numPos
                            Dim ib = l.U16(), cch = l.U16()
                            l.Pos = ib
                            Return l.Unicode(cch)
                        End Function
        Dim numVersion = BitConverter.ToUInt32(d, 4)
        Dim numPaquete = BitConverter.ToInt32(d, 8)
        Dim sBase = leerCampo(68)
        If sBase = "" Then sBase = "master"
        ' Only the database is checked: the user name and password are never verified, unlike SQL
        ' Server, which rejects a login it cannot authenticate.
        Try
            objMotor.Abrir(sBase)
        Catch ex As ErrorSql
            resp.Mensaje(True, 4060, "Cannot open database """ & sBase & """ requested by the login. The login failed.", 11)
            resp.Mensaje(True, 18456, "Login failed for user '" & leerCampo(40) & "'.", 14)
            resp.Done(&HFD, 2, 0)
            objCanal.Enviar(4, resp.ms.ToArray())
            Return False
        End Try
        sBaseLogin = objMotor.Base
        resp.EnvCambio(1, objMotor.Base, "master")
        resp.Mensaje(False, 5701, "Changed database context to '" & objMotor.Base & "'.", 0)
        resp.EnvBytes(7, Respuesta.Cotejo, {})
        Dim v = If(numVersion >= &H74000004UI OrElse numVersion < &H70000000UI, &H74000004UI, numVersion)
        resp.ConLargo(&HAD, Sub(r)
                                r.B(1, CByte(v >> 24), CByte((v >> 16) And 255), CByte((v >> 8) And 255), CByte(v And 255))
                                r.BVarchar("Microsoft SQL Server") : r.B(11, 0, 8, &H34)
                            End Sub)
        If numPaquete < 512 OrElse numPaquete > 32767 Then numPaquete = 4096
        resp.EnvCambio(4, numPaquete.ToString(), "4096")
        resp.Done(&HFD, 0, 0)
        objCanal.Enviar(4, resp.ms.ToArray())
        objCanal.TamPaquete = numPaquete
        resp = New Respuesta()
        pendiente = Nothing
        Return True
    End Function

    Private Sub Reiniciar()
        If objMotor.bEnTransaccion Then objMotor.Transaccion("R"c)
        objMotor.bSinCuenta = False : objMotor.bInfoClave = False : objMotor.bSoloFormato = False
        If Not objMotor.Base.Equals(sBaseLogin, StringComparison.OrdinalIgnoreCase) Then objMotor.Abrir(sBaseLogin)
        resp.EnvCambio(18, "", "")
    End Sub

    ''' <summary>Salta ALL_HEADERS y recoge la cabecera de notificación (SqlDependency).</summary>
    Private Function Cabeceras(d As Byte()) As Lector
        Dim l As New Lector(d)
        Notificacion = Nothing
        If d.Length < 4 Then Return l
        Dim numTotal = l.I32()
        If numTotal < 4 OrElse numTotal > d.Length Then l.Pos = 0 : Return l
        While l.Pos < numTotal
            Dim ini = l.Pos, numLargo = l.I32(), numTipo = l.U16()
            If numTipo = 1 Then
                Dim sId = l.Unicode(l.U16() \ 2), sServicio = l.Unicode(l.U16() \ 2)
                Notificacion = {sId, sServicio}
            End If
            l.Pos = ini + numLargo
        End While
        Return l
    End Function

    Private Sub Lote(d As Byte())
        Dim l = Cabeceras(d)
        bRpc = False
        Ejecutar(l.Unicode((d.Length - l.Pos) \ 2), Nothing)
    End Sub

    Private Shared ReadOnly bTraza As Boolean = Environment.GetEnvironmentVariable("SQLSERVER_TRAZA") = "1"

    Private Sub Ejecutar(sql As String, params As Dictionary(Of String, Object))
        If bTraza Then Console.Error.WriteLine("[" & objMotor.Base & "] " & sql & If(params Is Nothing, "", " -- " & String.Join(", ", params.Select(Function(p) p.Key & "=" & Convert.ToString(p.Value)))))
        Try
            If Notificacion IsNot Nothing Then Notificaciones.Suscribir(objMotor, Notificacion, sql)
            objMotor.EjecutarLote(sql, params)
        Catch ex As Exception When Not TypeOf ex Is IO.IOException
            Dim e = Errores.Convertir(ex)
            If bTraza Then Console.Error.WriteLine("  ERROR " & e.Numero & ": " & e.Message)
            Vaciar(True)
            resp.Mensaje(True, e.Numero, e.Message, 16)
            pendiente = {If(bRpc, &HFF, &HFD), 2, 0, 0}
        End Try
    End Sub

    Private Sub Vaciar(bMas As Boolean)
        If pendiente IsNot Nothing Then resp.Done(CByte(pendiente(0)), pendiente(1) Or If(bMas, 1, 0), pendiente(2), pendiente(3))
        pendiente = Nothing
    End Sub

    ''' <summary>Escribe lo que devuelve cada sentencia; su DONE queda pendiente hasta saber si hay más.</summary>
    Private Sub Escribir(r As Resultado)
        Vaciar(True)
        If r.NuevaBase IsNot Nothing Then
            resp.EnvCambio(1, r.NuevaBase, "")
            resp.Mensaje(False, 5701, "Changed database context to '" & r.NuevaBase & "'.", 0)
        End If
        Select Case r.Transaccion
            Case "B"c
                numTransacciones += 1
                bytTransaccion = BitConverter.GetBytes(numTransacciones)
                resp.EnvBytes(8, bytTransaccion, {})
            Case "C"c : resp.EnvBytes(9, {}, bytTransaccion)
            Case "R"c : resp.EnvBytes(10, {}, bytTransaccion)
        End Select
        If r.Columnas IsNot Nothing Then
            resp.Metadatos(r.Columnas)
            If objMotor.bInfoClave Then resp.InfoClave(r.Columnas)
            For Each f In r.Filas : resp.Fila(r.Columnas, f) : Next
            r.Cuenta = r.Filas.Count
        End If
        Dim bCuenta = r.Cuenta >= 0 AndAlso Not objMotor.bSinCuenta
        pendiente = {If(bRpc, &HFF, &HFD), If(bCuenta, &H10, 0), CInt(Math.Max(0, r.Cuenta)), If(r.Columnas Is Nothing, &HC5, &HC1)}
    End Sub

    Private Sub Transaccion(d As Byte())
        Dim l = Cabeceras(d)
        Dim numPeticion = l.U16()
        bRpc = False
        Try
            Select Case numPeticion
                Case 5 : Escribir(objMotor.Transaccion("B"c))
                Case 7 : Escribir(objMotor.Transaccion("C"c))
                Case 8 : Escribir(objMotor.Transaccion("R"c))
                ' Any other transaction-manager request, such as a savepoint, gets an empty
                ' success with nothing done, unlike SQL Server, which carries it out.
                Case Else : Escribir(New Resultado())
            End Select
            pendiente(1) = 0
        Catch ex As ErrorSql
            resp.Mensaje(True, ex.Numero, ex.Message, 16)
            pendiente = {&HFD, 2, 0, 0}
        End Try
    End Sub

    ' ---------- RPC ----------

    Private Class Parametro
        Public Nombre As String
        Public Valor As Object
        Public Salida As Boolean
        Public TipoInfo As Byte()
    End Class

    Private Sub Rpc(d As Byte())
        Dim l = Cabeceras(d)
        bRpc = True
        Dim numLargo = l.U16()
        ' Of the well-known procedure ids only 10, sp_executesql, is recognised; any other id
        ' becomes a procedure named ?, which then fails with error 2812, where SQL Server runs it.
        Dim sProc = If(numLargo = &HFFFF, If(l.U16() = 10, "sp_executesql", "?"), l.Unicode(numLargo))
        l.U16()
        Dim ps As New List(Of Parametro)
        While l.Pos < d.Length AndAlso l.Datos(l.Pos) <> &H80 AndAlso l.Datos(l.Pos) <> &HFF
            Dim p As New Parametro With {.Nombre = l.Unicode(l.U8())}
            p.Salida = (l.U8() And 1) <> 0
            Dim ini = l.Pos
            p.Valor = Valores.Leer(l, ini)
            p.TipoInfo = l.Datos.Skip(ini).Take(Valores.FinTipo - ini).ToArray()
            ps.Add(p)
        End While
        If sProc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) AndAlso ps.Count > 0 Then
            Dim dic As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each p In ps.Skip(2) : dic(p.Nombre) = p.Valor : Next
            Ejecutar(CStr(ps(0).Valor), dic)
        ElseIf Not sProc.Equals("sp_reset_connection", StringComparison.OrdinalIgnoreCase) Then
            Vaciar(True)
            resp.Mensaje(True, 2812, "Could not find stored procedure '" & sProc & "'.", 16)
            pendiente = {&HFF, 2, 0, 0}
        End If
        Dim bError = pendiente IsNot Nothing AndAlso (pendiente(1) And 2) <> 0
        Vaciar(True)
        resp.B(&H79) : resp.I32(If(bError, -6, 0))
        Dim numOrden = 0
        For Each p In ps
            If p.Salida Then
                ' Output parameters come back as NULL, or as a new random value for
                ' uniqueidentifier, never the value the batch assigned, unlike SQL Server, which
                ' returns what was set.
                resp.B(&HAC) : resp.U16(numOrden) : resp.BVarchar(p.Nombre) : resp.B(1) : resp.I32(0) : resp.U16(0)
                resp.B(p.TipoInfo)
                If p.TipoInfo(0) = &H24 Then resp.B(16) : resp.B(Guid.NewGuid().ToByteArray()) Else Valores.EscribirNulo(resp, p.TipoInfo(0))
            End If
            numOrden += 1
        Next
        pendiente = {&HFE, If(bError, 2, 0), 0, 0}
    End Sub
End Class
