' Saves a purchase quote from the side menu and refreshes the form's side-panel captions
' afterwards. Validar checks the header fields. Depending on the bar mode, it then creates,
' duplicates, renumbers into a new series, changes the supplier or edits the document, and then
' returns the form to browsing. Until validation, detail lines and incidents are stored under the
' user's temporary number (objFunciones.UsuarioNum), and validation moves them to the final number
' in txtNumeroDoc. Buscar and Incidencias route menu actions through Validar and Cancelar.
' CapturarEvento copies data from a linked CRM event, and NotificacionesBarra counts attachments,
' conversations and incidents for the panel captions.
#Region "Imports"

Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
#End Region

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "BARRA MENU LATERAL"
#Region "VALIDAR"
    ''' <summary>
    ''' Checks run in this order: detail lines exist, document date, rental start and return dates
    ''' (only when the rental box is ticked), supplier, and payment form. Each failure selects the
    ''' tab holding the field, shows a message, opens the field's popup and leaves without saving
    ''' anything. bContinuar True puts the form back into editing after the save; False leaves it in
    ''' CONSULTAS.
    ''' </summary>
    Private Sub Validar(bContinuar As Boolean)

        Dim bExistePresupuesto As Boolean
        Dim descrip As String

        ' The line check comes first, so an empty document is rejected before any header field is
        ' inspected.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Presupuesto sin líneas de Detalles", False, False, False, "Introduzca al menos una Anotación", "")
            Exit Sub
        End If

        'comprobamos que tiene fecha, proveedor y forma de pago.
        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        Else
            If chkAlquiler.Checked Then 'si es alquiler, comprobamos que tiene fecha salida y devolucion.
                If Not IsDate(dtFechaInicio.EditValue) Then
                    TabCabecera.SelectedPageIndex = 0
                    objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
                    dtFechaInicio.ShowPopup()
                    Exit Sub
                ElseIf Not IsDate(dtFechaDevol.EditValue) Then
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
            ElseIf slueFormaPago.Text = "" Then
                ' The payment form sits on the second header tab (index 1); the other checked
                ' fields are on the first.
                TabCabecera.SelectedPageIndex = 1
                objMsgBoxVoz.Show("Seleccione una forma de Pago", False, False, False, "", "")
                slueFormaPago.ShowPopup()
                Exit Sub
            Else
                ' The order check runs whenever both dates hold values, even when the rental box
                ' is not ticked. On failure the start date is set to the return date, so a second
                ' attempt passes: start on the 10th and return on the 5th makes the start the 5th.
                If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                    If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                        TabCabecera.SelectedPageIndex = 0
                        objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                        dtFechaInicio.EditValue = dtFechaDevol.EditValue
                        Exit Sub
                    End If
                End If
                txtHora.Text = Format(Now, "HH:mm")

                ' bNoCerrar stays True while the save runs. Every early exit below sets it back to
                ' False, and the shared tail clears it after the save finishes.
                bNoCerrar = True
                Select Case CtlBarraMtoGestion1.ModoBarra

                    Case "EDITAR"
                        EditaCabecera()
                    Case "ALTAS"
                        txtRealizadoPor.Text = objFunciones.Usuario

                        iPos = 0
                        ' A number of 0 means none was typed, so Contador draws the next one for
                        ' the chosen series from a counter keyed by "PRESUPUESTOSCOMPRAS" plus the
                        ' year. If it still returns 0, no number could be obtained and the save
                        ' stops.
                        If CInt(txtNumero.EditValue) = 0 Then
                            'Buscamos un numero de presupuesto en la serie indicada
                            txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                            If CInt(txtNumero.EditValue) = 0 Then
                                bNoCerrar = False
                                Exit Sub
                            End If
                        End If

                        ' The composed series, year and number is the key that links the header in
                        ' PreProveedores to its lines in ConPreProveedores.
                        txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                        bExistePresupuesto = objFunciones.ExisteRegistro("PreProveedores", "strNumPresupuesto", txtNumeroDoc, Funciones.NumTipoDato.Texto)
                        ' On a clash, txtNumeroDoc goes back to the temporary number, because the
                        ' lines are still stored under it. The number field is then opened so the
                        ' user can type another number.
                        If bExistePresupuesto = True Then
                            objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe, Introduzca otro Número", False, False, False, "", "")
                            txtNumeroDoc = objFunciones.UsuarioNum
                            txtNumero.Enabled = True
                            txtNumero.Focus()
                            bNoCerrar = False
                            Exit Sub
                        End If

                        'en detalles cambiamos el contador del usuario por el número del documento.
                        objFunciones.ExecuteSql("UPDATE ConPreProveedores SET strNumPresupuesto='" & TextoSql(txtNumeroDoc) & "' WHERE strNumPresupuesto='" & objFunciones.UsuarioNum & "'", False, Nothing)

                        ' The lines are moved to the final number only after the uniqueness check
                        ' passes. The change log entry is written before AltaCabecera stores the
                        ' header.
                        descrip = "ALTA" + vbNewLine + "Presupuesto Compra Nº: " + txtNumeroDoc + "     Fecha: " + objFunciones.QuitarNulo(dtFecha.EditValue) + vbNewLine + slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, descrip)
                        AltaCabecera()
                    Case "DUPLICAR"
                        ' An id of 0 means no event, so the copy carries no event link and
                        ' CapturarEvento hides the CRM button for it.
                        txtIdEvento.EditValue = 0

                        iPos = 0 'inicializamos iPos para que empiece la codificacion desde el principio.
                        txtRealizadoPor.Text = objFunciones.Usuario

                        'guardamos el numero del presupuesto origen.
                        Dim sNumfacdupli As String
                        ' txtNumeroDoc still holds the source number at this point. It is used as
                        ' the key for copying the lines, and it is restored if the new number
                        ' clashes.
                        sNumfacdupli = txtNumeroDoc

                        If CInt(txtNumero.EditValue) = 0 Then
                            'Buscamos un numero de presupuesto en la serie indicada
                            txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                            If CInt(txtNumero.EditValue) = 0 Then
                                bNoCerrar = False
                                Exit Sub
                            End If
                        End If

                        txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                        bExistePresupuesto = objFunciones.ExisteRegistro("PreProveedores", "strNumPresupuesto", txtNumeroDoc, Funciones.NumTipoDato.Texto)
                        If bExistePresupuesto = True Then
                            objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                            txtNumeroDoc = sNumfacdupli
                            txtNumero.Focus()
                            bNoCerrar = False
                            Exit Sub
                        End If

                        ' The copy starts as a fresh document: not printed, dated now and set to
                        ' Pending.
                        chkImpreso.Checked = False
                        dtFecha.EditValue = Now()
                        cboEstado.Text = "Pendiente"

                        AbrirFrmEspere()
                        ' For rentals, the copied lines take the header's start and return dates.
                        ' Otherwise the document date is passed as both dates. The wait form stays
                        ' open from here until the header has been stored.
                        If chkAlquiler.Checked Then
                            'Copiamos las lineas y ponemos las fechas del alquiler.
                            DuplicarLineasDocumentoVenta("Presupuesto Compra", "SELECT * FROM ConPreProveedores WHERE strNumPresupuesto='" & TextoSql(sNumfacdupli) & "' ORDER BY nIdConPreProve ", "nIdConPreProve", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc, chkAlquiler.Checked, "ConPreProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked, False, "")
                        Else
                            DuplicarLineasDocumentoVenta("Presupuesto Compra", "SELECT * FROM ConPreProveedores WHERE strNumPresupuesto='" & TextoSql(sNumfacdupli) & "' ORDER BY nIdConPreProve ", "nIdConPreProve", txtAño.EditValue, slueSerie.EditValue, "strNumPresupuesto", txtNumeroDoc, False, "ConPreProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste", chkAlquiler.Checked, False, "")
                        End If
                        MostrarDetalles()

                        descrip = "DUPLICADO de Presupuesto Compra Nº: " + sCambiosAntiguos + vbNewLine + "NUEVA ALTA:" + vbNewLine + "Presupuesto Compra Nº: " + txtNumeroDoc + "     Fecha: " + objFunciones.QuitarNulo(dtFecha.EditValue) + vbNewLine + slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, descrip)
                        AltaCabecera()
                        CerrarFrmEspere()
                    ' A series change always draws a new number from the counter, because the
                    ' number is forced to 0 first. No typed number is accepted in this mode.
                    Case "CAMBIO SERIE"
                        Dim sNumDocAnterior As String
                        sNumDocAnterior = txtNumeroDoc
                        iPos = 0 'inicializamos ipos para que empiece la codificación desde el principio.

                        txtNumero.EditValue = 0
                        txtNumero.EditValue = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                        If CInt(txtNumero.EditValue) = 0 Then
                            bNoCerrar = False
                            Exit Sub
                        End If

                        txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

                        bExistePresupuesto = objFunciones.ExisteRegistro("PreProveedores", "strNumPresupuesto", txtNumeroDoc, Funciones.NumTipoDato.Texto)
                        If bExistePresupuesto = True Then
                            objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                            ' Restoring the previous number keeps the form pointing at the record
                            ' that still exists.
                            txtNumeroDoc = sNumDocAnterior
                            bNoCerrar = False
                            Exit Sub
                        End If
                        'Cambiamos el Nº del documento en todas las tablas que se guarda su nº de documento.
                        CambiarSerie(sNumDocAnterior, txtNumeroDoc, "PreProveedores", "ConPreProveedores", "strNumPresupuesto", "Pre Com")

                        descrip = "CAMBIO SERIE" + vbNewLine + "Presupuesto Compra Nº: " + sNumDocAnterior + " por: " + txtNumeroDoc
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, descrip)
                        ' The lock held under the old number is released here. The lock under the
                        ' new number is released later in the shared tail.
                        objBloqueos.EliminaBloqueo("PreProveedores", sNumDocAnterior, objFunciones.UsuarioNum)

                        objAvisosAlquiler.PresupuestosConfirmados(sNumDocAnterior, True)
                        objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc, False)

                        ' The series list is reloaded so the lookup shows the current series after
                        ' the change.
                        CargarSeries("")
                        EditaCabecera()
                        slueSerie.Refresh()
                    Case "CAMBIO CODIGO"

                        ' sCambiosAntiguos supplies the old value for the log. Modificar_Registro
                        ' then writes the form into the PreProveedores row whose text key is
                        ' txtNumeroDoc.
                        descrip = "CAMBIO DEL " + UCase("Proveedor") + vbNewLine + sCambiosAntiguos + " por " + slueNombre.Text
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, descrip)
                        objFunciones.Modificar_Registro(Me, "PreProveedores", "strNumPresupuesto", txtNumeroDoc, "'")
                        EditaCabecera()
                End Select

                ' The steps from here run after every mode that reached this point. Incidents
                ' saved under the temporary user number are rebound to the final document number.
                VisualizacionBotonesBarra("CONSULTAS")
                objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & TextoSql(txtNumeroDoc) & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'", False, Nothing)
                BorrarDatos()

                If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                    If chkAlquiler.Checked Then
                        ' Rental days count both ends: a start on the 3rd and a return on the 5th
                        ' give DateDiff 2, plus 1, so 3 days.
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                End If
                gridDetalles.Enabled = True
                objBloqueos.EliminaBloqueo("PreProveedores", txtNumeroDoc, objFunciones.UsuarioNum)
                EditarColumnas(False)

                ' Pending UI messages are processed before the bar switches modes.
                Application.DoEvents()
                If bContinuar = False Then
                    CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    cmdRegAnterior.Visible = True
                    cmdRegSiguiente.Visible = True
                End If

                ' The set of tracked modified cells is emptied, so the saved state becomes the new
                ' baseline.
                modifiedCells.Clear()

                gridDetallesView.LayoutChanged()

                'recalculamos si quedan lineas sin servir en el documento.
                ComprobarBotonDoc()
                'recalculamos las partidas estadisticas.
                CalcularPartidasEstadisticas()

                ' With bContinuar True, editing reopens straight after the save instead of staying
                ' in CONSULTAS.
                If bContinuar Then
                    Editar()
                End If

                TabPaneMedio.SelectedPageIndex = 0
                ControlInfoModo()
                bNoCerrar = False

                'ocultamos columnas sin uso.
                gridDetallesView.Columns("GrupoRef").Visible = False
                gridDetallesView.Columns("SubGrupoRef").Visible = False
                gridDetallesView.Columns("imgGrupoRef").Visible = False
                TabArticulos.PageVisible = False
                ddOpciones.Visible = True
                aceDetalles.Visible = False

                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)

                ' This flag tells Buscar to reload the search list the next time it runs in
                ' CONSULTAS.
                bModificaciones = True

            End If
        End If

    End Sub
#End Region
#Region "BUSCAR"
    ''' <summary>
    ''' In CONSULTAS, the search list is reloaded only when a save has happened since the last
    ''' reload; the flag is cleared first. In ALTAS, the new document is cancelled. In EDITAR, a
    ''' document with lines is saved with Validar(False) and then cancelled. Validar can stop at a
    ''' failed check, and Cancelar still runs afterwards.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                If bModificaciones Then
                    bModificaciones = False
                    CtlBusquedasDoc1.PresupuestoC()
                End If
                NavigationMAIN.SelectedPageIndex = 0 'si estamos en modo consultas y no hay documentos nos mantenemos encima del navegador.

            Case "ALTAS"
                If gridDetallesView.RowCount = 0 Then 'cuando hay lineas detalles y se llama a buscar desde el menu de opciones.
                    Cancelar()

                ElseIf gridDetallesView.RowCount > 0 Then

                    ' Cancelar's result decides whether Buscar stops here.
                    Dim Cancelara As Boolean = Cancelar()
                    If Cancelara = True Then
                        Exit Sub
                    End If
                End If

            Case "EDITAR"
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then     'si hay lineas en detalles y estamos en edicion se valida cuando damos a buscar sin haber grabado.
                    Validar(False)
                    Cancelar()
                    Exit Sub
                End If
        End Select
    End Sub
