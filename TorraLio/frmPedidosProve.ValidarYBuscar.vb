Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports Google.Apis.Calendar.v3
Imports CalendarService = Google.Apis.Calendar.v3.CalendarService
Imports DevExpress.XtraEditors
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Services
Imports Google.Apis.Util.Store
Imports Google.Apis.Drive.v3
Imports Google.Apis.Download
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGauges.Core.Drawing
Imports DevExpress.XtraGauges.Win.Gauges.Digital
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Core.Base
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.iCalendar.Components
Imports DevExpress.Charts.Native
Imports Funciones

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Checks the header fields in a fixed order and stops at the first one that fails, switching
    ''' to its tab and opening its popup. It then saves according to CtlBarraMtoGestion1.ModoBarra
    ''' and runs the shared post-save steps. bContinuar picks the mode afterwards: False returns the
    ''' bar to CONSULTAS, and True re-enters Editar once the totals are recalculated.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        ' An order with no detail lines is rejected before any header field is checked.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Pedido sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
            Exit Sub
        End If
        If IsDate(dtFecha.EditValue) = False Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        ' Start and return dates are required only for rental orders. A non-rental order that has
        ' both dates still goes through the date-order check below.
        If chkAlquiler.Checked = True Then
            If IsDate(dtFechaInicio.EditValue) = False Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If
            If IsDate(dtFechaDevol.EditValue) = False Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", False, False, False, "", "")
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If
        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Proveedor", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una Forma de Pago", False, False, False, "", "")
            slueFormaPago.ShowPopup()
            Exit Sub
        End If
        'VALIDAMOS FECHAS
        If (IsDate(dtFechaInicio.EditValue) = True) And (IsDate(dtFechaDevol.EditValue) = True) Then
            ' The start date is pulled back to the return date and nothing is saved, so the user
            ' must validate again. For example, a start on the 10th with a return on the 8th
            ' leaves both on the 8th.
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If
        ' The hour is overwritten with the current time on every validation, before the
        ' mode-specific save runs.
        txtHora.Text = Format(Now, "HH:mm")
        '''VALIDAR EL PEDIDO

        bNoCerrar = True
        ' bNoCerrar is True from here on. Every early exit inside the Select resets it to False,
        ' and the normal path resets it at the end.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                Dim objResp As MsgBoxResult
                If chkAlquiler.Checked Then
                    ' When the rental dates have changed in the way ControlCambioFechas checks
                    ' for, the user must confirm. Answering No leaves without calling
                    ' EditaCabecera.
                    If modHojaRuta.ControlCambioFechas("PedProveedores", txtNumeroDoc, "strNumPedido", dtFechaInicio.EditValue, dtFechaDevol.EditValue) = True Then
                        objResp = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.", False, True, False, "Si continua se Eliminarán las Hojas de Ruta asociadas a este Pedido, También se Recalculará la Nómina.", "¿Desea Continuar?")
                        If objResp = MsgBoxResult.No Then
                            bNoCerrar = False
                            Exit Sub
                        End If
                    End If
                End If

                EditaCabecera()

                If chkAlquiler.Checked = True Then
                    ' After a rental order is saved, SalidasPendientesProve is called with False
                    ' on the current number. CAMBIO SERIE also calls it first with True on the old
                    ' number.
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, False)
                End If
            Case "ALTAS"
                'OBTENEMOS EL NUMERO
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A number of 0 means the next value is taken from the counter whose key is
                ' PEDIDOSCOMPRAS followed by the integer year, within the selected series. If the
                ' counter also returns 0, the save is abandoned.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                ' From here on txtNumeroDoc holds the final document number built from series,
                ' year and number. The UPDATE statements below use it as their key.
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                Dim bExiste As Boolean
                bExiste = objFunciones.ExisteRegistro("PedProveedores", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
                ' On a collision txtNumeroDoc goes back to UsuarioNum, the key under which this
                ' new order's lines are still stored. txtNumero is re-enabled so the user can type
                ' another number.
                If bExiste = True Then
                    objMsgBoxVoz.Show("El Número para Crear este Pedido ya existe ", False, False, False, " Introduzca otro Número", "")
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' Lines entered while in ALTAS mode are stored under UsuarioNum. This moves them
                ' to the real number, after the existence check and before AltaCabecera writes the
                ' header.
                objFunciones.ExecuteSql("UPDATE ConPedProveedores SET strNumPedido='" & txtNumeroDoc & "' WHERE strNumPedido='" & objFunciones.UsuarioNum & "'", False, Nothing)

                Dim strAux As String
                strAux = "ALTA" & vbCrLf & "Pedido Compra Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, strAux)

                AltaCabecera()

                ' When availability control is on, the availability rows and availability
                ' incidents of a rental order move from UsuarioNum to the new number as well.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True Then
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPedidoProve='" & txtNumeroDoc & "' WHERE strNumPedidoProve='" & objFunciones.UsuarioNum & "'", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & txtNumeroDoc & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Pedido Proveedor'", False, Nothing)
                End If

                If chkAlquiler.Checked = True Then
                    objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, False)
                End If
            ' strNumOrig keeps the source order's number. The line copy reads from it, and it is
            ' restored if the new number already exists. txtIdEvento is zeroed, so the event-id
            ' UPDATE after the Select is skipped for the copy.
            Case "DUPLICAR"
                Dim objResp As MsgBoxResult, strNumOrig As String

                txtIdEvento.EditValue = 0
                iPos = 0
                txtRealizadoPor.Text = objFunciones.Usuario

                'OBTENEMOS EL NUMERO
                strNumOrig = txtNumeroDoc

                ' The new number is obtained the same way as in ALTAS. A typed non-zero number is
                ' kept, and the counter is used only when it is 0.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                Dim bExiste As Boolean
                bExiste = objFunciones.ExisteRegistro("PedProveedores", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
                If bExiste = True Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    ' The source number is restored, but unlike ALTAS txtNumero is not re-enabled.
                    txtNumeroDoc = strNumOrig
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' The copy starts as not printed. The user chooses between the source order's date
                ' and the current time.
                chkImpreso.Checked = False
                objResp = objMsgBoxVoz.Show("¿Desea Utilizar la Fecha del Pedido Duplicado?", False, True, False, "", "")
                If objResp = MsgBoxResult.No Then
                    dtFecha.EditValue = Now
                End If

                AbrirFrmEspere()
                ' Rental copies pass the start and return dates. Other copies pass dtFecha for
                ' both dates and False for the rental argument.
                If chkAlquiler.Checked = True Then
                    DuplicarLineasDocumentoVenta("Pedido Compra", "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & strNumOrig & "' ORDER BY nIdConPedProve ", "nIdConPedProve", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc, chkAlquiler.Checked, "ConPedProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked, False, "")
                Else
                    DuplicarLineasDocumentoVenta("Pedido Compra", "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & strNumOrig & "' ORDER BY nIdConPedProve ", "nIdConPedProve", txtAño.EditValue, slueSerie.EditValue, "strNumPedido", txtNumeroDoc, False, "ConPedProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste", chkAlquiler.Checked, False, "")
                End If
                MostrarDetalles()

                Dim strAux As String
                ' sCambiosAntiguos supplies the source order's description in the change-log
                ' entry.
                strAux = "DUPLICADO de Pedido Compra Nº: " & sCambiosAntiguos & vbCrLf & "NUEVA ALTA:" & vbCrLf & "Pedido Compra Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbCrLf & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, strAux)

                AltaCabecera()

                If chkAlquiler.Checked = True Then objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, False)
                CerrarFrmEspere()
            ' strNumAux holds the old number. Every failure path below calls
            ' SalidasPendientesProve again with False on the old number, which undoes the True
            ' call made at the start.
            Case "CAMBIO SERIE"
                Dim strNumAux As String

                strNumAux = txtNumeroDoc

                If chkAlquiler.Checked = True Then objAvisosAlquiler.SalidasPendientesProve(strNumAux, True)

                'OBTENEMOS EL NUMERO
                iPos = 0
                ' txtNumero is zeroed first, so a change of series always takes a fresh counter
                ' value for the new series and never keeps the typed number.
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    If chkAlquiler.Checked = True Then objAvisosAlquiler.SalidasPendientesProve(strNumAux, False)
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                ' The new number must not already exist. On a collision the old number is restored
                ' and nothing is renamed.
                If objFunciones.ExisteRegistro("PedProveedores", "strNumPedido", txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    txtNumeroDoc = strNumAux
                    If chkAlquiler.Checked = True Then objAvisosAlquiler.SalidasPendientesProve(strNumAux, False)
                    bNoCerrar = False
                    Exit Sub
                End If

                'CAMBIAMOS LA SERIE EN TABLAS VINCULADAS
                CambiarSerie(strNumAux, txtNumeroDoc, "PedProveedores", "ConPedProveedores", "strNumPedido", "Ped Com")

                Dim strAux As String
                strAux = "CAMBIO SERIE" & vbCrLf & "Pedido Compra Nº: " & strNumAux & " por: " & txtNumeroDoc
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, strAux)

                ' The lock on the old number is released here. The lock on the current number is
                ' released after the Select for every mode.
                objBloqueos.EliminaBloqueo("PedProveedores", strNumAux, objFunciones.UsuarioNum)
                If chkAlquiler.Checked = True Then objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc, False)
                CargarSeries("")
                slueSerie.Refresh()
            ' A supplier change is logged with the old value from sCambiosAntiguos and the new
            ' name. The form fields are then written to the PedProveedores row for this number
            ' before EditaCabecera runs.
            Case "CAMBIO CODIGO"
                Dim strAux As String
                strAux = "CAMBIO DEL " & UCase("Proveedor") & vbCrLf & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, strAux)

                objFunciones.Modificar_Registro(Me, "PedProveedores", "strNumPedido", txtNumeroDoc, "'")

                EditaCabecera()
        End Select
        ' The shared steps from here on run for every mode that did not exit early, including a
        ' ModoBarra value that matches no Case.
        VisualizacionBotonesBarra("CONSULTAS")

        If chkAlquiler.Checked = True Then
            ' InsertarLineaControlAlquiler receives ModoBarra before the bar is switched to
            ' CONSULTAS below.
            InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If

        ' Incidents recorded under UsuarioNum while the number was provisional move to the final
        ' document number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & txtNumeroDoc & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'", False, Nothing)

        BorrarDatos()
        ' The event id is stored only when it is non-zero. After DUPLICAR it was zeroed, so no
        ' event id is written for the copy.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE PedProveedores SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumPedido='" & txtNumeroDoc & "'", False, Nothing)
        End If
        If (IsDate(dtFechaInicio.EditValue) = True) And (IsDate(dtFechaDevol.EditValue) = True) Then
            If chkAlquiler.Checked = True Then
                ' Rental days count both ends. A start on the 3rd and a return on the 5th gives
                ' DateDiff 2, plus 1, so 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If
        gridDetalles.Enabled = True
        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
        EditarColumnas(False)
        Application.DoEvents()

        ' When bContinuar is False the form goes back to browsing and the previous and next record
        ' buttons reappear.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        ' The pending cell changes are dropped and the grid is redrawn. ComprobarBotonDoc and
        ' CalcularPartidasEstadisticas then recompute the invoice button and the category totals
        ' from the saved lines.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()
        ComprobarBotonDoc()
        CalcularPartidasEstadisticas(txtNumeroDoc)
        If bContinuar = True Then
            Editar()
        End If

        TabPaneMedio.SelectedPageIndex = 0
        ControlInfoModo()
        ' bNoCerrar is cleared only once all saving and recalculation has finished.
        bNoCerrar = False

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = True
        aceDetalles.Visible = False
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        ' This makes the next Buscar in CONSULTAS mode reload the order search list.
        bModificaciones = True
    End Sub
    ''' <summary>
    ''' The search action depends on the bar mode. In CONSULTAS the search list is reloaded only
    ''' when a validation has set bModificaciones. In ALTAS the new order is cancelled. In EDITAR
    ''' with lines the order is validated first and then Cancelar is called.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                If bModificaciones = True Then
                    bModificaciones = False
                    CtlBusquedasDoc1.PedidoC()
                End If
                NavigationMAIN.SelectedPageIndex = 0
            Case "ALTAS"
                Dim bResp As Boolean
                If gridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                Else
                    If gridDetallesView.RowCount > 0 Then
                        bResp = Cancelar()
                        If bResp = True Then Exit Sub
                    End If
                End If
            Case "EDITAR"
                ' In EDITAR with no detail lines nothing happens, so the form stays in edit mode.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                    Exit Sub
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Nothing is shown while txtCodigo is 0. The window title combines the order number and the
    ''' supplier name.
    ''' </summary>
    Private Sub Incidencias()
        Dim strAux As String

        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        strAux = "Incidencias           Pedido " & txtNumeroDoc & "     Proveedor " & slueNombre.Text
        MostrarIncidenciasDoc(txtNumeroDoc, "PEDIDOS COMPRAS", strAux, "", True)
    End Sub
    ''' <summary>
    ''' Without a linked event the CRM button is hidden. With one, empty observations and an empty
    ''' event type are filled from the CRM_Eventos row whose numID matches txtIdEvento, and both
    ''' values are also written to PedProveedores.
    ''' </summary>
    Private Sub CapturarEvento()
        Dim strBuscar As String

        If txtNumeroDoc = "" Then Exit Sub

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
        Else
            nbCrm.Visible = True
            'ACTUALIZAMOS EN EL PEDIDO EL EVENTO Y SU INSTALACION
            'SI NO HAY OBSERVACIONES COGEMOS LAS DEL EVENTO
            If memObservaciones.Text = "" Then
                strBuscar = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                ' The UPDATE runs before the result is checked, so strObserva is written even when
                ' the lookup finds nothing. The memo is filled only when text was found.
                objFunciones.ExecuteSql("UPDATE PedProveedores SET strObserva='" & objFunciones.CaracterNoValido(strBuscar) & "' WHERE strNumPedido='" & txtNumeroDoc & "'", False, Nothing)
                If strBuscar <> "" Then
                    memObservaciones.Text = strBuscar
                End If
            End If

            If slueEvento.Text = "" Then
                Dim EventoEli As Integer
                EventoEli = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                ' The event type is written as a quoted value. A looked-up 0 is still stored but
                ' leaves the combo unchanged.
                objFunciones.ExecuteSql("UPDATE PedProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(EventoEli) & "' WHERE strNumPedido='" & txtNumeroDoc & "'", False, Nothing)
                If EventoEli <> 0 Then
                    slueEvento.EditValue = EventoEli
                End If
                slueEvento.Refresh()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Three count queries update the attachments, conversations and incidents captions for this
    ''' order. Each label goes through TraducirTexto and gets the row count in parentheses only when
    ''' it is above 0, so 2 attachments show as the translated label followed by "(2)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim sSql As String
        Dim dtRegs As DataTable

        sSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Pedido Compra' AND strNumDoc='" & txtNumeroDoc & "' "
        dtRegs = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtRegs.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & dtRegs.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        sSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtNumeroDoc & "' AND strTipoDoc='Pedido Compra' "
        dtRegs = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtRegs.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & dtRegs.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        sSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtNumeroDoc & "' AND strTipoDocumento='PEDIDOS COMPRAS' "
        dtRegs = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtRegs.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & dtRegs.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If
        dtRegs.Dispose()

    End Sub
End Class
