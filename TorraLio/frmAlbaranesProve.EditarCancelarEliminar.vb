' Runs the date handling, printing, editing, cancelling and deleting of a purchase delivery note
' on this form, branching on the mode string in CtlBarraMtoGestion1.ModoBarra. ControlFechas keeps
' the start date no later than the return date. It can write new dates to every detail line in
' ConAlbProveedores, then refreshes the day counters. Editar takes a record lock through
' objBloqueos before unlocking the controls, and Cancelar and Eliminar release that lock.
' Cancelar's new-note branch and Eliminar both post outgoing stock movements line by line before
' any rows are deleted, and both end by clearing the screen, returning the bar to CONSULTAS and
' emptying txtNumeroDoc.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)

        ' In CONSULTAS mode the dates are only shown, so nothing is corrected, written or
        ' recounted.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If
        ' A start later than the return date is clamped by copying start into return, for example
        ' start 10/05 and return 08/05 leaves both at 10/05. The method then exits, so the line
        ' update and day count below are skipped on this call.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        ' Lines are offered the new dates only when the caller reports a real date change, both
        ' values are dates and the grid has rows.
        If bCambioFechas = True Then

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

                If gridDetallesView.RowCount > 0 Then
                    Dim strNumDoc As String
                    ' An empty document number means a note still being created, whose lines are
                    ' keyed by the user number; Cancelar deletes ConAlbProveedores rows by that
                    ' same key.
                    If txtNumeroDoc = "" Then
                        strNumDoc = objFunciones.UsuarioNum
                    Else
                        strNumDoc = txtNumeroDoc
                    End If

                    Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Actualizar las Nuevas Fechas de Inicio y Fin en Todas las Líneas?", False, True, False, "", "")
                    If nRespuesta = MsgBoxResult.Yes Then
                        Dim IRec As Integer
                        For IRec = 0 To gridDetallesView.RowCount - 1

                            ' Lines whose reference is "." take no part in the served-quantity
                            ' check.
                            If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(IRec, "strReferencia")) <> "." Then

                                ' One line with numServidas above zero aborts the whole update.
                                ' Both pickers are reloaded from the stored header fields
                                ' fecFechaSolicitud and fecFechaEntrega, looked up by
                                ' txtNumeroDoc, and no line is changed.
                                If objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(IRec, "numServidas")) > 0 Then
                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que Tengan Albarán", False, False, False, "", "")

                                    Dim dtFechaInicioAnt As Date = objFunciones.Vinculo("AlbProveedores", "fecFechaSolicitud", "strNumAlbaran", txtNumeroDoc,
                                                                                        Funciones.NumTipoDato.Texto,
                                                                                        Funciones.NumTipoDato.Fecha, "", False, Nothing)
                                    dtFechaInicio.EditValue = dtFechaInicioAnt

                                    Dim dtFechaDevolAnt As Date = objFunciones.Vinculo("AlbProveedores", "fecFechaEntrega", "strNumAlbaran", txtNumeroDoc,
                                                                                    Funciones.NumTipoDato.Texto,
                                                                                    Funciones.NumTipoDato.Fecha, "", False, Nothing)
                                    dtFechaDevol.EditValue = dtFechaDevolAnt
                                    Exit Sub
                                End If
                            End If
                        Next

                        ' Availability in the grid is rebuilt before the UPDATE writes both dates
                        ' as dd/MM/yyyy to every line of the document, with single quotes in the
                        ' key doubled. MostrarDetalles then reloads the grid so it shows the
                        ' stored values.
                        ReconstruirDisponibilidadRejilla()

                        objFunciones.ExecuteSql("UPDATE ConAlbProveedores " &
                            "SET fecFechaInicio='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', " &
                            "fecFechaFin='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") &
                            "' WHERE strNumAlbaran='" & Replace(strNumDoc, "'", "''") & "'", False, Nothing)
                        MostrarDetalles()
                    End If
                End If
            End If
        End If

        ' The rental day count includes both ends: 01/03 to 03/03 gives DateDiff 2, plus 1, so 3
        ' days. This runs even when the user declined the line update.
        If chkAlquiler.Checked = True Then
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        ' The copies in dtInicio and dtFin are set before InfoDias runs.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        InfoDias()

    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Albarán de Compras")
    End Sub

    Private Sub Imprimir()
        ' Without a current document number there is nothing to preview.
        If txtNumeroDoc = "" Then Exit Sub
        objInformes.VistaPrevia("AlbProveedores", txtNumeroDoc, txtCodigo.EditValue, "strNumAlbaran", chkAlquiler.Checked, "", False)
    End Sub

    Private Sub Editar()
        If txtNumeroDoc = "" Then Exit Sub
        Dim bBloqueado As Boolean
        ' The header is reread so date, number and series match the stored note. txtAño takes
        ' characters 2 to 5 of the number, and the last six characters are parsed as an integer,
        ' so "000123" shows as 123.
        Dim strSql As String = "SELECT strNumAlbaran, strSerie, fecFecha FROM AlbProveedores WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim tblDatosFecha As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If tblDatosFecha.Rows.Count > 0 Then
            Dim dr As DataRow = tblDatosFecha.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(dr("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(dr("strNumAlbaran"))
            slueSerie.EditValue = dr("strSerie")
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' If another user holds the lock, bNoCambiar is set, the first tab page is selected and
        ' the controls stay locked. Otherwise the form switches into edit mode.
        bBloqueado = objBloqueos.BloqueoDeRegistro("AlbProveedores", txtNumeroDoc)
        If bBloqueado = True Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario", False, False, False, "", "")
            TabPaneMedio.SelectedPageIndex = 0
        Else
            BloquearControlesCONSULTA(True)
            BloquearDesbloquear(True)
            EditarColumnas(True)
            VisualizacionBotonesBarra("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            ControlInfoModo()

            ' Record navigation and the invoicing button are hidden while editing, and the group
            ' columns of the grid are shown.
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMtoGestion1.aceImprimir.Visible = True
            cmdFacturarDoc.Visible = False

            gridDetallesView.Columns("GrupoRef").Visible = True
            gridDetallesView.Columns("SubGrupoRef").Visible = True
            gridDetallesView.Columns("imgGrupoRef").Visible = True

            aceDetalles.Visible = True

            ' ControlModo is called only when the bar is not already in EDITAR.
            If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")
            TabArticulos.PageVisible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the user refuses to discard a new note that has lines. Every other
    ''' path, including the refused EDITAR case, leaves the default False.
    ''' </summary>
    Private Function Cancelar() As Boolean

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                ' In ALTAS a note with lines needs confirmation; answering No keeps everything and
                ' skips the reset below.
                If gridDetallesView.RowCount > 0 Then
                    Dim RespuestaMensaje As Integer
                    RespuestaMensaje = objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If RespuestaMensaje = MsgBoxResult.No Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                ' AlmacenYDocsVinculados runs before the per-line stock movements.
                AlmacenYDocsVinculados()

                Dim iTotLineas As Integer = gridDetallesView.RowCount - 1
                Dim iLinea As Integer
                For iLinea = 0 To iTotLineas

                    ' Each line's article is checked for its bolCompraVenta flag, and when it is
                    ' set, a SALIDA movement of the line quantity from the line's warehouse is
                    ' posted. The values pass through CStr before CInt and CSng.
                    Dim bControlado As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(iLinea, "strReferencia"),
                                                                      Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                    If bControlado = True Then objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(iLinea, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCantidad")))), 0)
                Next iLinea

                ' Availability entries are removed only when both the general
                ' ControlDisponibilidad setting and the rental checkbox are on.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("AlbaránProve", txtNumeroDoc)

                ' The unsaved lines are deleted by user number, the key ControlFechas uses when
                ' there is no document number yet.
                objFunciones.Eliminar_Registro("ConAlbProveedores", "strNumAlbaran", objFunciones.UsuarioNum, "'", "", "")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            ' An edited note cannot be cancelled; the function exits before the reset, leaving the
            ' form and the lock as they are.
            Case "EDITAR"
                objMsgBoxVoz.Show("El Albarán se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function

            ' These modes release the lock here, and the common reset below releases it again.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' Common reset for every mode except EDITAR. It releases the lock, clears the document
        ' number and screen and reloads linked data, then sets series "A", the current year and an
        ' unchecked rental box before focusing the number field.
        VisualizacionBotonesBarra("CANCELAR")
        objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
        txtNumeroDoc = ""

        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        BorrarDatos()
        TabPaneMedio.SelectedPageIndex = 0
        BorrarPantalla()
        CargarDatosVinculados()

        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True

        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)

        txtAño.EditValue = Year(Now)
        EditarColumnas(False)
        CargarSeries("")
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False
        txtNumero.Focus()
    End Function

    ''' <summary>
    ''' Four checks run in order: invoiced quantities, the user setting, event-link confirmation and
    ''' the record lock. The first one that fails exits before anything is changed.
    ''' </summary>
    Private Sub Eliminar()
        Dim bBloqueado As Boolean
        Dim iRec1 As Integer

        For iRec1 = 0 To gridDetallesView.RowCount - 1
            ' A numServidas above zero on any line blocks deletion of the whole note.
            Dim QueTipoAlb As Single = objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iRec1, "numServidas"))
            If QueTipoAlb > 0 Then
                objMsgBoxVoz.Show("No se puede eliminar un albarán con cantidades facturadas. Debe eliminar primero la factura. Puede consultar la factura en 'Opciones/Documentos Vinculados a este Albarán'.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        End If

        ' A nonzero txtIdEvento means the note belongs to an event, so the user must confirm
        ' before going on.
        If txtIdEvento.EditValue <> 0 Then
            Dim respuesta1 As MsgBoxResult = objMsgBoxVoz.Show("Este albarán está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalculará el evento.", False, True, False, "", "")
            If respuesta1 <> MsgBoxResult.Yes Then Exit Sub
        End If

        bBloqueado = objBloqueos.BloqueoDeRegistro("AlbProveedores", txtNumeroDoc)
        If bBloqueado = True Then
            objMsgBoxVoz.Show("Albarán Bloqueado por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If

        ' The bar enters ELIMINAR before the final question. Declining puts it back in CONSULTAS
        ' and releases the lock.
        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"

        If objMsgBoxVoz.Show("Desea Eliminar el Albarán?", False, True, False, "", "") = vbYes Then

            ' For rental notes, InsertarLineaControlAlquiler is called with the current bar mode
            ' before anything is deleted.
            If chkAlquiler.Checked Then InsertarLineaControlAlquiler(txtNumeroDoc, "Albarán Compra", objFunciones.Usuario,
                                                                     CtlBarraMtoGestion1.ModoBarra)

            Dim strCadenaFacturas As String
            AlmacenYDocsVinculados()

            Dim iTotLineas As Integer = gridDetallesView.RowCount - 1
            Dim iLinea As Integer
            For iLinea = 0 To iTotLineas

                ' The same pass builds a text listing each line's reference, description,
                ' quantity, cost, discount and amount and posts SALIDA stock movements for flagged
                ' articles. After the loop the text is logged through IncidenciaDirecta under
                ' "ALBARANES COMPRAS".
                strCadenaFacturas = strCadenaFacturas & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(iLinea, "strReferencia")) & " " &
                                objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(iLinea, "strDescripcion")) & vbCrLf & "Cantidad: " &
                                CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCantidad"))) & "     Precio :  " &
                                CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCoste"))) & "     % Dto: " &
                                CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numDto"))) & "     Importe: " &
                                CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numImporte"))) & vbCrLf

                Dim bControlado As Boolean = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", gridDetallesView.GetRowCellValue(iLinea, "strReferencia"),
                                                    Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                If bControlado = True Then objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(iLinea, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(iLinea, "numCantidad")))), 0)
            Next iLinea

            strCadenaFacturas = "Albarán Compra Nº: " & txtNumeroDoc & " ELIMINADO" & vbCrLf & "COPOSICIÓN:" & vbCrLf & strCadenaFacturas
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, strCadenaFacturas)

            ' With availability control and rental on, the note's availability is dropped. Each
            ' line tied to a purchase-order line (nIdConPedProve not zero) then has that order
            ' line's availability recreated for its pending quantity: 10 ordered and 4 served
            ' gives 6.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then

                objDisponibilidad.EliminarDisponibilidad("AlbaránProve", txtNumeroDoc)

                For i As Integer = 0 To gridDetallesView.RowCount
                    If gridDetallesView.GetRowCellValue(i, "strReferencia") <> "." Then
                        If gridDetallesView.GetRowCellValue(i, "nIdConPedProve") <> 0 Then

                            ' The order-line id is concatenated into the query unquoted, as a
                            ' number.
                            Dim sSql As String = "SELECT strNumPedido, strReferencia, nIdConPedProve, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad, numServidas " &
                            "FROM ConPedProveedores WHERE nIdConPedProve = " & gridDetallesView.GetRowCellValue(i, "nIdConPedProve")
                            Dim dtPedidos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

                            If dtPedidos.Rows.Count > 0 Then
                                For Each dRow As DataRow In dtPedidos.Rows
                                    Dim strNumPedido As String = dRow("strNumPedido").ToString()
                                    Dim strReferenciaPedidos As String = dRow("strReferencia").ToString()
                                    Dim intNumLineaPedidos As Integer = Convert.ToInt32(dRow("nIdConPedProve"))
                                    Dim numCdAlmacen As Integer = Convert.ToInt32(dRow("numCdAlmacen"))
                                    Dim fecFechaInicio As DateTime = Convert.ToDateTime(dRow("fecFechaInicio"))
                                    Dim fecFechaFin As DateTime = Convert.ToDateTime(dRow("fecFechaFin"))
                                    Dim numCantidad As Integer = Convert.ToInt32(dRow("numCantidad"))
                                    Dim numServidas As Integer = Convert.ToInt32(dRow("numServidas"))

                                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", strNumPedido, strReferenciaPedidos,
                                                          intNumLineaPedidos, numCdAlmacen, fecFechaInicio, fecFechaFin,
                                                          numCantidad - numServidas, "MODIFICAR", "")

                                Next
                            End If
                        End If
                    End If
                Next

            End If

            ' The header, its lines and its ResumenIva rows of type "Alb Com" are deleted by
            ' document number.
            objFunciones.Eliminar_Registro("AlbProveedores", "strNumAlbaran", txtNumeroDoc, "'", "", "")
            objFunciones.Eliminar_Registro("ConAlbProveedores", "strNumAlbaran", txtNumeroDoc, "'", "", "")
            objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, "'", "strTipoDocumento", "Alb Com")

            ' Only notices for this document that still have bDevolPend=1 are removed, and the
            ' lock is released afterwards.
            objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND bDevolPend=1", False, Nothing)
            objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)

            BorrarPantalla()
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False
            ddOpciones.Visible = False
            txtNumeroDoc = ""
            txtNumero.Focus()
            ' bModificaciones is set only when the deletion has gone through.
            bModificaciones = True
        Else
            ' On refusal the note stays on screen, the controls go back to consultation locking
            ' and the lock is released.
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
            EditarColumnas(False)
        End If
    End Sub

End Class
