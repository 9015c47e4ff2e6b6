' Event handlers for an invoice form linked to events, mostly routing toolbar clicks and field
' edits to the control's own routines. CtlBarraMtoGestion1.ModoBarra is the shared state that
' decides what an edit does. Outside "CONSULTAS", a change to a totals field runs CalcularIva. In
' "CONSULTAS", the handler instead reloads that field's stored value from the FacClientes row
' whose strNumFactura equals txtNumeroDoc, so browsing cannot alter totals. Line-entry handlers
' read struControlArticulo for the minimum sale quantity, and several checkboxes and labels are
' only visible while they carry a value.
Imports System.ComponentModel
Imports DevExpress.Utils.DirectXPaint
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Definiciones"

#End Region

#Region "Eventos Controles"
    ''' <summary>
    ''' Outside consultation the new finance surcharge feeds straight into the IVA totals; in
    ''' consultation the typed value is discarded by re-reading numPorRecFin for the current
    ''' document.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("FacClientes", "numPorRecFin", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the surcharge handler, restoring numPorRetencion when in consultation mode.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("FacClientes", "numPorRetencion", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The licence check runs before anything changes, so a failed check leaves the caption, mode
    ''' and panels exactly as they were.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bLicencia As Boolean = ControlLicencia()
        If bLicencia = False Then
            Exit Sub
        End If
        nbModoBarra.Caption = "ALTAS"
        Altas(False)
        ' The form is switched to its first middle tab with details shown, so a new invoice starts
        ' on the line-entry view; Altas runs first so the form is prepared before the panels are
        ' displayed.
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        ' The general-expenses toggle is shown and the search panel hidden only in new-invoice
        ' mode.
        chkGastosGenerales.Visible = True
        aceBuscar.Visible = False
    End Sub

    ''' <summary>
    ''' Focus moves to the carriage field, so the surcharge and retention inputs both hand on to
    ''' txtPortes.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        Editar()
    End Sub

    ''' <summary>
    ''' The label mirrors the retention percentage, for example 15 gives "RETENCIÓN AL 15%"; a zero
    ''' percentage clears it.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoTextChanged() Handles CtlResumenIva1.RetencionEventoTextChanged
        If CtlResumenIva1.txtPorRetencion.EditValue <> 0 Then
            lblInfoRet.Text = "RETENCIÓN AL " & CtlResumenIva1.txtPorRetencion.EditValue & "%"
        Else
            lblInfoRet.Text = ""
        End If
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        Eliminar()
    End Sub

    ''' <summary>
    ''' Buscar runs after Cancelar so the search view is refreshed once the edit has been abandoned.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
        Buscar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub

    ''' <summary>
    ''' Users barred from seeing prices get a message and no panel change.
    ''' </summary>
    Private Sub acePreciosEspeciales_ElementClick(sender As Object, e As NavElementEventArgs) Handles acePreciosEspeciales.ElementClick
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        End If
        ' The button toggles the bottom frame between page 0 and page 1; opening page 1 also
        ' forces the middle tab to page 0.
        If NavigationFramePie.SelectedPageIndex = 1 Then
            NavigationFramePie.SelectedPageIndex = 0
        Else
            NavigationFramePie.SelectedPageIndex = 1
            TabPaneMedio.SelectedPageIndex = 0
        End If
    End Sub

    Private Sub txtNumPresu_DoubleClick(sender As Object, e As EventArgs) Handles txtNumPresu.DoubleClick
        AbrirPresupuestoVenta(txtNumPresu.Text)
    End Sub

    ''' <summary>
    ''' The budget field and its button hide together when the text is empty. Once hidden, the field
    ''' can only be reshown by code that sets its text.
    ''' </summary>
    Private Sub txtNumPresu_TextChanged(sender As Object, e As EventArgs) Handles txtNumPresu.TextChanged
        If txtNumPresu.Text <> "" Then
            txtNumPresu.Visible = True
            cmdIrPresu.Visible = True
        Else
            txtNumPresu.Visible = False
            cmdIrPresu.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Changing the IVA regime affects both the tax totals and the special prices, so both are
    ''' recalculated. In consultation the stored strRegiIva is put back and the user is told why.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("FacClientes", "strRegiIva", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' The commercial discount amount is restored from numDescuentoPP when in consultation.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("FacClientes", "numDescuentoPP", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The commercial discount percentage is restored from numPorDtoPP when in consultation.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("FacClientes", "numPorDtoPP", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("FacClientes", "numPortes", "strNumFactura", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The info tabs appear only while a reference is typed.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        If txtReferencia.Text = "" Then
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If
    End Sub

    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        ' Vinculo returns the matching strReferencia, so a non-empty result means the article
        ' exists in Articulos. An unknown reference clears the entry fields instead.
        Dim strArt As String = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If strArt <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If
    End Sub

    ''' <summary>
    ''' In consultation mode the toggle has no effect. When checked, the discount is entered as an
    ''' amount; when unchecked, it is entered as a percentage.
    ''' </summary>
    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Exit Sub
        End If
        If chkDtoPorImp.Checked = False Then
            txtImpDtoComercial.Enabled = False
            txtPorDtoComerial.Enabled = True
        Else
            txtImpDtoComercial.Enabled = True
            txtImpDtoComercial.Properties.ReadOnly = False
            txtPorDtoComerial.Enabled = False
        End If
        ' Both discount fields are zeroed before recalculating, so a value left in the
        ' now-disabled field cannot still feed the totals.
        txtPorDtoComerial.EditValue = 0
        txtImpDtoComercial.EditValue = 0
        CalcularIva()
    End Sub

    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        ' Enter here and Enter in the percentage field send focus back and forth between the two.
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only users whose group id is 0 can jump to a document by typing its number.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        '---> control de acceso
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Exit Sub
        End If

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            ' The document number is composed from series, year and number, stored in txtNumeroDoc
            ' for later Vinculo lookups, then loaded.
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' The checkbox acts as a status indicator: unchecking hides it, and it is shown again only
    ''' when code checks it.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The rental flag and the day count both refresh the days information through InfoDias.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub

    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        ' With a zero quantity and no minimum the field is left at zero. Otherwise the minimum
        ' becomes the quantity and the amount is recomputed.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta = 0 Then
                Exit Sub
            End If
            txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        Else
            ' A missing minimum is treated as 1, and that value is written back into
            ' struControlArticulo.
            If struControlArticulo.nMinimoVenta = 0 Then
                struControlArticulo.nMinimoVenta = 1
            End If
            If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                If txtCantidad.EditValue = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                End If
            End If

            ' The quantity is rounded up to a whole multiple of the minimum. For example, quantity
            ' 7 with minimum 3 gives 7/3 = 2.33, floor 2, remainder non-zero, so 3 × 3 = 9;
            ' quantity 6 stays 6.
            If struControlArticulo.nMinimoVenta > 1 Then
                Dim resultado As Decimal = CDec(txtCantidad.EditValue) / CDec(struControlArticulo.nMinimoVenta)
                Dim parteEntera As Decimal = Math.Floor(resultado)
                Dim parteDecimal As Decimal = resultado - parteEntera
                If parteDecimal = 0 Then
                    Me.txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(parteEntera)
                Else
                    Me.txtCantidad.EditValue = struControlArticulo.nMinimoVenta * Convert.ToSingle(parteEntera + 1)
                End If
            End If

            ' The line amount is recalculated from price, the adjusted quantity and the line
            ' discount percentage.
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' With no detail rows the toggle changes no columns.
        If gridDetallesView.RowCount = 0 Then
            Exit Sub
        End If
        If chkGastosGenerales.Checked Then
            ' The two expense discount columns are shown only to users allowed to see prices;
            ' unchecking hides them for everyone.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = True
                Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = True
                Me.chkGastosGenerales.Visible = True
            End If
        Else
            Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = False
            Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = False
        End If
    End Sub

    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter without a reference does nothing. With one, it runs the same handler as
            ' pressing OK, passing on this key event's sender and arguments.
            If txtReferencia.Text = "" Then
                Exit Sub
            Else
                btnOK.Focus()
                btnOK_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged
        If chkLote.Checked Then
            chkLote.Visible = True
        Else
            chkLote.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The CRM navigation item is shown only when the event id is greater than zero.
    ''' </summary>
    Private Sub txtIdEvento_TextChanged(sender As Object, e As EventArgs) Handles txtIdEvento.TextChanged
        If txtIdEvento.EditValue > 0 Then
            nbCrm.Visible = True
        Else
            nbCrm.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Return and start dates both re-run ControlFechas on every text change.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient picker is shown only while the apply-coefficient option is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    Private Sub slueEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueEvento.Closed
        ' Only a normal close keeps the selection. The label takes nColorEvento as an ARGB
        ' integer; any other close mode resets the event to 0 and clears the colour.
        If e.CloseMode = PopupCloseMode.Normal Then
            Dim nColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        Else
            slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub slueSerie_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        ' The series is read from the popup's focused row during QueryCloseUp, before the editor
        ' commits its value, and passed to ControlCheckAlquiler.
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed
        ' Customer selection is acted on only in the new, duplicate and change-code modes.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            ' With no customer row focused, the popup reopens so that one must be chosen.
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then
                slueNombre.ShowPopup()
            Else
                ' The customer is loaded by a WHERE clause built from the focused numCdCliente.
                ' DoEvents lets the form repaint before the articles tab is shown, and that tab is
                ' shown only for new invoices.
                MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
                Application.DoEvents()
                If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                    TabArticulos.PageVisible = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' All the lookup popups share the same sluePopupIntro behaviour.
    ''' </summary>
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

    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        ' The chosen pickup carrier's strNombre is copied into the pickup text field.
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        ' The chosen delivery carrier's strNombre is copied into the delivery text field.
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Copies the follow-up comments of one sales invoice to another document number.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)
        Dim strSql As String
        ' Single quotes in the number are doubled so the value stays inside the SQL string
        ' literal. Rows are read newest first and limited to the 'Factura Venta' document type.
        strSql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario " _
            & "FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Factura Venta' ORDER BY fecFechaSeg DESC"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            ' Only strComentariosSeg is passed on for each row, so the copies do not take the
            ' original date, time or user from this call; an empty result inserts nothing.
            For Each r As DataRow In dt.Rows
                InsertaConversa(r("strComentariosSeg"), strNumDocNew, "Factura Venta")
            Next
        End If
    End Sub
#End Region

End Class
