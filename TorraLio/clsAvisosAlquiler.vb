' Avisos del control de material alquilado (objAvisosAlquiler): una fila de AvisosAlquiler por documento pendiente,
' que frmAvisosAlquilerNEW muestra como ficha y en el calendario. Cada aviso lleva su marca: presupuesto confirmado,
' salida pendiente de un pedido (con lo leído de su orden de carga), devolución pendiente de un albarán, recogida
' pendiente de un pedido a proveedor, devolución pendiente al proveedor, fecha de devolución de un pedido a proveedor
' y notas de alquiler. Con bQuitar el aviso del documento solo se quita (documento borrado, renumerado o ya servido);
' si no, se vuelve a calcular.
Public Class clsAvisosAlquiler

    ''' <summary>
    ''' A confirmed quote gets its notice on the start-side date that CampoFecha(False) chooses from
    ''' the user's configuration.
    ''' </summary>
    Public Sub PresupuestosConfirmados(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        Aviso("bPresuConfirmados", sNumDoc, bQuitar, "PreClientes", "strNumPresupuesto", CampoFecha(False), "d.strEstado='Confirmado'", "Presupuesto Confirmado")
    End Sub

    Public Sub PedidosClientes(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        ' A customer order counts as pending while any of its lines, other than those with
        ' reference '.', has fewer units served than ordered.
        Aviso("bSalidasPend", sNumDoc, bQuitar, "PedClientes", "strNumPedido", CampoFecha(False),
              "EXISTS (SELECT 1 FROM ConPedClientes l WHERE l.strNumPedido=d.strNumPedido AND l.strReferencia<>'.' AND l.numCantidad>l.numServidas)", "Salida de Material Pendiente")
    End Sub

    Public Sub DevolAlbaranVenta(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        Aviso("bDevolPend", sNumDoc, bQuitar, "AlbClientes", "strNumAlbaran", CampoFecha(True),
              "EXISTS (SELECT 1 FROM ConAlbClientes l WHERE l.strNumAlbaran=d.strNumAlbaran AND l.strReferencia<>'.' AND l.numDevAlq<l.numCantidad)", "Devolución de Material Pendiente")
    End Sub

    ' Con lectura de códigos de barras la devolución del albarán se sigue por la orden de carga de su pedido.
    Public Sub DevolucionOrdenesCarga(ByVal sNumPedido As Object, ByVal sNumAlbaran As Object, Optional ByVal bQuitar As Boolean = False)
        ' With no delivery note number, the method returns before Aviso runs, so nothing is
        ' deleted either, even when bQuitar is True.
        If objFunciones.QuitarNulo(sNumAlbaran) = "" Then Exit Sub
        ' The condition does not refer to d; it uses @p1, which is the order number passed as the
        ' extra argument. The note stays pending while any load-order line of that order has
        ' numSalidas above zero. It shares the bDevolPend mark with DevolAlbaranVenta, so either
        ' call replaces the other's row for the same delivery note.
        Aviso("bDevolPend", sNumAlbaran, bQuitar, "AlbClientes", "strNumAlbaran", CampoFecha(True),
              "EXISTS (SELECT 1 FROM OrdenesCargaEAN l WHERE l.strNumPedido=@p1 AND l.numSalidas>0)", "Devolución de Material Pendiente", objFunciones.QuitarNulo(sNumPedido))
    End Sub

    Public Sub SalidasPendientesProve(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        ' Supplier orders use fixed date fields instead of CampoFecha. This method and
        ' InfoDevolPendientesPedProve test the same pending rule but write separate marks.
        Aviso("bRecogidasPend", sNumDoc, bQuitar, "PedProveedores", "strNumPedido", "fecFechaSolicitud",
              "EXISTS (SELECT 1 FROM ConPedProveedores l WHERE l.strNumPedido=d.strNumPedido AND l.strReferencia<>'.' AND l.numCantidad>l.numServidas)", "Recogida de Material Pendiente")
    End Sub

    Public Sub InfoDevolPendientesPedProve(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        Aviso("bFecDevRecoPend", sNumDoc, bQuitar, "PedProveedores", "strNumPedido", "fecFechaEntrega",
              "EXISTS (SELECT 1 FROM ConPedProveedores l WHERE l.strNumPedido=d.strNumPedido AND l.strReferencia<>'.' AND l.numCantidad>l.numServidas)", "Fecha de Devolución al Proveedor")
    End Sub

    Public Sub DevolPendientesProve(ByVal sNumDoc As Object, Optional ByVal bQuitar As Boolean = False)
        Aviso("bEntregasPend", sNumDoc, bQuitar, "AlbProveedores", "strNumAlbaran", "fecFechaDevolucion",
              "EXISTS (SELECT 1 FROM ConAlbProveedores l WHERE l.strNumAlbaran=d.strNumAlbaran AND l.strReferencia<>'.' AND l.numDevAlq<l.numCantidad)", "Devolución de Material al Proveedor Pendiente")
    End Sub

    ' Nota de alquiler (NotasAlquier) para el día fecFecha.
    Public Sub Avisos(ByVal fecFecha As Date, ByVal nId As Long, Optional ByVal bQuitar As Boolean = False)
        ' Notes are keyed by their id, converted to text, in strNumDocumento. The old row is
        ' deleted first, so each call leaves at most one note notice per id.
        objFunciones.EjecutarSqlParam("DELETE FROM AvisosAlquiler WHERE bAvisos=1 AND strNumDocumento=@p0", CStr(nId))
        If bQuitar Then Exit Sub
        Dim dtNota As DataTable = objFunciones.ConsultarSql("SELECT memNotas, strUsuario FROM NotasAlquier WHERE numId=@p0", nId)
        If dtNota.Rows.Count = 0 Then Exit Sub
        ' .Date drops the time, so the notice falls at midnight of the note's day.
        Insertar(New Dictionary(Of String, Object) From {{"strNumDocumento", CStr(nId)}, {"fFecha", fecFecha.Date}, {"bAvisos", True}, {"strEvento", "Nota de Alquiler"},
                 {"strNombre", objFunciones.QuitarNulo(dtNota.Rows(0)("strUsuario"))}, {"strNotas", objFunciones.QuitarNulo(dtNota.Rows(0)("memNotas"))},
                 {"sTexto", objFunciones.QuitarNulo(dtNota.Rows(0)("memNotas"))}})
    End Sub

    ' Fecha del aviso según la configuración del usuario (como frmIniciarAvisosAlquiler): montaje o desmontaje, solicitud o
    ' entrega, o bien recogida o devolución.
    Private Function CampoFecha(ByVal bDevolucion As Boolean) As String
        ' UsarFechaRecyDev takes precedence over UtilFechaMyD. When neither is set, the request
        ' and delivery dates are used.
        With objConfiguracion.struConfiUsuarios
            If .UsarFechaRecyDev Then Return If(bDevolucion, "fecFechaDevolucion", "fecFechaRecogida")
            If .UtilFechaMyD Then Return If(bDevolucion, "fecFechaDesMontaje", "fecFechaMontaje")
            Return If(bDevolucion, "fecFechaEntrega", "fecFechaSolicitud")
        End With
    End Function

    Private Sub Aviso(ByVal sMarca As String, ByVal oNumDoc As Object, ByVal bQuitar As Boolean, ByVal sTabla As String, ByVal sCampoNum As String, ByVal sCampoFecha As String,
                      ByVal sPendiente As String, ByVal sTexto As String, Optional ByVal sNumPedido As String = "")
        Dim sNumDoc As String = objFunciones.QuitarNulo(oNumDoc)
        ' The delete runs before any check, so a recalculation replaces the row for this mark and
        ' document. A document that is no longer pending simply loses its notice.
        objFunciones.EjecutarSqlParam("DELETE FROM AvisosAlquiler WHERE " & sMarca & "=1 AND strNumDocumento=@p0", sNumDoc)
        If bQuitar OrElse sNumDoc = "" Then Exit Sub
        ' Table, column and condition names are concatenated into the SQL; only @p0 (document) and
        ' @p1 (order number, empty unless given) are parameters. bolAlquiler=1 limits notices to
        ' rental documents.
        Dim dtDoc As DataTable = objFunciones.ConsultarSql("SELECT * FROM " & sTabla & " d WHERE d." & sCampoNum & "=@p0 AND d.bolAlquiler=1 AND " & sPendiente, sNumDoc, sNumPedido)
        If dtDoc.Rows.Count = 0 Then Exit Sub
        Dim drDoc As DataRow = dtDoc.Rows(0)
        ' A null event type becomes 0.
        Dim nCdEvento As Long = CLng(objFunciones.QuitarNuloN(drDoc("nCdTipoEvento")))
        Dim dtEvento As DataTable = objFunciones.ConsultarSql("SELECT sNombreEvento, nColorEvento, nColorTextoEvento FROM Eventos WHERE nCdEvento=@p0", nCdEvento)
        ' The binary If falls back to fecFecha when the configured date field gives Nothing.
        ' Tables whose names end in "Proveedores" take the supplier name. For example,
        ' nNumTecnicos = 3 gives "3 Técnicos", and 0 gives "".
        Dim aCampos As New Dictionary(Of String, Object) From {
            {"strNumDocumento", sNumDoc}, {sMarca, True}, {"sTexto", sTexto & " Nº " & sNumDoc},
            {"fFecha", If(objFunciones.QuitarNuloFecha(drDoc(sCampoFecha)), objFunciones.QuitarNuloFecha(drDoc("fecFecha")))},
            {"strEvento", objFunciones.QuitarNulo(drDoc("strObserva"))}, {"strNotas", objFunciones.QuitarNulo(drDoc("memNotas"))},
            {"strNombre", objFunciones.QuitarNulo(drDoc(If(sTabla.EndsWith("Proveedores"), "strNomProve", "strNomCliente")))},
            {"nCdEvento", nCdEvento}, {"bAsistencia", objFunciones.QuitarNuloN(drDoc("bolAsisTecnica")) <> 0},
            {"sTecnicos", If(objFunciones.QuitarNuloN(drDoc("nNumTecnicos")) > 0, objFunciones.QuitarNuloN(drDoc("nNumTecnicos")) & " Técnicos", "")}}
        ' When no event matches, the type and colour columns are left out of the insert
        ' altogether.
        If dtEvento.Rows.Count > 0 Then
            aCampos.Add("strTipoEvento", objFunciones.QuitarNulo(dtEvento.Rows(0)("sNombreEvento")))
            aCampos.Add("nBackColor", CLng(objFunciones.QuitarNuloN(dtEvento.Rows(0)("nColorEvento"))))
            aCampos.Add("nForeColor", CLng(objFunciones.QuitarNuloN(dtEvento.Rows(0)("nColorTextoEvento"))))
        End If
        ' Each entry is "source column|notice column". A flag is copied only if the source table
        ' has that column, so the insert's column list changes from table to table.
        For Each sCampo As String In {"bolProvisional|bDocProvisional", "bolModificado|bDocModificado", "bolEnviamos|bolEnviamos", "bolRecoge|bolRecoge"}
            Dim aNombre As String() = sCampo.Split("|"c)
            If dtDoc.Columns.Contains(aNombre(0)) Then aCampos.Add(aNombre(1), objFunciones.QuitarNuloN(drDoc(aNombre(0))) <> 0)
        Next
        If sMarca = "bSalidasPend" Then
            aCampos.Add("bFaltaStock", objFunciones.ConsultarSql("SELECT 1 FROM ConPedClientes WHERE strNumPedido=@p0 AND sDispo='NO'", sNumDoc).Rows.Count > 0)
            ' An aggregate with no GROUP BY always returns one row, so Rows(0) exists even when
            ' the order has no load lines; the null sums then become 0.
            Dim drLeidos As DataRow = objFunciones.ConsultarSql("SELECT SUM(numCantidad) AS nCantidad, SUM(numLeidos) AS nLeidos FROM OrdenesCargaEAN WHERE strNumPedido=@p0", sNumDoc).Rows(0)
            Dim nCantidad As Double = objFunciones.QuitarNuloN(drLeidos("nCantidad")), nLeidos As Double = objFunciones.QuitarNuloN(drLeidos("nLeidos"))
            ' For example, 10 units with 4 read gives bLeidos False, bFaltanLeer True and "Leídos
            ' 4 de 10". With 10 of 10 read, bLeidos is True and bFaltanLeer is False. With nothing
            ' read, both are False.
            aCampos.Add("bLeidos", nCantidad > 0 AndAlso nLeidos >= nCantidad)
            aCampos.Add("bFaltanLeer", nLeidos > 0 AndAlso nLeidos < nCantidad)
            If nLeidos > 0 Then aCampos.Add("sTextoLeido", "Leídos " & nLeidos & " de " & nCantidad)
        End If
        Insertar(aCampos)
    End Sub

    Private Sub Insertar(ByVal aCampos As Dictionary(Of String, Object))
        ' numID is added last, so its value takes the final placeholder.
        aCampos.Add("numID", objFunciones.ContadorPorMaximo("AvisosAlquiler", "numID"))
        Dim lstValores As New List(Of String)
        ' There is one placeholder per entry, @p0 to @pN-1, in the dictionary's order. A
        ' Dictionary enumerates Keys and Values in the same order, so with three entries (a, b, c)
        ' the values bind as @p0, @p1 and @p2.
        For i As Integer = 0 To aCampos.Count - 1
            lstValores.Add("@p" & i)
        Next
        objFunciones.EjecutarSqlParam("INSERT INTO AvisosAlquiler (" & String.Join(", ", aCampos.Keys) & ") VALUES (" & String.Join(", ", lstValores) & ")", aCampos.Values.ToArray())
    End Sub

End Class
