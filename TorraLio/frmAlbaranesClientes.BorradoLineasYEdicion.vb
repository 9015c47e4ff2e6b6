Imports Informes
Imports Funciones
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports Newtonsoft.Json
Imports DevExpress.XtraRichEdit.Import.OpenXml
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Drawing

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Deletes one detail line from ConAlbClientes and undoes its effects elsewhere: it lowers
    ''' served quantities on linked order lines, returns stock for buy-sell articles, releases
    ''' rental availability and removes pending-return rows. It changes only the database and leaves
    ''' the grid alone, so the caller must reload it.
    ''' </summary>
    Private Sub EliminarLinea(nRow As Integer)
        Dim cSQL As String
        Dim tbArticuloPadre As DataTable
        Dim rowArticuloPadre As DataRow
        Dim bLote As Boolean
        Dim strNumPedido As String

        'Actualizar cantidad servida en la linea de pedido de cliente
        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) <> "" Then
            ' This check runs only for lines that came from an order. A match means the reference
            ' sits on a load order for that same order with no returns, so the method stops before
            ' changing anything.
            strNumPedido = objFunciones.Vinculo("OrdenesCargaEAN", "strNumPedido", "strReferencia", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), NumTipoDato.Texto, NumTipoDato.Texto, " AND numDevueltas = 0 AND strNumPedido = '" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & "'",, Nothing)

            If strNumPedido <> "" Then
                objMsgBoxVoz.Show("No se puede eliminar la referencia al estar incluida en una orden de carga. NOTA: Haga primero la devolución.")

                Exit Sub
            End If
        End If
        ' A positive nIdConPedCliente links the line to an order line, and that line's numServidas
        ' drops by this line's quantity. For example, served 5 minus quantity 3 leaves 2.
        If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) > 0 Then
            cSQL = "UPDATE ConPedClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) & ") " &
                                "WHERE strReferencia='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "' AND nIdConPedCliente=" & gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente") &
                                " AND strNumPedido='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & "'"
            objFunciones.ExecuteSql(cSQL)
        End If
        'Validaciones
        If gridDetallesView.GetRowCellValue(nRow, "bolLote") Then
            ' For a lot line, the order lines whose strLote equals this reference and that share
            ' its nIdLoteCon are its components. Each component's numServidas drops by that
            ' component's own numCantidad, not by the quantity on this line.
            cSQL = "SELECT nIdConPedCliente, strNumPedido, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPedClientes " &
                            "WHERE strNumPedido='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & "' AND strLote='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "' AND nIdLoteCon=" & CStr(CInt(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            tbArticuloPadre = objFunciones.LlenarDataTable(cSQL)
            For Each rowArticuloPadre In tbArticuloPadre.Rows
                cSQL = "UPDATE ConPedClientes SET numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rowArticuloPadre.Item("numCantidad"))) & ") " &
                                "WHERE strReferencia='" & objFunciones.QuitarNulo(rowArticuloPadre.Item("strReferencia")) & "' AND nIdConPedCliente=" & objFunciones.QuitarNulo(rowArticuloPadre.Item("nIdConPedCliente")) &
                                " AND strNumPedido='" & objFunciones.QuitarNulo(rowArticuloPadre.Item("strNumPedido")) & "'"
                objFunciones.ExecuteSql(cSQL)
            Next

        End If
        ' The bolCompraVenta flag of the article, not a lot flag, is read into bLote. When it is
        ' set, an ENTRADA movement puts the line's quantity back into the line's warehouse.
        bLote = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Booleano,,, Nothing)
        If bLote Then 'Mover al almacen correspondiente MERCADERIA EN RECEPCION
            objFunciones.MoverAlmacenCompraVenta(
                                    "ENTRADA",
                                    objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")),
                                    CInt(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen")))),
                                    CSng(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")))),
                                    0)
        End If

        Dim cArticulo As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))
        Dim cDescripcion As String = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
        Dim dtFecha1 As Date
        ' If the cell holds no date, the variable keeps the default Date value, and that value
        ' goes to the availability call.
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) Then dtFecha1 = gridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
        Dim dtFecha2 As Date
        If IsDate(gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) Then dtFecha2 = gridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
        Dim nIdAlmacen As Integer
        Dim nCantidad As Single
        Dim nPrecio As Single
        Dim nIdAlbaran As Long
        Dim cNumPedido As String
        Dim nIdPedido As Long
        Dim fImporte As Single
        Dim fDto As Single

        'Antes de eliminar la línea, quitar de disponibilidad
        nIdAlmacen = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))
        nPrecio = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numPrecio"))
        nIdAlbaran = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"))
        cNumPedido = objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido"))
        nIdPedido = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"))
        fDto = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numDto"))
        fImporte = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numImporte"))

        ' The delete matches on both the line id and the reference.
        cSQL = "DELETE FROM ConAlbClientes WHERE nIdConAlbCliente=" & CInt(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) & " AND strReferencia='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) & "'"
        objFunciones.ExecuteSql(cSQL)
        ' Availability is adjusted only when the general configuration controls it and the
        ' document is a rental. Lines whose reference is "." skip this step.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            'Disponibilidad Albaran
            If cArticulo <> "." Then
                objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, cArticulo, nIdAlbaran, nIdAlmacen, dtFecha1, dtFecha2, 0, "ELIMINAR")
                'Disponibilidad Pedido
                cSQL = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente " &
                            "FROM ConPedClientes WHERE strNumPedido = '" & cNumPedido & "' AND nIdConPedCliente=" & nIdPedido
                Dim tbDatos As DataTable = objFunciones.LlenarDataTable(cSQL)
                Dim rowDatos As DataRow
                If tbDatos.Rows.Count = 1 Then
                    rowDatos = tbDatos.Rows(0)
                    ' The order line gets its availability back for numCantidad minus numServidas.
                    ' The UPDATE above has already taken this line off numServidas, so ordered 10,
                    ' served 6 and a removed line of 4 recreates 8. This runs only when exactly
                    ' one order line matches.
                    objDisponibilidad.CrearDisponibilidad("Pedido", rowDatos.Item("strNumPedido"), rowDatos.Item("strReferencia"), rowDatos.Item("nIdConPedCliente"), rowDatos.Item("numCdAlmacen"), rowDatos.Item("fecFechaInicio"), rowDatos.Item("fecFechaFin"), rowDatos.Item("numCantidad") - rowDatos.Item("numServidas"), "CREAR")
                End If
            End If
        End If
        ' Pending-return rows are keyed by the detail line id alone.
        cSQL = "DELETE From ConAlbClientes_Pendientes_Dev WHERE numIdLinea=" & nIdAlbaran
        objFunciones.ExecuteSql(cSQL)
    End Sub

    ''' <summary>
    ''' Deletes the selected grid rows after confirmation, reports the rows it refused, then reloads
    ''' the lines, renumbers them, refreshes the totals and recalculates the statistics.
    ''' </summary>
    Private Sub EliminarLineasSeleccionadas()
        Dim nRespuesta As MsgBoxResult
        Dim nFila As Integer

        With gridDetallesView
            txtReferencia.Focus()
            Application.DoEvents()
            ' The user's no-delete restriction is enforced in every mode except ALTAS, so lines of
            ' a new document can always be removed.
            If CtlBarraMtoGestion1.ModoBarra <> "ALTAS" Then
                If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
                    objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Líneas")
                    Exit Sub
                End If
            End If
            If .SelectedRowsCount = 0 Then Exit Sub
            If .SelectedRowsCount = 1 Then
                ' With a single selection, the prompt text comes from the focused row.
                nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia ", , True, ,
                                      objFunciones.QuitarNulo(.GetFocusedRowCellValue("strReferencia")) & " " & objFunciones.QuitarNulo(.GetFocusedRowCellValue("strDescripcion")) & ".?")
                If nRespuesta <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            Else
                nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar las Referencias Seleccionadas?", , True)
                If nRespuesta <> MsgBoxResult.Yes Then
                    Exit Sub
                End If
            End If

            ' While line moving is active, RenumerarLineas(True) runs before any deletion, and
            ' RenumerarLineas(False) runs afterwards.
            If bMoverLineasActivado Then
                RenumerarLineas(True)
            End If

            Dim cBorrado As String
            ' EliminarLinea does not touch the grid, so the selected row handles stay valid
            ' through the whole loop.
            For Contador As Integer = 0 To .SelectedRowsCount - 1
                ' Si la línea seleccionada es la recien introducida, borrar, sino, no permitir borrado.
                If .GetSelectedRows(Contador) >= 0 Then
                    nFila = .GetSelectedRows(Contador)
                    Dim strReferencia As String = objFunciones.QuitarNulo(.GetRowCellValue(nFila, "strReferencia"))
                    Dim numLeidas As Integer = objFunciones.QuitarNuloN(.GetRowCellValue(nFila, "numLeidas"))
                    Dim numServidas As Single = objFunciones.QuitarNuloN(.GetRowCellValue(nFila, "numServidas"))
                    Dim strDescripcion As String = objFunciones.QuitarNulo(.GetRowCellValue(nFila, "strDescripcion"))
                    Dim bolControlFacturacion As Boolean = True
                    ' Lines with reference "." are deleted without checks. Other lines are deleted
                    ' only when numServidas is zero or less; each refused line adds one text line
                    ' to cBorrado.
                    If strReferencia = "." Then
                        EliminarLinea(nFila)
                    Else
                        If numServidas > 0 Then
                            cBorrado = cBorrado & "No se puede Eliminar la Referencia " & strDescripcion & " con Cantidades Facturadas" & vbNewLine
                            bolControlFacturacion = False
                        End If
                        If bolControlFacturacion Then
                            EliminarLinea(nFila)
                        End If
                    End If
                End If
            Next
            If cBorrado <> "" Then
                objMsgBoxVoz.Show("Algunas Referencias no se Pudieron Eliminar" & vbNewLine & vbNewLine & cBorrado)
            End If
            ' The lines are reloaded, renumbered, then reloaded again so the new numbers show, and
            ' only then are the totals recalculated.
            MostrarDetalles()
            RenumerarLineas(False)
            MostrarDetalles()
            MostrarTotales()

            If bMoverLineasActivado Then
                gridDetallesView.Columns("nNumLineaDocumento").Visible = True
            End If

            Application.DoEvents()
            ' Once no lines are left, the customer can be chosen again.
            If gridDetallesView.RowCount = 0 Then
                slueNombre.Enabled = True
            End If
            Dim cdDocumento As String
            ' A document that has no number yet is keyed by objFunciones.UsuarioNum, the same key
            ' ControlFechas uses.
            If txtNumeroDoc = "" Then
                cdDocumento = objFunciones.UsuarioNum
            Else
                cdDocumento = txtNumeroDoc
            End If
            CalcularPartidasEstadisticas(cdDocumento)
        End With

    End Sub

    'Fecha Devolucion Mayor que la Fecha de Inicio
    Private Sub ControlFechas(bCambioFechas As Boolean)
        Dim cSQL As String
        Dim nRow As Integer
        Dim dtFecha1 As Date
        Dim dtFecha2 As Date

        ' Dates are not touched in CONSULTAS mode.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' A start date later than the return date moves the return date to the start date and ends
        ' the call at once, so the line dates, rental days and search range are not updated here.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' Only when bCambioFechas is True is the user offered to copy the header dates onto every
        ' line of the document.
        If bCambioFechas Then
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If gridDetallesView.RowCount > 0 Then
                    Dim cdDocumento As String
                    If txtNumeroDoc = "" Then
                        cdDocumento = objFunciones.UsuarioNum
                    Else
                        cdDocumento = txtNumeroDoc
                    End If

                    Dim nResul As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", , True)
                    If nResul = MsgBoxResult.Yes Then
                        '26/9/22 miramos si hay ya albaran en la fila
                        For nRow = 0 To gridDetallesView.RowCount - 1 Step 1
                            ' Any non-"." line with a served quantity cancels the whole change.
                            ' The header dates are restored from AlbClientes' fecFechaSolicitud
                            ' and fecFechaEntrega and nothing is written to the lines.
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")) <> "." Then
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Albarán")
                                    dtFecha1 = objFunciones.Vinculo("AlbClientes", "fecFechaSolicitud", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha,,, Nothing)
                                    dtFechaInicio.EditValue = dtFecha1
                                    dtFecha2 = objFunciones.Vinculo("AlbClientes", "fecFechaEntrega", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Fecha,,, Nothing)
                                    dtFechaDevol.EditValue = dtFecha2
                                    Exit Sub
                                End If
                            End If
                        Next
                        ' ReconstruirDisponibilidadRejilla runs before the lines get their new
                        ' dates.
                        ReconstruirDisponibilidadRejilla()

                        ' Every line of the document receives the header dates, written as
                        ' dd/MM/yyyy text.
                        cSQL = "UPDATE ConAlbClientes SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumAlbaran='" & cdDocumento & "'"
                        objFunciones.ExecuteSql(cSQL)
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        If chkAlquiler.Checked Then
            ' The rental day count includes both ends: start on the 3rd and return on the 5th
            ' gives 2 + 1 = 3 days.
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue, vbSunday, vbFirstJan1) + 1
        End If

        ' The article search range follows the header dates, and then InfoDias refreshes the day
        ' label.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        InfoDias()
    End Sub

    'Imprimir
    Private Sub Informes()
        ' Opens the report selector for delivery notes.
        objInformes.MuestraInformes("Albarán de Ventas")
    End Sub

    'Mostramos vista preliminar del documento
    Private Sub Imprimir()
        ' Preview needs a saved document number. The special-prices notice only informs the user,
        ' and the preview still opens.
        If txtNumeroDoc = "" Then Exit Sub
        If chkUtilPREesp.Checked Then
            objMsgBoxVoz.Show("Este Albarán Utiliza Precios Especiales", ,,, "Seleccione el Informe adecuado")
        End If
        'Renumerando líneas
        If bMoverLineasActivado Then
            RenumerarLineas(True)
        End If

        ' The rental flag is passed along with the document number and the customer code.
        objInformes.VistaPrevia("AlbClientes", txtNumeroDoc, txtCodigo.EditValue, "strNumAlbaran", chkAlquiler.Checked, "", False)

    End Sub

    ''' <summary>
    ''' Reloads the date, series, year and number from AlbClientes, then tries to lock the record.
    ''' The form enters edit mode only when the lock does not report another user.
    ''' </summary>
    Private Sub Editar()
        Dim cSQL As String
        Dim a As Boolean
        If txtNumeroDoc = "" Then Exit Sub

        cSQL = "SELECT strNumAlbaran, strSerie, fecFecha FROM AlbClientes WHERE strNumAlbaran='" & txtNumeroDoc & "'"
        Dim tbAlbaranes As DataTable = objFunciones.LlenarDataTable(cSQL)
        Dim rowAlbaranes As DataRow
        If tbAlbaranes.Rows.Count > 0 Then
            rowAlbaranes = tbAlbaranes.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(rowAlbaranes.Item("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(rowAlbaranes.Item("strNumAlbaran"))
            slueSerie.EditValue = rowAlbaranes.Item("strSerie")
            ' The year comes from characters 2 to 5 of the document number and the number from its
            ' last six characters. For example, "A9999000057" gives year text "9999" and number
            ' 57.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' A True result means another user holds the record. bNoCambiar is then set and the form
        ' stays out of edit mode.
        a = objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc)
        If a Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario")
            TabPaneMedio.SelectedPageIndex = 0
        Else
            ' BloquearControlesCONSULTA(True) enables the editable fields, while
            ' BloquearDesbloquear(True) locks the series, customer, year and number, so the
            ' document's key and customer cannot change during editing.
            BloquearControlesCONSULTA(True)
            BloquearDesbloquear(True)
            EditarColumnas(True)

            VisualizacionBotonesBarra("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            ControlInfoModo()

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            ' The tariff is reloaded from the customer's record each time editing starts.
            seTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico,,, Nothing)
            CtlBarraMtoGestion1.aceImprimir.Visible = True

            cmdFacturarDoc.Visible = False
            chkGastosGenerales.Visible = True
            gridDetallesView.Columns("GrupoRef").Visible = True
            gridDetallesView.Columns("SubGrupoRef").Visible = True
            gridDetallesView.Columns("imgGrupoRef").Visible = True
            aceDetalles.Visible = True

            ' The bar switches to EDITAR only if it is not already in that mode.
            If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then
                CtlBarraMtoGestion1.ControlModo("EDITAR")
            End If

            TabArticulos.PageVisible = True
        End If

    End Sub

End Class
