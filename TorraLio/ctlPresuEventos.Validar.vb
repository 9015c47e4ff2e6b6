' Validates a customer quote held in this control and then saves it according to the toolbar mode.
' The header checks stop at the first failure: each one shows a message, switches to the right tab
' and opens the editor that needs a value. Each mode (EDITAR, ALTAS, DUPLICAR, CAMBIO SERIE,
' CAMBIO CODIGO) writes through its own helpers and SQL updates. Several modes re-key rows saved
' under objFunciones.UsuarioNum to the final document number, so that number has to be composed
' first. Shared steps at the end reset the grid, buttons, flags and the record lock.
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Net.Mail
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils
Imports System.IO.Compression


Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' bContinuar = True keeps the form editable: Editar is called at the end, the toolbar stays
    ''' out of CONSULTAS, and ALTAS skips the version copy. Nothing is saved until every header
    ''' check has passed.
    ''' </summary>
    Public Sub Validar(ByVal bContinuar As Boolean)

        ' The grid must hold at least one line. This check runs before the header checks and does
        ' not change tabs.
        If gridDetallesView.RowCount = 0 Then ' 20/07/2021
            objMsgBoxVoz.Show("No se puede Validar un Presupuesto sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación") '  01/06/2021
            Exit Sub
        End If

        ' For this check and the ones after it, the header page is selected before the popup
        ' opens, so the editor is on screen when it drops down.
        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "") ' 01/06/2021
            dtFecha.ShowPopup()
            Exit Sub
        End If

        ' Start and return dates are required only for rental quotes.
        If chkAlquiler.Checked Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "") ' 01/06/2021
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If
            If Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin", False, False, False, "") ' 01/06/2021
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If

        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Cliente", False, False, False, "") ' 01/06/2021
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago", False, False, False, "") ' 01/06/2021
            slueFormaPago.ShowPopup()
            Exit Sub
        End If

        ' This order check runs whenever both values are dates, even when the quote is not a
        ' rental. On failure the start date is set to the return date, so a start of the 10th with
        ' a return of the 5th becomes the 5th. The method still exits, so the user has to validate
        ' again.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "") ' 01/06/2021
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If

        ' The stored time is overwritten with the moment of validation, not the time the quote was
        ' entered.
        txtHora.Text = Format(Now, "HH:mm")

        ' bNoCerrar stays True while saving. Every early exit below sets it back to False, and it
        ' is cleared again near the end.
        bNoCerrar = True

        ' A mode text that matches no case skips straight to the shared steps below.
        Select Case CtlBarraMtoGestion1.ModoBarra

            Case "EDITAR"

                ' The version is recorded before the header is rewritten. Without confirmation it
                ' is recorded silently. With confirmation, any answer other than No records it.
                If bCrearVersion Then ' 23/04/2022
                    If objConfiguracion.struConfiGeneral.ConfirmarVersion = False Then
                        AnotarVersion()
                    Else
                        If objMsgBoxVoz.Show("¿Desea Crear una Nueva Versión del Presupuesto?", False, True, False) <> MsgBoxResult.No Then
                            AnotarVersion()
                        End If
                    End If
                End If

                EditaCabecera()

                ' With availability control on, a rental quote marked "Rechazado" has its
                ' availability removed and sDispo cleared on all of its lines.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then  ' 20/10/2021
                    If cboEstado.Text = "Rechazado" Then
                        objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc) ' 08/09/2022
                        objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & txtNumeroDoc & "'") ' 08/09/2022
                    End If
                End If

                ' Drive is refreshed only when the quote is linked to an event, was already
                ' uploaded (bSubidoDrive) and the event has a non-empty folder id. The calendar
                ' update needs only the event link and the user setting.
                If txtIdEvento.EditValue <> 0 Then  ' 06/04/2024 Lo tenía más abajo
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then  ' 06/04/2024
                        Dim bSubidoDrive As Boolean = objFunciones.Vinculo("PreClientes", "bSubidoDrive", "strNumPresupuesto", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
                        If bSubidoDrive Then
                            Dim sIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue)
                            If objFunciones.QuitarNulo(sIdCarpeta) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, sIdCarpeta, txtCodigo.EditValue, "Presupuesto Cliente", "PreClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                ' If the quote already has an invoice number, that number is shown and the
                ' create-invoice button and series picker are hidden. Otherwise it is the reverse.
                If txtNumFactuPresu.Text <> "" Then ' 21/09/2022
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieFac.Visible = False
                Else
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieFac.Visible = True
                End If

                ' The second argument is False for the current number. Only CAMBIO SERIE passes
                ' True, and only for the old number.
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False) ' 07/02/2024

            Case "ALTAS"

                ' A new quote always starts at version 1.
                txtVersion.EditValue = 1

                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A number of 0 means take the next counter value, keyed by "PRESUPUESTOSVENTAS"
                ' plus the year and by series. If the counter also returns 0, the save is
                ' abandoned.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)  ' 12/07/2022

                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                ' Lines are renumbered before they are re-keyed and the header is inserted.
                RenumerarLineas(False)

                ' If the composed number already exists, txtDocNumero goes back to
                ' objFunciones.UsuarioNum so it still matches the unsaved lines, and txtNumero is
                ' enabled so the user can type a different number.
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
                Dim bExiste As Boolean = objFunciones.ExisteRegistro("PreClientes", "strNumPresupuesto", txtNumeroDoc) ' 15/09/2022
                If bExiste Then
                    objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "") ' 01/06/2021
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' This moves the lines from the temporary key to the final number. It must run
                ' after the existence check, or it could merge lines into an existing quote.
                objFunciones.ExecuteSql("UPDATE ConPreClientes SET strNumPresupuesto='" & txtNumeroDoc & "' WHERE strNumPresupuesto='" & objFunciones.UsuarioNum & "'")

                ' The audit note holds the number, the date and the client name.
                Dim sNotas As String = "ALTA" & vbNewLine & "Presupuesto Venta Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine ' 20/07/2022
                sNotas = sNotas & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, sNotas)

                ' The header is inserted only after its lines carry the final number.
                AltaCabecera()

                ' Availability rows and their incidents are re-keyed the same way as the lines,
                ' but only for rentals with availability control on.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then  ' 20/10/2021
                    objFunciones.ExecuteSql("UPDATE ControlDisponibles SET strNumPresupuesto='" & txtNumeroDoc & "' WHERE strNumPresupuesto='" & objFunciones.UsuarioNum & "'") ' 05/10/2022
                    objFunciones.ExecuteSql("UPDATE Disponibilidad_Incid SET strNumDoc='" & txtNumeroDoc & "' WHERE strNumDoc='" & objFunciones.UsuarioNum & "' AND strTipoDoc='Presupuesto Cliente'") ' 05/10/2022
                End If


                ' The lines are copied into the version table only when the form does not stay in
                ' edit and a new version was requested.
                If bContinuar = False Then '  28/03/2024
                    If bCrearVersion Then ' 07/01/2022 Si se ha creado una nueva versi{on del presupuesto
                        CopiarLineaPresupuesto(txtNumeroDoc, "ConPreClientes", "ConPreClientes_Versiones", txtVersion.EditValue)
                    End If
                End If

                If txtIdEvento.EditValue <> 0 Then  ' 06/04/2024 Lo tenía más abajo
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then  ' 06/04/2024
                        Dim bSubidoDrive As Boolean = objFunciones.Vinculo("PreClientes", "bSubidoDrive", "strNumPresupuesto", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
                        If bSubidoDrive Then
                            Dim sIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue)
                            If objFunciones.QuitarNulo(sIdCarpeta) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, sIdCarpeta, txtCodigo.EditValue, "Presupuesto Cliente", "PreClientes")
                            End If
                        End If
                    End If

                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False) ' 07/02/2024

                ' This flag is applied to the new header once and then cleared, so later saves do
                ' not set it again.
                If bPresuOtroCliCRM Then ' 09/07/2024, Si hemos generado el presupuesto desde otra ficha de CRM que no es donde está realizado el presupuesto
                    objFunciones.ExecuteSql("UPDATE PreClientes SET bNoCambiaCliDesdeCRM=1 WHERE strNumPresupuesto='" & txtNumeroDoc & "' ")
                    bPresuOtroCliCRM = False
                End If

            Case "DUPLICAR"

                ' A duplicate drops the event link unless the quote was inserted from the CRM.
                If Not bPresuInsertadoEnCRM Then ' 23/04/2024
                    txtIdEvento.EditValue = 0 ' 06/04/2024, no queremos que incluya esto cuando se hace un duplicado, excepto cuando viene desde Eventos CRM, del Btn Generar Pre
                End If

                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' sTemp keeps the source number. It selects the lines to copy and is restored if
                ' the new number collides.
                Dim sTemp As String = txtNumeroDoc ' 11/10/2022

                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue) ' 12/07/2022
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                Dim bExiste As Boolean = objFunciones.ExisteRegistro("PreClientes", "strNumPresupuesto", txtNumeroDoc) ' 15/09/2022
                If bExiste = True Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "") ' 01/06/2021
                    txtNumeroDoc = sTemp
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                ' The copy starts unprinted, dated now and in state "Pendiente".
                chkImpreso.Checked = False

                dtFecha.EditValue = Now
                cboEstado.Text = "Pendiente"


                ' The wait form stays open until after the header insert. No exit lies between
                ' this line and its closing.
                AbrirFrmEspere()

                ' Rental copies pass the start and return dates and the rental flag. Non-rental
                ' copies pass dtFecha for both dates and False as the eighth argument.
                If chkAlquiler.Checked Then ' 23/03/2024
                    DuplicarLineasDocumentoVenta("Presupuesto Venta", "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & sTemp & "' ORDER BY nNumLineaDocumento ", "nIdConPreCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc, chkAlquiler.Checked, "ConPreClientes", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numPrecio", chkAlquiler.Checked)
                Else
                    DuplicarLineasDocumentoVenta("Presupuesto Venta", "SELECT * FROM ConPreClientes WHERE strNumPresupuesto='" & sTemp & "' ORDER BY nNumLineaDocumento ", "nIdConPreCliente", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc, False, "ConPreClientes", dtFecha.EditValue, dtFecha.EditValue, "numPrecio", chkAlquiler.Checked)
                End If

                ' The grid is reloaded so it shows the lines copied under the new number.
                MostrarDetalles()

                ' sCambiosAntiguos is written into the note as the source quote.
                Dim sNotas As String = "DUPLICADO de Presupuesto Venta Nº: " & sCambiosAntiguos & vbNewLine & "NUEVA ALTA:" & vbNewLine ' 20/07/2022
                sNotas = sNotas & "Presupuesto Venta Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine
                sNotas = sNotas & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, sNotas)

                AltaCabecera()

                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False) ' 07/02/2024

                If bPresuOtroCliCRM Then ' 09/07/2024, Si hemos generado el presupuesto desde otra ficha de CRM que no es donde está realizado el presupuesto
                    objFunciones.ExecuteSql("UPDATE PreClientes SET bNoCambiaCliDesdeCRM=1 WHERE strNumPresupuesto='" & txtNumeroDoc & "' ")
                    bPresuOtroCliCRM = False
                End If

                CerrarFrmEspere()

            ' A series change always draws a fresh counter value. The number is zeroed first, so
            ' any value already typed is ignored.
            Case "CAMBIO SERIE"

                Dim sPresu As String = txtNumeroDoc

                iPos = 0

                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                ' On a collision the old number is restored, and no rows have been changed yet.
                If objFunciones.ExisteRegistro("PreClientes", "strNumPresupuesto", txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar la Serie ya existe", False, False, False, "")
                    txtNumeroDoc = sPresu
                    bNoCerrar = False
                    Exit Sub
                End If

                ' CambiarSerie receives both the old and the new number, the header and line
                ' tables, and the key column.
                CambiarSerie(sPresu, txtNumeroDoc, "PreClientes", "ConPreClientes", "strNumPresupuesto", "Pre Ven")

                Dim sNotas As String = "CAMBIO SERIE" & vbNewLine & "Presupuesto Venta Nº: " & sPresu & " por: " & txtNumeroDoc
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, sNotas)

                ' The lock is released for the old number here. The lock for the new number is
                ' released with the shared steps below.
                objBloqueos.EliminaBloqueo("PreClientes", sPresu, objFunciones.UsuarioNum)
                objAvisosAlquiler.PresupuestosConfirmados(sPresu, True) ' 07/02/2024
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False) ' 07/02/2024

                ' The series list is reloaded before the header is rewritten, and the picker is
                ' refreshed after.
                CargarSeries()

                EditaCabecera()

                slueSerie.Refresh()

            ' The note records the old value from sCambiosAntiguos and the new client name.
            ' Modificar_RegistroCtl then writes this control's values to the PreClientes row.
            Case "CAMBIO CODIGO"

                Dim sNotas As String = "CAMBIO DEL " & UCase("Cliente") & vbNewLine & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, sNotas)

                objFunciones.Modificar_RegistroCtl(Me, "PreClientes", "strNumPresupuesto", txtNumeroDoc)
                EditaCabecera()

        End Select

        ' From here on, every mode that did not exit runs these steps.
        VisualizacionBotonesBarra("CONSULTAS")

        If chkAlquiler.Checked Then  ' 07/03/2022
            ' A rental control line is added, tagged with the mode that was just saved.
            InsertarLineaControlAlquiler(txtNumeroDoc, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
        End If

        ' Incidents recorded under the temporary key move to the document number in every mode.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & txtNumeroDoc & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")

        BorrarDatos()

        ' The event id is written after the header save, and only when it is non-zero.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then  ' 06/04/2024, se hace más abajo
            objFunciones.ExecuteSql("UPDATE PreClientes SET numIdEvento=" & objFunciones.QuitarNulo(txtIdEvento.EditValue) & " WHERE strNumPresupuesto='" & txtNumeroDoc & "'") ' 25/09/2019
        End If

        ' Rental days count both ends: a start on the 3rd and a return on the 5th give DateDiff 2,
        ' plus 1, which is 3.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If chkAlquiler.Checked Then  ' 23/03/2024
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            End If
        End If

        cmdBaseImpDto.Visible = False

        gridDetalles.Enabled = True

        ' This releases the lock under the current number. After a series change, that is the new
        ' number.
        objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc, objFunciones.UsuarioNum)

        EditarColumnas(False)

        ' Pending UI messages are processed before the toolbar mode changes.
        Application.DoEvents()

        ' The form leaves editing only when not continuing, and the record navigation buttons come
        ' back.
        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True

        End If

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then  ' 30/06/2021
            nbFirma.Visible = True
        End If

        ' Clearing modifiedCells and calling LayoutChanged repaints the grid without any edit
        ' highlighting.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()

        ComprobarBotonDoc()

        CalcularPartidasEstadisticas()  ' 09/06/2022

        ' Continuing reopens the same quote in edit mode, after all of the reset above.
        If bContinuar = True Then  ' * 23/03/2024
            Editar()
        End If

        ' A version request applies to one save only.
        bCrearVersion = False

        TabPaneMedio.SelectedPageIndex = 0

        If chkGastosGenerales.Checked = False Then ' 02/03/2023
            chkGastosGenerales.Visible = False
        End If

        ControlInfoModo() ' 06/05/2024
        ' Saving is complete, so bNoCerrar no longer needs to be set.
        bNoCerrar = False ' 06/05/2024

        ' The grouping and line-number columns are hidden in browse mode.
        gridDetallesView.Columns("GrupoRef").Visible = False  ' 13/01/2024
        gridDetallesView.Columns("SubGrupoRef").Visible = False  ' 13/01/2020
        gridDetallesView.Columns("imgGrupoRef").Visible = False  ' 13/01/2020
        gridDetallesView.Columns("nNumLineaDocumento").Visible = False  ' 28/06/2023

        TabArticulos.PageVisible = False ' 24/01/2024
        ddOpciones.Visible = True  ' 20/06/2024
        aceDetalles.Visible = False  ' 20/06/2024


        ' Both calls pass False, after the toolbar mode has been set.
        BloquearControlesCONSULTA(False) ' 25/01/2024
        BloquearDesbloquear(False) ' 26/01/2024

        ' The footer page follows chkUtilPREesp: page 1 when it is checked, page 0 when it is not.
        If chkUtilPREesp.Checked = False Then ' 22/07/2024
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
        End If
        ' bModificaciones is set True on every successful pass through the method.
        bModificaciones = True ' 13/12/2024

    End Sub

End Class
