' Validates and saves a customer order whose header lives in PedClientes and whose detail lines
' live in ConPedClientes, then puts the control back into browse mode. It also handles the search
' button and opens the order's incidents. Validar checks the required fields in a fixed order and
' stops at the first failure. It then branches on CtlBarraMtoGestion1.ModoBarra to save for edit,
' new, duplicate, series change or customer change, and ends with a shared tail that re-keys rows,
' releases the lock and resets the screen. Rows saved under the temporary key
' objFunciones.UsuarioNum are moved to the real document number once that number exists.
' bModificaciones, set at the end of Validar, makes Buscar refresh the search list once.
Imports DevExpress.Utils
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' When bContinuar is True, the bar is not switched to CONSULTAS and Editar() is called near
    ''' the end, so the user stays in edit mode after saving.
    ''' </summary>
    Public Sub Validar(bContinuar As Boolean)
        ' An order with no detail lines is rejected before any header field is checked.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Pedido sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
            Exit Sub
        End If

        ' Header checks run in this order: date, then rental start and end dates (rentals only),
        ' then customer, then payment method. The first failure selects the tab holding that
        ' field, opens its popup and leaves without saving.
        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        If chkAlquiler.Checked Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If
            If Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", False, False, False, "", "")
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If
        ' The customer is judged by its displayed text, so an editor that shows nothing fails the
        ' check.
        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Cliente", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago", False, False, False, "", "")
            slueFormaPago.ShowPopup()
            Exit Sub
        End If

        ' This runs whenever both dates hold values, even when chkAlquiler is unchecked. If the
        ' start is later than the return date, the start is set to the return date and the save is
        ' abandoned, so the user must validate again.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' The time field is overwritten with the time of the save.
        txtHora.Text = Format(Now, "HH:mm")
        ' bNoCerrar stays True while saving. Every early exit from here to the end resets it to
        ' False.
        bNoCerrar = True

        Dim bObtenido As Boolean
        Dim sDatosCabecera As String
        Dim bSubidoDriveBD As Boolean
        Dim strIdDrive As String

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                If chkAlquiler.Checked Then
                    ' For rentals in edit mode, ControlCambioFechas reports a date change on the
                    ' stored order. Answering No aborts with nothing saved. Otherwise the order's
                    ' route sheets are deleted before the header is rewritten.
                    If ControlCambioFechas("PedClientes", txtNumeroDoc, "strNumPedido", dtFechaInicio.EditValue, dtFechaDevol.EditValue) = True Then
                        Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.", False, True, False, "Si continua se Eliminarán las Hojas de Ruta asociadas a este Pedido, También se Recalculará la Nómina.", "¿Desea Continuar?")
                        If nRespuesta = MsgBoxResult.No Then
                            bNoCerrar = False
                            Exit Sub
                        Else
                            EliminarHojaRuta("Pedido Venta", txtNumeroDoc, "strNumPedido")
                        End If
                    End If
                End If

                EditaCabecera()

                ' A nonzero txtIdEvento links the order to a CRM event. The Drive document is
                ' refreshed only if the user has Drive enabled, the order is flagged bSubidoDrive
                ' and the event has a non-empty folder id.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        bSubidoDriveBD = objFunciones.Vinculo("PedClientes", "bSubidoDrive", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                        If bSubidoDriveBD = True Then
                            Dim strIdCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, strIdCarpetaDrive, txtCodigo.EditValue, "Pedido Cliente", "PedClientes")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                End If

                objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)

            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario

                iPos = 0
                ' A number of 0 means the next value is drawn from the counter keyed by
                ' "PEDIDOSVENTAS" plus the year and the series. A counter result of 0 aborts the
                ' save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                ' Lines are renumbered before the document number is composed and the temporary
                ' lines are re-keyed.
                RenumerarLineas(False)
                ' If the composed number already exists in PedClientes, the document number
                ' returns to the UsuarioNum placeholder. The number field is then enabled so the
                ' user can type another number.
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                bObtenido = objFunciones.ExisteRegistro("PedClientes", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
                If bObtenido Then
                    objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' Lines entered for a new order are stored under UsuarioNum. This moves them to
                ' the final number, which must already be confirmed unique, and it must happen
                ' before the header is inserted.
                objFunciones.ExecuteSql("UPDATE ConPedClientes SET strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", False, Nothing)

                ' The change-log entry is written just before AltaCabecera inserts the header.
                sDatosCabecera = "ALTA" & vbNewLine & "Pedido Venta Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, sDatosCabecera)
                AltaCabecera()

                ' When availability control is on and the order is a rental, availability rows and
                ' their incidents also move from the placeholder to the real number.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Cliente'", False, Nothing)
                End If

                ' With EAN enabled, a load order is created for the new number and any linked
                ' event is marked as having an order.
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc)
                    If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & CLng(objFunciones.QuitarNuloN(txtIdEvento.EditValue)), False, Nothing)
                    End If
                End If

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        bSubidoDriveBD = objFunciones.Vinculo("PedClientes", "bSubidoDrive", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                        If bSubidoDriveBD = True Then
                            strIdDrive = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                            If objFunciones.QuitarNulo(strIdDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, strIdDrive, txtCodigo.EditValue, "Pedido Cliente", "PedClientes")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                End If

                objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)
            Case "DUPLICAR"
                ' The copy is unlinked from the source event, so the event-specific Drive and
                ' calendar steps and the final numIdEvento update do not run for it.
                txtIdEvento.EditValue = 0
                iPos = 0
                txtRealizadoPor.Text = objFunciones.Usuario
                ' The source number is kept so the source lines can be read, and so it can be
                ' restored if the new number collides.
                Dim sNumDocOriginal As String = txtNumeroDoc
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PedidoSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                bObtenido = objFunciones.ExisteRegistro("PedClientes", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
                If bObtenido Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtNumeroDoc = sNumDocOriginal
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' The copy starts out unprinted and dated now.
                chkImpreso.Checked = False
                dtFecha.EditValue = Now

                AbrirFrmEspere()
                ' Rental copies pass the rental dates and the rental flag. Non-rental copies pass
                ' the order date as both start and end.
                If chkAlquiler.Checked Then
                    DuplicarLineasDocumentoVenta("Pedido Venta", "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumDocOriginal, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConPedCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc, chkAlquiler.Checked, "ConPedClientes", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numPrecio", chkAlquiler.Checked, False, "")
                Else
                    DuplicarLineasDocumentoVenta("Pedido Venta", "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumDocOriginal, "'", "''") & "' ORDER BY nNumLineaDocumento ", "nIdConPedCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc, False, "ConPedClientes", dtFecha.EditValue, dtFecha.EditValue, "numPrecio", chkAlquiler.Checked, False, "")
                End If

                ' The grid is reloaded with the copied lines before the header row is inserted.
                MostrarDetalles()
                sDatosCabecera = "DUPLICADO de Pedido Venta Nº: " & sCambiosAntiguos & vbNewLine & "NUEVA ALTA:" & vbNewLine & "Pedido Venta Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, sDatosCabecera)
                AltaCabecera()
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)
                CerrarFrmEspere()

            ' A change of series always draws a fresh number from the counter of the newly
            ' selected series, even if a number was already present.
            Case "CAMBIO SERIE"
                Dim sNumDoc As String = txtNumeroDoc
                iPos = 0
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PedidoSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                bObtenido = objFunciones.ExisteRegistro("PedClientes", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
                If bObtenido Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    txtNumeroDoc = sNumDoc
                    bNoCerrar = False
                    Exit Sub
                End If
                ' CambiarSerie moves the header and its lines from the old number to the new one.
                ' The lock on the old number is then released, and the alerts are refreshed with
                ' True for the old number and False for the new one.
                CambiarSerie(sNumDoc, txtNumeroDoc, "PedClientes", "ConPedClientes", "strNumPedido", "Ped Ven")
                sDatosCabecera = "CAMBIO SERIE" & vbNewLine & "Pedido Venta Nº: " & sNumDoc & " por: " & txtNumeroDoc
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, sDatosCabecera)
                objBloqueos.EliminaBloqueo("PedClientes", sNumDoc, objFunciones.UsuarioNum)
                objAvisosAlquiler.PedidosClientes(sNumDoc, True)
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)
                CargarSeries("")
                EditaCabecera()
                slueSerie.Refresh()

            ' Only the customer changed. The old value kept in sCambiosAntiguos and the new name
            ' are logged, then the control's values are written to the existing PedClientes row.
            Case "CAMBIO CODIGO"
                sDatosCabecera = "CAMBIO DEL " & UCase("Cliente") & vbNewLine & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, sDatosCabecera)
                objFunciones.Modificar_RegistroCtl(Me, "PedClientes", "strNumPedido", txtNumeroDoc, "'")
                EditaCabecera()
        End Select

        ' The shared tail runs for every mode that did not exit early, and it uses whatever
        ' txtNumeroDoc now holds.
        VisualizacionBotonesBarra("CONSULTAS")
        If chkAlquiler.Checked Then
            InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If
        ' Incidents recorded under the temporary UsuarioNum key are moved to the final document
        ' number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'", False, Nothing)

        BorrarDatos()
        ' The event id is written to the header after BorrarDatos. It is skipped when the id is 0,
        ' which is always the case after DUPLICAR.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE PedClientes SET numIdEvento=" & CLng(objFunciones.QuitarNuloN(txtIdEvento.EditValue)) & " WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' Rental days count both ends. For example, a start on day 1 and a return on day 3
                ' give 2 + 1 = 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        gridDetalles.Enabled = True
        ' Releases the lock on the current number so the order can be opened elsewhere.
        objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc, objFunciones.UsuarioNum)
        EditarColumnas(False)
        ' Lets pending UI messages run before the bar changes mode.
        Application.DoEvents()
        If Not bContinuar Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then nbFirma.Visible = True

        ' The set of edited cells is emptied and the view is laid out again, so the grid reflects
        ' the saved state.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()
        ComprobarBotonDoc()

        ' Statistics are recalculated against the final document number.
        CalcularPartidasEstadisticas(txtNumeroDoc)

        If bContinuar Then Editar()

        TabPaneMedio.SelectedPageIndex = 0
        If Not chkGastosGenerales.Checked Then chkGastosGenerales.Visible = False
        ControlInfoModo()
        bNoCerrar = False

        ' Grouping and line-number columns are hidden in browse mode.
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False

        TabArticulos.PageVisible = False
        ddOpciones.Visible = True
        aceDetalles.Visible = False
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' The footer page depends on chkUtilPREesp: page 0 when it is unchecked, page 1 when it is
        ' checked.
        If chkUtilPREesp.Checked = False Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
        End If
        ' Makes the next Buscar in CONSULTAS mode reload the order list once.
        bModificaciones = True
    End Sub

    ''' <summary>
    ''' In CONSULTAS mode this shows the search page, refreshing the list only after a save. In
    ''' ALTAS mode it cancels the new order. In EDITAR mode with lines present it saves with
    ''' Validar(False) and then calls Cancelar; with no lines it does nothing.
    ''' </summary>
    Private Sub Buscar()

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                If bModificaciones Then
                    bModificaciones = False
                    CtlBusquedasDoc1.PedidoV()
                End If

                NavigationMAIN.SelectedPageIndex = 0

            Case "ALTAS"
                ' A new order with no lines is cancelled outright. With lines, Cancelar returns a
                ' result, but the method ends either way because nothing follows the Select.
                If gridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                ElseIf gridDetallesView.RowCount > 0 Then
                    Dim bNoCancelado As Boolean = Cancelar()
                    If bNoCancelado Then
                        Exit Sub
                    End If
                End If

            Case "EDITAR"
                ' Validar can exit early on a failed check, and Cancelar still runs afterwards.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                End If
        End Select
    End Sub

    Private Sub Incidencias()
        ' A customer code of 0 means there is no customer yet, so no incidents are shown.
        ' Otherwise the window title carries the order number and the customer name.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        MostrarIncidenciasDoc(txtNumeroDoc, "PEDIDOS VENTAS", "Incidencias           Pedido " & txtNumeroDoc & "     Cliente " & slueNombre.Text, "", True)
    End Sub
End Class