#End Region
#Region "INCIDENCIAS"
    Private Sub Incidencias()
        ' Without a nonzero code in txtCodigo, no incidents window is opened.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        MostrarIncidenciasDoc(txtNumeroDoc, "PRESUPUESTOS COMPRAS", "Incidencias           Presupuesto " + txtNumeroDoc + "     Proveedor " + slueNombre.Text, "", True)
    End Sub
#End Region

#End Region

#Region "BOTONES OPCIONES"
    ''' <summary>
    ''' Nothing happens without a document number, and an event id of 0 hides the CRM button.
    ''' Otherwise, empty observations and an empty event type are filled from the CRM_Eventos row
    ''' whose numID matches txtIdEvento. Fields the user has already filled are left alone.
    ''' </summary>
    Private Sub CapturarEvento()
        If txtNumeroDoc = "" Then Exit Sub
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
            Exit Sub
        End If

        nbCrm.Visible = True
        If memObservaciones.Text = "" Then
            Dim sObserva As String
            sObserva = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            ' The looked-up text is written to PreProveedores even when it is empty. The memo is
            ' only set when the text is not empty.
            objFunciones.ExecuteSql("UPDATE PreProveedores SET strObserva='" & objFunciones.CaracterNoValido(sObserva) & "' WHERE strNumPresupuesto='" & TextoSql(txtNumeroDoc) & "'", False, Nothing)
            If sObserva <> "" Then memObservaciones.Text = sObserva
        End If

        If slueEvento.Text = "" Then
            Dim iEvento As Integer
            iEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            ' The event type is stored in the database before the lookup control is updated, so
            ' the header row and the form agree.
            objFunciones.ExecuteSql("UPDATE PreProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(iEvento) & "' WHERE strNumPresupuesto='" & TextoSql(txtNumeroDoc) & "'", False, Nothing)
            If iEvento <> 0 Then slueEvento.EditValue = iEvento
            slueEvento.Refresh()
        End If
    End Sub
#End Region
#Region "BARRA NOTIFICACIONES"
    ''' <summary>
    ''' Three separate queries count rows for the current document. Each caption becomes the
    ''' translated label plus the count in brackets when the count is above 0, or the bare label
    ''' otherwise. For example, 2 rows in Docu_Fotos give "Adjuntos (2)", translated.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim strSQL As String
        Dim tbAdjuntos As DataTable

        strSQL = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Presupuesto Compra' AND strNumDoc='" & TextoSql(txtNumeroDoc) & "' "
        tbAdjuntos = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If tbAdjuntos.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) + " (" & tbAdjuntos.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If
        'comprobamos si hay conversaciones
        strSQL = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & TextoSql(txtNumeroDoc) & "' AND strTipoDoc='Presupuesto Compra' "
        ' The same table variable is reused for each query; only the row count of each result is
        ' read.
        tbAdjuntos = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If tbAdjuntos.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) + " (" & tbAdjuntos.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        'comprobamos si hay incidencias
        strSQL = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & TextoSql(txtNumeroDoc) & "' AND strTipoDocumento='PRESUPUESTOS COMPRAS' "
        tbAdjuntos = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If tbAdjuntos.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) + " (" & tbAdjuntos.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If
        tbAdjuntos.Dispose()
    End Sub
#End Region
    ''' <summary>
    ''' Doubling single quotes lets a value sit inside a quoted SQL literal, so "d'Or" becomes
    ''' "d''Or". Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextoSql(valor As String) As String
        Return If(valor, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' cmdFacturarDoc is shown as soon as any row's served quantity differs from its ordered
    ''' quantity, and the loop stops there. It stays hidden only while every row checked matches.
    ''' For example, rows of (served 5, qty 5) and (2, 4): the second row differs, so the button
    ''' shows.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        'recalculamos si quedan lineas sin servir en el documento.
        Dim iNumRows As Integer
        iNumRows = gridDetallesView.RowCount
        For icount As Integer = 0 To iNumRows
            ' Null cells count as 0 through QuitarNuloN, and both values are compared as Single.
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(icount, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(icount, "numCantidad"))) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                cmdFacturarDoc.Visible = False
            End If
        Next

    End Sub
End Class
