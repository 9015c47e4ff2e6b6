' Holds the routines of the events quote control that prepare the form for a new record, fill its
' lookup lists, switch field editability and write follow-up notes and quote versions to the
' database. InicializaValoresForm fills the lookups and combo lists. Altas clears the screen,
' applies defaults and dates, and runs CargarDatosVinculados to load client-linked data, totals
' and pending amounts. It then puts the toolbar in ALTAS mode and enables the fields through
' BloquearControlesCONSULTA. The routines share state only through the form's controls, chiefly
' txtCodigo (client code) and txtNumeroDoc (document number), and through objFunciones and
' objConfiguracion.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraLayout
Imports DevExpress.Utils.Drawing
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.ComponentModel.Design
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.Charts.Model
Imports DevExpress.XtraTreeList.Nodes.Operations
Imports DevExpress.XtraRichEdit.Fields.Expression
Imports Funciones
Imports DevExpress.XtraBars.Docking2010

Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shows the rental-days label only when rental is ticked and the day count is non-zero; for
    ''' example "1" gives "1 Día" and "3" gives "3 Días". The singular test compares the raw text
    ''' with "1".
    ''' </summary>
    Private Sub InfoDias()
        If chkAlquiler.Checked Then
            lblAlquiler.Visible = True
            If objFunciones.QuitarNuloN(txtDiasAlq.EditValue) <> 0 Then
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
    ''' Inserts one follow-up row into Documentos_Seg for the given document and type, stamped with
    ''' the current time, date and user.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim sValores As String
        Dim sCampos As String
        Dim nCodigo As Long

        sCampos = "numID"
        ' The new numID comes from objFunciones.ContadorPorMaximo over Documentos_Seg.numId and is
        ' written into the SQL unquoted.
        nCodigo = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sValores = nCodigo

        sCampos += ",Hora"
        ' Time and date are stored as formatted text ("HH:mm" and "dd/MM/yyyy"), not as date
        ' parameters.
        sValores += ",'" & Format(Now, "HH:mm") & "'"
        sCampos += ",fecFechaSeg"
        sValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos += ",strComentariosSeg"
        ' Each text value has its single quotes doubled so it stays inside its SQL string literal.
        sValores += ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        sCampos += ",strNumDocumento"
        sValores += ",'" & Replace(strNumDocNew, "'", "''") & "'"
        sCampos += ",strTipoDoc"
        sValores += ",'" & Replace(sTipo, "'", "''") & "'"
        sCampos += ",strUsuario"
        sValores += ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        ' A failed insert ends the routine silently, with no message or retry.
        If objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValores & ")", False, Nothing) = False Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Prepares the article search panel. It does nothing in CONSULTAS mode, so a read-only view
    ''' never shows it.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        ' A user default warehouse of 0 means none is set, so warehouse 1 is used instead.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        ' The panel's date range starts as a copy of the document's start and return dates.
        dtInicio.EditValue = dtFechaInicio.EditValue
        dtFin.EditValue = dtFechaDevol.EditValue
        scBuscarDetalles.Visible = True

    End Sub

    ''' <summary>
    ''' Starts a new record. Passing bNoDesplegar = True shows the ALTAS toolbar buttons and skips
    ''' opening the client dropdown at the end.
    ''' </summary>
    Public Sub Altas(Optional bNoDesplegar As Boolean = False)
        'Borramos el contenido de las cajas de edición del formulario
        BorrarPantalla()
        TabPaneMedio.SelectedPageIndex = 0
        slueSerie.Text = "A"

        ' Defaults are applied right after BorrarPantalla, so any year or VAT regime the clear
        ' left empty is filled before the dates and linked data are set.
        AsignarValoresDefecto()

        'damos valor a los campos fecha, tipo de documento
        dtFecha.EditValue = Now
        dtFechaInicio.EditValue = Now
        dtFechaDevol.EditValue = Now
        dtInicio.EditValue = Now
        ' dtFin copies dtFechaDevol only after that has been set to Now, so both end up with the
        ' same timestamp.
        dtFin.EditValue = dtFechaDevol.EditValue

        slueNombre.Focus()

        'Cargamos los datos vinculados cliente
        CargarDatosVinculados()

        EditarColumnas(True)
        txtDiasValidez.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu

        'Damos valor al EstadoDoc
        cboEstado.Text = "Pendiente"
        VisualizacionBotonesBarra("CANCELAR")
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then picVerFirma.Visible = False

        cmdCrearFacDePresu.Visible = False
        slueSerieFac.Visible = False

        'Activamos el cliente
        slueNombre.Enabled = True

        If bNoDesplegar = True Then VisualizacionBotonesBarra("ALTAS")

        ComprobarPendientes()
        aceDetalles.Visible = True

        ControlInfoModo()

        ' These group columns must be shown again here, because CargarDatosVinculados just hid
        ' them.
        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        ddOpciones.Visible = False

        ' True enables every header field here; the name suggests the opposite, but the code
        ' enables on True.
        BloquearControlesCONSULTA(True)
        cmdBaseImpDto.Visible = True

        TabArticulos.PageVisible = True

        If bNoDesplegar = False Then slueNombre.ShowPopup()

    End Sub

    Private Sub CargarSeries(Optional sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, sFiltro)
        objSlueGrid.CargarSeries("SeriesCli", slueSerieFacView, slueSerieFac, sFiltro)
    End Sub

    ''' <summary>
    ''' Sets the next version number for the current quote, then copies its lines into
    ''' ConPreClientes_Versiones under that number. For example, a stored maximum of 3 gives version
    ''' 4, and no earlier version (NULL or 0) gives 1.
    ''' </summary>
    Private Sub AnotarVersion()
        Dim DTNuevo1 As DataTable
        Dim DRNuevo1 As DataRow
        DTNuevo1 = objFunciones.LlenarDataTable("SELECT MAX(numVersion) AS nUlt FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)

        ' MAX always returns one row, so this branch always runs; a null maximum falls to version
        ' 1.
        If DTNuevo1.Rows.Count > 0 Then
            DRNuevo1 = DTNuevo1.Rows(0)
            If objFunciones.QuitarNuloN(DRNuevo1("nUlt")) > 0 Then
                txtVersion.EditValue = DRNuevo1("nUlt") + 1
            Else
                txtVersion.EditValue = 1
            End If
        End If

        ' This must come after txtVersion is set, because the copy is tagged with that value.
        Call modCrearDocumentoAuto.CopiarLineaPresupuesto(txtNumeroDoc, "ConPreClientes", "ConPreClientes_Versiones", txtVersion.EditValue)
    End Sub

    ''' <summary>
    ''' Sets the Enabled state of every editable header, tax, delivery and notes field to bBloquear.
    ''' True makes them editable, and False locks them for viewing.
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
        chkCalculoAvanzado.Enabled = bBloquear
        chkAsistenciaTecnica.Enabled = bBloquear
        txtSolicitadoPor.Enabled = bBloquear
        cboGrupoDoc.Enabled = bBloquear
        cboEstado.Enabled = bBloquear
        dtFConfirmado.Enabled = bBloquear
        dtFContratoFirmado.Enabled = bBloquear
        cboEstadoContrato.Enabled = bBloquear
        txtDiasValidez.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        sluePreparadoPor.Enabled = bBloquear

        ' memNotas stays enabled and only switches to read-only, which keeps its text scrollable
        ' and selectable when locked.
        If bBloquear = True Then
            memNotas.Properties.ReadOnly = False
        Else
            memNotas.Properties.ReadOnly = True
        End If

        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        slueRepresentante.Enabled = bBloquear
        txtBenefMB.Enabled = bBloquear
        txtComiRepre.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        txtNumeroAux.Enabled = bBloquear
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear
        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear
        chkGastosGenerales.Enabled = bBloquear
        memExtraordiarias.Enabled = bBloquear
        memEspeciales.Enabled = bBloquear
        memAdicionales.Enabled = bBloquear
        memGenerales.Enabled = bBloquear
        memRepreLegal.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear
        chkEnviamos.Enabled = bBloquear
        chkRecoge.Enabled = bBloquear
        chkMatVenta.Enabled = bBloquear
        txtFianza.Enabled = bBloquear
    End Sub

    ''' <summary>
    ''' Locks or unlocks the document key fields (series, year, number, client) and shows or hides
    ''' the search button.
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
            ' The bNoDesbloquear field can keep series, year and number locked when unlocking. The
            ' client field is never re-enabled here; Altas enables it directly.
            If bNoDesbloquear = False Then
                slueSerie.Enabled = True
                txtAño.Enabled = True
                txtNumero.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends every group name to cboGrupoDoc in alphabetical order. The list is not cleared
    ''' first, so each call adds the names again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim sCad As String
        sCad = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Using DTGrupos = objFunciones.LlenarDataTable(sCad, False, Nothing)
            If DTGrupos.Rows.Count > 0 Then
                For Each DRGrupo In DTGrupos.Rows
                    cboGrupoDoc.Properties.Items.Add(DRGrupo("strNombre"))
                Next
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Reloads everything that depends on the current client and document: address and bank
    ''' lookups, detail lines, totals, statistics, notifications, the linked event, the signature
    ''' image and related invoices.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBanco(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

        MostrarDetalles()
        MostrarTotales()
        TabPaneMedio.SelectedPageIndex = 0
        Call CalcularPartidasEstadisticas()
        ComprobarBotonDoc()
        NotificacionesBarra()
        Call CapturarEvento()

        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = True
            'Mostrar firma sobre pantalla , si existe.
            picVerFirma.Image = objFunciones.Vinculo("PreClientes", "picFirma", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Imagen, "", False, Nothing)
        End If

        ' The group columns are hidden here for viewing an existing record; Altas shows them again
        ' afterwards.
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        '------------Pendiente--------------------------------------------
        Dim DTNuevo1 As DataTable
        Dim DRNuevo1 As DataRow

        ' Sums the client's open due amounts, meaning rows flagged pending with a non-zero
        ' remaining amount. The client code is concatenated straight into the SQL.
        DTNuevo1 = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosClientes WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdCliente=" & txtCodigo.EditValue, False, Nothing)
        If DTNuevo1.Rows.Count > 0 Then
            DRNuevo1 = DTNuevo1.Rows(0)
            ' The numeric sum is used as a condition, so any non-zero total counts as true. The
            ' indicator appears only if the user may see prices; otherwise its visibility is left
            ' as it was.
            If objFunciones.QuitarNuloN(DRNuevo1("nTotalPendiente")) Then
                If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then nbInfoPendientes.Visible = True

            Else
                nbInfoPendientes.Visible = False
            End If
        End If
        ' Copies the chosen client into a second client selector so the two stay in step.
        slueNombre1.EditValue = slueNombre.EditValue
        Call CargarRelacionFacturas()
    End Sub

    ''' <summary>
    ''' Fills all lookups and fixed combo lists and sets the starting year and warehouse. It is
    ''' meant to run once, because the combo items are appended without clearing.
    ''' </summary>
    Private Sub InicializaValoresForm()

        'Aquí, valores para cada EstadoDoc
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        objSlueGrid.CargarTransportistas(slueViewTransportistaRec, slueTransportistaRec)
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
        objSlueGrid.CargarCoeficientes(slueCoeficientesView, slueCoeficientes)
        'Consultamos clientes/proveedores
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
        objSlueGrid.CargarNuestrosBanco(slueBancoCobroView, slueBancoCobro, 0)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(sluePreparadoPorView, sluePreparadoPor, "", True)

        cboRegiIva.Properties.Items.Add("General")
        cboRegiIva.Properties.Items.Add("Recargo")
        cboRegiIva.Properties.Items.Add("Exento")

        nbCrearVariosPed.Visible = True
        ' The invoice-creation button and invoice series selector appear only while the quote has
        ' no linked invoice number; otherwise that number is shown.
        If txtNumFactuPresu.Text <> "" Then
            txtNumFactuPresu.Visible = True
            cmdCrearFacDePresu.Visible = False
            slueSerieFac.Visible = False

        Else
            txtNumFactuPresu.Visible = False
            cmdCrearFacDePresu.Visible = True
            slueSerieFac.Visible = True
        End If

        cboEstado.Properties.Items.Add("Confirmado")
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Properties.Items.Add("Finalizado")
        ' Selects the first state, which is "Confirmado" when the list started empty. Altas later
        ' overrides it with "Pendiente".
        cboEstado.SelectedIndex = 0
        cboEstadoContrato.Properties.Items.Add("Pendiente")
        cboEstadoContrato.Properties.Items.Add("Enviado")
        cboEstadoContrato.Properties.Items.Add("Firmado / Recibido")
        cboEstadoContrato.Properties.Items.Add("Rechazado")
        cboEstadoContrato.Text = ""

        txtAño.EditValue = Year(Now)

        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If

        'Nueva consulta de series
        CargarSeries()

        'Cargamos grupos
        Call CargarGrupos()
        txtBi1.EditValue = 0

    End Sub

    ''' <summary>
    ''' Fills only the missing defaults. An empty VAT regime becomes "General", and a year of 0,
    ''' including an unset value that CInt turns into 0, becomes the current year.
    ''' </summary>
    Private Sub AsignarValoresDefecto()
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)
    End Sub

End Class
