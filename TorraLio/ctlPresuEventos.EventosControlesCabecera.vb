' Handles events for the header of a quote control: the lookup popups, the date fields, the series
' choice and the mode bar. Lookup popups share objFunciones.sluePopupIntro on opening. When they
' close, they copy details of the focused row into companion text boxes or reload client data.
' Choosing a series runs ControlCheckAlquiler, which reads the rental flag for that series and, in
' ALTAS mode, fills default start and return dates. Many handlers branch on
' CtlBarraMtoGestion1.ModoBarra and read settings from objConfiguracion. BorrarPantalla resets
' every header field and recomputes the rental flag before it sets series "A".
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Eventos Controles"
    ''' <summary>
    ''' Enter in the days field submits the line only once a reference has been typed. Focus moves
    ''' to OK first, then the OK click handler runs with the key event arguments. With an empty
    ''' reference nothing happens.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()

            btnOK_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The box's visibility follows its checked state. Once it is unchecked it hides itself, so
    ''' only code that sets Checked back to True can show it again.
    ''' </summary>
    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged
        If chkLote.Checked Then
            chkLote.Visible = True
        Else
            chkLote.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs whatever the close mode was. It asks CtlDisponibilidad1 for availability of the current
    ''' reference, using the start and end dates, the quantity and the warehouse code of the focused
    ''' row, then moves focus to the quantity field.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))

        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Fires on every text change, so each keystroke in the return date re-runs
    ''' ControlFechas(False).
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' Same date check as the return date: each change to the start date text re-runs
    ''' ControlFechas(False).
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient lookup is shown only while coefficients are to be applied.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' On a normal close, the event's stored colour is read from Eventos by code through Vinculo.
    ''' Color.FromArgb(Integer) reads it as packed 32-bit ARGB, so the top byte is the alpha. Any
    ''' other close mode resets the event to 0 and makes the swatch transparent.
    ''' </summary>
    Private Sub slueEvento_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEvento.Closed

        If e.CloseMode = PopupCloseMode.Normal Then
            Dim nColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        Else
            slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' QueryCloseUp is raised before the popup closes, so the rental flag and default dates are
    ''' recomputed from the focused series row.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' Several lookups share this one popup helper so they all behave the same when opened.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Reacts only in ALTAS, DUPLICAR or CAMBIO CODIGO modes. With no focused client the popup
    ''' reopens. Otherwise client data is loaded with a WHERE clause built from the code. The first
    ''' client chosen is kept in nCodClienteCRM, and picking a different one sets bPresuOtroCliCRM.
    ''' Example: with nCodClienteCRM = 0, choosing 57 stores 57 and leaves the flag False; choosing
    ''' 60 afterwards sets it True.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed

        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then

            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then
                slueNombre.ShowPopup()
            Else
                MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
                If nCodClienteCRM = 0 Then nCodClienteCRM = slueViewNombre.GetFocusedRowCellValue("numCdCliente")
                If nCodClienteCRM <> slueViewNombre.GetFocusedRowCellValue("numCdCliente") Then
                    bPresuOtroCliCRM = True
                Else
                    bPresuOtroCliCRM = False
                End If

                ' The articles tab is revealed only for a new quote, not when duplicating or
                ' changing the code.
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                    TabArticulos.PageVisible = True
                End If
            End If
        End If
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' On a normal close the info box shows the bank name and IBAN joined by a space, with nulls
    ''' turned into text by QuitarNulo. Any other close mode clears the box.
    ''' </summary>
    Private Sub slueIdBanco_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A nonzero address id fills the info box with name, address, postcode, town and province
        ' separated by three spaces. A zero id clears it.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Copies the carrier name into the pickup field as the popup is about to close.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Copies the carrier name into the delivery field as the popup is about to close.
    ''' </summary>
    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Sets which bar buttons are visible for a mode. Any mode not listed leaves visibility as it
    ''' was.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(sModo As String)
        Select Case sModo
            Case "CANCELAR"
                cmdCrearFacDePresu.Visible = False
                slueSerieFac.Visible = False
                cmdFacturarDoc.Visible = False
                nbCrearVariosPed.Visible = False
                nbFirma.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False

                ' A visible cancel-reorder button means line reordering is in progress, so it is
                ' cancelled before the buttons are hidden.
                If cmdCancelOrganizarLin.Visible Then
                    CancelarOrganizarLineas()
                End If

                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False

            Case "CONSULTAS"
                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible Then
                    CancelarOrganizarLineas()
                End If

                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True

            ' In edit and new modes, the date-update button is shown only for rental quotes.
            Case "EDITAR"
                'Solo si el presu esta de alquiler
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If

            Case "ALTAS"
                'Solo si el presu esta de alquiler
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
    ''' Sets the rental checkbox from the series' bolAlquiler value in SeriesCli. In ALTAS mode it
    ''' then fills empty start and return dates from the document date, so the extension step below
    ''' has a return date to move.
    ''' </summary>
    Private Sub ControlCheckAlquiler(sSerie As String)
        Dim sTabla As String
        ' Cleared first so the checkbox starts from False before the lookup result is assigned.
        chkAlquiler.Checked = False
        sTabla = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(sTabla, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If chkAlquiler.Checked Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If Not IsDate(dtFechaInicio.EditValue) Then
                    dtFechaInicio.EditValue = dtFecha.EditValue
                End If
                If Not IsDate(dtFechaDevol.EditValue) Then
                    dtFechaDevol.EditValue = dtFecha.EditValue
                End If
            End If
        End If
        ' When the configured event length is over one day, a rental in ALTAS moves the return
        ' date forward by that many days. For example, a return on the 1st with DiasDuraEvento = 3
        ' becomes the 4th. The days are added only while the return date is still the document
        ' date, so later series close-ups do not move it again.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked Then
                ' Compares only the date parts, so a time of day on either value does not stop the
                ' match.
                If IsDate(dtFechaDevol.EditValue) AndAlso IsDate(dtFecha.EditValue) AndAlso CDate(dtFechaDevol.EditValue).Date = CDate(dtFecha.EditValue).Date Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then

                        Dim dFechaDevol As Date = dtFechaDevol.EditValue
                        dFechaDevol = dFechaDevol.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dFechaDevol
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a new quote for a given client from outside this control. If the licence check fails,
    ''' nothing changes. Otherwise it calls Altas(True), fills the name and loads the client by
    ''' code. The warehouse comes from the user's default, or 1 when that is 0. It then shows the
    ''' detail panels and article entry and focuses the reference field.
    ''' </summary>
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        Dim bEstadoLicencia As Boolean = ControlLicencia()
        If Not bEstadoLicencia Then Exit Sub

        Call Altas(True)
        slueNombre.Text = sNombre
        ' Lets pending UI messages run after the name is set and before the client data is loaded.
        Application.DoEvents()

        MostrarDatosCliente(" WHERE numCdCliente =" & nCdCodigo)

        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True
        NavigationFramePie.Visible = True
        aceDetalles.Visible = True
        PanelAltaArticulos()
        txtReferencia.Focus()

        ' If no name stuck, the client popup opens so the user can pick one.
        If slueNombre.Text = "" Then slueNombre.ShowPopup()
    End Sub

    ''' <summary>
    ''' Colours the mode label from its caption: gold on black for queries, lime for the editing
    ''' modes, white on red for deletion. Captions not listed keep their colours. When a language is
    ''' selected, the tile pane is walked by RecorrerTileNavPane.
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
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If
    End Sub

    ''' <summary>
    ''' Builds extra WHERE conditions from text split on "#", starting after the first piece. For
    ''' "x#mesa#blanca" it returns " AND Articulos.strDescripcion LIKE '%mesa%' AND
    ''' Articulos.strDescripcion LIKE '%blanca%'". Single quotes are doubled for SQL. With no "#"
    ''' the loop body never runs.
    ''' </summary>
    Private Function BuscarPorDescri(strCriterio As String) As String
        Dim i As Integer
        Dim strClave() As String
        Dim strWhereClave As String

        strClave = Split(strCriterio, "#")
        For i = LBound(strClave) + 1 To UBound(strClave)
            strWhereClave = strWhereClave & " AND Articulos.strDescripcion LIKE '%" & Replace(strClave(i), "'", "''") & "%'"
        Next
        bBuscarMultiItem = True
        Return strWhereClave
    End Function

    ''' <summary>
    ''' Special-price totals: the base is material plus staff plus transport, VAT is 21% of it, and
    ''' equivalence surcharge is 5.2% only under the "Recargo" regime. Example: base 100 with
    ''' Recargo gives VAT 21, surcharge 5.2 and a total of 126.2. A zero base sets VAT, surcharge
    ''' and total to 0.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
            Else
                txtREesp.EditValue = 0
            End If
            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Resets every header field to blank or its default for a new or cancelled quote. Version
    ''' becomes 1, validity days come from configuration, status is "Pendiente" and the year is the
    ''' current one.
    ''' </summary>
    Private Sub BorrarPantalla()
        txtNumeroDoc = ""
        memObservaciones.Text = ""
        slueEvento.EditValue = 0
        lblColorTipoEvento.BackColor = Color.Transparent
        chkEnviamos.Checked = False
        chkRecoge.Checked = False
        chkMatVenta.Checked = False
        dtFecha.EditValue = Nothing
        dtFechaInicio.EditValue = Nothing
        dtFechaDevol.EditValue = Nothing
        deFRecogida.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        deFDevolucion.EditValue = Nothing
        dtFechaMontaje.EditValue = Nothing
        dtFechaDesmontaje.EditValue = Nothing
        dtFechaAux.EditValue = Nothing
        dtFContratoFirmado.EditValue = Nothing
        dtFConfirmado.EditValue = Nothing
        slueNombre.Text = ""
        txtVersion.EditValue = 1
        txtDiasValidez.EditValue = objConfiguracion.struConfiGeneral.DiasValidezPresu
        cboEstado.Text = "Pendiente"
        memNotas.Text = ""
        memNotasInfo.Text = ""
        chkGastosGenerales.Checked = False
        chkCalculoAvanzado.Checked = False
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
        txtBenefMB.EditValue = 0
        txtCif.Text = ""
        txtCodigo.EditValue = 0
        txtNumeroAux.Text = ""
        txtEnvio.Text = ""
        slueTransportista.EditValue = 0
        txtRecogida.Text = ""
        slueTransportistaRec.EditValue = 0
        cboGrupoDoc.Text = ""
        txtSuDocumento.Text = ""
        txtNumFactuPresu.Text = "" : txtRealizadoPor.Text = ""
        txtHora.Text = ""
        sluePreparadoPor.Text = "" : txtHoraPrep.Text = ""
        txtSolicitadoPor.Text = "" : txtIdEvento.EditValue = 0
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
        memRepreLegal.Text = ""
        memGenerales.Text = "" : memAdicionales.Text = ""
        memEspeciales.Text = "" : memExtraordiarias.Text = ""
        cboEstadoContrato.Text = ""
        txtComiRepre.EditValue = 0
        txtTotalCosteCA.EditValue = 0
        txtTotalBeneCA.EditValue = 0
        chkDtoPorImp.Checked = False
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ' Recomputes the rental flag, and any ALTAS default dates, for the series set on the line
        ' above. This method does not recompute it after the series becomes "A".
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"
        txtAño.EditValue = Year(Now)
        ' Returns the footer navigation to its first page.
        NavigationFramePie.SelectedPageIndex = 0
        txtFianza.EditValue = 0
    End Sub
#End Region

End Class
