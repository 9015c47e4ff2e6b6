' Header-field event handlers for the event-order user control, driven by the mode string in
' CtlBarraMtoGestion1.ModoBarra. Date, warehouse and quantity changes ask CtlDisponibilidad1 to
' re-analyse stock availability for the current reference, but not in CONSULTAS mode.
' Search-lookup popups share one popup helper, and their close events copy the chosen row's fields
' into read-only info boxes. Picking a series sets the rental flag and, in ALTAS, fills or extends
' the rental dates. AutoAltas starts a new order for a known customer. VisualizacionBotonesBarra
' and ControlInfoModo adjust buttons and the mode badge, and BorrarPantalla resets every header
' and totals field.
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Layout
Imports Google.Apis.Drive.v3.Data
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles
Imports DevExpress.DataProcessing
Imports System.Security.Cryptography
Imports DevExpress.Utils.Drawing.Helpers
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports DevExpress.XtraGauges.Core.Model
Imports Google.Apis.Logging
Imports System.Windows.Forms.Design
Imports DevExpress.Office.PInvoke
Imports System.ComponentModel

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Availability is re-analysed only when both dates parse, a reference is typed, and the bar
    ''' mode is set and is not CONSULTAS. Otherwise it exits without touching CtlDisponibilidad1.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If IsNothing(CtlBarraMtoGestion1.ModoBarra) Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, slueAlmacen.EditValue)
    End Sub

    ''' <summary>
    ''' Enter confirms the article line, but only when a reference has been typed.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            ' Focus moves to btnOK before the click handler is called directly, so the days editor
            ' loses focus first and its value is validated.
            btnOK.Focus()
            Call btnOK_Click(sender, e)
        End If
    End Sub

    Private Sub chkLote_CheckedChanged(sender As Object, e As EventArgs) Handles chkLote.CheckedChanged

        If chkLote.Checked = True Then
            chkLote.Visible = True
        Else
            chkLote.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The checks match dtFin_TextChanged, but run only when the user accepts a row.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        Dim nAlmacen As Integer

        If e.CloseMode = PopupCloseMode.Normal AndAlso IsDate(dtInicio.EditValue) AndAlso IsDate(dtFin.EditValue) AndAlso txtReferencia.Text <> "" AndAlso Not IsNothing(CtlBarraMtoGestion1.ModoBarra) AndAlso CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            ' The warehouse code comes from the row focused in the popup view, not from
            ' slueAlmacen.EditValue.
            nAlmacen = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
            CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, nAlmacen)
        End If
        ' Quantity gets focus whether the popup was accepted or cancelled.
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' The start-date and return-date edits both run the same ControlFechas(False) check on every
    ''' text change.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub

    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient lookup is only shown while coefficients are to be applied.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged

        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    Private Sub slueEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueEvento.Closed
        Dim nColorEvento As Integer
        ' On an accepted selection, the event type's colour is read from Eventos.nColorEvento and
        ' treated as a 32-bit ARGB value. Any other close mode, such as cancelling, clears the
        ' event to 0 and the colour swatch, even if an event was chosen before.
        If e.CloseMode = PopupCloseMode.Normal Then
            nColorEvento = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            Me.lblColorTipoEvento.BackColor = Color.FromArgb(nColorEvento)
        Else
            slueEvento.EditValue = 0
            Me.lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub


    ''' <summary>
    ''' Runs before the popup closes, so the rental flag and default dates follow the series focused
    ''' in the list.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' Each lookup Popup handler in this file hands its editor and arguments to
    ''' objFunciones.sluePopupIntro.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed

        ' Customer selection is enforced only in ALTAS, DUPLICAR and CAMBIO CODIGO. In other modes
        ' closing the popup does nothing here.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or
                CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or
                CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then

            ' With no focused customer row, the popup reopens, so a customer must be picked before
            ' continuing.
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then
                slueNombre.ShowPopup()
            Else
                ' The customer code is concatenated into a WHERE clause that MostrarDatosCliente
                ' uses to load the customer.
                MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
                ' Pending window messages are processed after the customer loads, before the
                ' articles tab is revealed. The tab is revealed only for new orders.
                Application.DoEvents()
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

    Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed

        ' On accept, the info box shows the bank name and IBAN separated by one space, and
        ' QuitarNulo is applied to each value. Cancelling clears it.
        If e.CloseMode = PopupCloseMode.Normal Then
            txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) + " " + objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            txtInfoBanco.Text = ""
        End If

    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        ' A focused address id of 0 clears the info box. Otherwise name, street, postcode, town
        ' and province are joined with three spaces each.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) + "   " +
                                        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) + "   " +
                                        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) + "   " +
                                        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) + "   " +
                                        objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Both carrier lookups copy the focused carrier's name into their text box before closing:
    ''' txtRecogida here for collection, txtEnvio below for delivery.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Only CANCELAR, CONSULTAS, EDITAR and ALTAS are handled. Any other mode leaves every control
    ''' as it was.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)

        Select Case sModo
            Case "CANCELAR"
                cmdFacturarDoc.Visible = False
                nbFirma.Visible = False
                chkEnviado.Visible = False
                chkImpreso.Visible = False
                btnActuFechas.Visible = False
                ' The visible cancel-organise button marks an unfinished line reorganisation,
                ' which is cancelled before leaving the mode.
                If cmdCancelOrganizarLin.Visible = True Then
                    CancelarOrganizarLineas()
                End If
                nbConversa.Visible = False
                nbIncidencias.Visible = False
                nbAdjuntos.Visible = False
                nbVerOrdenCarga.Visible = False
                nbLaser.Visible = False

            Case "CONSULTAS"
                btnActuFechas.Visible = False
                If cmdCancelOrganizarLin.Visible = True Then
                    CancelarOrganizarLineas()
                End If
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True
                nbVerOrdenCarga.Visible = True
                nbLaser.Visible = True

            Case "EDITAR"
                ' The update-dates button appears only for rental orders, in both EDITAR and
                ' ALTAS.
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                nbVerOrdenCarga.Visible = True
                nbLaser.Visible = True

            Case "ALTAS"
                If chkAlquiler.Checked = True Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                nbConversa.Visible = True
                nbIncidencias.Visible = True
                nbAdjuntos.Visible = True
                ' In ALTAS the load-order and laser items are hidden. Conversations, incidents and
                ' attachments stay visible.
                nbVerOrdenCarga.Visible = False
                nbLaser.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Looks up SeriesCli.bolAlquiler for the series to set chkAlquiler. For a rental series in
    ''' ALTAS, empty start and return dates default to the order date before the return date may be
    ''' extended below.
    ''' </summary>
    Private Sub ControlCheckAlquiler(ByVal sSerie As String)
        Dim sTabla As String

        ' The flag is cleared first, so the checkbox is re-set from the lookup and does not keep
        ' the previous series' value.
        chkAlquiler.Checked = False
        sTabla = "SeriesCli"
        chkAlquiler.Checked = objFunciones.Vinculo(sTabla, "bolAlquiler", "sIdSerie", sSerie, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If chkAlquiler.Checked = True Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If IsDate(dtFechaInicio.EditValue) = False Then dtFechaInicio.EditValue = dtFecha.EditValue
                If IsDate(dtFechaDevol.EditValue) = False Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If
        End If
        ' Runs in ALTAS only while the return date is still the order's date, so picking a rental
        ' series again does not move it further. With DiasDuraEvento = 3 and both dates on the 10th,
        ' the return date becomes the 13th.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked = True Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso IsDate(dtFecha.EditValue) AndAlso CDate(dtFechaDevol.EditValue).Date = CDate(dtFecha.EditValue).Date Then
                        Dim fechaDevolucion As Date = CDate(dtFechaDevol.EditValue)
                        fechaDevolucion = fechaDevolucion.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = fechaDevolucion
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Does nothing unless ControlLicencia grants access. Otherwise it starts a new order with
    ''' Altas(True), then loads the customer by code, so the name typed into slueNombre is replaced
    ''' by the loaded data.
    ''' </summary>
    Public Sub AutoAltas(ByVal sNombre As String, nCdCodigo As Long)
        Dim bolAcceso As Boolean
        bolAcceso = ControlLicencia()
        If bolAcceso = False Then
            Exit Sub
        End If

        Altas(True)
        slueNombre.Text = sNombre
        Application.DoEvents()

        MostrarDatosCliente(" WHERE numCdCliente =" & CStr(nCdCodigo))

        ' The user's default warehouse is used when set. An unset value falls back to warehouse 1.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> Nothing Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True
        NavigationFramePie.Visible = True
        aceDetalles.Visible = True

        PanelAltaArticulos()

        txtReferencia.Focus()

        ' If loading the customer left the name empty, the customer popup opens for a manual
        ' choice.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If

    End Sub

    ''' <summary>
    ''' Colours the mode badge from its caption: gold for CONSULTAS, lime for editing-type modes,
    ''' and red with white text for ELIMINAR. Other captions keep their colours.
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

        ' The tile pane is passed to objFunciones.RecorrerTileNavPane only when the user has a
        ' selected language.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            objFunciones.RecorrerTileNavPane(tnpBotonera)
        End If

    End Sub

    ''' <summary>
    ''' Builds extra SQL conditions from a "#"-separated criterion. The part before the first "#" is
    ''' skipped, and each later part becomes a LIKE on Articulos.strDescripcion with single quotes
    ''' doubled. Example: "x#lamp#led" gives " AND Articulos.strDescripcion LIKE '%lamp%' AND
    ''' Articulos.strDescripcion LIKE '%led%'". With no "#" nothing is appended, and the result
    ''' stays Nothing.
    ''' </summary>
    Private Function BuscarPorDescri(ByVal strCriterio As String) As String
        Dim sNombres() As String
        Dim strCad As String
        Dim h As Integer

        sNombres = Split(strCriterio, "#", , CompareMethod.Binary)
        For h = LBound(sNombres) + 1 To UBound(sNombres)
            strCad = strCad + " AND Articulos.strDescripcion LIKE '%" & Replace(sNombres(h), "'", "''") & "%'"
        Next

        ' The multi-item search flag is set on every call, even when no condition was added.
        bBuscarMultiItem = True

        BuscarPorDescri = strCad

    End Function

    ''' <summary>
    ''' The special base is material plus staff plus transport. IVA is 21% of it, and RE is 5.2%
    ''' only when the IVA regime reads "Recargo". Example: 100 + 50 + 50 = 200 gives IVA 42, RE 10.4
    ''' and total 252.4. A zero base zeroes IVA, RE and total.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100
            txtIVAesp.EditValue = txtBIesp.EditValue * 21 / 100
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = txtBIesp.EditValue * 5.2 / 100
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
    ''' Resets every header, delivery, totals and special-price field for a blank order.
    ''' CtlResumenIva1 clears its own IVA summary.
    ''' </summary>
    Private Sub BorrarPantalla()

        txtNumeroDoc = ""
        memObservaciones.Text = ""
        slueEvento.EditValue = 0
        Me.lblColorTipoEvento.BackColor = Color.Transparent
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

        chkModificado = False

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
        chkProvisional.Checked = False

        ' The series briefly takes the first character of txtNumeroDoc so ControlCheckAlquiler
        ' recomputes the rental flag and dates. The series is then set to "A", and because the
        ' series check is wired to QueryCloseUp, that direct assignment does not rerun it.
        slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
        ControlCheckAlquiler(slueSerie.EditValue)
        slueSerie.EditValue = "A"
        ' The document year defaults to the current year, and the footer frame returns to its
        ' first page.
        txtAño.EditValue = Year(Now)

        NavigationFramePie.SelectedPageIndex = 0

    End Sub

End Class
