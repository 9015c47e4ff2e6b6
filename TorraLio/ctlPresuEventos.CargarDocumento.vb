' Loads one budget row from PreClientes, keyed by the document number held in txtNumeroDoc, and
' copies its columns into this control's editors, check boxes, memo fields and the embedded VAT
' summary control. The caller must set txtNumeroDoc before calling CargarDocumento, which then
' rewrites it with the stored value and derives the series, year and number editors from it. Once
' a row is found, the toolbar and screen are switched to query mode and linked data is loaded.
' When no row matches, a message is shown, the screen is cleared and the toolbar goes to cancel
' mode with default series and year. Both paths end by showing the options drop-down and releasing
' the fetched table.
Imports Funciones

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Rutinas Generales"
    ''' <summary>
    ''' Both paths of the If below rely on the first tab page and first footer page being selected
    ''' here; only a found row may later move the footer to page 1.
    ''' </summary>
    Public Sub CargarDocumento()
        TabPaneMedio.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0

        Dim strSQL As String
        Dim TRow As DataRow

        ' Single quotes in txtNumeroDoc are doubled so the number can sit inside the quoted SQL
        ' literal; only the first returned row is read.
        strSQL = "SELECT strNumPresupuesto, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, bolEnviamos, bolRecoge, " &
                "bolMatVenta, FContratoFirmado, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, strNomCliente, " &
                "strSerie, fecFecha, numVersion, numDiasValidez, strEstado, memNotas, strInfo, bolAsisTecnica, bolEnviado, bolImpresa, strDomicilio, " &
                "numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante, fecFechaConfirmado, numBenefMB, strNifCif, numCdCliente, strAux, " &
                "strEnvio, numCdTransportista, numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, strNumFactura, strIdOperario, Hora, " &
                "strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, numIdEvento, " &
                "numTarifa, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, " &
                "bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalPresupuesto, numTipoIva, " &
                "bolMonoIva, strRegiIva, bolPortesPagados, strAux, numPorRetencion, numImpRectencion, numPorRecFin, numImpRecFin, numTotalCosteCA, " &
                "numTotalBeneCA, strEstadoContrato, memExtraordiarias, memEspeciales, memAdicionales, memGenerales, memRepreLegal, numComiRepre, bDtoPorImp," &
                "numFianza, bGastosGenerales,numDescuentoPP FROM PreClientes WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"

        Dim Tabla As DataTable = objFunciones.LlenarDataTable(strSQL)
        If Tabla.Rows.Count > 0 Then
            TRow = Tabla.Rows(0)

            ' Check boxes are set from the numeric value returned by QuitarNuloN on the flag
            ' columns.
            Me.chkGastosGenerales.Checked = objFunciones.QuitarNuloN(TRow("bGastosGenerales"))

            txtNumeroDoc = objFunciones.QuitarNulo(TRow("strNumPresupuesto"))
            ' In CONSULTAS mode the year and number editors are rebuilt from the key: for
            ' "A2024000123", Mid$(…, 2, 4) gives "2024" and Right(…, 6) gives "000123", which CInt
            ' turns into 123.
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                txtAño.EditValue = Mid$(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
            End If
            txtImpDtoComercial.EditValue = objFunciones.QuitarNuloN(TRow("numDescuentoPP"))
            memObservaciones.Text = objFunciones.QuitarNulo(TRow("strObserva"))
            slueEvento.EditValue = objFunciones.QuitarNuloN(TRow("nCdTipoEvento"))

            Dim numColorN As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue)
            lblColorTipoEvento.BackColor = Color.FromArgb(numColorN)

            chkEnviamos.Checked = objFunciones.QuitarNuloN(TRow("bolEnviamos"))
            chkRecoge.Checked = objFunciones.QuitarNuloN(TRow("bolRecoge"))
            chkMatVenta.Checked = objFunciones.QuitarNuloN(TRow("bolMatVenta"))
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFecha"))

            ' The start and end dates are each copied to a second editor (dtInicio, dtFin) so both
            ' stay in step; when the column is not a date both editors keep whatever they held
            ' before.
            If IsDate(TRow("fecFechaSolicitud")) Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaSolicitud"))
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If

            If IsDate(TRow("fecFechaEntrega")) Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If

            ' Unlike the return date below, which is cleared to Nothing when absent, these
            ' optional dates are only written when the column holds a date, otherwise the editor
            ' keeps its previous value.
            If IsDate(TRow("fecFechaRecogida")) Then deFRecogida.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaRecogida"))
            If IsDate(TRow("fecFechaDevolucion")) Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If
            If IsDate(TRow("fecFechaMontaje")) Then dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaMontaje"))
            If IsDate(TRow("fecFechaDesMontaje")) Then dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaDesMontaje"))
            If IsDate(TRow("fecFecAux")) Then dtFechaAux.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFecAux"))
            If IsDate(TRow("FContratoFirmado")) Then dtFContratoFirmado.EditValue = objFunciones.QuitarNuloFecha(TRow("FContratoFirmado"))
            If IsDate(TRow("fecFechaConfirmado")) Then dtFConfirmado.EditValue = objFunciones.QuitarNuloFecha(TRow("fecFechaConfirmado"))
            slueNombre.Text = objFunciones.QuitarNulo(TRow("strNomCliente"))
            slueSerie.Text = objFunciones.QuitarNulo(TRow("strSerie"))
            txtVersion.EditValue = objFunciones.QuitarNuloN(TRow("numVersion"))
            txtDiasValidez.EditValue = objFunciones.QuitarNuloN(TRow("numDiasValidez"))
            cboEstado.Text = objFunciones.QuitarNulo(TRow("strEstado"))
            memNotas.Text = objFunciones.QuitarNulo(TRow("memNotas"))
            memNotasInfo.Text = objFunciones.QuitarNulo(TRow("strInfo"))
            chkAsistenciaTecnica.Checked = objFunciones.QuitarNuloN(TRow("bolAsisTecnica"))
            chkEnviado.Checked = objFunciones.QuitarNuloN(TRow("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(TRow("bolImpresa"))
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(TRow("strDomicilio"))
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(TRow("numIdDomEnvio"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(TRow("numCdFormaPago"))
            slueRepresentante.EditValue = objFunciones.QuitarNuloN(TRow("numCdRepresentante"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(TRow("numCdCtaBancaria"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(TRow("strBancoCobro"))
            txtBenefMB.EditValue = objFunciones.QuitarNuloN(TRow("numBenefMB"))
            txtCif.Text = objFunciones.QuitarNulo(TRow("strNifCif"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(TRow("numCdCliente"))
            chkAlquiler.Checked = objFunciones.QuitarNuloN(TRow("bolAlquiler"))
            ' Retention and end-surcharge figures go straight into the child CtlResumenIva1
            ' editors.
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(TRow("numPorRetencion"))
            CtlResumenIva1.txtImpRetencion.EditValue = objFunciones.QuitarNuloN(TRow("numImpRectencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(TRow("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(TRow("numImpRecFin"))
            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(TRow("numDtoTotal"))
            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(TRow("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(TRow("numPortes"))
            txtNumeroAux.Text = objFunciones.QuitarNulo(TRow("strAux"))
            txtEnvio.Text = objFunciones.QuitarNulo(TRow("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(TRow("numCdTransportista"))
            txtRecogida.Text = objFunciones.QuitarNulo(TRow("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(TRow("nCdTransporteReco"))
            cboGrupoDoc.Text = objFunciones.QuitarNulo(TRow("strGrupoMat"))
            txtSuDocumento.Text = objFunciones.QuitarNulo(TRow("strSuDocumento"))
            txtNumFactuPresu.Text = objFunciones.QuitarNulo(TRow("strNumFactura"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(TRow("strIdOperario"))

            ' Verificar si TRow("Hora") contiene un valor válido antes de usarlo con Format
            Dim horaValor = objFunciones.QuitarNuloFecha(TRow("Hora"))

            ' Esto asigna el valor formateado o una cadena vacía si no es una fecha válida
            txtHora.Text = If(horaValor IsNot Nothing AndAlso IsDate(horaValor), Format(horaValor, "HH:mm"), String.Empty)

            sluePreparadoPor.Text = objFunciones.QuitarNulo(TRow("strIdOperarioPrep"))
            ' HoraPrep is shown as HH:mm only when it is non-empty and parses as a date; an empty
            ' value clears the box, while a non-empty non-date value leaves the box unchanged.
            If objFunciones.QuitarNulo(TRow("HoraPrep")) <> Nothing Then
                If IsDate(objFunciones.QuitarNulo(TRow("HoraPrep"))) Then txtHoraPrep.Text = Format(TRow("HoraPrep"), "HH:mm")
            Else
                txtHoraPrep.Text = ""
            End If
            txtSolicitadoPor.Text = objFunciones.QuitarNulo(TRow("strNomSolicita"))
            chkPortesPagados = objFunciones.QuitarNuloN(TRow("bolPortesPagados"))
            txtIdEvento.EditValue = objFunciones.QuitarNuloN(TRow("numIdEvento"))
            seTarifa.EditValue = objFunciones.QuitarNuloN(TRow("numTarifa"))
            ' The series is the first character of the document number, e.g. "A" for
            ' "A2024000123".
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ' The bank lookup is resolved by its key to the underlying row; columns 1 and 2 of
            ' that row are joined with three spaces for the info box, and an unknown key empties
            ' it.
            Dim DrCuentaBanco As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If DrCuentaBanco Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = DrCuentaBanco.Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & DrCuentaBanco.Row.ItemArray(2)
            End If
            txtPeso.EditValue = objFunciones.QuitarNuloN(TRow("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(TRow("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(TRow("numVatios"))
            txtImpoMATesp.EditValue = objFunciones.QuitarNuloN(TRow("numImpoMATesp"))
            txtImpoPEResp.EditValue = objFunciones.QuitarNuloN(TRow("numImpoPEResp"))
            txtImpoTRANSesp.EditValue = objFunciones.QuitarNuloN(TRow("numImpoTRANSesp"))
            txtBIesp.EditValue = objFunciones.QuitarNuloN(TRow("numBIesp"))
            txtIVAesp.EditValue = objFunciones.QuitarNuloN(TRow("numIVAesp"))
            txtREesp.EditValue = objFunciones.QuitarNuloN(TRow("numREesp"))
            txtImpTotalesp.EditValue = objFunciones.QuitarNuloN(TRow("numIMPTOTALesp"))
            txtFianza.EditValue = objFunciones.QuitarNuloN(TRow("numFianza"))

            chkUtilPREesp.Checked = objFunciones.QuitarNuloN(TRow("bolUtilPREesp"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(TRow("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(TRow("bolMonoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(TRow("strRegiIva"))
            memRepreLegal.Text = objFunciones.QuitarNulo(TRow("memRepreLegal"))
            memGenerales.Text = objFunciones.QuitarNulo(TRow("memGenerales"))
            memAdicionales.Text = objFunciones.QuitarNulo(TRow("memAdicionales"))
            memEspeciales.Text = objFunciones.QuitarNulo(TRow("memEspeciales"))
            memExtraordiarias.Text = objFunciones.QuitarNulo(TRow("memExtraordiarias"))
            cboEstadoContrato.Text = objFunciones.QuitarNulo(TRow("strEstadoContrato"))
            txtComiRepre.EditValue = objFunciones.QuitarNuloN(TRow("numComiRepre"))
            txtTotalCosteCA.EditValue = objFunciones.QuitarNuloN(TRow("numTotalCosteCA"))
            txtTotalBeneCA.EditValue = objFunciones.QuitarNuloN(TRow("numTotalBeneCA"))
            chkDtoPorImp.Checked = objFunciones.QuitarNuloN(TRow("bDtoPorImp"))
            ' The series is set again just before ControlCheckAlquiler, which receives it as its
            ' argument.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)
            ControlCheckAlquiler(slueSerie.EditValue)
            ' Rental days are counted inclusively: from the 1st to the 3rd DateDiff gives 2, plus
            ' 1 makes 3. Nothing is written unless both dates are valid and the rental box is
            ' checked, so the previous value stays otherwise.
            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then If chkAlquiler.Checked Then txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
            ' Pending checks, toolbar mode and control locking run only after every field holds
            ' the loaded values.
            ComprobarPendientes()
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True
            BloquearControlesCONSULTA(False)
            ' The footer shows page 1 when the stored flag bolUtilPREesp is set, page 0 otherwise.
            If chkUtilPREesp.Checked Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If
            ' Linked data is loaded last, after all header fields and modes are in place, and
            ' focus is then put on the number editor.
            CargarDatosVinculados()
            txtNumero.Focus()
        Else
            ' Not-found path: after the message the screen is cleared, the detail grid is detached
            ' from its data and the toolbar is set to CANCELAR.
            objMsgBoxVoz.Show("El Presupuesto no Existe", False, False, False, "", "")

            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            ' Defaults for a fresh entry: series "A" and the current calendar year from the system
            ' clock.
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
        ' Runs on both paths; the table is cleared and disposed only now, after every value has
        ' been copied into the controls.
        ddOpciones.Visible = True
        Tabla.Clear()
        Tabla.Dispose()
    End Sub

#End Region

End Class
