' Runs the edit, cancel and delete actions of the sales-order screen. It moves the control between
' modes through CtlBarraMtoGestion1.ModoBarra and a record lock on PedClientes keyed by
' txtNumeroDoc. Editar reloads the order header and takes the lock. Cancelar and Eliminar release
' the lock and reset the screen. Before order lines are removed, both call AlmacenYDocsVinculados,
' which reads ConPedClientes to give served quantities back to linked quotes in ConPreClientes.
' Every lock release uses txtNumeroDoc, so it has to run before that field is cleared.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    '-----PROPIEDADES-----

    '-----FUNCIONES/SUBS PERSONALIZADAS-----

    Private Sub Editar()

        Dim strSQL As String
        Dim dtPedidos As DataTable
        Dim drPedidos As DataRow
        Dim bBloqueo As Boolean

        ' Without a document number there is nothing to load or lock, so edit mode is never
        ' entered.
        If txtNumeroDoc = "" Then Exit Sub

        'Bloqueo del Registro
        strSQL = "SELECT strNumPedido, strSerie, fecFecha FROM PedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtPedidos = objFunciones.LlenarDataTable(strSQL)
        If dtPedidos.Rows.Count >= 1 Then
            drPedidos = dtPedidos.Rows(0)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drPedidos("fecFecha"))
            txtNumeroDoc = objFunciones.QuitarNulo(drPedidos("strNumPedido"))
            slueSerie.EditValue = drPedidos("strSerie")
            ' The number is split by position: characters 2 to 5 become the year and the last six
            ' the number, e.g. "A2024000123" gives year "2024" and number 123; CInt throws if
            ' those six characters are not numeric.
            txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
            txtNumero.EditValue = CInt(Microsoft.VisualBasic.Right(txtNumeroDoc, 6))
        End If

        ' A True result means another user holds the lock; bNoCambiar is set and the screen
        ' returns to the first tab without unlocking any control.
        bBloqueo = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc)
        If bBloqueo = True Then
            bNoCambiar = True
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario")
            TabPaneMedio.SelectedPageIndex = 0
            Exit Sub
        End If


        BloquearControlesCONSULTA(True)
        BloquearDesbloquear(True)

        EditarColumnas(True)
        VisualizacionBotonesBarra("EDITAR")
        nbModoBarra.Caption = "EDICIÓN"
        ControlInfoModo()
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ' The tariff is read from the Clientes record of the customer in txtCodigo, not from data
        ' stored on the order.
        seTarifa.EditValue = objFunciones.Vinculo("Clientes", "numTarifa", "numCdCliente", txtCodigo.EditValue)
        CtlBarraMtoGestion1.aceImprimir.Visible = True
        cmdFacturarDoc.Visible = False
        chkGastosGenerales.Visible = True
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        aceDetalles.Visible = True
        ' The bar is switched only when it is not already in EDITAR, so an existing edit state is
        ' not re-applied.
        If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")
        TabArticulos.PageVisible = True
    End Sub

    ''' <summary>
    ''' Returns True only when, in ALTAS mode with detail rows, the user answers No to losing them;
    ''' every other path, including the EDITAR refusal, returns False and the caller can use True to
    ''' keep the screen as is.
    ''' </summary>
    Public Function Cancelar() As Boolean

        Dim intSwitch As Integer
        Dim bSalida As Boolean

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                If gridDetallesView.RowCount > 0 Then
                    intSwitch = objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, , True, False, "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")
                    If intSwitch = vbNo Then
                        bSalida = True
                        Return bSalida
                    End If
                End If
                ' Discarding a new order: availability entries are removed only when availability
                ' control is on and the order is a rental, linked quote quantities are reverted,
                ' then ConPedClientes rows whose strNumPedido equals objFunciones.UsuarioNum are
                ' deleted.
                If (objConfiguracion.struConfiGeneral.ControlDisponibilidad = True) And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc)
                AlmacenYDocsVinculados()
                objFunciones.Eliminar_Registro("ConPedClientes", "strNumPedido", objFunciones.UsuarioNum, "'")

                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "EDITAR"
                ' Edit mode is never cancelled here; the message points to validating with F6 and
                ' nothing is reset.
                objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, , , , "No se puede Cancelar. Pulse F6 para Validar.")
                Return bSalida

            Case "CONSULTAS"
                ' Query, duplicate and categorise modes release the order lock before switching
                ' the bar; the serie, code and currency change modes only switch the bar.
                objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "DUPLICAR"
                objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO CODIGO"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        VisualizacionBotonesBarra("CANCELAR")

        ' Reached by every mode except EDITAR and a declined ALTAS; the lock is released again
        ' before txtNumeroDoc is cleared, because the lock is identified by that number.
        objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
        txtNumeroDoc = ""
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True

        BorrarDatos()
        TabPaneMedio.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        BorrarPantalla()
        CargarDatosVinculados()
        nbInfoPendientes.Visible = False
        gridDetalles.Enabled = True

        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' The screen is left ready for a new document: current year, serie "A", rental unchecked,
        ' articles tab hidden and focus on the number field.
        txtAño.EditValue = Year(Now)

        EditarColumnas(False)
        CargarSeries()
        chkGastosGenerales.Visible = False
        slueSerie.EditValue = "A"
        chkAlquiler.Checked = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = False

        txtNumero.Focus()
        Return bSalida
    End Function

    Private Sub Eliminar()

        Dim bBloqueo As Boolean
        Dim i As Integer
        Dim drSeriesNumsOC As DataRow
        Dim dtSeriesNumsOC As DataTable
        Dim nRespuestaEvento As MsgBoxResult
        Dim nRespuestaEliminar As Integer

        ' Any detail line with a served quantity above zero blocks deletion, because a delivery
        ' note already exists for it.
        If gridDetallesView.RowCount - 1 >= 0 Then
            For i = 0 To gridDetallesView.RowCount - 1
                If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numServidas"))) > 0 Then
                    objMsgBoxVoz.Show("No se puede eliminar un pedido con cantidades albaranadas. Debe eliminar antes el albarán. Puede consultar el albarán en 'Opciones/Documentos Vinculados a este Pedido'.")
                    Exit Sub
                End If
            Next
        End If

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Pedidos")
            Exit Sub
        Else

            ' An order tied to an event is deleted only after an explicit Yes, since the event
            ' will be recalculated.
            If txtIdEvento.EditValue <> 0 Then
                nRespuestaEvento = objMsgBoxVoz.Show("Este pedido está vinculado a un evento. ¿Desea eliminarlo? NOTA: Se recalculará el evento.", , True)
                If nRespuestaEvento <> vbYes Then
                    Exit Sub
                End If
            End If

            If (objConfiguracion.struConfiGeneral.UtilEan = True) Then
                'Mira si tiene Orden de Carga de empresas de mensajeria
                dtSeriesNumsOC = objFunciones.LlenarDataTable("SELECT * FROM OrdenesCargaEAN WHERE strNumPedido = '" & Replace(txtNumeroDoc, "'", "''") & "'")
                ' Every loading order row must show zero read, shipped and returned units; the
                ' first row with any non-zero count stops the deletion.
                If dtSeriesNumsOC.Rows.Count > 0 Then
                    'existe
                    drSeriesNumsOC = dtSeriesNumsOC.Rows(0)
                    For Each drSeriesNumsOC In dtSeriesNumsOC.Rows
                        If objFunciones.QuitarNuloN(drSeriesNumsOC("numLeidos")) = 0 _
                        And objFunciones.QuitarNuloN(drSeriesNumsOC("numSalidas")) = 0 _
                        And objFunciones.QuitarNuloN(drSeriesNumsOC("numDevueltas")) = 0 Then
                            'OK se puede borrar
                        Else
                            'NO se puede borrar
                            objMsgBoxVoz.Show("No se puede Eliminar un Pedido con Orden de Carga Iniciada.")
                            Exit Sub
                        End If
                    Next
                End If
            End If
            ' The lock is taken only after all checks pass, so an early exit never leaves a lock
            ' held.
            bBloqueo = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc)

            If bBloqueo = True Then
                objMsgBoxVoz.Show("Pedido Bloqueado por otro Usuario")
                Exit Sub
            Else
                ' The bar is put into ELIMINAR before asking; if the user declines, the Else
                ' branch restores CONSULTAS and releases the lock.
                CtlBarraMtoGestion1.ControlModo("ELIMINAR")
                nbModoBarra.Caption = "ELIMINAR"
                nRespuestaEliminar = objMsgBoxVoz.Show("Desea Eliminar el Pedido?", , True)

                If nRespuestaEliminar = MsgBoxResult.Yes Then

                    If chkAlquiler.Checked Then
                        ' Passes the current bar mode, which is ELIMINAR at this point, with the
                        ' rental control line.
                        InsertarLineaControlAlquiler(Me.txtNumeroDoc, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                    End If

                    ' Quote quantities are reverted while the ConPedClientes rows still exist,
                    ' since that routine reads them.
                    AlmacenYDocsVinculados()

                    Dim sCotejo As String = ""
                    ' The audit text lists each grid line: reference and description, then
                    ' quantity, price, discount and amount converted to Single, with nulls read as
                    ' zero or empty.
                    For i = 0 To gridDetallesView.RowCount - 1
                        sCotejo = sCotejo & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strReferencia")) & " " & _
                            objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbNewLine & _
                            "Cantidad: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))) & _
                            "     Precio :  " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numPrecio"))) & _
                            "     % Dto: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numDto"))) & _
                            "     Importe: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numImporte"))) & vbNewLine
                    Next

                    sCotejo = "Pedido Venta Nº: " & txtNumeroDoc & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & sCotejo

                    ' The change log entry is written before any delete, so the order's content is
                    ' recorded even if a later delete fails.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, sCotejo)

                    If (objConfiguracion.struConfiGeneral.ControlDisponibilidad = True) And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc)
                    ' Header, lines and the VAT summary rows of type "Ped Ven" are deleted by
                    ' order number, then any loading order rows when EAN use is enabled.
                    objFunciones.Eliminar_Registro("PedClientes", "strNumPedido", txtNumeroDoc)
                    objFunciones.Eliminar_Registro("ConPedClientes", "strNumPedido", txtNumeroDoc)
                    objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc, "'", "strTipoDocumento", "Ped Ven")
                    If (objConfiguracion.struConfiGeneral.UtilEan = True) Then 'borra el posible registro de la orden de carga
                        objFunciones.ExecuteSql("DELETE FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'")
                    End If

                    objAvisosAlquiler.PedidosClientes(txtNumeroDoc, True)
                    objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)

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
                    ' After the screen is reset, ClickSalir is raised and bModificaciones is set
                    ' so others can see that data changed.
                    RaiseEvent ClickSalir()
                    bModificaciones = True
                Else
                    ' On No, controls and grid columns return to read-only query state and the
                    ' lock taken above is released.
                    BloquearControlesCONSULTA(False)
                    BloquearDesbloquear(False)
                    CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
                    EditarColumnas(False)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each line of the current order linked to a quote line (nIdConPreCliente &gt; 0) has its
    ''' numCantidad subtracted from numServidas of the ConPreClientes row with the same reference,
    ''' line id and quote number; e.g. served 10 and order quantity 4 leaves 6. Each call subtracts
    ''' again, so it must run only once per order and before its lines are deleted.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()

        Dim dtPedidos As DataTable
        Dim rwPedidos As DataRow

        Dim strCadena As String

        'primero miramos si tiene un pedido vinculado con un presupuesto, si ocurre hacemos la resta de las cantidades servidas
        strCadena = "Select * FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' AND nIdConPreCliente>0"
        dtPedidos = objFunciones.LlenarDataTable(strCadena)
        If dtPedidos.Rows.Count >= 1 Then
            rwPedidos = dtPedidos.Rows(0)
            For Each rwPedidos In dtPedidos.Rows
                ' The quantity goes through objFunciones.PuntosXComas before being put into the
                ' SQL text; CSng and CInt throw if numCantidad or nIdConPreCliente is null.
                strCadena = "UPDATE ConPreClientes Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rwPedidos("numCantidad"))) & ")" & _
                        " WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(rwPedidos("strReferencia")), "'", "''") & "'" & _
                        " AND nIdConPreCliente=" & CInt(rwPedidos("nIdConPreCliente")) & _
                        " AND strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(rwPedidos("sNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(strCadena)
            Next rwPedidos
        End If

    End Sub

End Class
