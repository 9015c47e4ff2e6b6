' Órdenes de carga EAN de los pedidos de alquiler (objOrdenCarga): las líneas de OrdenesCargaEAN que se leen con el
' lector en frmOrdenCargaEANSalida y vuelven por frmOrdenCargaEANEntrada. Un artículo que se lee por unidades tiene
' una línea por unidad (numCantidad 1 y strEan 'FALTA' hasta que se lee su código); uno de cantidad confirmada
' (Articulos.bolConfirCantLaser) tiene una sola línea con toda la cantidad. La referencia "." y los artículos con
' bolNoPasarOrdenCarga no pasan a la orden.
Public Class clsOrdenCarga

    ' Completa la orden de carga del pedido con lo que a sus líneas de alquiler les queda por salir y aún no está en ella.
    Public Sub CrearOrdenCargaEAN(ByVal sNumPedido As String)
        ' Lines are grouped by reference and warehouse, so several order lines for the same
        ' article collapse into one pending total (quantity ordered minus quantity served). The
        ' group takes the earliest start date and the latest end date. Only rental orders
        ' (bolAlquiler=1) return rows, so a non-rental order adds nothing.
        Dim dtLineas As DataTable = objFunciones.ConsultarSql("SELECT c.strReferencia, c.numCdAlmacen, MAX(c.strDescripcion) AS strDescripcion, MIN(c.fecFechaInicio) AS fecInicio, " &
                                                              "MAX(c.fecFechaFin) AS fecFin, MAX(c.strLote) AS strLote, SUM(c.numCantidad - c.numServidas) AS nPendiente " &
                                                              "FROM ConPedClientes c INNER JOIN PedClientes p ON p.strNumPedido = c.strNumPedido " &
                                                              "WHERE c.strNumPedido=@p0 AND p.bolAlquiler=1 GROUP BY c.strReferencia, c.numCdAlmacen", sNumPedido)
        For Each drLinea As DataRow In dtLineas.Rows
            ' SUM over no matching rows still returns one row holding NULL, so Rows(0) exists even
            ' for a reference that is not yet in the order.
            Dim nEnOrden As Double = objFunciones.QuitarNuloN(objFunciones.ConsultarSql("SELECT SUM(numCantidad) FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2",
                                                                                         sNumPedido, drLinea("strReferencia"), drLinea("numCdAlmacen")).Rows(0)(0))
            ' Only the difference is added. For example, 5 pending with 3 already in the order
            ' adds 2. When the order already covers the pending amount, the difference is zero or
            ' negative and nothing is added.
            AñadirReferenciaOrdenCarga(objFunciones.QuitarNulo(drLinea("strReferencia")), objFunciones.QuitarNuloN(drLinea("nPendiente")) - nEnOrden, drLinea("strDescripcion"),
                                       sNumPedido, drLinea("numCdAlmacen"), drLinea("fecInicio"), drLinea("fecFin"), drLinea("strLote"))
        Next
    End Sub

    ''' <summary>
    ''' Confirmed-quantity articles grow their single line, or get one if it is missing. Every other
    ''' article gets one line of quantity 1 per unit.
    ''' </summary>
    Public Sub AñadirReferenciaOrdenCarga(ByVal sReferencia As String, ByVal nCantidad As Object, ByVal sDescripcion As Object, ByVal sNumPedido As String,
                                          ByVal nCdAlmacen As Object, ByVal fecInicio As Object, ByVal fecFin As Object, ByVal sLote As Object)
        Dim drArticulo As DataRow = Articulo(sReferencia)
        Dim nUnidades As Double = objFunciones.QuitarNuloN(nCantidad)
        ' Nothing changes when Articulo returns Nothing (the article is unknown, is the "."
        ' reference or is excluded) or when the quantity is zero or negative.
        If drArticulo Is Nothing OrElse nUnidades <= 0 Then Exit Sub
        If CBool(drArticulo("bolConfirCantLaser")) Then
            Dim nId As Object = LineaConfirmada(sReferencia, sNumPedido, nCdAlmacen)
            If nId IsNot Nothing Then
                ' The whole quantity goes onto the existing confirmed line, so the order keeps a
                ' single line for this article.
                objFunciones.EjecutarSqlParam("UPDATE OrdenesCargaEAN SET numCantidad=numCantidad+@p1 WHERE numID=@p0", nId, nUnidades)
            Else
                InsertarLinea(drArticulo, sReferencia, sNumPedido, sDescripcion, nCdAlmacen, fecInicio, fecFin, sLote, nUnidades)
            End If
        Else
            ' Fractional quantities round up, so 2.5 units gives 3 lines.
            For i As Integer = 1 To CInt(Math.Ceiling(nUnidades))
                InsertarLinea(drArticulo, sReferencia, sNumPedido, sDescripcion, nCdAlmacen, fecInicio, fecFin, sLote, 1)
            Next
        End If
    End Sub

    ' Sube la cantidad de la referencia en la orden; los datos de una línea nueva salen de la línea del pedido.
    Public Sub AumentarRefPorCantidadOrdenCarga(ByVal sReferencia As String, ByVal nCantidad As Object, ByVal sNumPedido As String, ByVal nCdAlmacen As Object)
        ' When the order has several lines for this reference and warehouse, only the first row's
        ' data is used.
        Dim dtLinea As DataTable = objFunciones.ConsultarSql("SELECT strDescripcion, fecFechaInicio, fecFechaFin, strLote FROM ConPedClientes WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2",
                                                             sNumPedido, sReferencia, nCdAlmacen)
        If dtLinea.Rows.Count = 0 Then
            ' With no matching order line, the description comes from Articulos, and the dates and
            ' lot are left empty.
            AñadirReferenciaOrdenCarga(sReferencia, nCantidad, objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto), sNumPedido, nCdAlmacen, Nothing, Nothing, "")
        Else
            With dtLinea.Rows(0)
                AñadirReferenciaOrdenCarga(sReferencia, nCantidad, .Item("strDescripcion"), sNumPedido, nCdAlmacen, .Item("fecFechaInicio"), .Item("fecFechaFin"), .Item("strLote"))
            End With
        End If
    End Sub

    ' Quita de la orden unidades que aún no se han leído ni han salido.
    Public Sub EliminarReferenciaOrdenCarga(ByVal sReferencia As String, ByVal nCantidad As Object, ByVal sNumPedido As String, ByVal nCdAlmacen As Object)
        Dim drArticulo As DataRow = Articulo(sReferencia)
        Dim nUnidades As Double = objFunciones.QuitarNuloN(nCantidad)
        If drArticulo Is Nothing OrElse nUnidades <= 0 Then Exit Sub
        If CBool(drArticulo("bolConfirCantLaser")) Then
            Dim nId As Object = LineaConfirmada(sReferencia, sNumPedido, nCdAlmacen)
            ' The quantity is subtracted from the line chosen by LineaConfirmada, which is the one
            ' with the most still unread.
            If nId IsNot Nothing Then objFunciones.EjecutarSqlParam("UPDATE OrdenesCargaEAN SET numCantidad=numCantidad-@p1 WHERE numID=@p0", nId, nUnidades)
            ' The line is deleted only once its quantity is zero or below and nothing has been
            ' read, loaded or returned. A line with activity stays, with its reduced quantity.
            objFunciones.EjecutarSqlParam("DELETE FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2 AND numCantidad<=0 AND numLeidos=0 AND numSalidas=0 AND numDevueltas=0",
                                          sNumPedido, sReferencia, nCdAlmacen)
        Else
            ' Only lines still marked 'FALTA' with nothing read or loaded can be removed. They
            ' come newest first (highest numID), so the oldest lines are kept.
            Dim dtSinLeer As DataTable = objFunciones.ConsultarSql("SELECT numID FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2 AND strEan='FALTA' AND numLeidos=0 AND numSalidas=0 ORDER BY numID DESC",
                                                                   sNumPedido, sReferencia, nCdAlmacen)
            ' At most the lines found are deleted. Removing 4 units when 2 such lines remain
            ' deletes those 2, and 1.5 units rounds up to 2 lines.
            For i As Integer = 0 To Math.Min(CInt(Math.Ceiling(nUnidades)), dtSinLeer.Rows.Count) - 1
                objFunciones.EjecutarSqlParam("DELETE FROM OrdenesCargaEAN WHERE numID=@p0", dtSinLeer.Rows(i)("numID"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reducing by a quantity goes through the same removal rules as EliminarReferenciaOrdenCarga.
    ''' </summary>
    Public Sub DisminuirRefPorCantidadOrdenCarga(ByVal sReferencia As String, ByVal nCantidad As Object, ByVal sNumPedido As String, ByVal nCdAlmacen As Object)
        EliminarReferenciaOrdenCarga(sReferencia, nCantidad, sNumPedido, nCdAlmacen)
    End Sub

    ' Material que ya salió con otro pedido y pasa a este desde el control de eventos: la línea entra como cargada
    ' (numSalidas) con su código de barras, fecha y hora de carga. Devuelve el numID de la línea.
    Public Function AddRefOrdenCargaDesdeControlEventos(ByVal sReferencia As String, ByVal nSalidas As Object, ByVal sDescripcion As Object, ByVal sNumPedido As String,
                                                        ByVal nCdAlmacen As Object, ByVal fecInicio As Object, ByVal fecFin As Object, ByVal sLote As Object,
                                                        ByVal sEan As Object, ByVal fecCarga As Object, ByVal sHora As Object, ByVal bConfirCantLaser As Object) As Long
        ' With bTodos, a reference missing from Articulos or excluded from load orders still gets
        ' a row. The confirmed flag is then overwritten with the caller's value.
        Dim drArticulo As DataRow = Articulo(sReferencia, True)
        drArticulo("bolConfirCantLaser") = objFunciones.QuitarNuloN(bConfirCantLaser) <> 0
        ' The line is inserted with quantity 0, the given numSalidas and the read EAN instead of
        ' 'FALTA'. Only the time of day is kept, on 1/1/1900, so "14:30" is stored as 1/1/1900
        ' 14:30. An hour that is not a date stores Nothing.
        Return InsertarLinea(drArticulo, sReferencia, sNumPedido, sDescripcion, nCdAlmacen, fecInicio, fecFin, sLote, 0, objFunciones.QuitarNuloN(nSalidas), objFunciones.QuitarNulo(sEan),
                             objFunciones.QuitarNuloFecha(fecCarga), If(IsDate(sHora), CObj(#1/1/1900#.Add(CDate(sHora).TimeOfDay)), Nothing))
    End Function

    ' Datos del artículo que pasan a la orden, o Nothing si no pasa (con bTodos, también el que no pasa).
    Private Function Articulo(ByVal sReferencia As String, Optional ByVal bTodos As Boolean = False) As DataRow
        Dim dtArticulo As DataTable = objFunciones.ConsultarSql("SELECT bolConfirCantLaser, bolSubAlquiler, bolRevision, bolNoPasarOrdenCarga FROM Articulos WHERE strReferencia=@p0", sReferencia)
        If dtArticulo.Rows.Count = 0 Then
            If Not bTodos Then Return Nothing
            ' A blank row stands in for a missing article, so bTodos callers can still read its
            ' flags.
            dtArticulo.Rows.Add(dtArticulo.NewRow())
        End If
        Dim drArticulo As DataRow = dtArticulo.Rows(0)
        ' Columns from the query are made writable so that NULL flags can become False, and so
        ' that bolConfirCantLaser can be overwritten by the caller. After this loop each flag
        ' converts with CBool.
        For Each dcCampo As DataColumn In dtArticulo.Columns
            dcCampo.ReadOnly = False
            If IsDBNull(drArticulo(dcCampo)) Then drArticulo(dcCampo) = False
        Next
        ' The "." reference (after trimming) and articles flagged bolNoPasarOrdenCarga are left
        ' out, unless bTodos is set.
        If Not bTodos AndAlso (Trim(sReferencia) = "." OrElse CBool(drArticulo("bolNoPasarOrdenCarga"))) Then Return Nothing
        Return drArticulo
    End Function

    Private Function LineaConfirmada(ByVal sReferencia As String, ByVal sNumPedido As String, ByVal nCdAlmacen As Object) As Object
        ' Among the confirmed-quantity lines, the one with the most units still unread
        ' (numCantidad-numLeidos) comes first, so additions and removals act on it. The function
        ' returns Nothing when there is none.
        Dim dtLinea As DataTable = objFunciones.ConsultarSql("SELECT numID FROM OrdenesCargaEAN WHERE strNumPedido=@p0 AND strReferencia=@p1 AND numCdAlmacen=@p2 AND bolConfirCantLaser=1 ORDER BY numCantidad-numLeidos DESC",
                                                             sNumPedido, sReferencia, nCdAlmacen)
        Return If(dtLinea.Rows.Count > 0, dtLinea.Rows(0)("numID"), Nothing)
    End Function

    ''' <summary>
    ''' A new line starts with numLeidos, numDevueltas, numEnRevision and bAñadido at 0 and an empty
    ''' strAgrupacion. The defaults give an unread line with EAN 'FALTA' and no load date or time.
    ''' </summary>
    Private Function InsertarLinea(ByVal drArticulo As DataRow, ByVal sReferencia As String, ByVal sNumPedido As String, ByVal sDescripcion As Object, ByVal nCdAlmacen As Object, ByVal fecInicio As Object,
                                   ByVal fecFin As Object, ByVal sLote As Object, ByVal nCantidad As Double, Optional ByVal nSalidas As Double = 0, Optional ByVal sEan As String = "FALTA",
                                   Optional ByVal fecCarga As Object = Nothing, Optional ByVal fecHora As Object = Nothing) As Long
        ' The new numID comes from ContadorPorMaximo over numID in OrdenesCargaEAN.
        Dim nId As Long = objFunciones.ContadorPorMaximo("OrdenesCargaEAN", "numID")
        ' The article's three flags are copied onto the line, so the line keeps them even if the
        ' article changes later. The warehouse code is stored as Long.
        objFunciones.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, fecInicioPedido, fecFinPedido, strLote, numCantidad, numLeidos, " &
                                      "numSalidas, numDevueltas, numEnRevision, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bAñadido, strAgrupacion, fecFechaCarga, Hora) " &
                                      "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, 0, @p9, 0, 0, @p10, @p11, @p12, @p13, 0, '', @p14, @p15)",
                                      nId, sNumPedido, sReferencia, objFunciones.QuitarNulo(sDescripcion), CLng(objFunciones.QuitarNuloN(nCdAlmacen)),
                                      objFunciones.QuitarNuloFecha(fecInicio), objFunciones.QuitarNuloFecha(fecFin), objFunciones.QuitarNulo(sLote), nCantidad, nSalidas, sEan,
                                      CBool(drArticulo("bolConfirCantLaser")), CBool(drArticulo("bolSubAlquiler")), CBool(drArticulo("bolRevision")), fecCarga, fecHora)
        ' The numID is returned so that AddRefOrdenCargaDesdeControlEventos can pass it to its
        ' caller.
        Return nId
    End Function

End Class
