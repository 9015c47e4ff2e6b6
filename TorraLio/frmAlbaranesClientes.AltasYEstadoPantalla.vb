' Manages the screen state of the customer document form: clearing fields, preparing a new record,
' enabling or disabling editable controls, filling lookup lists and loading data tied to the
' current customer and document. Altas drives the new-record path. It calls BorrarPantalla,
' applies defaults, stamps the dates with the current time and runs CargarDatosVinculados, and
' only then switches the toolbar and controls into ALTAS mode. InicializaValoresForm fills the
' lookup editors and combos, while CargarDatosVinculados reloads what depends on txtCodigo and
' txtNumeroDoc. InsertaConversa writes a follow-up comment row to Documentos_Seg.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraScheduler
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits XtraForm

    ''' <summary>
    ''' Resets the data, carrier, banking and totals fields to empty, zero, unchecked or Nothing,
    ''' clears the VAT summary control and returns the footer frame to its first page.
    ''' </summary>
    Private Sub BorrarPantalla()
        'Pestaña Datos
        txtNumeroDoc = ""

        memObservaciones.Text = ""
        ' Lookup editors are reset to 0 rather than Nothing, while date editors take Nothing.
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
        dtFechaAux.EditValue = Nothing
        slueNombre.Text = ""
        memNotas.Text = ""
        memNotasInfo.Text = ""
        chkGastosGenerales.Checked = False

        chkAsistenciaTecnica.Checked = False
        chkEnviado.Checked = False
        chkImpreso.Checked = False

        txtNumero.EditValue = 0

        txtInfoDomicilio.Text = ""
        slueDomiEnvio.EditValue = 0
        slueFormaPago.EditValue = 0

        slueRepresentante.EditValue = 0
        slueIdBanco.EditValue = 0
        slueBancoCobro.Text = ""
        txtCif.Text = ""
        txtCodigo.EditValue = 0

        txtNumeroAux.Text = ""
        txtEnvio.Text = ""
        slueTransportista.EditValue = 0

        txtRecogida.Text = ""
        slueTransportistaRec.EditValue = 0

        cboGrupoDoc.Text = ""
        txtSuDocumento.Text = ""
        txtRealizadoPor.Text = ""
        txtHora.Text = ""
        sluePreparadoPor.Text = ""

        txtHoraPrep.Text = ""
        txtSolicitadoPor.Text = ""
        txtIdEvento.EditValue = 0

        seTarifa.EditValue = 0


        txtInfoBanco.Text = ""
        txtPeso.EditValue = 0
        txtBultos.EditValue = 0
        txtTotVatios.EditValue = 0

        txtImpoMATesp.EditValue = 0
        txtImpoPEResp.EditValue = 0
        txtImpoTRANSesp.EditValue = 0
        txtBIesp.EditValue = 0
        txtIVAesp.EditValue = 0
        txtREesp.EditValue = 0
        txtImpTotalesp.EditValue = 0
        chkUtilPREesp.Checked = False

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
        txtComiRepre.EditValue = 0

        chkDtoPorImp.Checked = False
        ' ControlCheckAlquiler receives the series taken from the first character of txtNumeroDoc,
        ' before the series is forced to A.
        slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc, 1)
        ControlCheckAlquiler(slueSerie.EditValue)

        slueSerie.EditValue = "A"

        txtAño.EditValue = Year(Now)
        NavigationFramePie.SelectedPageIndex = 0

    End Sub

    ''' <summary>
    ''' Shows the rental-days label only when rental is checked and the day count is not zero. The
    ''' singular is chosen by comparing the displayed text with "1", so 1 gives "1 Día" and 3 gives
    ''' "3 Días".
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
    ''' Builds the column and value lists in step, so each value sits in the same position as its
    ''' column, then runs one INSERT into Documentos_Seg.
    ''' </summary>
    Private Sub InsertaConversa(ByVal ComentariosSeg As String, ByVal strNumDocNew As String, ByVal sTipo As String)
        Dim sColumnas As String
        Dim sValores As String
        sColumnas = "numID"
        ' The row id comes from objFunciones.ContadorPorMaximo on numId of the same table and is
        ' written as an unquoted number.
        Dim id_Max As Long = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sValores = id_Max

        sColumnas = sColumnas & ",Hora"
        ' Time and date are written as quoted text in HH:mm and dd/MM/yyyy form.
        sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"

        sColumnas = sColumnas & ",fecFechaSeg"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sColumnas = sColumnas & ",strComentariosSeg"
        ' Single quotes are doubled so text stays inside its SQL literal, e.g. It's becomes
        ' 'It''s'. The document number, type and user get the same treatment.
        sValores = sValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        sColumnas = sColumnas & ",strNumDocumento"
        sValores = sValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"

        sColumnas = sColumnas & ",strTipoDoc"
        sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"

        sColumnas = sColumnas & ",strUsuario"
        sValores = sValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & sColumnas & ") VALUES (" & sValores & ")", False, Nothing)

    End Sub

    ''' <summary>
    ''' Prepares the article search panel for adding lines and does nothing while the toolbar is in
    ''' CONSULTAS mode.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' A user default warehouse of 0 falls back to warehouse 1; any other value is used as is.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        ' The search date range copies the document's start and return dates.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue

        scBuscarDetalles.Visible = True
    End Sub

    ''' <summary>
    ''' Prepares the form for a new document. With bNoDesplegar True, the customer list stays closed
    ''' and the toolbar buttons become the ALTAS set, replacing the CANCELAR set applied earlier.
    ''' With False, the customer popup opens at the end.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)
        BorrarPantalla()
        TabPaneMedio.SelectedPageIndex = 0

        Me.slueSerie.Text = "A"

        AsignarValoresDefecto()
        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now
        dtInicio.EditValue = Now
        dtFin.EditValue = dtFechaDevol.EditValue

        Me.slueNombre.Focus()

        ' Runs with the customer code already cleared to 0 by BorrarPantalla, so the
        ' customer-bound lookups load for code 0.
        CargarDatosVinculados()
        EditarColumnas(True)
        VisualizacionBotonesBarra("CANCELAR")

        CtlBarraMtoGestion1.ControlModo("ALTAS")
        Me.nbModoBarra.Caption = "ALTAS"
        Me.cmdRegAnterior.Visible = False
        Me.cmdRegSiguiente.Visible = False
        ' CargarDatosVinculados shows picVerFirma when signatures are used, so it is hidden again
        ' here; this has to stay after that call.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            Me.picVerFirma.Visible = False
        End If

        slueNombre.Enabled = True

        If bNoDesplegar = True Then
            VisualizacionBotonesBarra("ALTAS")
        End If
        ComprobarPendientes()
        aceDetalles.Visible = True
        ControlInfoModo()
        ' CargarDatosVinculados hides the reference group columns. They are shown again here for
        ' entering lines, so this order matters.
        gridDetallesView.Columns.Item("GrupoRef").Visible = True
        gridDetallesView.Columns.Item("SubGrupoRef").Visible = True
        gridDetallesView.Columns.Item("imgGrupoRef").Visible = True
        ddOpciones.Visible = True
        ' True enables the editable controls, because BloquearControlesCONSULTA copies its
        ' argument straight into Enabled.
        BloquearControlesCONSULTA(True)
        TabArticulos.PageVisible = True
        If bNoDesplegar = False Then slueNombre.ShowPopup()

    End Sub

    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' Sets Enabled on each editable header, carrier, totals and VAT summary field to bBloquear, so
    ''' True unlocks them for editing and False locks them.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(ByVal bBloquear As Boolean)

        Me.slueNombre.Enabled = bBloquear
        Me.dtFecha.Enabled = bBloquear
        Me.dtFechaDevol.Enabled = bBloquear
        Me.dtFechaInicio.Enabled = bBloquear
        Me.dtFechaMontaje.Enabled = bBloquear
        Me.dtFechaDesmontaje.Enabled = bBloquear
        Me.deFRecogida.Enabled = bBloquear
        Me.deFDevolucion.Enabled = bBloquear
        Me.txtEnvio.Enabled = bBloquear
        Me.txtRecogida.Enabled = bBloquear
        Me.slueDomiEnvio.Enabled = bBloquear
        Me.slueIdBanco.Enabled = bBloquear
        Me.chkAsistenciaTecnica.Enabled = bBloquear
        Me.txtSolicitadoPor.Enabled = bBloquear
        Me.cboGrupoDoc.Enabled = bBloquear
        Me.txtSuDocumento.Enabled = bBloquear
        Me.sluePreparadoPor.Enabled = bBloquear
        Me.memNotas.Enabled = bBloquear
        Me.memObservaciones.Enabled = bBloquear
        Me.slueEvento.Enabled = bBloquear
        Me.slueFormaPago.Enabled = bBloquear
        Me.slueTransportista.Enabled = bBloquear
        Me.slueTransportistaRec.Enabled = bBloquear
        Me.slueRepresentante.Enabled = bBloquear
        Me.txtComiRepre.Enabled = bBloquear
        Me.txtPorDtoComerial.Enabled = bBloquear
        Me.txtImpDtoComercial.Enabled = bBloquear
        Me.txtPortes.Enabled = bBloquear
        Me.slueTipoIva.Enabled = bBloquear
        Me.chkMonoIva.Enabled = bBloquear
        Me.cboRegiIva.Enabled = bBloquear
        Me.txtNumeroAux.Enabled = bBloquear
        Me.CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        Me.CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        Me.CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        Me.CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        Me.dtFechaAux.Enabled = bBloquear
        Me.txtImpoMATesp.Enabled = bBloquear
        Me.txtImpoPEResp.Enabled = bBloquear
        Me.txtImpoTRANSesp.Enabled = bBloquear
        Me.chkUtilPREesp.Enabled = bBloquear
        Me.slueBancoCobro.Enabled = bBloquear
        Me.memNotasInfo.Enabled = bBloquear
        Me.chkGastosGenerales.Enabled = bBloquear
        Me.chkDtoPorImp.Enabled = bBloquear


    End Sub
    ''' <summary>
    ''' True disables the key fields (series, customer, year, number) and hides the search control.
    ''' False re-enables series, year and number and shows search, but leaves the customer
    ''' selector's state unchanged.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)

        If bBloquear = True Then
            Me.aceBuscar.Visible = False
            Me.slueSerie.Enabled = False
            Me.slueNombre.Enabled = False
            Me.txtAño.Enabled = False
            Me.txtNumero.Enabled = False

        Else
            Me.aceBuscar.Visible = True
            Me.slueSerie.Enabled = True
            Me.txtAño.Enabled = True
            Me.txtNumero.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fills the document group combo with group names in alphabetical order. Existing items are
    ''' not cleared, so each call appends the full list again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sSql As String
        Dim dw As Object

        sSql = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        With objFunciones.LlenarDataTable(sSql, False, Nothing)
            If .Rows.Count > 0 Then
                For Each dw In .Rows
                    Me.cboGrupoDoc.Properties.Items.Add(dw("strNombre"))
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Reloads what is tied to the current customer code and document number: address and bank
    ''' lookups, detail lines, totals, statistics, buttons, notifications, event and the stored
    ''' signature.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        ' Both lookups show only rows for the customer in txtCodigo at the moment of the call.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        MostrarDetalles()
        MostrarTotales()
        Me.TabPaneMedio.SelectedPageIndex = 0

        'Calculamos partidas estadisticas
        CalcularPartidasEstadisticas(txtNumeroDoc)

        ComprobarBotonDoc()
        NotificacionesBarra()

        Call CapturarEvento()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            Me.picVerFirma.Visible = True
            ' The signature image is read from AlbClientes.picFirma on the row whose strNumAlbaran
            ' equals txtNumeroDoc.
            picVerFirma.Image = objFunciones.Vinculo("AlbClientes", "picFirma", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Imagen, "", False, Nothing)
        End If

        gridDetallesView.Columns.Item("GrupoRef").Visible = False
        gridDetallesView.Columns.Item("SubGrupoRef").Visible = False
        gridDetallesView.Columns.Item("imgGrupoRef").Visible = False

        ' An aggregate without GROUP BY returns one row even when no vouchers match. Its NULL sum
        ' passes through QuitarNuloN before the test, and any nonzero total counts as True in the
        ' If.
        With objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & CLng(txtCodigo.EditValue), False, Nothing)
            If .Rows.Count > 0 Then
                With .Rows(0)
                    If objFunciones.QuitarNuloN(.Item("nTotalPendiente")) Then
                        ' When a balance exists but the user may not see prices, the
                        ' notification's visibility is left as it was rather than hidden.
                        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then Me.nbInfoPendientes.Visible = True
                    Else
                        Me.nbInfoPendientes.Visible = False
                    End If
                End With
            End If
        End With

    End Sub

    ''' <summary>
    ''' Fills the lookup editors and fixed combos for the form. Both carrier lookups use the same
    ''' loader with separate views, and the IVA regime list is fixed to General, Recargo and Exento.
    ''' </summary>
    Private Sub InicializaValoresForm()
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0L)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        Me.cboRegiIva.Properties.Items.Add("General")
        Me.cboRegiIva.Properties.Items.Add("Recargo")
        Me.cboRegiIva.Properties.Items.Add("Exento")

        txtAño.EditValue = Year(Now)

        ' Same warehouse fallback as PanelAltaArticulos: 0 becomes warehouse 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        CargarSeries("")
        CargarGrupos()

        ' Rental days start at 1, which InfoDias shows with the singular label.
        txtDiasAlq.EditValue = 1
    End Sub
    ''' <summary>
    ''' Fills only values still blank after BorrarPantalla: an empty regime becomes General and a
    ''' year of 0 becomes the current year. Values already set are kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()

        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If txtAño.EditValue = 0 Then txtAño.EditValue = Year(Now)
    End Sub

End Class
