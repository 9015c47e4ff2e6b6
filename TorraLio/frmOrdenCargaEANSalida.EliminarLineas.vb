' Removes or undoes barcode-scanned lines of a load order and keeps the customer order lines,
' availability records and quotation counts in step with that change. Cell clicks on the detail
' grid drive it: the add icon marks a missing line as subrental and credits one read, and the
' delete icon asks the user to confirm and then passes the row's values to EliminarLinea.
' EliminarLinea either resets a read line to 'FALTA' and takes its reads back from ConPedClientes,
' or deletes the load-order line and lowers the ordered quantity. It does this by the whole amount
' or one unit at a time, depending on the article's confirm-quantity flag. After each change the
' handler reloads the order and rebuilds the grid, using the row handle that RowClick stored in
' the form field nnRow to restore focus.
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones y Procedimientos"

    ''' <summary>
    ''' All arguments come from one grid row. numLeidos picks the mode: above zero the read is
    ''' undone, otherwise the load-order line is removed. bConfirmarCantidad picks between adjusting
    ''' a single order line by the whole quantity and adjusting order lines one unit at a time.
    ''' </summary>
    Private Sub EliminarLinea(bConfirmarCantidad As Boolean, numID As Long, numCantidad As Single, numLeidos As Single, strReferencia As String, nCdAlmaDelegacion As Integer)
        Dim sSql As String
        Dim dtd2, dtPadre As DataTable
        Dim drd2 As DataRow
        Dim srefpadre As String
        Dim sMensaje As String

        If numLeidos > 0 Then
            ' Keeps the load-order row but returns it to unread with the 'FALTA' marker, so it
            ' shows as pending again; the filter includes order, id and warehouse.
            sSql = "UPDATE OrdenesCargaEAN SET numLeidos=0, strEan='FALTA' WHERE numID=" & numID & " AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND numCdAlmacen=" & nCdAlmaDelegacion
            objFunciones.ExecuteSql(sSql, False, Nothing)
            If Not bConfirmarCantidad Then
                ' Whole-quantity undo picks one order line that has read at least numCantidad,
                ' preferring the fewest reads and then the largest quantity, so the subtraction
                ' cannot push numLeidas below zero. If no line qualifies, nothing is subtracted.
                sSql = "SELECT nIdConPedCliente FROM ConPedClientes WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND  numLeidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                dtd2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dtd2.Rows.Count > 0 Then
                    drd2 = dtd2.Rows(0)
                    sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas-(" & numCantidad & ") WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND nIdConPedCliente=" & drd2("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
            Else
                ' Takes back one read per pass and queries again each time, so every pass sees the
                ' previous decrement. For example, numLeidos 3 with lines at 1 and 5 reads leaves
                ' them at 0 and 3. Once no line has reads left, the remaining passes change
                ' nothing.
                For i As Single = 1 To numLeidos
                    sSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND numLeidas>0 AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas "
                    dtd2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtd2.Rows.Count > 0 Then
                        drd2 = dtd2.Rows(0)
                        sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas-1 WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND nIdConPedCliente=" & drd2("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                    End If
                Next i
            End If
        Else
            ' With no reads, the load-order row itself is deleted; this delete filters by id and
            ' order number only, not by warehouse.
            sSql = "DELETE FROM OrdenesCargaEAN WHERE numID=" & numID & " AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            If Not bConfirmarCantidad Then
                ' Looks for one line whose unserved remainder (numCantidad - numServidas) covers
                ' the whole quantity, so lowering numCantidad by that amount never drops it below
                ' what has already been served.
                sSql = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente FROM ConPedClientes WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND numCantidad - numServidas>= " & numCantidad & " AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas, numCantidad DESC "
                dtd2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dtd2.Rows.Count > 0 Then
                    drd2 = dtd2.Rows(0)
                    sSql = "UPDATE ConPedClientes SET numCantidad=numCantidad-(" & numCantidad & ") WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND nIdConPedCliente=" & drd2("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    ' ControlDisponibles rows are keyed to the order line through nIdLinPedido,
                    ' and availability is recalculated only when such a row exists.
                    sSql = "SELECT fecFecha, nIdLinPedido, numPedidas FROM ControlDisponibles WHERE strNumPedido = '" & TextoSql(txtNumPedido.Text) & "' AND strReferencia='" & TextoSql(strReferencia) & "' AND nIdLinPedido=" & drd2("nIdConPedCliente")
                    dtPadre = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    Dim drPadre As DataRow
                    Dim nservidas As Integer
                    Dim dfecInicio, dfecFin As Date
                    If dtPadre.Rows.Count > 0 Then
                        drPadre = dtPadre.Rows(0)
                        'Actualizar cantidades pedidas en tabla ControlDisponibles
                        nservidas = objFunciones.Vinculo("ConPedClientes", "numServidas", "nIdConPedCliente", drPadre("nIdLinPedido"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                        dfecInicio = objFunciones.Vinculo("ConPedClientes", "fecFechaInicio", "nIdConPedCliente", drPadre("nIdLinPedido"), NumTipoDato.Numerico, NumTipoDato.Fecha, "", False, Nothing)
                        dfecFin = objFunciones.Vinculo("ConPedClientes", "fecFechaFin", "nIdConPedCliente", drPadre("nIdLinPedido"), NumTipoDato.Numerico, NumTipoDato.Fecha, "", False, Nothing)
                        ' The new booked figure is numPedidas minus the removed amount minus what
                        ' is already served. For example, numPedidas 10, numCantidad 4 and 2
                        ' served gives 4. The dates are taken from the order line.
                        objDisponibilidad.CrearDisponibilidad("Pedido", txtNumPedido.Text, strReferencia, drPadre("nIdLinPedido"), nCdAlmaDelegacion, dfecInicio, dfecFin, drPadre("numPedidas") - numCantidad - nservidas, "MODIFICAR", "")
                    End If
                    ' dtPadre is cleared and disposed whether or not a matching availability row
                    ' was found.
                    dtPadre.Clear()
                    dtPadre.Dispose()
                    ' Order lines that came from a quotation also give the quantity back as served
                    ' on the quotation line they point to.
                    If objFunciones.QuitarNulo(drd2("sNumPresupuesto")) <> "" Then
                        sSql = "UPDATE ConPreClientes SET numServidas=numServidas-(" & numCantidad & ") WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPresupuesto='" & TextoSql(drd2("sNumPresupuesto")) & "' AND nIdConPreCliente=" & drd2("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                    End If
                    ' The line description is read here only to build the change-log message
                    ' recorded against the order.
                    srefpadre = objFunciones.Vinculo("ConPedClientes", "strDescripcion", "nIdConPedCliente", drd2("nIdConPedCliente"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                    sMensaje = "Referencia Eliminada desde SALIDA DE MATERIAL (CODIGO DE BARRAS): " & vbNewLine & strReferencia & " " & srefpadre & vbNewLine & "Cantidad: " & numCantidad
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumPedido.Text, sMensaje)
                End If
            Else
                ' Unit-by-unit removal re-reads, on each pass, the lines still holding quantity
                ' and takes one from the first row returned. The query has no ORDER BY, so which
                ' line goes first depends on the order the database returns.
                For i As Single = 1 To numCantidad
                    sSql = "SELECT nIdConPedCliente, sNumPresupuesto, nIdConPreCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "'  AND numCantidad>0  AND numCdAlmacen=" & nCdAlmaDelegacion
                    dtd2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                    If dtd2.Rows.Count > 0 Then
                        drd2 = dtd2.Rows(0)
                        sSql = "UPDATE ConPedClientes SET numCantidad=numCantidad-1 WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND nIdConPedCliente=" & drd2("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                        ' This lookup passes the order, reference and line id as parameters @p0 to
                        ' @p2 rather than building them into the text.
                        If objFunciones.ConsultarSql("SELECT fecFecha FROM ControlDisponibles WHERE strNumPedido=@p0 AND strReferencia=@p1 AND nIdLinPedido=@p2", txtNumPedido.Text, strReferencia, drd2("nIdConPedCliente")).Rows.Count > 0 Then
                            'Actualizar cantidades pedidas en tabla ControlDisponibles
                            Dim nServLinea As Integer = objFunciones.Vinculo("ConPedClientes", "numServidas", "nIdConPedCliente", drd2("nIdConPedCliente"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                            Dim dIniLinea As Date = objFunciones.Vinculo("ConPedClientes", "fecFechaInicio", "nIdConPedCliente", drd2("nIdConPedCliente"), NumTipoDato.Numerico, NumTipoDato.Fecha, "", False, Nothing)
                            Dim dFinLinea As Date = objFunciones.Vinculo("ConPedClientes", "fecFechaFin", "nIdConPedCliente", drd2("nIdConPedCliente"), NumTipoDato.Numerico, NumTipoDato.Fecha, "", False, Nothing)
                            ' drd2("numCantidad") was read before the decrement, so subtracting 1
                            ' gives the line's new quantity, from which served units are then
                            ' taken. For example, 5 ordered and 2 served gives 2.
                            objDisponibilidad.CrearDisponibilidad("Pedido", txtNumPedido.Text, strReferencia, drd2("nIdConPedCliente"), nCdAlmaDelegacion, dIniLinea, dFinLinea, drd2("numCantidad") - 1 - nServLinea, "MODIFICAR", "")
                        End If
                        If objFunciones.QuitarNulo(drd2("sNumPresupuesto")) <> "" Then
                            ' Each removed unit also gives one served unit back to the linked
                            ' quotation line.
                            sSql = "UPDATE ConPreClientes SET numServidas=numServidas-1 WHERE strReferencia='" & TextoSql(strReferencia) & "' AND strNumPresupuesto='" & TextoSql(drd2("sNumPresupuesto")) & "' AND nIdConPreCliente=" & drd2("nIdConPreCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                            objFunciones.ExecuteSql(sSql, False, Nothing)
                        End If
                    End If
                Next
            End If
            ' Order lines left at zero quantity are purged for the whole order, not just for
            ' strReferencia; lines whose reference is '.' are kept.
            sSql = "DELETE FROM ConPedClientes WHERE numCantidad=0 AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND strReferencia<>'.'"
            objFunciones.ExecuteSql(sSql, False, Nothing)


        End If

    End Sub


#End Region

#Region "Eventos objetos"
    ''' <summary>
    ''' Stores the clicked row handle in the form field nnRow, which the cell-click handler uses to
    ''' refocus the grid after reloading.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        nnRow = e.RowHandle
    End Sub

    ''' <summary>
    ''' Handles the two icon columns of the detail grid. The local nnRow holds the focused row used
    ''' for reading cell values, while Me.nnRow, set by RowClick, is used for refocusing after the
    ''' reload.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridDetallesView.RowCellClick
        Dim sSql As String
        Dim dtd2 As DataTable
        Dim drd2 As DataRow
        Dim msgbResp As MsgBoxResult
        Dim nnRow As Integer
        Dim vistaGrid As GridView = TryCast(sender, GridView)
        Dim bConfirmCanLec As Boolean
        Dim bBloqueoOrdenCarga As Boolean
        If e.Column.FieldName = "imgAñadir" Then 'Es para añadir una referencia de barras del pedido no encontrada

            nnRow = vistaGrid.FocusedRowHandle
            'Se comprueba que no tenga ya el codigo de barras que vamos a registrar
            If vistaGrid.GetRowCellValue(nnRow, "strEan") <> "FALTA" Then Exit Sub
            ' Rows whose grid column bolConfirCantLaser is true are not offered the subrental
            ' shortcut.
            If vistaGrid.GetRowCellValue(nnRow, "bolConfirCantLaser") = True Then Exit Sub

            ' A row without a positive numID has no load-order record to update, so the grid is
            ' re-enabled and focus goes back to the barcode box.
            If objFunciones.QuitarNuloN(vistaGrid.GetRowCellValue(nnRow, "numID")) <= 0 Then
                GridDetalles.Enabled = True
                txtCodBarras.Focus()
                Exit Sub
            End If
            msgbResp = objMsgBoxVoz.Show("ATENCION" & vbNewLine & vbNewLine & "¿Desea Añadir el Artículo: " & vbNewLine & vistaGrid.GetRowCellValue(nnRow, "strDescripcion") & vbNewLine & vbNewLine & "Como Artículo de SUBALQUILER?", False, True, False, "", "")
            If msgbResp <> MsgBoxResult.Yes Then Exit Sub
            ' Marks the row as subrental material and counts it as one read; this update filters
            ' by numID only.
            sSql = "UPDATE OrdenesCargaEAN SET strEan='Mat. SubAlq.' , numLeidos=1 WHERE numID=" & vistaGrid.GetRowCellValue(nnRow, "numID")
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' Credits the read to the order line with the fewest reads whose quantity and reads
            ' still differ. If no line qualifies, only the load-order row changes.
            sSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & TextoSql(vistaGrid.GetRowCellValue(nnRow, "strReferencia")) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND numCantidad-numLeidas<>0 AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas "
            dtd2 = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtd2.Rows.Count > 0 Then
                drd2 = dtd2.Rows(0)
                sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas+1 WHERE strReferencia='" & TextoSql(vistaGrid.GetRowCellValue(nnRow, "strReferencia")) & "' AND strNumPedido='" & TextoSql(txtNumPedido.Text) & "' AND nIdConPedCliente=" & drd2("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
                objFunciones.ExecuteSql(sSql, False, Nothing)
            End If
            dtd2.Clear()
            dtd2.Dispose()
            'Recarga la orden
            CargarOrden()
            ' DoEvents lets the form process the reload before focus is set back to the row handle
            ' stored by RowClick.
            Application.DoEvents()
            GridDetallesView.FocusedRowHandle = Me.nnRow
            'Recarga el grid
            GridOrden.DataSource = Nothing
            ' dtTablas is emptied before LLenarGrid rebinds GridOrden, and all groups are then
            ' expanded again.
            dtTablas.Clear()
            GridOrden.DataSource = LLenarGrid()
            Application.DoEvents()
            GridOrdenView.ExpandAllGroups()
            Application.DoEvents()
            txtCodBarras.Focus()

        ElseIf e.Column.FieldName = "imgEliminarEan" Then
            nnRow = vistaGrid.FocusedRowHandle
            If objFunciones.QuitarNuloN(vistaGrid.GetRowCellValue(nnRow, "numID")) <= 0 Then
                GridDetalles.Enabled = True
                txtCodBarras.Focus()
                Exit Sub
            End If
            ' A 'FALTA' row is unread, and removing it also takes the reference off the order, so
            ' articles flagged bBloqOrdenCarga in Articulos are refused. A scanned row only has
            ' its barcode annulled.
            If vistaGrid.GetRowCellValue(nnRow, "strEan") = "FALTA" Then

                bBloqueoOrdenCarga = objFunciones.Vinculo("Articulos", "bBloqOrdenCarga", "strReferencia", vistaGrid.GetRowCellValue(nnRow, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                If bBloqueoOrdenCarga Then
                    objMsgBoxVoz.Show("Este Articulo no Puede ser Eliminado desde la Orden de Carga", False, False, False, "", "")
                    GridDetalles.Enabled = True
                    Exit Sub
                End If
                msgbResp = objMsgBoxVoz.Show("¿Desea eliminar la referencia? NOTA: Se eliminará también del pedido.", False, True, False, "", "")
            Else
                msgbResp = objMsgBoxVoz.Show("¿Desea anular el código de barras?", False, True, False, "", "")
            End If
            If msgbResp <> MsgBoxResult.Yes Then
                GridDetalles.Enabled = True
                txtCodBarras.Focus()
                Exit Sub
            End If
            ' Here the confirm-quantity flag comes from the Articulos record, not from the grid
            ' column checked in the add branch.
            bConfirmCanLec = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", vistaGrid.GetRowCellValue(nnRow, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
            ' EliminarLinea chooses between undoing the read and deleting from the row's numLeidos
            ' value, not from strEan.
            EliminarLinea(bConfirmCanLec, vistaGrid.GetRowCellValue(nnRow, "numID"), vistaGrid.GetRowCellValue(nnRow, "numCantidad"), vistaGrid.GetRowCellValue(nnRow, "numLeidos"), vistaGrid.GetRowCellValue(nnRow, "strReferencia"), vistaGrid.GetRowCellValue(nnRow, "numCdAlmacen"))
            'Volvemos a cargar la orden
            CargarOrden()
            Application.DoEvents()
            GridDetallesView.FocusedRowHandle = Me.nnRow
            'Recarga el grid
            GridOrden.DataSource = Nothing
            ' Same refresh as the add branch: clear dtTablas, rebind GridOrden, expand groups and
            ' return focus to the barcode box.
            dtTablas.Clear()
            GridOrden.DataSource = LLenarGrid()
            Application.DoEvents()
            GridOrdenView.ExpandAllGroups()
            Application.DoEvents()
            txtCodBarras.Focus()
        End If

    End Sub

#End Region

End Class
