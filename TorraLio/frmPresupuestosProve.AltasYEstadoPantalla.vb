' Manages the screen mode and the new-record flow of a document form that works against supplier
' tables. Altas clears every field through BorrarPantalla, applies defaults, and loads the
' supplier-dependent lists, details and totals through CargarDatosVinculados. It then switches the
' mode bar to ALTAS and recolours it with ControlInfoModo. InicializaValoresForm fills the lookup
' editors and fixed combo lists that other methods later set by text, such as cboEstado and
' cboRegiIva. BuscarPorDescri and InsertaConversa build SQL text by concatenation, doubling single
' quotes in each value.
Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control Barra de Modos"

    ''' <summary>
    ''' Colours the mode bar from its current caption, so the caption must be set before this runs,
    ''' as Altas does. A caption outside the listed cases keeps whatever colours the bar already
    ''' had.
    ''' </summary>
    Private Sub ControlInfoModo()
        Select Case nbModoBarra.Caption
            Case "CONSULTAS"
                nbModoBarra.Appearance.BackColor = Color.Gold
                nbModoBarra.Appearance.ForeColor = Color.Black
            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR", "ALTAS"
                nbModoBarra.Appearance.BackColor = Color.Lime
                nbModoBarra.Appearance.ForeColor = Color.Black
            Case "ELIMINAR"
                nbModoBarra.Appearance.BackColor = Color.Red
                nbModoBarra.Appearance.ForeColor = Color.White
        End Select
        ' The tile pane is only walked when a user language is configured.
        If String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) = False Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If
    End Sub

#End Region

#Region "Pantalla y Datos del Formulario"

    ''' <summary>
    ''' Turns a "#"-separated criterion into extra LIKE conditions on the article description. For
    ''' example, "x#rojo#grande" splits into three parts; the first is skipped, giving " AND
    ''' Articulos.strDescripcion LIKE '%rojo%' AND Articulos.strDescripcion LIKE '%grande%'".
    ''' </summary>
    Private Function BuscarPorDescri(strCriterio As String) As String

        Dim strPalabra As String()
        Dim sLike As String
        Dim i As Integer

        ' A criterion with no "#" yields a single element, so the loop adds no condition.
        strPalabra = Split(strCriterio, "#")

        For i = LBound(strPalabra) + 1 To UBound(strPalabra)
            ' Doubling single quotes keeps each word inside its SQL string literal.
            sLike = sLike & " AND Articulos.strDescripcion LIKE '%" & Replace(strPalabra(i), "'", "''") & "%'"
        Next

        ' The flag records that a multi-word description search was built.
        bBuscarMultiItem = True

        Return sLike

    End Function

    ''' <summary>
    ''' Resets every header, delivery, total and contract field to its empty or default state before
    ''' a new record is entered.
    ''' </summary>
    Private Sub BorrarPantalla()

        txtNumeroDoc = ""
        memObservaciones.Text = ""
        slueEvento.EditValue = 0
        lblColorTipoEvento.BackColor = Color.Transparent
        dtFecha.EditValue = Nothing
        dtFechaInicio.EditValue = Nothing
        dtFechaDevol.EditValue = Nothing
        deFRecogida.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        dtFechaMontaje.EditValue = Nothing
        dtFechaDesmontaje.EditValue = Nothing
        dtFContratoFirmado.EditValue = Nothing
        slueNombre.Text = ""
        ' Validity days and status start from configured defaults rather than empty values.
        txtDiasValidez.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        cboEstado.Text = "Pendiente"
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
        CtlResumenIva1.Borrar()
        memGenerales.Text = ""
        memAdicionales.Text = ""
        memEspeciales.Text = ""
        memExtraordiarias.Text = ""
        memRepreLegal.Text = ""
        cboEstadoContrato.Text = ""

        ' Control de Checks Alquiler/Leasing
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now())

    End Sub

    ''' <summary>
    ''' Shows the rental-days label only when the rental check is on and the day count is not zero.
    ''' A count of 1 gives "1 Día", and 3 gives "3 Días".
    ''' </summary>
    Private Sub InfoDias()

        If chkAlquiler.Checked Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                ' The singular test compares the text, while the zero test uses the numeric value.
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
    ''' Writes one follow-up entry into Documentos_Seg for a document number and document type,
    ''' stamped with the current time, the current date and the current user.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)

        Dim sSql As String
        Dim sCampos As String
        Dim sValues As String

        sCampos = "numID"
        ' The row id comes from objFunciones.ContadorPorMaximo over the numId column.
        Dim numID As Long = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sValues = numID

        sCampos = sCampos & ",Hora"
        ' The time is stored as "HH:mm" text and the date as "dd/MM/yyyy" text.
        sValues = sValues & ",'" & Format(Now(), "HH:mm") & "'"

        sCampos = sCampos & ",fecFechaSeg"
        sValues = sValues & ",'" & Format(Now(), "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strComentariosSeg"
        sValues = sValues & ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        sCampos = sCampos & ",strNumDocumento"
        sValues = sValues & ",'" & Replace(strNumDocNew, "'", "''") & "'"

        sCampos = sCampos & ",strTipoDoc"
        sValues = sValues & ",'" & Replace(sTipo, "'", "''") & "'"

        sCampos = sCampos & ",strUsuario"
        sValues = sValues & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        sSql = "INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValues & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    ''' <summary>
    ''' Prepares the article-entry panel. It does nothing in CONSULTAS mode.
    ''' </summary>
    Private Sub PanelAltaArticulos()

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

        ' A default warehouse of 0 in the user configuration falls back to warehouse 1, the same
        ' rule InicializaValoresForm applies.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' The search range copies the document's start and return dates.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        scBuscarDetalles.Visible = True

    End Sub

#End Region

#Region "Altas Modificaciones y Eliminaciones"

    ''' <summary>
    ''' Starts a new record. The screen is cleared first so that CargarDatosVinculados loads
    ''' addresses, banks and the pending balance for the reset supplier code.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)

        BorrarPantalla()

        TabPaneMedio.SelectedPageIndex = 0
        slueSerie.Text = "A"
        AsignarValoresDefecto()

        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now

        dtInicio.EditValue = Now
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()

        CargarDatosVinculados()

        ' Column editing is switched on for the new record.
        EditarColumnas(True)

        txtDiasValidez.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        cboEstado.Text = "Pendiente"

        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")

        nbModoBarra.Caption = "ALTAS"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        ' When bNoDesplegar is set, the bar buttons are laid out again for ALTAS after the
        ' CANCELAR layout.
        If bNoDesplegar Then
            VisualizacionBotonesBarra("ALTAS")
        End If

        ComprobarPendientes()

        aceDetalles.Visible = True

        ' Must run after the caption is set to ALTAS so the bar turns lime.
        ControlInfoModo()

        ' These group columns are shown again after CargarDatosVinculados hid them, so this order
        ' must be kept.
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True

        ddOpciones.Visible = False

        ' Passing True enables every editable header field.
        BloquearControlesCONSULTA(True)

        TabArticulos.PageVisible = True

        slueNombre.ShowPopup()

    End Sub

    Private Sub CargarSeries(Optional sFiltro As String = "")

        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)

    End Sub

    ''' <summary>
    ''' Sets the Enabled state of all editable header, contract and tax fields to the value passed
    ''' in. Passing True enables them.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)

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
        cboEstado.Enabled = bBloquear
        dtFContratoFirmado.Enabled = bBloquear
        cboEstadoContrato.Enabled = bBloquear
        txtDiasValidez.Enabled = bBloquear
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
        memExtraordiarias.Enabled = bBloquear
        memEspeciales.Enabled = bBloquear
        memAdicionales.Enabled = bBloquear
        memRepreLegal.Enabled = bBloquear
        memGenerales.Enabled = bBloquear

    End Sub

    ''' <summary>
    ''' Passing True hides the search area and disables the document-key fields. Passing False
    ''' re-enables them but leaves slueNombre in its current state.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)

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
    ''' Reloads everything that depends on the supplier code in txtCodigo: addresses, banks,
    ''' details, totals, statistics and notifications.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        'Cargar Domicilios
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        'Cargar Bancos
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")

        MostrarDetalles()
        MostrarTotales()

        TabPaneMedio.SelectedPageIndex = 0

        CalcularPartidasEstadisticas()

        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        ' Adds up the supplier's open pending due amounts so the notice below can be shown or
        ' hidden.
        Dim dt As DataTable = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & txtCodigo.EditValue, False, Nothing)

        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            ' A nonzero total shows the pending notice. If the query returns no rows, the notice
            ' keeps its previous visibility.
            If objFunciones.QuitarNuloN(row("nTotalPendiente")) Then
                nbInfoPendientes.Visible = True
            Else
                nbInfoPendientes.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Loads all lookup editors and fixed combo lists. Items are appended with Add, so each call
    ''' adds another copy of each entry.
    ''' </summary>
    Private Sub InicializaValoresForm()

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)

        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)

        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)

        'Carga las grupo de referencia
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")

        'Carga las Subgrupo referencia
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

        'Cargar Bancos Nuestros
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0L)

        'Carga los tipos de Evento
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        cboEstado.Properties.Items.Add("Confirmado")
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Properties.Items.Add("Finalizado")

        ' Index 0 selects "Confirmado". BorrarPantalla and Altas later set "Pendiente" by text.
        cboEstado.SelectedIndex = 0

        cboEstadoContrato.Properties.Items.Add("Pendiente")
        cboEstadoContrato.Properties.Items.Add("Enviado")
        cboEstadoContrato.Properties.Items.Add("Firmado / Recibido")
        cboEstadoContrato.Properties.Items.Add("Rechazado")
        cboEstadoContrato.Text = ""

        txtAño.EditValue = Year(Now())

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        CargarSeries()
        ' The rental-day count starts at 1.
        txtDiasAlq.EditValue = 1

    End Sub

    ''' <summary>
    ''' Fills only blank values: the VAT regime when it has no text, and the year when it is 0.
    ''' </summary>
    Private Sub AsignarValoresDefecto()

        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now())

    End Sub

#End Region

End Class
