' Manages the on-screen state of the supplier delivery-note form: clearing fields, starting a new
' record, showing toolbar buttons per mode, enabling or disabling edit controls and loading data
' linked to the current supplier. Altas is the entry point for a new record, and AutoAltas wraps
' it for a known supplier after a licence check. Mode strings such as "CANCELAR", "CONSULTAS",
' "EDITAR" and "ALTAS" drive which buttons are visible and how the mode caption is coloured.
' ControlCheckAlquiler reads the series' rental flag, which decides whether start and return dates
' are prefilled and shifted. Lookup close-up handlers copy the chosen row's text into nearby text
' boxes.
Imports Funciones

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When the address lookup closes, builds a one-line summary of the focused row, joining name,
    ''' street, postal code, town and province with three spaces after passing each through
    ''' QuitarNulo; an address id of 0 clears the summary instead.
    ''' </summary>
    Private Sub slueDomiEnvio_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Copies the name of the chosen pickup carrier into the pickup text box; the shipping carrier
    ''' handler below does the same for the shipping box.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub


    Private Sub slueTransportista_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub


    ''' <summary>
    ''' "CANCELAR" hides all nine buttons; the other modes change only some of them and leave the
    ''' rest as they were, so callers reset with "CANCELAR" before applying a mode. An unmatched
    ''' mode string changes nothing.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)
        Select Case sModo
            Case "CANCELAR" 'al principio vienen todos los botones invisible y solo se saca 
                nbCrm.Visible = False
                cmdFacturarDoc.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False
                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False
                nbDevolucionAlq.Visible = False

            Case "CONSULTAS"
                ' The CRM button is shown only when the document is linked to an event, that is an
                ' event id above 0.
                If Me.txtIdEvento.EditValue > 0 Then nbCrm.Visible = True Else nbCrm.Visible = False
                btnActuFechas.Visible = False
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True
                ' The rental-return button is shown only when EAN use is off; otherwise it keeps
                ' its earlier state.
                If objConfiguracion.struConfiGeneral.UtilEan = False Then
                    nbDevolucionAlq.Visible = True
                End If
            ' Editing only adjusts the date-update button, which is tied to the rental checkbox.
            Case "EDITAR"
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
            Case "ALTAS"
                nbCrm.Visible = False
                nbDevolucionAlq.Visible = False
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the rental checkbox from the bolAlquiler column of SeriesPro for the given series via
    ''' Vinculo. In new-record mode, empty start and return dates are filled with the document date.
    ''' The return date is then pushed forward by DiasDuraEvento days: with a document date of the
    ''' 10th and DiasDuraEvento = 3, the return date becomes the 13th. Each call in ALTAS mode adds
    ''' the days again to whatever return date is present.
    ''' </summary>
    Private Sub ControlCheckAlquiler(ByVal sSerie As String)
        chkAlquiler.Checked = False

        chkAlquiler.Checked = objFunciones.Vinculo("SeriesPro", "bolAlquiler", "sIdSerie", sSerie, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        If chkAlquiler.Checked Then
            If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If Not IsDate(Me.dtFechaInicio.EditValue) Then
                    Me.dtFechaInicio.EditValue = Me.dtFecha.EditValue
                End If
                If Not IsDate(Me.dtFechaDevol.EditValue) Then
                    Me.dtFechaDevol.EditValue = Me.dtFecha.EditValue
                End If
            End If
        End If
        ' With DiasDuraEvento of 1 or less, the return date is left equal to the document date.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim DiasDevol As Date = CDate(dtFechaDevol.EditValue)
                        DiasDevol = DiasDevol.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = DiasDevol
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Creates a new document for a given supplier code. It stops if ControlLicencia returns False,
    ''' calls Altas(True) so the ALTAS button set is applied, then loads the supplier by code. It
    ''' picks the warehouse and shows the article search with focus on the reference field. The name
    ''' lookup opens only if no supplier name was filled.
    ''' </summary>
    Public Sub AutoAltas(ByVal sNombre As String, ByVal nCdCodigo As Long)
        Dim bcontrol As Boolean = ControlLicencia()
        If bcontrol = False Then Exit Sub
        Altas(True)
        slueNombre.Text = sNombre
        ' Lets the form process pending messages before the supplier data is loaded.
        System.Windows.Forms.Application.DoEvents()
        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)
        ' A default warehouse of 0 means the user has none configured, so warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If
        scBuscarDetalles.Visible = True
        aceDetalles.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If
    End Sub

    ''' <summary>
    ''' Colours the mode caption: gold for "CONSULTAS", lime for the editing modes and red on white
    ''' for "ELIMINAR"; any other caption keeps its previous colours. When a language is selected,
    ''' RecorrerTileNavPane is run over the button pane.
    ''' </summary>
    Private Sub ControlInfoModo()
        Select Case nbModoBarra.Caption
            Case Is = "CONSULTAS"
                nbModoBarra.Appearance.BackColor = Color.Gold
                nbModoBarra.Appearance.ForeColor = Color.Black
            Case Is = "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR", "ALTAS"
                nbModoBarra.Appearance.BackColor = Color.Lime
                nbModoBarra.Appearance.ForeColor = Color.Black
            Case Is = "ELIMINAR"
                nbModoBarra.Appearance.BackColor = Color.Red
                nbModoBarra.Appearance.ForeColor = Color.White
        End Select
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If
    End Sub

    ''' <summary>
    ''' Splits the text on '#', skips the first piece and turns each remaining piece into an AND
    ''' LIKE condition on article description, doubling single quotes. For example "x#cable#rojo"
    ''' gives conditions for '%cable%' and '%rojo%'. With no '#', nothing is appended. It also sets
    ''' the multi-item search flag.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String

        Dim arrLineas() As String
        Dim nCnt As Integer
        Dim strSqlCriterio As String

        arrLineas = Split(strCriterio, "#")
        For nCnt = LBound(arrLineas) + 1 To UBound(arrLineas)
            strSqlCriterio += " AND Articulos.strDescripcion LIKE '%" & Replace(arrLineas(nCnt), "'", "''") & "%'"
        Next nCnt

        bBuscarMultiItem = True

        Return strSqlCriterio

    End Function

    ''' <summary>
    ''' Resets header, date, address, carrier, weight, total and tax controls to empty or zero and
    ''' clears the VAT summary. The rental checkbox is then re-evaluated, and afterwards the series
    ''' is set to "A" and the year to the current year.
    ''' </summary>
    Private Sub BorrarPantalla()
        ' txtNumeroDoc is a string field holding the document number, not a control;
        ' CalcularPartidasEstadisticas receives it as well.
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
        CtlResumenIva1.Borrar()
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)

    End Sub


    ''' <summary>
    ''' Shows the rental-days label only for rental documents with a non-zero day count, using the
    ''' singular "Día" when the text is exactly "1": 1 gives "1 Día" and 5 gives "5 Días".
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
    ''' Inserts one follow-up row into Documentos_Seg holding the current time and date as text, the
    ''' comment, document number, document type and current user. Column names and values are built
    ''' in parallel, so they must stay in the same order. Text values have single quotes doubled, so
    ''' "l'obra" is written as 'l''obra'.
    ''' </summary>
    Private Sub InsertaConversa(ByVal ComentariosSeg As String, ByVal strNumDocNew As String, ByVal sTipo As String)
        'insertamos en el seg
        Dim colCampos As String
        Dim colValores As String
        Dim nId As Long


        ' The new row id comes from ContadorPorMaximo over numId of the same table.
        nId = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")

        colCampos = "numID"
        colValores = CStr(nId)

        colCampos += ",Hora"
        colValores += ",'" & Format(Now(), "HH:mm") & "'"

        colCampos += ",fecFechaSeg"
        colValores += ",'" & Format(Now(), "dd/MM/yyyy") & "'"

        colCampos += ",strComentariosSeg"
        colValores += ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        colCampos += ",strNumDocumento"
        colValores += ",'" & Replace(strNumDocNew, "'", "''") & "'"

        colCampos += ",strTipoDoc"
        colValores += ",'" & Replace(sTipo, "'", "''") & "'"
        colCampos += ",strUsuario"
        colValores += ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & colCampos & ") VALUES (" & colValores & ")", False, Nothing)


    End Sub


    ''' <summary>
    ''' Does nothing in query mode. Otherwise it picks the user's default warehouse, or 1 when none
    ''' is set, and copies the header start and return dates into the article search range before
    ''' showing the search panel.
    ''' </summary>
    Private Sub PanelAltaArticulos()
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then
            slueAlmacen.EditValue = 1
        Else
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        End If
        dtInicio.EditValue = Me.dtFechaInicio.EditValue
        dtFin.EditValue = Me.dtFechaDevol.EditValue
        Me.scBuscarDetalles.Visible = True
    End Sub

    ''' <summary>
    ''' Order matters here. The screen is cleared first, so the dates set to now afterwards are not
    ''' wiped, and dtFin is copied from the return date only after that date is set. Linked data is
    ''' loaded for the supplier code that BorrarPantalla reset to 0.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)

        BorrarPantalla()
        TabPaneMedio.SelectedPageIndex = 0
        slueSerie.Text = "A"
        AsignarValoresDefecto()
        Me.dtFecha.EditValue = Now()
        Me.dtFechaInicio.EditValue = Now()
        Me.dtFechaDevol.EditValue = Now()
        Me.dtInicio.EditValue = Now()
        Me.dtFin.EditValue = Me.dtFechaDevol.EditValue

        slueNombre.Focus()

        ' CargarDatosVinculados hides the group columns, which is why they are shown again further
        ' down.
        CargarDatosVinculados()
        EditarColumnas(True)
        VisualizacionBotonesBarra("CANCELAR")
        Me.CtlBarraMtoGestion1.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        Me.slueNombre.Enabled = True
        ' Only with bNoDesplegar (AutoAltas passes True) are the conversation, incidence and
        ' attachment buttons shown; otherwise they stay hidden from "CANCELAR".
        If bNoDesplegar Then
            VisualizacionBotonesBarra("ALTAS")
        End If
        ComprobarPendientes()
        aceDetalles.Visible = True
        ControlInfoModo()

        gridDetallesView.Columns("GrupoRef").Visible = True
        gridDetallesView.Columns("SubGrupoRef").Visible = True
        gridDetallesView.Columns("imgGrupoRef").Visible = True
        ddOpciones.Visible = True

        ' True enables the header fields for entry, since the argument goes straight to Enabled.
        BloquearControlesCONSULTA(True)
        Me.TabArticulos.PageVisible = True
        ' The supplier lookup opens regardless of bNoDesplegar.
        slueNombre.ShowPopup()
    End Sub

    ''' <summary>
    ''' Loads the series from SeriesPro into the series lookup, optionally narrowed by sFiltro.
    ''' </summary>
    Private Sub CargarSeries(Optional sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, Me.slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' bBloquear is assigned directly to Enabled, so True enables these fields and False disables
    ''' them.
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
        Me.txtSuDocumento.Enabled = bBloquear
        Me.memNotas.Enabled = bBloquear
        Me.memObservaciones.Enabled = bBloquear
        Me.slueEvento.Enabled = bBloquear
        Me.slueFormaPago.Enabled = bBloquear
        Me.slueTransportista.Enabled = bBloquear
        Me.slueTransportistaRec.Enabled = bBloquear
        Me.txtPorDtoComerial.Enabled = bBloquear
        Me.txtImpDtoComercial.Enabled = bBloquear
        Me.txtPortes.Enabled = bBloquear
        Me.slueTipoIva.Enabled = bBloquear
        Me.chkMonoIva.Enabled = bBloquear
        Me.cboRegiIva.Enabled = bBloquear
        Me.CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        Me.CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        Me.CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        Me.CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear
        Me.slueBancoCobro.Enabled = bBloquear
        Me.memNotasInfo.Enabled = bBloquear
    End Sub

    ''' <summary>
    ''' Here True locks: it hides the search and disables series, name, year and number. False
    ''' re-enables series, year and number and shows the search, but leaves the name control's state
    ''' unchanged.
    ''' </summary>
    Private Sub BloquearDesbloquear(ByVal bBloquear As Boolean)

        If bBloquear Then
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
    ''' txtCodigo is used as the supplier id for the address and bank lookups and for the
    ''' pending-payments query, so it must be set before this is called. Details, totals, statistics
    ''' for txtNumeroDoc, the document button, notifications and the event are refreshed in turn.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        objSlueGrid.CargarDomicilioCli(Me.slueViewDomicilio, Me.slueDomiEnvio, Me.txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
        objSlueGrid.CargarBanco(Me.slueViewIdBanco, Me.slueIdBanco, Me.txtCodigo.EditValue, "Proveedor", "BancosProveedores")

        MostrarDetalles()
        MostrarTotales()
        TabPaneMedio.SelectedPageIndex = 0
        CalcularPartidasEstadisticas(txtNumeroDoc)
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()

        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False

        ' Sums the non-zero pending amounts of the supplier's due payments that are still flagged
        ' as pending.
        Dim tbPendientes As DataTable = objFunciones.LlenarDataTable("SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & Me.txtCodigo.EditValue, False, Nothing)
        If tbPendientes.Rows.Count > 0 Then
            Dim r As DataRow = tbPendientes.Rows(0)
            ' The total is used as a Boolean: any non-zero amount shows the pending notice, and
            ' zero hides it.
            If objFunciones.QuitarNuloN(r.Item("nTotalPendiente")) Then
                nbInfoPendientes.Visible = True
            Else
                nbInfoPendientes.Visible = False
            End If
        End If
        ' Same EAN rule as in query mode: the rental-return button is shown only when EAN use is
        ' off.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            nbDevolucionAlq.Visible = True
        End If
    End Sub

End Class
