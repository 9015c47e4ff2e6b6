' Saves a supplier invoice from the form once its header passes a chain of checks, and handles the
' search and incident buttons. Validar stops at the first failed check, switching to the right
' header tab and opening or focusing the control at fault. It then branches on the toolbar mode to
' edit, create, duplicate, move the invoice to another series or change the supplier, and finishes
' with steps shared by every mode that gets through. While it works, bNoCerrar is True, and each
' early exit after the checks sets it back to False. It also sets bModificaciones, which Buscar
' reads to reload the search list only after a save.
Imports DevExpress.XtraSpreadsheet.Services.Implementation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraReports.UI
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.XtraEditors
Imports System.Diagnostics.Eventing
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' bContinuar decides what follows a successful save: False returns the form to CONSULTAS with
    ''' record navigation shown, while True calls Editar so the same invoice stays open for changes.
    ''' </summary>
    Private Sub Validar(ByVal bContinuar As Boolean)
        Dim b As Boolean
        Dim sCambios As String
        ' An invoice with no detail rows cannot be saved in any mode.
        If gridDetallesView.RowCount = 0 Then
            objMsgBoxVoz.Show("No se puede Validar una Factura sin líneas de Detalles", , , , "Introduzca al menos una Anotación")
            Exit Sub
        End If

        If Not IsDate(dtFecha.EditValue) Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione una Fecha")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        ' Start and return dates are required only for rental invoices.
        If chkAlquiler.Checked = True Then
            If Not IsDate(dtFechaInicio.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Inicio")
                dtFechaInicio.ShowPopup()
                Exit Sub
            End If
            If Not IsDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("Seleccione una Fecha de Fin")
                dtFechaDevol.ShowPopup()
                Exit Sub
            End If
        End If

        If slueNombre.Text = "" Then
            TabCabecera.SelectedPageIndex = 0
            objMsgBoxVoz.Show("Seleccione Proveedor")
            slueNombre.ShowPopup()
            Exit Sub
        End If

        If slueFormaPago.Text = "" Then
            TabCabecera.SelectedPageIndex = 1
            objMsgBoxVoz.Show("Seleccione una forma de Pago")
            slueFormaPago.ShowPopup()
            Exit Sub
        End If

        ' This order check runs whenever both fields hold dates, even with chkAlquiler off. On
        ' failure the start date is set to the return date, so the next attempt passes this check.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                TabCabecera.SelectedPageIndex = 0
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución")
                dtFechaInicio.EditValue = dtFechaDevol.EditValue
                Exit Sub
            End If
        End If
        ' The supplier's own document number is required only when the general setting
        ' PedirNumDocCompra is on.
        If txtSuDocumento.Text = "" And objConfiguracion.struConfiGeneral.PedirNumDocCompra Then
            objMsgBoxVoz.Show("Introduzca el Número de Factura del Proveedor")
            TabCabecera.SelectedPageIndex = 0
            txtSuDocumento.Focus()
            Exit Sub
        End If

        ' The save time is stamped as hours and minutes, e.g. 09:05.
        txtHora.Text = Format(Now, "HH:mm")
        bNoCerrar = True
        ' Each case stores the header its own way, and any case that exits early skips all the
        ' shared steps after End Select.
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "EDITAR"
                EditaCabecera()
                ' For an invoice tied to an event, the Drive copy is refreshed only if the invoice
                ' is already marked as uploaded and the event has a Drive folder id. The calendar
                ' event is updated separately when that user setting is on.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        Dim bSubido As Boolean = objFunciones.Vinculo("FacProveedores", "bSubidoDrive", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
                        If bSubido Then
                            Dim sIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(sIdCarpeta) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, sIdCarpeta, txtCodigo.EditValue, "Factura Proveedor", "FacProveedores")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If
            Case "ALTAS"
                bNoCerrar = True

                Dim drFactura As DataRow
                ' RowNombre is the lookup row for the chosen supplier, and its first column is
                ' taken as the supplier id.
                Dim RowNombre = slueNombre.Properties.GetRowByKeyValue(slueNombre.EditValue)
                If slueNombre.Text <> "" Then
                    If txtSuDocumento.Text <> "" Then
                        Dim IdProve As Long = CType(RowNombre, DataRowView).Row.ItemArray(0)
                        ' Looks for an invoice of the same supplier with the same supplier
                        ' document number whose strNumFactura has this year in characters 2 to 5,
                        ' so a document number may repeat across years. Quotes in the typed text
                        ' are doubled.
                        Dim dtNumSuDoc As DataTable = objFunciones.LlenarDataTable("SELECT strNumFactura, strSuDocumento FROM FacProveedores WHERE strSuDocumento='" & Replace(txtSuDocumento.Text, "'", "''") & "' AND numCdProvedor=" & IdProve & " AND SUBSTRING(strNumFactura, 2, 4) = '" & CInt(txtAño.EditValue) & "'")
                        If dtNumSuDoc.Rows.Count > 0 Then
                            drFactura = dtNumSuDoc.Rows(0)
                            ' A match on this form's own invoice number is not treated as a
                            ' duplicate.
                            If drFactura.Item("strNumFactura") <> txtNumeroDoc Then
                                If drFactura.Item("strSuDocumento") = txtSuDocumento.Text Then
                                    objMsgBoxVoz.Show("El Número de la Factura ya existe")
                                    TabCabecera.SelectedPageIndex = 0
                                    txtSuDocumento.Focus()
                                    bNoCerrar = False
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                Else
                    bNoCerrar = False
                    Exit Sub
                End If

                txtRealizadoPor.Text = objFunciones.Usuario

                iPos = 0
                ' A zero number means none was typed, so the next value of the year's
                ' FACTURACOMPRAS counter for the chosen series is taken. A zero from the counter
                ' aborts the save.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                ' The full number is built from series, year and sequence number, and it is the
                ' key used in FacProveedores and ConFacProveedores.
                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                b = objFunciones.ExisteRegistro("FacProveedores", "strNumFactura", txtNumeroDoc)
                ' A number typed by hand may already be in use. The save stops and the form goes
                ' back to the user's number, under which its lines still are.
                If b Then
                    objMsgBoxVoz.Show("El Número para Crear esta Factura ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumeroDoc = objFunciones.UsuarioNum
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If
                ' Detail lines entered before a number existed are stored under the user's number,
                ' and this moves them to the new invoice number. It must run after the existence
                ' check, or the lines would join another invoice.
                objFunciones.ExecuteSql("UPDATE ConFacProveedores SET strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE strNumFactura='" & objFunciones.UsuarioNum & "'")
                ' The log entry is written before AltaCabecera inserts the header.
                sCambios = "ALTA" & vbNewLine & "Factura Compra Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text


                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, sCambios)
                AltaCabecera()
                ' Same Drive and calendar refresh as in EDITAR, now keyed by the newly built
                ' number.
                If txtIdEvento.EditValue <> 0 Then
                    If objConfiguracion.struConfiUsuarios.bGoogleDrive Then
                        Dim bSubido As Boolean = objFunciones.Vinculo("FacProveedores", "bSubidoDrive", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
                        If bSubido Then
                            Dim sIdCarpeta As String = objFunciones.Vinculo("CRM_Eventos", "strIdCarpetaDrive", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto)
                            If objFunciones.QuitarNulo(sIdCarpeta) <> "" Then
                                ActualizarDocumentoGoogleDrive(txtIdEvento.EditValue, txtNumeroDoc, sIdCarpeta, txtCodigo.EditValue, "Factura Proveedor", "FacProveedores")
                            End If
                        End If
                    End If
                    If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
                        ActualizarEventoCalendarioGoogle(slueNombre.Text, txtIdEvento.EditValue)
                    End If
                End If

            Case "DUPLICAR"
                ' A copy starts without an event link and as not posted, and further down it is
                ' also marked as not printed.
                txtIdEvento.EditValue = 0
                chkContabilizada.Checked = False
                iPos = 0
                txtRealizadoPor.Text = objFunciones.Usuario
                ' The source number is kept so its lines can be read, and so the form can return
                ' to it if the new number is taken.
                Dim sNumDocACopiar As String = txtNumeroDoc

                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                    If CInt(txtNumero.EditValue) = 0 Then
                        bNoCerrar = False
                        Exit Sub
                    End If
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                b = objFunciones.ExisteRegistro("FacProveedores", "strNumFactura", txtNumeroDoc)
                ' A copied invoice must get a number that is not in use. As in ALTAS, an existing
                ' number aborts the save.
                If b Then
                    objMsgBoxVoz.Show("El Número para Duplicar ya existe, Introduzca otro")
                    txtNumeroDoc = sNumDocACopiar
                    txtNumero.Focus()
                    bNoCerrar = False
                    Exit Sub
                End If

                chkImpreso.Checked = False
                AbrirFrmEspere()
                ' For a rental copy the lines get the form's start and return dates, while
                ' otherwise the invoice date is passed as both. Source lines are read in
                ' nIdConFacProve order, so the copy keeps their order.
                If chkAlquiler.Checked = True Then
                    DuplicarLineasDocumentoVenta("Factura Compra", "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(sNumDocACopiar, "'", "''") & "' ORDER BY nIdConFacProve ", "nIdConFacProve", txtAño.EditValue, slueSerie.EditValue, "strNumFactura", txtNumeroDoc, chkAlquiler.Checked, "ConFacProveedores", dtFechaInicio.EditValue, dtFechaDevol.EditValue, "numCoste", chkAlquiler.Checked, False)
                Else
                    DuplicarLineasDocumentoVenta("Factura Compra", "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & Replace(sNumDocACopiar, "'", "''") & "' ORDER BY nIdConFacProve ", "nIdConFacProve", txtAño.EditValue, slueSerie.EditValue, "strNumFactura", txtNumeroDoc, False, "ConFacProveedores", dtFecha.EditValue, dtFecha.EditValue, "numCoste", chkAlquiler.Checked, False)
                End If

                ' The grid is reloaded from the copied lines before the header is inserted.
                MostrarDetalles()

                ' The log entry names the source through sCambiosAntiguos and then the new number,
                ' date and supplier.
                sCambios = "DUPLICADO de Factura Compra Nº: " & sCambiosAntiguos & vbNewLine & "NUEVA ALTA:" & vbNewLine & "Factura Compra Nº: " & txtNumeroDoc & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue) & vbNewLine & slueNombre.Text

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, sCambios)

                AltaCabecera()
                CerrarFrmEspere()
            Case "CAMBIO SERIE"
                Dim sNumAntiguo As String = txtNumeroDoc
                iPos = 0

                ' Unlike ALTAS, a series change always takes a fresh counter value and ignores any
                ' typed number.
                txtNumero.EditValue = 0
                txtNumero.EditValue = objFunciones.Contador("FACTURACOMPRAS" & CInt(txtAño.EditValue), slueSerie.EditValue)
                If CInt(txtNumero.EditValue) = 0 Then
                    bNoCerrar = False
                    Exit Sub
                End If

                txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, CInt(txtAño.EditValue), txtNumero.EditValue)
                If objFunciones.ExisteRegistro("FacProveedores", "strNumFactura", txtNumeroDoc) Then
                    objMsgBoxVoz.Show("El Número para Cambiar de Serie ya existe", False, False, False, "", "")
                    txtNumeroDoc = sNumAntiguo
                    bNoCerrar = False
                    Exit Sub
                End If
                ' CambiarSerie gets the old and new numbers together with the header table, the
                ' line table and the key column, so both tables move to the new number.
                Call CambiarSerie(sNumAntiguo, txtNumeroDoc, "FacProveedores", "ConFacProveedores", "strNumFactura", "Fac Com")

                sCambios = "CAMBIO SERIE" & vbNewLine & "Factura Compra Nº: " & sNumAntiguo & " por: " & txtNumeroDoc

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, sCambios)

                ' The lock on the old number is released here, and the lock on the new number is
                ' released in the shared steps.
                objBloqueos.EliminaBloqueo("FacProveedores", sNumAntiguo, objFunciones.UsuarioNum)
                CargarSeries("")
                EditaCabecera()
                slueSerie.Refresh()
            Case "CAMBIO CODIGO"
                ' sCambiosAntiguos supplies the previous supplier text for the log, set against
                ' the newly chosen name.
                sCambios = "CAMBIO DEL " & UCase("Proveedor") & vbNewLine & sCambiosAntiguos & " por " & slueNombre.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, sCambios)
                ' The header row keyed by the unchanged invoice number is rewritten from the form.
                objFunciones.Modificar_Registro(Me, "FacProveedores", "strNumFactura", txtNumeroDoc, "'")
                EditaCabecera()

        End Select

        VisualizacionBotonesBarra("CONSULTAS")
        ' Incidents logged while the document was keyed by the user's number are moved to the
        ' final number, in the same way ALTAS moves the detail lines.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")
        BorrarDatos()

        ' The event link is written straight to the stored header after the mode's own save.
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) <> 0 Then
            objFunciones.ExecuteSql("UPDATE FacProveedores SET numIdEvento=" & CLng(objFunciones.QuitarNuloN(txtIdEvento.EditValue)) & " WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'")
        End If
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' Rental days count both ends: a start on the 1st and a return on the 3rd give
            ' DateDiff 2 plus 1, so 3, and the same day gives 1.
            If chkAlquiler.Checked Then
                'Se calcula los Días de Alquiler
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            End If
        End If

        gridDetalles.Enabled = True

        ' Releases this user's edit lock on the final number.
        objBloqueos.EliminaBloqueo("FacProveedores", txtNumeroDoc, objFunciones.UsuarioNum)

        EditarColumnas(False)

        ' DoEvents lets pending UI messages run before the bar and the grid change state.
        Application.DoEvents()

        If bContinuar = False Then
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            cmdRegAnterior.Visible = True
            cmdRegSiguiente.Visible = True
        End If
        ' Clearing the tracked edited cells and calling LayoutChanged makes the grid redraw
        ' without them.
        modifiedCells.Clear()
        gridDetallesView.LayoutChanged()

        ' Statistics use the final number, so this must follow any renumbering above.
        CalcularPartidasEstadisticas(txtNumeroDoc)
        If bContinuar Then
            Editar()
        End If

        TabPaneMedio.SelectedPageIndex = 0
        ControlInfoModo()
        ' On the success path bNoCerrar is cleared here.
        bNoCerrar = False

    ' The grid columns and side panels are reset to their viewing layout whether or not editing
    ' continues.
    gridDetallesView.Columns("GrupoRef").Visible = False
    gridDetallesView.Columns("SubGrupoRef").Visible = False
    gridDetallesView.Columns("imgGrupoRef").Visible = False

    TabArticulos.PageVisible = False
    ddOpciones.Visible = True
    aceDetalles.Visible = False

    MostrarTotales()
    CrearVtoAsiento()
    Call VerVencimientos()
    Call BloquearControlesCONSULTA(False)
    Call BloquearDesbloquear(False)
    ' Marks that data changed, so the next Buscar in CONSULTAS reloads the search list.
    bModificaciones = True
    End Sub

    ''' <summary>
    ''' The result depends on the mode: CONSULTAS opens the search page, ALTAS abandons the new
    ''' invoice, and EDITAR saves and then cancels editing.
    ''' </summary>
    Private Sub Buscar()
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "CONSULTAS"
                ' The search list is rebuilt once per save, and the flag is cleared before the
                ' rebuild.
                If bModificaciones Then
                    bModificaciones = False
                    CtlBusquedasDoc1.FacturaC()
                End If
                NavigationMAIN.SelectedPageIndex = 0
            Case "ALTAS"
                ' An empty new invoice is cancelled with no further check, and one with lines
                ' stops here if Cancelar returns True.
                If gridDetallesView.RowCount = 0 Then
                    Cancelar()
                    Exit Sub
                End If
                If gridDetallesView.RowCount > 0 Then
                    Dim b As Boolean = Cancelar()
                    If b = True Then Exit Sub
                End If
            Case "EDITAR"
                ' An edit with lines is saved with Validar(False), and Cancelar is called after
                ' Validar returns whether or not the save went through.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Validar(False)
                    Cancelar()
                End If
        End Select
    End Sub
    Private Sub Incidencias()
        ' Does nothing while txtCodigo is zero. Otherwise it lists the incidents for this invoice
        ' number under the FACTURAS COMPRAS type, with a title showing the number and the
        ' supplier.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        Call MostrarIncidenciasDoc(txtNumeroDoc, "FACTURAS COMPRAS", "Incidencias           Factura " & txtNumeroDoc & "     Proveedor " & slueNombre.Text, "", True)
    End Sub
End Class
