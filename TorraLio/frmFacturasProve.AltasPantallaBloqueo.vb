' Manages the lifecycle of a new supplier invoice on this form: clearing it, filling defaults,
' locking controls, loading the supplier's linked data and logging follow-up notes. Altas drives a
' new entry. It clears the screen with BorrarPantalla, applies defaults, sets every date to now
' and then calls CargarDatosVinculados. CargarDatosVinculados loads the supplier's addresses,
' banks and payment terms, refreshes details and totals, and calls CrearVtoAsiento when the
' invoice has no due dates yet. InicializaValoresForm fills the lookup editors and the fixed combo
' items that AsignarValoresDefecto and CrearVtoAsiento match against. BloquearControlesCONSULTA
' and BloquearDesbloquear toggle which controls can be edited.
Imports DevExpress.XtraEditors
Imports Funciones.clsFunciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BorrarPantalla()
        '//Proposito: Borrar todos los datos de los controles de la pantalla
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:

        txtNumeroDoc = ""
        memObservaciones.Text = ""
        ' Lookup editors are reset to 0 rather than Nothing, while the date editors below are
        ' reset to Nothing.
        slueEvento.EditValue = 0
        lblColorTipoEvento.BackColor = System.Drawing.Color.Transparent
        dtFecha.EditValue = Nothing
        dtFechaInicio.EditValue = Nothing
        dtFechaDevol.EditValue = Nothing
        deFRecogida.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        dtFechaMontaje.EditValue = Nothing
        dtFechaDesmontaje.EditValue = Nothing
        slueNombre.Text = ""
        memNotas.Text = ""
        memNotasInfo.Text = ""
        chkEnviado.Checked = False
        chkImpreso.Checked = False
        txtNumero.EditValue = 0
        txtInfoDomicilio.Text = ""
        slueDomiEnvio.EditValue = 0
        slueFormaPago.EditValue = 0
        slueIdBanco.EditValue = 0
        slueBancoCobro.Text = ""
        txtCif.Text = ""
        txtCodigo.EditValue = 0
        txtEnvio.Text = ""
        slueTransportista.EditValue = 0
        txtRecogida.Text = ""
        slueTransportistaRec.EditValue = 0
        txtSuDocumento.Text = ""
        txtRealizadoPor.Text = ""
        txtHora.Text = ""
        txtIdEvento.EditValue = 0
        txtInfoBanco.Text = ""
        txtPeso.EditValue = 0
        txtBultos.EditValue = 0
        txtTotVatios.EditValue = 0
        txtImpBruto.EditValue = 0
        txtDtoMaterial.EditValue = 0
        txtPorDtoComerial.EditValue = 0
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtBaseImponible.EditValue = 0
        txtTotalIva.EditValue = 0
        txtTotalRe.EditValue = 0
        txtImporteTotal.EditValue = 0
        slueTipoIva.EditValue = 0
        chkMonoIva.Checked = False
        cboRegiIva.Text = ""
        ' The VAT summary user control clears its own fields.
        CtlResumenIva1.Borrar()
        ' The series is read back from the editor and passed to ControlCheckAlquiler before it is
        ' overwritten with "A". txtNumeroDoc was emptied above, so Left returns an empty string
        ' here.
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"
        ' The header year restarts at the current year, so AsignarValoresDefecto later finds a
        ' nonzero year and leaves it alone.
        txtAño.EditValue = DateAndTime.Year(Now)
        chkContabilizada.Checked = False

    End Sub

    ''' <summary>
    ''' Shows the rental-days label only for rentals with a nonzero day count. A Text of exactly "1"
    ''' gives the singular "1 Día", and any other value such as "3" gives "3 Días".
    ''' </summary>
    Private Sub InfoDias()

        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Visible = False
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Appends a follow-up note to Documentos_Seg. Column names and values are built in two
    ''' parallel strings, so every column added to sSQL must get its value added to sValores in the
    ''' same order. Text values have single quotes doubled before being wrapped in quotes, so O'Neil
    ''' is sent as 'O''Neil'.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim sSQL As String
        Dim sValores As String
        Dim numID As Long 'Clave del registro Contador
        Dim strhora As String

        sSQL = "numID"
        ' The key comes from objFunciones.ContadorPorMaximo over Documentos_Seg.numId and is
        ' fetched right before the insert.
        numID = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId") 'Contador
        sValores = numID

        sSQL = sSQL & ",Hora"
        ' Time and date are stored as text, formatted HH:mm and dd/MM/yyyy from the same Now call
        ' pattern.
        strhora = Format(Now, "HH:mm")
        sValores = sValores & ",'" & strhora & "'"

        sSQL = sSQL & ",fecFechaSeg"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sSQL = sSQL & ",strComentariosSeg"
        sValores = sValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        sSQL = sSQL & ",strNumDocumento"
        sValores = sValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"

        sSQL = sSQL & ",strTipoDoc"
        sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"

        sSQL = sSQL & ",strUsuario"
        sValores = sValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        ' The assembled statement runs in one call, as INSERT INTO Documentos_Seg (numID,Hora,...)
        ' VALUES (n,'HH:mm',...).
        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & sSQL & ") VALUES (" & sValores & ")", False, Nothing)

    End Sub

    ''' <summary>
    ''' Does nothing in CONSULTAS mode. Otherwise it picks the user's default warehouse, using 1
    ''' when the configured value is 0, and copies the header start and return dates into the detail
    ''' search range before showing scBuscarDetalles.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        '//Proposito: Visualiza la pocision de las fechas y almacen para infomar en detalle del albarán
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        scBuscarDetalles.Visible = True

    End Sub


    ''' <summary>
    ''' The order matters. BorrarPantalla runs first because AsignarValoresDefecto only fills fields
    ''' that are still empty or zero. CargarDatosVinculados then runs with the cleared supplier code
    ''' and document number.
    ''' </summary>
    Sub Altas(Optional bNoDesplegar As Boolean = False)
        '//Proposito: Realizar y preparar el alta de un nuevo registro
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:

        BorrarPantalla()

        TabPaneMedio.SelectedPageIndex = 0

        slueSerie.Text = "A"
        ' Only blank or zero fields are defaulted. cboMesNcobro is not cleared by BorrarPantalla,
        ' so it keeps its previous text.
        AsignarValoresDefecto()

        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now
        dtInicio.EditValue = Now
        ' dtFin copies dtFechaDevol after that field has been set to Now, so both hold the same
        ' moment.
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()

        ' txtNumeroDoc is empty at this point, so the CrearVtoAsiento call inside returns at its
        ' first check.
        CargarDatosVinculados()
        EditarColumnas(True)

        ' The bar first switches to CANCELAR mode. When bNoDesplegar is True, it is switched again
        ' to ALTAS two steps later.
        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        If bNoDesplegar = True Then VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()

        aceDetalles.Visible = True
        ControlInfoModo()

        ' CargarDatosVinculados hides these three columns, so they are made visible again only
        ' after that call.
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True

        ddOpciones.Visible = True
        ' The flag is assigned straight to Enabled, so True makes the entry fields editable.
        BloquearControlesCONSULTA(True)
        TabArticulos.PageVisible = True
        slueNombre.ShowPopup()

    End Sub

    ''' <summary>
    ''' An empty filter is passed through unchanged to load the SeriesPro series into the series
    ''' editor.
    ''' </summary>
    Private Sub CargarSeries(Optional sFiltro As String = "")

        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)

    End Sub

    ''' <summary>
    ''' bBloquear becomes each control's Enabled value, so True enables and False disables. The
    ''' change also reaches the retention and final-surcharge fields inside CtlResumenIva1.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)
        '//Proposito: Bloquear los controles del panel CONSULTA
        '//Observaciones:
        '//Parametros de Entrada: bBloquear True o False
        '//Parametros de Salida:

        slueNombre.Enabled = bBloquear
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        dtFechaMontaje.Enabled = bBloquear
        dtFechaDesmontaje.Enabled = bBloquear
        deFRecogida.Enabled = bBloquear
        deFDevolucion.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        memNotas.Enabled = bBloquear
        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear
        txtDiasCobro1.Enabled = bBloquear
        txtDiasCobro2.Enabled = bBloquear
        cboMesNcobro.Enabled = bBloquear

    End Sub

    ''' <summary>
    ''' Here True disables the header and hides aceBuscar. False re-enables series, year and number
    ''' and shows aceBuscar, but leaves slueNombre in whatever state it had.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        '//Proposito: Bloquear / Desbloquear los controles de cabecera de los datos (Nombre, Serie, Nombre, Año y Numero)
        '//Observaciones: Bloquear oculta el botón aceBuscar
        '//                Desbloquear hace visible el botón aceBuscar
        '//Parametros de Entrada: bBloquear (True, False)
        '//Parametros de Salida: 

        If bBloquear = True Then
            aceBuscar.Visible = False
            slueSerie.Enabled = False
            slueNombre.Enabled = False
            txtAño.Enabled = False
            txtNumero.Enabled = False

        Else

            aceBuscar.Visible = True
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumero.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Everything is keyed on txtCodigo and txtNumeroDoc. Addresses and banks are filtered by
    ''' supplier code, and payment terms come from the first Proveedores row only. If no row
    ''' matches, the collection days and month keep their previous values.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        '//Proposito: Carga los datos de relación que tiene con otras tablas
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:
        Dim SQL As String
        Dim data As DataTable
        Dim row As System.Data.DataRow

        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")

        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

        ' The supplier code is concatenated unquoted, so it must hold a numeric value.
        SQL = "SELECT strMesNcobro, numDiasCobro1, numDiasCobro2 FROM Proveedores WHERE numCdProveedor=" & txtCodigo.EditValue
        data = objFunciones.LlenarDataTable(SQL, False, Nothing)
        If data.Rows.Count > 0 Then
            row = data.Rows(0)
            cboMesNcobro.Text = objFunciones.QuitarNulo(row("strMesNcobro"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(row("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(row("numDiasCobro2"))
        End If
        ' The same DataTable variable is reused for the due-date query below.
        data.Clear()
        data.Dispose()

        MostrarDetalles()
        MostrarTotales()
        CalcularPartidasEstadisticas(txtNumeroDoc)
        NotificacionesBarra()

        SQL = "SELECT * FROM VtosProveedores WHERE strNumFactura='" & txtNumeroDoc & "'"
        data = objFunciones.LlenarDataTable(SQL, False, Nothing)
        ' Due dates and the journal entry are attempted only when the invoice has no
        ' VtosProveedores rows. CrearVtoAsiento repeats its own checks.
        If data.Rows.Count = 0 Then
            CrearVtoAsiento()
        End If

        VerVencimientos()
        CapturarEvento()

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        Dim rowName As System.Data.DataRow
        Dim dataViewName As DataTable
        ' The sum covers every pending due date of this supplier, not only those of the current
        ' invoice.
        SQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & txtCodigo.EditValue
        dataViewName = objFunciones.LlenarDataTable(SQL, False, Nothing)
        If dataViewName.Rows.Count > 0 Then
            rowName = dataViewName.Rows(0)
            ' The numeric total is used as the condition. Any nonzero amount shows
            ' nbInfoPendientes and zero hides it.
            If objFunciones.QuitarNuloN(rowName("nTotalPendiente")) Then
                nbInfoPendientes.Visible = True
            Else
                nbInfoPendientes.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Exits without doing anything when the document number is empty, or when any existing due
    ''' date is already marked as not pending. It also skips payment forms whose bolNoGenVto flag is
    ''' set. Otherwise it generates the due dates and, if the invoice is not yet posted, the
    ''' purchase journal entry.
    ''' </summary>
    Private Sub CrearVtoAsiento()
        '//Propósito: Crear el asiento relacionados con el vencimientos de una factura
        '//Observaciones: Se crea en caso de NO ser contado
        '//Parámetros de entrada:
        '//Parámetros de salida: 
        If txtNumeroDoc = "" Then Exit Sub

        Dim SQL As String
        Dim data As DataTable
        Dim row As System.Data.DataRow
        Dim Contado As Boolean

        SQL = "SELECT * FROM VtosProveedores WHERE strNumFactura='" & txtNumeroDoc & "'"
        data = objFunciones.LlenarDataTable(SQL, False, Nothing)
        If data.Rows.Count > 0 Then
            For Each row In data.Rows
                ' Exit Sub leaves the whole method, not just the loop, on the first settled due
                ' date.
                If row("bolPendiente") = False Then Exit Sub 'Con uno solo que pagado ya no la genero ahora
            Next
        End If

        Contado = objFunciones.Vinculo("FormasPago", "bolNoGenVto", "numCdFormaPago", slueFormaPago.EditValue, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)
        If Contado = False Then
            ' CByte below parses the first two characters, and an empty text would fail that
            ' conversion, so a month code is forced first.
            If cboMesNcobro.Text = "" Then cboMesNcobro.Text = "00-Ninguno"

            ' The month item "03-Marzo" yields CByte("03") = 3, and "00-Ninguno" yields 0. The
            ' bank id falls back through QuitarNuloN before CInt.
            GeneraVencimientos("VtosProveedores", slueFormaPago.EditValue, txtDiasCobro1.EditValue, txtDiasCobro2.EditValue, CByte(Strings.Left(cboMesNcobro.Text, 2)), txtNumeroDoc,
                        txtImporteTotal.EditValue, dtFecha.EditValue, txtCodigo.EditValue, slueNombre.EditValue, CInt(objFunciones.QuitarNuloN(slueIdBanco.EditValue)))

            ' The journal entry is written only when chkContabilizada is unchecked, so an already
            ' posted invoice gets due dates but no second entry.
            If chkContabilizada.Checked = False Then
                AsientoFacturaCompra(txtNumeroDoc, txtCodigo.EditValue, slueNombre.EditValue, CInt(slueTipoIva.EditValue), cboRegiIva.Text,
                    CtlResumenIva1.txtImpRetencion.EditValue, CtlResumenIva1.txtImpRecargoFin.EditValue, CtlResumenIva1.txtImpDtoComer.EditValue,
                    dtFecha.EditValue, CSng(txtPortes.EditValue))
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads every lookup editor and appends the fixed combo items. The items are added, never
    ''' cleared, so a second call would list each entry twice.
    ''' </summary>
    Private Sub InicializaValoresForm()
        '//Proposito: Inicializa los campos del formulario
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0L)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        ' "General" here is the value AsignarValoresDefecto assigns when the regime is blank.
        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")
        ' Each month item starts with a two-digit code that CrearVtoAsiento converts with CByte.
        cboMesNcobro.Properties.Items.Add("00-Ninguno")
        cboMesNcobro.Properties.Items.Add("01-Enero")
        cboMesNcobro.Properties.Items.Add("02-Febrero")
        cboMesNcobro.Properties.Items.Add("03-Marzo")
        cboMesNcobro.Properties.Items.Add("04-Abril")
        cboMesNcobro.Properties.Items.Add("05-Mayo")
        cboMesNcobro.Properties.Items.Add("06-Junio")
        cboMesNcobro.Properties.Items.Add("07-Julio")
        cboMesNcobro.Properties.Items.Add("08-Agosto")
        cboMesNcobro.Properties.Items.Add("09-Septiembre")
        cboMesNcobro.Properties.Items.Add("10-Octubre")
        cboMesNcobro.Properties.Items.Add("11-Noviembre")
        cboMesNcobro.Properties.Items.Add("12-Diciembre")

        txtAño.EditValue = DateAndTime.Year(Now)

        ' Same warehouse rule as PanelAltaArticulos: a configured 0 falls back to warehouse 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        CargarSeries()
        ' One day by default, so InfoDias shows "1 Día" for a new rental.
        txtDiasAlq.EditValue = 1
    End Sub

    ''' <summary>
    ''' Each default is applied only when its field is blank or zero. The text values match the
    ''' items added in InicializaValoresForm.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        '//Proposito: Asigna los valores por defecto
        '//Observaciones:
        '//Parametros de Entrada:
        '//Parametros de Salida:
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        ' CInt of an empty (Nothing) EditValue gives 0, so a cleared year is also replaced by the
        ' current year.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = DateAndTime.Year(Now)
        If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"

    End Sub

End Class
