' Disponibilidad del material de alquiler (objDisponibilidad). Cada línea de alquiler de un presupuesto,
' pedido o albarán de cliente, o de un pedido o albarán de proveedor, reserva su cantidad día a día en
' ControlDisponibles; sDispo dice si ese día la referencia tiene material en su almacén ('SI') o le falta ('NO'):
' stock - reparaciones - agenda pendiente - presupuestadas - pedidas - alquiladas + pedidas y alquiladas a proveedores,
' sin las presupuestadas cuando ConfiguracionGeneral.bNoCalcuPresuDispoActual (como ctlDisponibilidad).
Public Class clsDisponibilidad

    ' Columnas de ControlDisponibles de cada tipo de documento: número, línea y cantidad.
    Private Function Columnas(ByVal sTipoDoc As String) As String()
        ' Maps each document type to its three ControlDisponibles columns: document number, line
        ' id, and the quantity column that CalcularDias adds up. "Factura" shares the
        ' delivery-note columns, and both spellings of each purchase document map to the same
        ' supplier columns.
        Select Case sTipoDoc
            Case "Presupuesto" : Return {"strNumPresupuesto", "nIdLinPresupuesto", "numPresupuestadas"}
            Case "Pedido" : Return {"strNumPedido", "nIdLinPedido", "numPedidas"}
            Case "Albarán", "Factura" : Return {"strNumAlbaran", "nIdLinAlbaran", "numAlquiladas"}
            Case "PedidoCompra", "PedidoProve" : Return {"strNumPedidoProve", "nIdLinPedidoProve", "numPedidasProve"}
            Case "AlbaránCompra", "AlbaránProve" : Return {"strNumAlbaranProve", "nIdLinAlbaranProve", "numAlquiladasProve"}
        End Select
        ' For any other type the result is Nothing, and CrearDisponibilidad and
        ' EliminarDisponibilidad then return without touching the table.
        Return Nothing
    End Function

    ' sAccion: CREAR suma nCantidad a la línea en cada día de fecInicio a fecFin; MODIFICAR deja la línea con
    ' nCantidad en esas fechas (0 o menos la quita); ELIMINAR resta nCantidad a la línea (0 la quita entera).
    ' Una línea de presupuesto o pedido que deja sin material algún día queda anotada en Disponibilidad_Incid
    ' (salvo con bIncidencia = False) y, si se pasa frmAviso, se avisa sobre él.
    Public Sub CrearDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As String, ByVal sReferencia As String, ByVal nIdLinea As Long,
                                   ByVal nAlmacen As Long, ByVal fecInicio As Date, ByVal fecFin As Date, ByVal nCantidad As Double,
                                   Optional ByVal sAccion As String = "CREAR", Optional ByVal bIncidencia As Object = True, Optional ByVal frmAviso As Form = Nothing)
        Dim aCol As String() = Columnas(sTipoDoc)
        ' A blank reference or "." is skipped just like an unknown document type.
        If aCol Is Nothing OrElse Trim(sReferencia) = "" OrElse sReferencia = "." Then Exit Sub
        ' Dates are cut to midnight so that the day loop in Reservar and the fecFecha equality
        ' tests compare whole days.
        fecInicio = fecInicio.Date : fecFin = fecFin.Date
        ' Every statement for this line shares this WHERE clause, so @p0, @p1 and @p2 are always
        ' number, line id and reference, and any extra value starts at @p3.
        Dim sLinea As String = " WHERE " & aCol(0) & "=@p0 AND " & aCol(1) & "=@p1 AND strReferencia=@p2"
        ' This is read before anything changes: the first and last reserved day of the line in
        ' each warehouse it occupies. Example: a line reserved from day 1 to 10 is modified to
        ' days 5 to 7; dtDias still holds 1 to 10, so days 1 to 4 and 8 to 10 get their sDispo
        ' refreshed after being freed.
        Dim dtDias As DataTable = objFunciones.ConsultarSql("SELECT nIdAlmacen, MIN(fecFecha) AS fecDesde, MAX(fecFecha) AS fecHasta FROM ControlDisponibles" & sLinea & " GROUP BY nIdAlmacen",
                                                           sNumDoc, nIdLinea, sReferencia)
        Select Case UCase(sAccion)
            Case "ELIMINAR"
                ' ELIMINAR subtracts from every day and warehouse of the line, whatever fecInicio,
                ' fecFin and nAlmacen say. Example: with 5 reserved, ELIMINAR 2 leaves 3, while
                ' ELIMINAR 5 leaves 0 and the DELETE below removes the row.
                If nCantidad <> 0 Then objFunciones.EjecutarSqlParam("UPDATE ControlDisponibles SET " & aCol(2) & "=" & aCol(2) & "-@p3" & sLinea, sNumDoc, nIdLinea, sReferencia, nCantidad)
                ' With nCantidad 0 no quantity condition is added, so every row of the line is
                ' deleted.
                objFunciones.EjecutarSqlParam("DELETE FROM ControlDisponibles" & sLinea & If(nCantidad <> 0, " AND " & aCol(2) & "<=0", ""), sNumDoc, nIdLinea, sReferencia)
            Case "MODIFICAR"
                ' MODIFICAR rebuilds the line: its rows are deleted in every warehouse, then
                ' reserved again only in nAlmacen.
                objFunciones.EjecutarSqlParam("DELETE FROM ControlDisponibles" & sLinea, sNumDoc, nIdLinea, sReferencia)
                If nCantidad > 0 Then Reservar(aCol, sLinea, sNumDoc, sReferencia, nIdLinea, nAlmacen, fecInicio, fecFin, nCantidad)
            Case Else
                ' CREAR and any unrecognised action add to the existing row of the same day and
                ' warehouse rather than duplicating it; a negative nCantidad lowers those rows but
                ' never deletes them.
                If nCantidad <> 0 Then Reservar(aCol, sLinea, sNumDoc, sReferencia, nIdLinea, nAlmacen, fecInicio, fecFin, nCantidad)
        End Select

        ' The old range is recalculated first, because days that are no longer reserved still need
        ' their flag corrected.
        For Each drDia As DataRow In dtDias.Rows
            CalcularDias(sReferencia, CLng(drDia("nIdAlmacen")), CDate(drDia("fecDesde")), CDate(drDia("fecHasta")))
        Next
        ' After ELIMINAR only the old range can have changed; the other actions also recalculate
        ' the new range, which covers days reserved for the first time.
        If UCase(sAccion) = "ELIMINAR" Then Exit Sub
        CalcularDias(sReferencia, nAlmacen, fecInicio, fecFin)

        ' Only customer quotes and orders are checked for shortages; every other document type
        ' stops here.
        If sTipoDoc <> "Presupuesto" AndAlso sTipoDoc <> "Pedido" Then Exit Sub
        ' This is the earliest day of this line still marked 'NO' after the recalculation. MIN
        ' over no rows returns NULL, which means the line has no shortage.
        Dim oFalta As Object = objFunciones.ConsultarSql("SELECT MIN(fecFecha) FROM ControlDisponibles" & sLinea & " AND sDispo='NO'", sNumDoc, nIdLinea, sReferencia).Rows(0)(0)
        If IsDBNull(oFalta) Then Exit Sub
        ' Because bIncidencia is an Object, only a real Boolean False skips the record; Nothing,
        ' True or any other value still inserts it. The quantity is stored as an Integer and the
        ' type gets " Cliente" appended.
        If Not (TypeOf bIncidencia Is Boolean AndAlso Not CBool(bIncidencia)) Then
            objFunciones.EjecutarSqlParam("INSERT INTO Disponibilidad_Incid (numID, fDia, fecFecha, Hora, fInicio, fFin, nCanti, nIdAlmacen, sDispo, strDescripcion, strNumDoc, strReferencia, strTipoDoc, strUsuario) " &
                                          "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, 'NO', @p8, @p9, @p10, @p11, @p12)",
                                          objFunciones.ContadorPorMaximo("Disponibilidad_Incid", "numID"), oFalta, Today, Now, fecInicio, fecFin, CInt(nCantidad), nAlmacen,
                                          Descripcion(sReferencia), sNumDoc, sReferencia, sTipoDoc & " Cliente", objFunciones.Usuario)
        End If
        ' The warning is shown whether or not the incident was recorded.
        If frmAviso IsNot Nothing Then objMsgBoxVoz.Alerta("Falta material de " & sReferencia & " el " & Format(oFalta, "dd/MM/yyyy"), frmAviso)
    End Sub

    ' Quita todas las reservas de un documento.
    Public Sub EliminarDisponibilidad(ByVal sTipoDoc As String, ByVal sNumDoc As String)
        Dim aCol As String() = Columnas(sTipoDoc)
        If aCol Is Nothing Then Exit Sub
        ' For each reference and warehouse, the reserved range is read before the delete, so that
        ' CalcularDias can then re-mark the rows other documents keep on those days.
        Dim dtDias As DataTable = objFunciones.ConsultarSql("SELECT strReferencia, nIdAlmacen, MIN(fecFecha) AS fecDesde, MAX(fecFecha) AS fecHasta FROM ControlDisponibles WHERE " & aCol(0) & "=@p0 GROUP BY strReferencia, nIdAlmacen", sNumDoc)
        objFunciones.EjecutarSqlParam("DELETE FROM ControlDisponibles WHERE " & aCol(0) & "=@p0", sNumDoc)
        For Each drDia As DataRow In dtDias.Rows
            CalcularDias(objFunciones.QuitarNulo(drDia("strReferencia")), CLng(drDia("nIdAlmacen")), CDate(drDia("fecDesde")), CDate(drDia("fecHasta")))
        Next
    End Sub

    Private Sub Reservar(ByVal aCol As String(), ByVal sLinea As String, ByVal sNumDoc As String, ByVal sReferencia As String, ByVal nIdLinea As Long,
                         ByVal nAlmacen As Long, ByVal fecInicio As Date, ByVal fecFin As Date, ByVal nCantidad As Double)
        Dim sDescripcion As String = Descripcion(sReferencia)
        ' Only the first new row of a call asks ContadorPorMaximo for an id; later new rows in the
        ' same loop take consecutive ids without reading the table again.
        Dim nId As Long = 0
        Dim fecDia As Date = fecInicio
        While fecDia <= fecFin
            ' This looks up an existing row of this line for the day and warehouse, so repeated
            ' CREAR calls accumulate into one row per day.
            Dim dtDia As DataTable = objFunciones.ConsultarSql("SELECT numID FROM ControlDisponibles" & sLinea & " AND fecFecha=@p3 AND nIdAlmacen=@p4", sNumDoc, nIdLinea, sReferencia, fecDia, nAlmacen)
            If dtDia.Rows.Count > 0 Then
                objFunciones.EjecutarSqlParam("UPDATE ControlDisponibles SET " & aCol(2) & "=" & aCol(2) & "+@p1 WHERE numID=@p0", dtDia.Rows(0)(0), nCantidad)
            Else
                If nId = 0 Then nId = objFunciones.ContadorPorMaximo("ControlDisponibles", "numID") Else nId += 1
                ' New rows start as 'SI' and the caller's CalcularDias sets the real value. The
                ' joined aCol gives number, line id and quantity in the same order as @p5, @p6 and
                ' @p7.
                objFunciones.EjecutarSqlParam("INSERT INTO ControlDisponibles (numID, fecFecha, nIdAlmacen, strReferencia, strDescripcion, sDispo, " & String.Join(", ", aCol) & ") " &
                                              "VALUES (@p0, @p1, @p2, @p3, @p4, 'SI', @p5, @p6, @p7)", nId, fecDia, nAlmacen, sReferencia, sDescripcion, sNumDoc, nIdLinea, nCantidad)
            End If
            fecDia = fecDia.AddDays(1)
        End While
    End Sub

    ' Vuelve a marcar sDispo en cada día del periodo con reservas de la referencia en el almacén.
    Private Sub CalcularDias(ByVal sReferencia As String, ByVal nAlmacen As Long, ByVal fecDesde As Date, ByVal fecHasta As Date)
        Dim nStock As Double = 0
        ' Stock comes from the warehouse's own table. If that table or the reference's row is
        ' missing, stock stays 0, so any net demand marks the day 'NO'.
        Dim sAlmacen As String = "Almacen" & nAlmacen
        If objFunciones.existeTabla(sAlmacen) Then
            Dim dtStock As DataTable = objFunciones.ConsultarSql("SELECT numStock, nReparaciones, nAgendaPend FROM " & sAlmacen & " WHERE IdArticulo=@p0", sReferencia)
            If dtStock.Rows.Count > 0 Then
                With dtStock.Rows(0)
                    nStock = objFunciones.QuitarNuloN(.Item("numStock")) - objFunciones.QuitarNuloN(.Item("nReparaciones")) - objFunciones.QuitarNuloN(.Item("nAgendaPend"))
                End With
            End If
        End If
        ' The configuration flag is read again on each call; when it is set, quoted quantities do
        ' not count against availability.
        Dim bSinPresupuestos As Boolean = objFunciones.QuitarNuloN(objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano)) <> 0
        ' The sums cover every document of the reference in the warehouse, one row per day that
        ' has at least one reservation; days without rows are not touched.
        Dim dtDias As DataTable = objFunciones.ConsultarSql("SELECT fecFecha, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPedProv, SUM(numAlquiladasProve) AS nAlqProv " &
                                                            "FROM ControlDisponibles WHERE strReferencia=@p0 AND nIdAlmacen=@p1 AND fecFecha>=@p2 AND fecFecha<=@p3 GROUP BY fecFecha",
                                                            sReferencia, nAlmacen, fecDesde.Date, fecHasta.Date)
        For Each drDia As DataRow In dtDias.Rows
            ' Example: stock 10, repairs 1 and pending agenda 0 give 9. With 3 quoted, 4 ordered,
            ' 2 rented, 0 ordered from suppliers and 1 rented from suppliers, 9-3-4-2+0+1 = 1,
            ' which is 'SI'; with the flag set it is 4. Exactly 0 still counts as 'SI'.
            Dim nDisponible As Double = nStock - If(bSinPresupuestos, 0, objFunciones.QuitarNuloN(drDia("nPre"))) - objFunciones.QuitarNuloN(drDia("nPed")) - objFunciones.QuitarNuloN(drDia("nAlq")) +
                                        objFunciones.QuitarNuloN(drDia("nPedProv")) + objFunciones.QuitarNuloN(drDia("nAlqProv"))
            ' The flag is written on every row of that day for the reference and warehouse, so all
            ' documents sharing the day show the same value.
            objFunciones.EjecutarSqlParam("UPDATE ControlDisponibles SET sDispo=@p0 WHERE strReferencia=@p1 AND nIdAlmacen=@p2 AND fecFecha=@p3",
                                          If(nDisponible >= 0, "SI", "NO"), sReferencia, nAlmacen, drDia("fecFecha"))
        Next
    End Sub

    Private Function Descripcion(ByVal sReferencia As String) As String
        ' The description is copied into each new ControlDisponibles row and into each incident
        ' record.
        Return objFunciones.QuitarNulo(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Texto))
    End Function

End Class

' Consultas con valores como parámetros (@p0, @p1...) para las clases de servicio de la librería.
Partial Public Class clsFunciones

    Public Function ConsultarSql(ByVal strSql As String, ByVal ParamArray aValores() As Object) As DataTable
        ' The values are bound in order to @p0, @p1 and so on, always against the main connection
        ' (False, Nothing).
        Return Consultar(strSql, False, Nothing, aValores)
    End Function

    Public Function EjecutarSqlParam(ByVal strSql As String, ByVal ParamArray aValores() As Object) As Boolean
        ' This is the same as ConsultarSql, for statements that return no rows.
        Return EjecutarSql(strSql, False, Nothing, aValores)
    End Function

End Class
