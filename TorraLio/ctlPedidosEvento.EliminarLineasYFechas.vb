' Removes detail lines from a customer order and undoes what each line did to its quote, lots,
' load order and rental availability. It also keeps the rental start and return dates consistent,
' and opens the order's reports and print preview. EliminarLineasSeleccionadas confirms the
' deletion, filters the selected grid rows and calls EliminarLinea for each row that may be
' deleted. It then reloads the grid, renumbers the lines, recalculates totals and updates the
' statistics. ControlFechas keeps the header dates in order, can push them onto every line of the
' order and derives the rental day count. All of these methods share gridDetallesView,
' txtNumeroDoc, chkAlquiler and bMoverLineasActivado, and the grid cells are the only source for
' each line's keys.
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Eliminar Detalles"

    ''' <summary>
    ''' Deletes one grid row from ConPedClientes and unwinds its side effects in a fixed order. The
    ''' quote's served quantity is reduced first, then the quote line may be removed, then lot
    ''' components are reduced, then the load order is adjusted, and only then is the order line
    ''' deleted and availability rebuilt. Every value is read from the grid row, so the row must
    ''' still be present when this runs.
    ''' </summary>
    Private Sub EliminarLinea(ByVal nRow As Integer)

        Dim Sql As String
        ' Only lines that came from a quote line have a positive nIdConPreCliente. Lines typed
        ' directly into the order skip this decrement.
        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) > 0 Then
            'Quito de los Servidos del Presupuesto los que voy a Eliminar de este Pedido
            Sql = "UPDATE ConPreClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) & ")" &
                  " WHERE strReferencia='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'" &
                  " AND nIdConPreCliente=" & CLng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))) &
                  " AND strNumPresupuesto='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'"
            ' For example, a line of quantity 3 against a quote line with numServidas 5 leaves
            ' numServidas at 2.
            objFunciones.ExecuteSql(Sql)
        End If

        ' With this user option, the quote line is re-read after the decrement. It is removed once
        ' nothing remains served. If no quote row matches the keys, the table is empty and nothing
        ' further happens.
        If objConfiguracion.struConfiUsuarios.IgualarPresu Then
            'Si las cantidades servidas en el presupuesto han llegado a cero, lo Elimino para que no de errores
            Sql = "SELECT numServidas FROM ConPreClientes WHERE strReferencia='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'" &
                  " AND nIdConPreCliente=" & CLng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))) &
                  " AND strNumPresupuesto='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'"
            Dim dt As DataTable = objFunciones.LlenarDataTable(Sql)
            If dt.Rows.Count > 0 Then
                Dim Row As DataRow = dt.Rows(0)
                ' Only an exact zero triggers removal. For example, 2 served minus a deleted
                ' quantity of 2 gives 0 and deletes the line, while 2 minus 1 keeps it.
                If Row("numServidas") = 0 Then
                    Sql = "DELETE FROM ConPreClientes WHERE strReferencia='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'" &
                          " AND nIdConPreCliente=" & CLng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))) &
                          " AND strNumPresupuesto='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'"
                    objFunciones.ExecuteSql(Sql)

                    'Coger el Incremento y el Descuento del Presupuesto para poder Calcularlos en la Línea del Pedido nueva
                    Sql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes" &
                          " WHERE nIdConPreCliente=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) &
                          " AND strNumPresupuesto='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'"
                    ' The SELECT passed here runs after the DELETE, so RecalcularPrecios sees only
                    ' the quote rows that are left for this quote and line id. The rental and
                    ' general-expenses flags of the order are passed along with it.
                    RecalcularPrecios(Sql, "strNumPresupuesto", "nIdConPreCliente", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")), "ConPreClientes",
                                      chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                End If
            End If
        End If

        ' A lot line stands for component lines in the quote, whose strLote equals this line's
        ' reference and whose nIdLoteCon matches. Each component's served quantity is reduced by
        ' that component's own quote quantity, not by the order line's quantity. For example, a
        ' component quoted at 4 loses 4 served.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) Then
            Sql = "SELECT nIdConPreCliente, strNumPresupuesto, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPreClientes" &
                  " WHERE strNumPresupuesto='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'" &
                  " AND strLote='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'" &
                  " AND nIdLoteCon=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon"))
            Dim dts As DataTable = objFunciones.LlenarDataTable(Sql)
            For Each dtRow As DataRow In dts.Rows
                'Quito de los Servidos del Presupuesto los que voy a Eliminar de este Pedido
                Sql = "UPDATE ConPreClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(dtRow("numCantidad"))) & ")" &
                      " WHERE strReferencia='" & TextoSql(dtRow("strReferencia")) & "'" &
                      " AND nIdConPreCliente=" & CLng(objFunciones.QuitarNuloN(dtRow("nIdConPreCliente"))) &
                      " AND strNumPresupuesto='" & TextoSql(dtRow("strNumPresupuesto")) & "'"
                objFunciones.ExecuteSql(Sql)
            Next
        End If

        'si el Articulo es Cortado en la Laser gestionarselo a la OrdenCarga
        Dim bConfirCantLaser As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                                               Funciones.NumTipoDato.Texto,
                                                               Funciones.NumTipoDato.Booleano, "",
                                                               False,
                                                               Nothing)
        ' The bolConfirCantLaser flag of the article chooses how the load order is changed.
        ' Flagged articles have their quantity reduced by the line's raw quantity. Other articles
        ' have their reference removed, but only when the quantity is above zero.
        If bConfirCantLaser = True Then
            objOrdenCarga.DisminuirRefPorCantidadOrdenCarga(gridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                                     gridDetallesView.GetRowCellValue(nRow, "numCantidad"),
                                                     txtNumeroDoc,
                                                     gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        Else
            ' A null or zero quantity leaves the load order untouched for unflagged articles.
            If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) > 0 Then
                objOrdenCarga.EliminarReferenciaOrdenCarga(gridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                                     objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")),
                                                     txtNumeroDoc,
                                                     gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
            End If
        End If

        'Actualizar la Tabla de Disponibilidad
        Dim strReferencia As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        Dim sDescripcion As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        ' The line's values are copied into locals before the DELETE, so that the availability
        ' calls below use the values of the line that was removed.
        Dim fecFechaInicio As Date
        ' If the cell does not hold a date, the variable keeps the default Date value and is
        ' passed on as it is.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then fecFechaInicio = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio"))
        Dim fecFechaFin As Date
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then fecFechaFin = CDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin"))
        Dim CdAlmacen As Integer = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        Dim numCantidad As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        Dim numPrecio As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numPrecio"))
        Dim nIdConPedCliente As Long = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"))
        Dim sNumPresupuesto As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto"))
        Dim nIdConPreCliente As Long = CLng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")))
        Dim numDto As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        Dim numImporte As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The line is matched on both its line id and its reference.
        Sql = "DELETE FROM ConPedClientes WHERE nIdConPedCliente=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) &
              " AND strReferencia='" & TextoSql(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'"
        objFunciones.ExecuteSql(Sql)


        ' Availability is only kept for rental orders when the general configuration enables it.
        ' Blank "." lines carry no availability.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If strReferencia <> "." Then
                ' The order's availability entry for this line is cleared with the action
                ' "ELIMINAR" and quantity 0.
                objDisponibilidad.CrearDisponibilidad("Pedido",
                              txtNumeroDoc,
                              strReferencia,
                              nIdConPedCliente,
                              CdAlmacen,
                              fecFechaInicio,
                              fecFechaFin,
                              0,
                              "ELIMINAR",
                              "")

                Dim Vuelve As Boolean = True
                Dim sPedido As String
                sPedido = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen," &
                    " fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente" &
                    " FROM ConPreClientes WHERE strNumPresupuesto = '" & TextoSql(sNumPresupuesto) & "'" &
                    " AND nIdConPreCliente=" & nIdConPreCliente
                Dim dtPedido As DataTable = objFunciones.LlenarDataTable(sPedido)
                ' The quote's availability is rebuilt only when exactly one quote row matches. Its
                ' quantity is the part still outstanding: for example, 10 quoted minus 4 served
                ' gives 6. If the IgualarPresu branch above deleted the quote row, no row is found
                ' and this step is skipped.
                If dtPedido.Rows.Count = 1 Then
                    Dim drPedido As DataRow = dtPedido.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Presupuesto",
                                      drPedido("strNumPresupuesto"),
                                      drPedido("strReferencia"),
                                      drPedido("nIdConPreCliente"),
                                      drPedido("numCdAlmacen"),
                                      drPedido("fecFechaInicio"),
                                      drPedido("fecFechaFin"),
                                      drPedido("numCantidad") - drPedido("numServidas"),
                                      "CREAR",
                                      "")
                End If
            End If
        End If

        ' In ALTAS mode the document is new, so the modified flag is only raised in the other
        ' modes.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then chkModificado = True
    End Sub

    ''' <summary>
    ''' Asks the user to confirm, checks each selected row, deletes the rows that are allowed and
    ''' reports the ones that are not. Afterwards it refreshes the grid, the line numbers, the
    ''' totals and the statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()

        Dim nfr As Integer
        Dim nRespuesta As MsgBoxResult
        Dim vistaDetalles As BandedGridView = gridDetallesView

        ' Focus is moved away from the grid, and pending window messages are processed before the
        ' selection is read.
        txtReferencia.Focus()
        System.Windows.Forms.Application.DoEvents()

        ' The user's permission to delete lines is checked only outside ALTAS mode. Lines of a new
        ' document can always be removed.
        If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
            If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
                objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas", False)
                Exit Sub
            End If
        End If

        If vistaDetalles.SelectedRowsCount = 0 Then Exit Sub
        ' With a single selected row, the question shows the reference and description of the
        ' focused row.
        If vistaDetalles.SelectedRowsCount = 1 Then
            nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", False, True, False,
                                    objFunciones.QuitarNulo(vistaDetalles.GetFocusedRowCellValue("strReferencia")) &
                                    " " & objFunciones.QuitarNulo(vistaDetalles.GetFocusedRowCellValue("strDescripcion")) & ".?")
            If nRespuesta <> MsgBoxResult.Yes Then Exit Sub
        Else
            nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", False, True)
            If nRespuesta <> MsgBoxResult.Yes Then Exit Sub
        End If

        ' When line moving is active, the lines are renumbered before any row is deleted.
        If bMoverLineasActivado Then RenumerarLineas(True)

        Dim nFila As Integer
        Dim sMensaje As String
        ' Negative handles belong to group rows in a DevExpress grid and are skipped.
        ' GetSelectedRows is read again on every pass.
        For nfr = 0 To vistaDetalles.SelectedRowsCount - 1
            If vistaDetalles.GetSelectedRows()(nfr) >= 0 Then
                nFila = vistaDetalles.GetSelectedRows()(nfr)
                Dim sReferencia As String
                sReferencia = objFunciones.QuitarNulo(vistaDetalles.GetRowCellValue(nFila, "strReferencia"))
                Dim numLeidas As Integer
                numLeidas = CInt(vistaDetalles.GetRowCellValue(nFila, "numLeidas"))
                Dim numServidas As Single
                numServidas = CSng(vistaDetalles.GetRowCellValue(nFila, "numServidas"))
                Dim sDescripcion As String
                sDescripcion = objFunciones.QuitarNulo(vistaDetalles.GetRowCellValue(nFila, "strDescripcion"))
                Dim bEliminar As Boolean
                bEliminar = True
                ' Blank "." lines are always deleted, without the read and served checks.
                If sReferencia = "." Then 'este .PUNTO es una linea de detalles en blanco
                    EliminarLinea(nFila)
                Else
                    ' Both checks run, so one row can add two messages. For example, a row with 1
                    ' read barcode and 2 served units gets both messages and is kept.
                    If numLeidas > 0 Then
                        sMensaje = sMensaje & "No se puede Eliminar la Referencia " & sDescripcion & " con Códigos de Barras Reservados/Alquilados" & vbCrLf
                        bEliminar = False
                    End If

                    If numServidas > 0 Then
                        sMensaje = sMensaje & "No se puede Eliminar la Referencia " & sDescripcion & " con Cantidades Albaranadas" & vbCrLf
                        bEliminar = False
                    End If

                    If bEliminar = True Then
                        EliminarLinea(nFila)
                    End If

                End If
            End If
        Next
        ' All the refusals are shown together in a single message after the loop.
        If sMensaje <> "" Then
            objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbCrLf & vbCrLf _
               & sMensaje, False)
        End If
        ' The grid is reloaded, the lines are renumbered without the flag, and the grid is
        ' reloaded again so that it shows the new numbers.
        MostrarDetalles()
        RenumerarLineas(False)
        MostrarDetalles()

        MostrarTotales()

        If bMoverLineasActivado Then
            ' Line moving needs the line number column, so it is shown again after the refresh.
            vistaDetalles.Columns("nNumLineaDocumento").Visible = True
        End If
        System.Windows.Forms.Application.DoEvents()
        ' The customer lookup is enabled again once the order has no lines left.
        If vistaDetalles.RowCount = 0 Then slueNombre.Enabled = True

        'Llamar a Calcular Partidas Estadisticas
        If txtNumeroDoc = "" Then
            ' A document without a number yet is identified by the user number instead, the same
            ' key ControlFechas uses.
            CalcularPartidasEstadisticas(objFunciones.UsuarioNum)
        Else
            CalcularPartidasEstadisticas(txtNumeroDoc)
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Keeps the return date from being earlier than the start date. It can also copy the header
    ''' dates to every line and then derives the rental day count.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        'Para que en ningun caso, le metan al Devolver una fecha menor que al Llevar
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' A return date earlier than the start is reset to the start date and the method stops
        ' there. For example, a start on the 10th and a return on the 8th both become the 10th,
        ' and the day count is not recalculated.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' The header dates are copied to all lines only when the caller reports a date change,
        ' both dates are valid, the grid has lines and the user agrees.
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If gridDetallesView.RowCount > 0 Then
                    Dim Resp As MsgBoxResult

                    Dim sNumPedido As String
                    If txtNumeroDoc = "" Then
                        sNumPedido = objFunciones.UsuarioNum
                    Else
                        sNumPedido = txtNumeroDoc
                    End If
                    Resp = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True)
                    If Resp = MsgBoxResult.Yes Then
                        Dim nFilas As Integer
                        Dim sReferencia As String

                        For nFilas = 0 To gridDetallesView.RowCount - 1
                            sReferencia = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nFilas, "strReferencia"))
                            If sReferencia <> "." Then
                                ' A single line with a served quantity stops the whole update. The
                                ' loop only checks lines, so no line has been changed yet. The
                                ' header dates are restored from the order's stored request and
                                ' delivery dates, looked up by txtNumeroDoc.
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nFilas, "numServidas")) > 0 Then
                                    'No me dejan actualizar las Fechas por las que tiene Cantidad Servida de un Pedido
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Pedido", False)

                                    Dim dFechaInicioOrigen As Date = objFunciones.Vinculo("PedClientes", "fecFechaSolicitud",
                                                                                     "strNumPedido", txtNumeroDoc,
                                                                                     Funciones.NumTipoDato.Texto,
                                                                                     Funciones.NumTipoDato.Fecha, "",
                                                                                     False, Nothing)
                                    dtFechaInicio.EditValue = dFechaInicioOrigen

                                    Dim dFechaFinOrigen As Date = objFunciones.Vinculo("PedClientes", "fecFechaEntrega",
                                                                                   "strNumPedido", txtNumeroDoc,
                                                                                   Funciones.NumTipoDato.Texto,
                                                                                   Funciones.NumTipoDato.Fecha, "",
                                                                                   False, Nothing)
                                    dtFechaDevol.EditValue = dFechaFinOrigen

                                    Exit Sub
                                End If
                            End If
                        Next

                        ' The availability grid is rebuilt only after every line has passed the
                        ' check, and before the new dates are written.
                        ReconstruirDisponibilidadRejilla()

                        ' Every line of the order gets the same start and end date, written with
                        ' the format dd/MM/yyyy.
                        objFunciones.ExecuteSql("UPDATE ConPedClientes SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") &
                            "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'" &
                            " WHERE strNumPedido='" & TextoSql(sNumPedido) & "'")
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        ' The day count includes both end dates. For example, the 10th to the 12th gives 2 + 1 = 3
        ' days. This line is also reached when the user declined the line update.
        If chkAlquiler.Checked = True Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1

        ' The header dates are mirrored into dtInicio and dtFin before InfoDias runs.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        InfoDias()

    End Sub

#Region "Informes & Imprimir"
    Private Sub Informes()
        ' Opens the report list under the "Pedido de Ventas" category.
        objInformes.MuestraInformes("Pedido de Ventas")
    End Sub

    Private Sub Imprimir()
        ' Only an order that has a document number can be previewed.
        If txtNumeroDoc = "" Then Exit Sub
        If chkUtilPREesp.Checked Then
            ' The special-prices warning only advises the user, and the preview still opens.
            objMsgBoxVoz.Show("Este Pedido Utiliza Precios Especiales", False, , , "Seleccione el Informe adecuado")
        End If

        ' With line moving active, the lines are renumbered before the preview is built.
        If bMoverLineasActivado Then RenumerarLineas(True)

        ' The preview is keyed by strNumPedido and the document number, with the customer code and
        ' the rental flag passed along.
        objInformes.VistaPrevia("PedClientes", txtNumeroDoc, txtCodigo.EditValue, "strNumPedido", chkAlquiler.Checked, "", False)
    End Sub
#End Region


End Class
