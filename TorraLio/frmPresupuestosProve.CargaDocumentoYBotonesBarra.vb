' Loads a supplier quote from the PreProveedores table into the form and switches the form's
' toolbar and navigation buttons to match the current mode. CargarDocumento reads the row named by
' txtNumeroDoc, fills every control, derives the rental flag and rental day count, and only then
' sets the buttons, because the button logic reads values it has just loaded. ControlCheckAlquiler
' is shared with new-document entry, where it also fills in default dates. AutoAltas starts a new
' quote already filled with a given supplier.
Imports DevExpress.Utils.Drawing
Imports Funciones
Imports System
Imports System.Drawing
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraScheduler
Imports Funciones.clFunciones
Imports System.Drawing.Text
Imports DevExpress.Sparkline.Core
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports Newtonsoft.Json
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Export.Xl
Imports DevExpress.XtraGauges.Core.Model

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the opposite of what BloqueoDeRegistro reports for this quote number. When that call
    ''' returns False, the lock entry for this document and the current user number is removed
    ''' before returning True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean

        Dim bValorDevuelto As Boolean
        Dim sNumDoc As String

        sNumDoc = txtNumeroDoc

        bValorDevuelto = objBloqueos.BloqueoDeRegistro("PreProveedores", sNumDoc)
        If bValorDevuelto = True Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("PreProveedores", sNumDoc, objFunciones.UsuarioNum)
            Return True
        End If

    End Function

    ''' <summary>
    ''' Fills the form from the quote whose number is in txtNumeroDoc. If no row exists, it warns
    ''' the user and resets the form to the cancelled state instead.
    ''' </summary>
    Public Sub CargarDocumento()

        Dim sSQL As String
        Dim dtrDatos As System.Data.DataTable
        Dim drArti As DataRow

        'ESTABLECER VISIBLE LA PRIMERA PAGINA
        TabPaneMedio.SelectedPageIndex = 0

        ' RECUPERAMOS LOS DATOS DEL Presupuesto
        sSQL = "SELECT strNumPresupuesto, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, FContratoFirmado, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, strNomProve, strSerie, fecFecha, numDiasValidez, strEstado, memNotas, strInfo, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, numCdProvedor,  strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, strSuDocumento, strIdOperario, Hora, bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, numPorRecFin, numImpRecFin, numPorIrpf, numImporteIrpf, strEstadoContrato, memExtraordiarias, memEspeciales, memAdicionales, memGenerales, memRepreLegal, bolEnviado FROM PreProveedores WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' Single quotes in the number are doubled before being placed in the SQL text, so a quote
        ' character cannot end the string literal.
        dtrDatos = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dtrDatos.Rows.Count > 0 Then
            drArti = dtrDatos.Rows(0)
            txtNumeroDoc = objFunciones.QuitarNulo(drArti.Item("strNumPresupuesto"))

            ' In query mode the number is split back into the year and number boxes. For
            ' "B1234000057" the year box gets "1234" (characters 2 to 5) and the number box gets
            ' 57 (the last six characters). CInt fails if those six characters are not numeric.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
            End If

            memObservaciones.Text = objFunciones.QuitarNulo(drArti.Item("strObserva"))
            slueEvento.EditValue = objFunciones.QuitarNuloN(drArti.Item("nCdTipoEvento"))
            ' Vinculo's result for the selected event code is read as a packed ARGB integer. A
            ' result of 0 has zero alpha, so the colour label becomes transparent.
            Dim nColorEvento As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColorEvento)

            dtFecha.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFecha"))

            ' Most date fields are assigned only when the stored value is a date, so a null column
            ' leaves whatever the control already showed. The return date is the exception: it is
            ' cleared explicitly.
            If IsDate(drArti.Item("fecFechaSolicitud")) Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaSolicitud"))
                ' dtInicio and dtFin mirror the request and delivery dates, so both pairs show the
                ' same range.
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If
            If IsDate(drArti.Item("fecFechaEntrega")) Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If
            If IsDate(drArti.Item("fecFechaRecogida")) Then deFRecogida.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaRecogida"))
            If IsDate(drArti.Item("fecFechaDevolucion")) Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If
            If IsDate(drArti.Item("fecFechaMontaje")) Then dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaMontaje"))
            If IsDate(drArti.Item("fecFechaDesMontaje")) Then dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("fecFechaDesMontaje"))
            If IsDate(drArti.Item("FContratoFirmado")) Then dtFContratoFirmado.EditValue = objFunciones.QuitarNuloFecha(drArti.Item("FContratoFirmado"))

            slueNombre.Text = objFunciones.QuitarNulo(drArti.Item("strNomProve"))
            slueSerie.Text = objFunciones.QuitarNulo(drArti.Item("strSerie"))
            txtDiasValidez.EditValue = objFunciones.QuitarNuloN(drArti.Item("numDiasValidez"))
            cboEstado.Text = objFunciones.QuitarNulo(drArti.Item("strEstado"))
            memNotas.Text = objFunciones.QuitarNulo(drArti.Item("memNotas"))
            memNotasInfo.Text = objFunciones.QuitarNulo(drArti.Item("strInfo"))
            chkEnviado.Checked = objFunciones.QuitarNuloN(drArti.Item("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(drArti.Item("bolImpresa"))
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(drArti.Item("strDomicilio"))
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drArti.Item("numIdDomReco"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drArti.Item("numCdFormaPago"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(drArti.Item("numCdCtaBancaria"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(drArti.Item("strBancoCobro"))
            txtCif.Text = objFunciones.QuitarNulo(drArti.Item("strNifCif"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(drArti.Item("numCdProvedor"))
            chkAlquiler.Checked = objFunciones.QuitarNuloN(drArti.Item("bolAlquiler"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(drArti.Item("numPorIrpf"))
            CtlResumenIva1.txtImporteIrpf.EditValue = objFunciones.QuitarNuloN(drArti.Item("numImporteIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drArti.Item("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(drArti.Item("numImpRecFin"))
            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(drArti.Item("numDtoTotal"))
            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(drArti.Item("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(drArti.Item("numPortes"))
            txtEnvio.Text = objFunciones.QuitarNulo(drArti.Item("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drArti.Item("numCdTransportista"))
            txtRecogida.Text = objFunciones.QuitarNulo(drArti.Item("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(drArti.Item("nCdTransporteReco"))
            txtSuDocumento.Text = objFunciones.QuitarNulo(drArti.Item("strSuDocumento"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(drArti.Item("strIdOperario"))
            Dim dtFechaHora As Object = objFunciones.QuitarNuloFecha(drArti.Item("Hora"))
            ' Only the time part of the Hora column is shown, as 24-hour "HH:mm". A missing or
            ' non-date value leaves the box empty.
            txtHora.Text = If(dtFechaHora IsNot Nothing AndAlso IsDate(dtFechaHora), Format(dtFechaHora, "HH:mm"), String.Empty)
            chkPortesPagados = objFunciones.QuitarNuloN(drArti.Item("bolPortesPagados"))
            txtIdEvento.EditValue = objFunciones.QuitarNuloN(drArti.Item("numIdEvento"))
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ' The bank details come from the lookup's own data source, not from the quote row.
            ' Columns 1 and 2 of the matching row are joined with three spaces. A bank code that
            ' is not in the list clears the text.
            Dim rowData = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If rowData Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(rowData, Data.DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(rowData, Data.DataRowView).Row.ItemArray(2)
            End If
            txtPeso.EditValue = objFunciones.QuitarNuloN(drArti.Item("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(drArti.Item("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(drArti.Item("numVatios"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drArti.Item("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(drArti.Item("bolMonoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(drArti.Item("strRegiIva"))

            memGenerales.Text = objFunciones.QuitarNulo(drArti.Item("memGenerales"))
            memAdicionales.Text = objFunciones.QuitarNulo(drArti.Item("memAdicionales"))
            memEspeciales.Text = objFunciones.QuitarNulo(drArti.Item("memEspeciales"))
            memExtraordiarias.Text = objFunciones.QuitarNulo(drArti.Item("memExtraordiarias"))
            memRepreLegal.Text = objFunciones.QuitarNulo(drArti.Item("memRepreLegal"))

            cboEstadoContrato.Text = objFunciones.QuitarNulo(drArti.Item("strEstadoContrato"))

            ' The series is the first character of the document number, e.g. "B" for
            ' "B1234000057". ControlCheckAlquiler uses it to decide whether this series is a
            ' rental series.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ControlCheckAlquiler(slueSerie.EditValue)

            ' Rental days count both ends. A start on the 10th and a return on the 12th gives
            ' DateDiff 2, plus 1, for 3 days. Nothing is computed unless both dates hold values
            ' and the rental box was set by the series.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                If chkAlquiler.Checked = True Then

                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                End If
            End If

            ComprobarPendientes()
            ' This must follow the field loading, because the CONSULTAS branch reads txtIdEvento
            ' to decide whether the CRM button appears.
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True
            BloquearControlesCONSULTA(False)
            CargarDatosVinculados()

            txtNumero.Focus()

        Else
            objMsgBoxVoz.Show("El Presupuesto no Existe", False, False, False, "", "")
            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            ' After a failed load the series falls back to "A" and the year to the current year,
            ' ready for the next number to be typed.
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If

        ' The options drop-down is shown whether or not the quote was found.
        ddOpciones.Visible = True

        dtrDatos.Clear()
        dtrDatos.Dispose()

    End Sub

    ''' <summary>
    ''' Shows or hides toolbar and navigation items for a mode name. A mode not listed here changes
    ''' nothing. The invoicing button and the sent and printed checks are only ever hidden here,
    ''' never shown.
    ''' </summary>
    Private Sub VisualizacionBotonesBarra(ByVal sModo As String)

        Select Case sModo

            Case "CANCELAR"
                Me.nbCrm.Visible = False
                Me.cmdFacturarDoc.Visible = False
                Me.chkEnviado.Visible = False
                Me.chkImpreso.Visible = False

                Me.btnActuFechas.Visible = False

                Me.nbConversa.Visible = False
                Me.nbIncidencias.Visible = False
                Me.nbAdjuntos.Visible = False

            Case "CONSULTAS"
                ' The CRM link appears only for quotes tied to an event, meaning an event id above
                ' zero.
                If txtIdEvento.EditValue > 0 Then
                    Me.nbCrm.Visible = True
                Else
                    Me.nbCrm.Visible = False
                End If
                Me.btnActuFechas.Visible = False

                Me.nbConversa.Visible = True
                Me.nbIncidencias.Visible = True
                Me.nbAdjuntos.Visible = True

            ' Editing only toggles the update-dates button, shown for rental series. Every other
            ' item keeps the state left by the previous mode.
            Case "EDITAR"

                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If

            ' A new quote has no event yet, so the CRM link is hidden. The conversation, incidents
            ' and attachments items are shown.
            Case "ALTAS"
                Me.nbCrm.Visible = False

                If chkAlquiler.Checked Then
                    btnActuFechas.Visible = True
                Else
                    btnActuFechas.Visible = False
                End If
                Me.nbConversa.Visible = True
                Me.nbIncidencias.Visible = True
                Me.nbAdjuntos.Visible = True
        End Select

    End Sub

    ''' <summary>
    ''' Sets the rental check from the series table, then fills in rental dates when a new document
    ''' is being entered.
    ''' </summary>
    Private Sub ControlCheckAlquiler(ByVal sSerie As String)

        Dim sTabla As String

        ' The check is cleared first so that a failed lookup never leaves the previous series'
        ' value in place.
        chkAlquiler.Checked = False

        sTabla = "SeriesPro"

        chkAlquiler.Checked = objFunciones.Vinculo(sTabla, "bolAlquiler", "sIdSerie", sSerie, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        If chkAlquiler.Checked = True Then

            ' Only in new-document mode are empty start and return dates defaulted to the document
            ' date. Loaded documents keep their stored dates.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If IsDate(dtFechaInicio.EditValue) = False Then dtFechaInicio.EditValue = dtFecha.EditValue
                If IsDate(dtFechaDevol.EditValue) = False Then dtFechaDevol.EditValue = dtFecha.EditValue
            End If

        End If

        ' With a configured event length above one day, the return date of a new rental quote is
        ' moved forward by that many days. A return date on the 10th with a length of 3 becomes
        ' the 13th. This runs after the defaulting above, so a freshly defaulted return date is
        ' also moved.
        If objConfiguracion.struConfiGeneral.DiasDuraEvento > 1 Then
            If chkAlquiler.Checked = True Then
                If IsDate(dtFechaDevol.EditValue) Then
                    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                        Dim Fecha As DateTime = CDate(dtFechaDevol.EditValue)
                        Dim nuevaFecha As DateTime = Fecha.AddDays(objConfiguracion.struConfiGeneral.DiasDuraEvento)
                        dtFechaDevol.EditValue = nuevaFecha

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens a new quote already filled with the given supplier. It stops silently if
    ''' ControlLicencia returns False.
    ''' </summary>
    Public Sub AutoAltas(ByVal sNombre As String, nCdCodigo As Long)

        If ControlLicencia() = False Then Exit Sub

        ' Altas is called before any supplier field is set, so the new-document reset does not
        ' wipe the supplier's name and data.
        Altas(True)

        slueNombre.Text = sNombre
        ' DoEvents lets pending UI events run before the supplier query fills the form.
        Application.DoEvents()
        ' The supplier is loaded by code, not by name. The name set above is what shows in the
        ' box.
        MostrarDatosProveedor(" WHERE numCdProveedor =" & nCdCodigo)

        ' The default warehouse comes from the user's configuration. Warehouse 1 is used when none
        ' is configured (value 0).
        If objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0 Then
            slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Else
            slueAlmacen.EditValue = 1
        End If

        scBuscarDetalles.Visible = True

        aceDetalles.Visible = True

        PanelAltaArticulos()

        txtReferencia.Focus()

        ' When no supplier name ended up in the box, the supplier list is opened so the user can
        ' pick one.
        If slueNombre.Text = "" Then
            slueNombre.ShowPopup()
        End If

    End Sub

End Class
