Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid

Partial Public Class frmAlbaranesClientes
    Inherits XtraForm

    ''' <summary>
    ''' Checks the header and then saves the delivery note according to the bar mode: EDITAR, ALTAS,
    ''' DUPLICAR, CAMBIO SERIE or CAMBIO CODIGO. After that it runs a common tail that moves the
    ''' form into browse mode. With bContinuar True, the form goes straight back into editing
    ''' through Editar instead of showing the CONSULTAS bar.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        Dim bExiste As Boolean
        Dim nRespuesta As MsgBoxResult
        Dim sMsgDatos As String

        ' A note with no detail rows is refused before any header check. In that case nothing is
        ' written and bNoCerrar is left untouched.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Albarán sin líneas de Detalles", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="Introduzca al menos una Anotación")
            Exit Sub
        End If

        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        ' Start and return dates are only required when the note is a rental. Plain notes skip
        ' both checks.
        If chkAlquiler.Checked Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If

            If Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If

        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Cliente", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
            slueFormaPago.ShowPopup()
            Exit Sub
        End If

        ' This range check runs whether or not the note is a rental. When start is after return,
        ' the start date is overwritten with the return date and the save stops, so the user has
        ' to validate again with equal dates.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' The time field is restamped on every successful pass of the checks, so it records the
        ' last validation, not the creation.
        txtHora.Text = Format(Now, "HH:mm")

        ' bNoCerrar stays True while the save is in progress. Each early exit from here on sets it
        ' back to False, and so does the end of the method.
        bNoCerrar = True

        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                If chkAlquiler.Checked Then
                    ' This is only checked for rentals being edited. If ControlCambioFechas
                    ' reports the dates were narrowed, No aborts without saving. Any other answer
                    ' deletes the route sheets linked to this number before the header is
                    ' rewritten.
                    If ControlCambioFechas("AlbClientes", txtNumeroDoc, "strNumAlbaran", CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) Then
                        nRespuesta = objMsgBoxVoz.Show("Se ha Modificado la Fecha de Inicio por una Fecha Mayor ó la Fecha de Devolución por una Fecha Menor.", varMsgNoDisplay:=False, varMsgNoRepeat:=True,
                    varPremium:=False, varResultVoz:="Si continua se Eliminarán las Hojas de Ruta asociadas a este Albarán, También se Recalculará la Nómina.",
                    varResultPrint:="¿Desea Continuar?")

                        If nRespuesta = vbNo Then
                            bNoCerrar = False
                            Exit Sub
                        Else
                            EliminarHojaRuta("Albarán Venta", txtNumeroDoc, "strNumAlbaran")
                        End If
                    End If
                End If

                EditaCabecera()

                ' The Drive document is only refreshed when three things hold: the note is linked
                ' to an event, it is flagged as uploaded, and the event has a non-empty folder id.
                ' Calendar sync depends only on the link and the user setting.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        If objFunciones.Vinculo("AlbClientes", "bSubidoDrive", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Booleano) = True Then
                            Dim strIdCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, strIdCarpetaDrive, txtCodigo.EditValue, "Albarán Cliente", "AlbClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                ControlMaterialAlqEnvioInfo()

            Case "ALTAS"
                txtRealizadoPor.Text = objFunciones.Usuario

                iPos = 0

                ' A number typed by the user is kept. Only 0 draws the next value from the
                ' year-and-series counter. A counter result of 0 aborts the save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                ' Lines are renumbered before the final number is composed, and before the lines
                ' are re-keyed to that number.
                RenumerarLineas(False)

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)

                ' On a clash, txtNumeroDoc goes back to the user's working number. The detail
                ' lines stay under that number, and the number field is reopened for a new value.
                bExiste = objFunciones.ExisteRegistro("AlbClientes", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False

                    Exit Sub
                End If

                ' While in ALTAS, the detail lines are held under the user's working number. This
                ' moves them to the final number before the header row is inserted.
                objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strNumAlbaran='" & txtNumeroDoc & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")

                sMsgDatos = "ALTA" & vbNewLine &
                            "Albarán Venta Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine &
                            slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, sMsgDatos)

                AltaCabecera()

                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
                    If chkAlquiler.Checked Then
                        ' Rental availability rows and their incidences were also stored under the
                        ' working number. They are re-keyed the same way, but only when
                        ' availability control is on.
                        objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumAlbaran='" & txtNumeroDoc & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
                        objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & txtNumeroDoc & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Albarán Cliente'")
                    End If
                End If

                ' With EAN enabled, a load order is created for the new note. A linked event is
                ' marked as having an order.
                If objConfiguracion.struConfiGeneral.UtilEan = True Then
                    objOrdenCarga.CrearOrdenCargaEAN(txtNumeroDoc)
                    If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
                        objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & txtIdEvento.EditValue)
                    End If
                End If

                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                        If objFunciones.Vinculo("AlbClientes", "bSubidoDrive", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Booleano) = True Then
                            Dim strIdCarpetaDrive As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(strIdCarpetaDrive) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, strIdCarpetaDrive, txtCodigo.EditValue, "Albarán Cliente", "AlbClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                ControlMaterialAlqEnvioInfo()

            Case "DUPLICAR"
                ' The copy is unlinked from any event. sNumAlbaranOr keeps the source number, so
                ' its lines can be read and the number restored if the new one clashes.
                txtIdEvento.EditValue = 0
                iPos = 0
                txtRealizadoPor.Text = objFunciones.Usuario
                Dim sNumAlbaranOr As String = txtNumeroDoc

                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)

                bExiste = objFunciones.ExisteRegistro("AlbClientes", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto)
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", varMsgNoDisplay:=False, varMsgNoRepeat:=False, varPremium:=False, varResultVoz:="")
                    txtNumeroDoc = sNumAlbaranOr
                    txtNumero.Focus()

                    bNoCerrar = False

                    Exit Sub
                End If

                ' The copy starts unprinted and dated now.
                chkImpreso.Checked = False

                dtFecha.EditValue = Now

                Call AbrirFrmEspere()

                ' Rental copies pass the header start and return dates to the line duplication.
                ' Non-rental copies pass dtFecha for both, which is already set to now.
                If chkAlquiler.Checked Then
                    DuplicarLineasDocumentoVenta("Albarán Venta", "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & sNumAlbaranOr & "' " & "ORDER BY nNumLineaDocumento ", "nIdConAlbCliente",
                                            CLng(txtAño.EditValue), slueSerie.EditValue, "strNumAlbaran", txtNumeroDoc, chkAlquiler.Checked, "ConAlbClientes", CDate(dtFechaInicio.EditValue),
                                            CDate(dtFechaDevol.EditValue), "numPrecio", chkAlquiler.Checked)
                Else
                    DuplicarLineasDocumentoVenta("Albarán Venta", "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & sNumAlbaranOr & "' " & "ORDER BY nNumLineaDocumento ", "nIdConAlbCliente",
                                            CLng(txtAño.EditValue), slueSerie.EditValue, "strNumAlbaran", txtNumeroDoc, False, "ConAlbClientes", CDate(dtFecha.EditValue),
                                            CDate(dtFecha.EditValue), "numPrecio", chkAlquiler.Checked)
                End If

                MostrarDetalles()

                sMsgDatos = "DUPLICADO de Albarán Venta Nº: " & sCambiosAntiguos & vbNewLine & "NUEVA ALTA:" & vbNewLine & "Albarán Venta Nº: " & txtNumeroDoc & "     Fecha: " &
                            objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, sMsgDatos)

                AltaCabecera()

                ControlMaterialAlqEnvioInfo()

                Call CerrarFrmEspere()

            Case "CAMBIO SERIE"
                ' sAntiguo keeps the current number. It is used to restore it on a clash, to
                ' rename the records and to release the old lock.
                Dim sAntiguo As String = txtNumeroDoc

                iPos = 0
                ' Unlike ALTAS, a series change always draws a new counter value. Any number shown
                ' before is discarded.
                txtNumero.EditValue = 0

                txtNumero.EditValue = objFunciones.Contador("ALBARANESVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                If objFunciones.ExisteRegistro("AlbClientes", "strNumAlbaran", txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    txtNumeroDoc = sAntiguo
                    bNoCerrar = False
                    Exit Sub
                End If

                ' Both the header table and the lines table are passed, so header and lines move
                ' to the new number together.
                Call CambiarSerie(sAntiguo, txtNumeroDoc, "AlbClientes", "ConAlbClientes", "strNumAlbaran", "Alb Ven")

                sMsgDatos = "CAMBIO SERIE" & vbNewLine & "Albarán Venta Nº: " & sAntiguo & " por: " & txtNumeroDoc

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, sMsgDatos)

                ' The lock is held under the old number and is released here. The lock for the new
                ' number is released later in the common tail.
                objBloqueos.EliminaBloqueo("AlbClientes", sAntiguo, objFunciones.UsuarioNum)

                ControlMaterialAlqEnvioInfo()

                CargarSeries()

                EditaCabecera()

                slueSerie.Refresh()

            Case "CAMBIO CODIGO"
                ' The log entry pairs sCambiosAntiguos with the customer name now shown. The
                ' form's fields are then written onto the existing header row.
                sMsgDatos = "CAMBIO DEL " & UCase("Cliente") & vbNewLine & sCambiosAntiguos & " por " & slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, sMsgDatos)

                objFunciones.Modificar_Registro(Me, "AlbClientes", "strNumAlbaran", txtNumeroDoc, "'")

                EditaCabecera()

                ControlMaterialAlqEnvioInfo()

        End Select

        ' Everything below runs for every mode that reached this point without aborting.
        VisualizacionBotonesBarra("CONSULTAS")

        If chkAlquiler.Checked Then
            ' The rental control line records the mode that was just saved, because the bar mode
            ' has not been switched yet.
            InsertarLineaControlAlquiler(txtNumeroDoc, "Albarán Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If

        ' Incidences logged while the note still had the working number are moved to its real
        ' number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & txtNumeroDoc & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")

        BorrarDatos()

        ' The event link is written straight to the header row for any non-zero event id. A
        ' duplicated note has had its id set to 0, so it gets no link.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE AlbClientes SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumAlbaran='" & txtNumeroDoc & "'")
        End If

        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then
                ' The count includes both ends. For example, start on the 1st and return on the
                ' 3rd gives DateDiff 2 plus 1, which is 3 days.
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        gridDetalles.Enabled = True

        ' The lock is released after all writes for this number are done.
        objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc, objFunciones.UsuarioNum)

        EditarColumnas(False)

        ' Without bContinuar, the bar goes to CONSULTAS and record navigation is shown. With it,
        ' Editar is called further down instead.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")

            nbModoBarra.Caption = "CONSULTAS"

            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then nbFirma.Visible = True

        ' Pending cell edits are dropped and the grid is redrawn, so any marks tied to them are
        ' cleared.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas(txtNumeroDoc)

        If bContinuar = True Then
            Editar()
        End If

        TabPaneMedio.SelectedPageIndex = 0

        If chkGastosGenerales.Checked = False Then
            chkGastosGenerales.Visible = False
        End If

        Call ControlInfoModo()

        bNoCerrar = False

        ' These grid columns, the articles tab and the detail accordion are only needed while
        ' entering lines, so browse mode hides them.
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False
        TabArticulos.PageVisible = False
        ddOpciones.Visible = True
        aceDetalles.Visible = False

        BloquearControlesCONSULTA(False)

        BloquearDesbloquear(False)

        ' The footer page follows the chkUtilPREesp checkbox: page 1 when it is checked, page 0
        ' when it is not.
        If chkUtilPREesp.Checked = False Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
        End If

        ' This tells Buscar that the search list is out of date and must be reloaded next time.
        bModificaciones = True

    End Sub


    ''' <summary>
    ''' Opens the search according to the bar mode. In CONSULTAS it only switches to the main search
    ''' page. In ALTAS and EDITAR it first leaves the current note.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                ' The search list is rebuilt only after a save, and the flag is cleared so the
                ' next search does not reload it.
                If bModificaciones = True Then
                    bModificaciones = False

                    CtlBusquedasDoc1.AlbaranV()
                End If

                NavigationMAIN.SelectedPageIndex = 0

            Case "ALTAS"
                ' A new note with no lines is simply cancelled. With lines, Cancelar's result
                ' decides whether the search is abandoned.
                If gridDetallesView.RowCount = 0 Then
                    Call Cancelar()
                    Exit Sub
                End If

                If gridDetallesView.RowCount > 0 Then
                    Dim bNohacer As Boolean = Cancelar()

                    If bNohacer = True Then Exit Sub
                End If

            Case "EDITAR"
                ' An edited note with lines is saved before cancelling. With no lines, nothing
                ' happens, because Validar would refuse it anyway.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Validar(False)

                    Cancelar()
                End If

        End Select
    End Sub


    Private Sub Incidencias()
        ' No incidences are shown while the customer code is 0.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        MostrarIncidenciasDoc(txtNumeroDoc, "ALBARANES VENTAS", "Incidencias           Albarán " & txtNumeroDoc & "     Cliente " & slueNombre.Text, "", True)
    End Sub


End Class
