' Event handlers and helpers for a partial form that edits a header record and its grid of detail
' lines. The handlers react to lookup popups, date edits and check boxes by filling info text
' boxes, recalculating rental dates and running availability checks. They also toggle controls
' according to the mode string held in CtlBarraMtoGestion1.ModoBarra, or shown in nbModoBarra's
' caption, and this mode gates most of the edits. AutoAltas opens a new record for a given client.
' BuscarPorDescri turns a '#'-separated text into SQL description filters, and
' CalcularPreciosEspeciales totals the special-price fields.
Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub chkGastosGenerales_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' With no detail rows the columns are left as they are, whatever the box state. When the
        ' box is checked, both expense-discount columns appear only for users whose configuration
        ' lets them see prices; unchecking hides them for everyone.
        If gridDetallesView.RowCount = 0 Then Exit Sub
        If chkGastosGenerales.Checked Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                chkGastosGenerales.Visible = True
            End If
        Else
            gridDetallesView.Columns("numPorDtoGasto1").Visible = False
            gridDetallesView.Columns("numPorDtoGasto2").Visible = False
        End If
    End Sub

    Private Sub dtInicio_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtInicio.TextChanged
        ' Availability is only analysed once both dates hold valid dates and a reference has been
        ' typed. It is also skipped while the toolbar mode is unset or is CONSULTAS, so browsing
        ' records triggers no analysis. dtFin_TextChanged repeats these same checks, so editing
        ' either end of the range reruns the analysis.
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then _
            CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text,
                                                                dtInicio.EditValue,
                                                                dtFin.EditValue,
                                                                txtCantidad.EditValue,
                                                                slueAlmacen.EditValue)
        End If

    End Sub

    Private Sub dtFin_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFin.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then _
            CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text,
                                                                dtInicio.EditValue,
                                                                dtFin.EditValue,
                                                                txtCantidad.EditValue,
                                                                slueAlmacen.EditValue)
        End If
    End Sub

    Private Sub txtDiasAlq_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDiasAlq.KeyDown
        ' Enter in the rental-days box acts as a shortcut for confirming the line. It does nothing
        ' while no reference is entered. Focus moves to btnOK before its click handler is called
        ' directly, and the key event arguments are passed through as e.
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub chkLote_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLote.CheckedChanged
        If chkLote.Checked Then
            ' The box hides itself as soon as it is unchecked, and only shows while it is checked.
            chkLote.Visible = True
        Else
            chkLote.Visible = False
        End If
    End Sub

    Private Sub slueAlmacen_Closed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        ' The warehouse is taken from the focused row of the popup view rather than from
        ' slueAlmacen.EditValue. Unlike the date handlers, this runs on every close, whatever the
        ' mode or close reason, and then moves the user on to the quantity.
        CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text,
                                                            dtInicio.EditValue,
                                                            dtFin.EditValue,
                                                            txtCantidad.EditValue,
                                                            slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
        txtCantidad.Focus()
    End Sub

    Private Sub dtFechaDevol_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFechaDevol.TextChanged
        ' Both rental date boxes defer to ControlFechas(False). Any code that writes these dates,
        ' such as ControlCheckAlquiler, also fires this handler.
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub chkAplicarCoef_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAplicarCoef.CheckedChanged
        ' The coefficient picker is shown exactly while coefficients are to be applied.
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    Private Sub slueEvento_Closed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueEvento.Closed
        ' A normal close looks up nColorEvento in the Eventos table for the chosen nCdEvento and
        ' treats the stored integer as an ARGB value. Any other close mode resets the event to 0
        ' and clears the colour swatch.
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            Dim nRes As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nRes)
        Else
            slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub slueSerie_QueryCloseUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        ' The rental flag and default dates are recalculated from the serie focused in the popup,
        ' before the popup closes.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' The Popup handlers for the lookup editors in this file all hand the editor to the same
    ''' sluePopupIntro helper.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueNombre_Closed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        ' Client selection only matters while a record is being created, duplicated or re-coded;
        ' in other modes closing the popup does nothing.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            ' If no client row is focused, the popup reopens, so the user cannot leave the field
            ' without choosing a client.
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then
                Me.slueNombre.ShowPopup()
            Else
                ' The client is loaded through a WHERE clause built by concatenating the
                ' numCdCliente value. DoEvents then lets the form process pending messages before
                ' the articles tab is revealed, which happens in ALTAS only.
                MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
                Application.DoEvents()
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then TabArticulos.PageVisible = True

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

    Private Sub slueIdBanco_Closed(sender As System.Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueIdBanco.Closed
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Normal Then
            ' Bank name and IBAN are joined with one space. QuitarNulo is applied to each cell
            ' value before concatenation. Cancelling the popup empties the info box.
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & _
                                objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A focused address id of 0 clears the address summary. Any other id joins name, street,
        ' postcode, town and province, separated by three spaces.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & _
                                    objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & _
                                    objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & _
                                    objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & _
                                    objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub

    Private Sub slueTransportistaRec_QueryCloseUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        ' Both transport popups copy the focused carrier's strNombre into their text box before
        ' closing.
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub VisualizacionBotonesBarra(sModo As String)

        ' Modes other than these four leave every control unchanged. CANCELAR and CONSULTAS end
        ' any line reordering in progress, which is detected by the visible cancel button. The
        ' date-update button appears only in EDITAR and ALTAS, and only for rental documents.
        Select Case sModo
            Case "CANCELAR"
                cmdFacturarDoc.Visible = False
                nbFirma.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible = True Then CancelarOrganizarLineas()
                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False
            Case "CONSULTAS"
                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible = True Then CancelarOrganizarLineas()
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True
            Case "EDITAR"
                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
            Case "ALTAS"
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

    Private Sub ControlCheckAlquiler(sSerie As String)
        ' The flag is cleared first and then set from the bolAlquiler column of SeriesCli for the
        ' given serie.
        chkAlquiler.Checked = False
        Dim sTablaInicio As String = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(sTablaInicio, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If chkAlquiler.Checked Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' In ALTAS a rental document without start or return dates takes the document date
                ' for both.
                If Not IsDate(dtFechaInicio.EditValue) Then dtFechaInicio.EditValue = dtFecha.EditValue
                If Not IsDate(dtFechaDevol.EditValue) Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If

        ' When the configured event duration exceeds one day, a new rental document has that many
        ' days added to its return date. For example, a return date of the 10th with
        ' DiasDuraEvento 3 becomes the 13th. The days are added to whatever return date is already
        ' present, so each call adds them again.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim dDate As New Date
                        dDate = dtFechaDevol.EditValue
                        dDate = dDate.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = dDate
                    End If
                End If
            End If
        End If
    End Sub

    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        ' The whole automatic creation is abandoned if ControlLicencia returns False.
        Dim bValido As Boolean = ControlLicencia()
        If bValido = False Then Exit Sub

        Altas(True)
        slueNombre.Text = sNombre
        Application.DoEvents()
        MostrarDatosCliente(" WHERE numCdCliente =" & nCdCodigo)

        ' The warehouse defaults to the user's preferred one, or to warehouse 1 when none is
        ' configured.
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

        ' If loading the client left no name, the client popup opens so the user picks one.
        If slueNombre.Text = "" Then Me.slueNombre.ShowPopup()

    End Sub

    Private Sub ControlInfoModo()
        Dim sModo As String = nbModoBarra.Caption
        ' Colours follow the caption text: gold for CONSULTAS, green for the editing modes, red
        ' for ELIMINAR. Any other caption keeps its previous colours.
        Select Case sModo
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

        ' The tile pane is walked again only when a language has been selected in the user
        ' configuration.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If
    End Sub

    Private Function BuscarPorDescri(strCriterio As String) As String
        Dim sArr() As String
        Dim sCriterios As String
        Dim i As Integer

        ' Text before the first '#' is ignored, because the loop starts after the lower bound.
        ' Each later piece adds a LIKE filter with single quotes doubled. For example,
        ' "x#mesa#o'k" yields " AND Articulos.strDescripcion LIKE '%mesa%' AND
        ' Articulos.strDescripcion LIKE '%o''k%'". Text without any '#' yields an empty string.
        ' The function also sets bBuscarMultiItem.
        sArr = Split(strCriterio, "#")
        For i = LBound(sArr) + 1 To UBound(sArr)
            sCriterios = sCriterios + " AND Articulos.strDescripcion LIKE '%" & Replace(sArr(i), "'", "''") & "%'"
        Next
        bBuscarMultiItem = True
        BuscarPorDescri = sCriterios

    End Function

    Private Sub CalcularPreciosEspeciales()

        ' The special taxable base is the sum of the material, personnel and transport amounts.
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue

        If txtBIesp.EditValue <> 0 Then

            ' The tax amount is a fixed 21 per cent of the base. The extra charge of 5.2 per cent
            ' applies only when the tax regime box reads "Recargo". For a base of 100 this gives
            ' 21, plus 5.2 under Recargo, for a total of 126.2; otherwise the total is 121.
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
            Else
                txtREesp.EditValue = 0
            End If

            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            ' A zero base zeroes the tax, the extra charge and the total.
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0

        End If

    End Sub

End Class
