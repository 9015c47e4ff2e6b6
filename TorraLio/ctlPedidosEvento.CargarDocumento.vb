' Loads one order row from PedClientes, keyed by the number held in txtNumeroDoc, and copies its
' columns into the form's editors, check boxes and the embedded VAT summary control. After filling
' the fields it derives a few display values (event colour, bank info, rental days, footer page),
' then puts the toolbar into CONSULTAS mode and loads the linked data. When no row matches, it
' warns the user, clears the screen and detail grid, and leaves the bar in CANCELAR mode with
' default series and year.
Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Sub CargarDocumento()
        ' Both panes go back to their first page before loading, so a page left open by the
        ' previous document is not kept; the footer page is chosen again further down.
        TabPaneMedio.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0

        ' Single quotes in the document number are doubled so they stay inside the SQL string
        ' literal.
        Dim CadenaSQLPed = "SELECT strNumPedido, strObserva, bolProvisional, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, " &
            "fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, " &
            "strNomCliente, strSerie, fecFecha, memNotas, strInfo, bolAsisTecnica, bolEnviado, " &
            "bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, " &
            "numCdRepresentante, strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, " &
            "numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, " &
            "strIdOperario, Hora, strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, " &
            "sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, bolModificado, " &
            "numIdEvento, numTarifa, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, " &
            "numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTipoIva, " &
            "bolMonoIva, strRegiIva, bolPortesPagados, strAux, numPorRetencion, numImpRectencion, numPorRecFin, " &
            "numImpRecFin, numComiRepre, bDtoPorImp, numDescuentoPP " &
            "FROM PedClientes WHERE strNumPedido='" + Replace(txtNumeroDoc, "'", "''") + "'"
        Dim tbPed As DataTable = objFunciones.LlenarDataTable(CadenaSQLPed, False, Nothing)

        ' Only the first matching row is read; when there is none, the Else branch resets the
        ' form.
        If tbPed.Rows.Count > 0 Then
            Dim row As DataRow = tbPed.Rows(0)
            txtNumeroDoc = objFunciones.QuitarNulo(row("strNumPedido"))
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' The document number is split by position: the second to fifth characters are the
                ' year and the last six digits are the sequence number. For example, "B" followed
                ' by four year digits and "000042" shows those four digits as the year and 42 as
                ' the number. This only happens in CONSULTAS mode.
                txtAño.EditValue = Mid(txtNumeroDoc, 2, 4)
                txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc, 6))
            End If
            memObservaciones.Text = objFunciones.QuitarNulo(row("strObserva"))
            slueEvento.EditValue = objFunciones.QuitarNuloN(row("nCdTipoEvento"))
            ' Reads the colour stored for the chosen event type and paints the label with it;
            ' Color.FromArgb takes the alpha from the top byte of the integer.
            Dim nColorEventoPed As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Nothing, Nothing, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColorEventoPed)
            dtFecha.EditValue = objFunciones.QuitarNuloFecha(row("fecFecha"))
            txtImpDtoComercial.EditValue = objFunciones.QuitarNuloN(row("numDescuentoPP"))


            ' Start and end dates fill both the header pickers and the dtInicio/dtFin pair. When
            ' the column does not hold a date, these pickers keep whatever value they already had.
            If IsDate(row("fecFechaSolicitud")) = True Then
                dtFechaInicio.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaSolicitud"))
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If
            If IsDate(row("fecFechaEntrega")) = True Then
                dtFechaDevol.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaEntrega"))
                dtFin.EditValue = dtFechaDevol.EditValue
            End If
            If IsDate(row("fecFechaRecogida")) = True Then deFRecogida.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaRecogida"))
            ' Unlike the other optional dates, the return date is cleared explicitly when the
            ' column has no date.
            If IsDate(row("fecFechaDevolucion")) = True Then
                deFDevolucion.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaDevolucion"))
            Else
                deFDevolucion.EditValue = Nothing
            End If
            If IsDate(row("fecFechaMontaje")) = True Then
                dtFechaMontaje.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaMontaje"))
            End If

            If IsDate(row("fecFechaDesMontaje")) = True Then
                dtFechaDesmontaje.EditValue = objFunciones.QuitarNuloFecha(row("fecFechaDesMontaje"))
            End If
            If IsDate(row("fecFecAux")) = True Then
                dtFechaAux.EditValue = objFunciones.QuitarNuloFecha(row("fecFecAux"))
            End If

            slueNombre.Text = objFunciones.QuitarNulo(row("strNomCliente"))
            slueSerie.Text = objFunciones.QuitarNulo(row("strSerie"))
            memNotas.Text = objFunciones.QuitarNulo(row("memNotas"))
            memNotasInfo.Text = objFunciones.QuitarNulo(row("strInfo"))
            chkAsistenciaTecnica.Checked = objFunciones.QuitarNuloN(row("bolAsisTecnica"))
            chkEnviado.Checked = objFunciones.QuitarNuloN(row("bolEnviado"))
            chkImpreso.Checked = objFunciones.QuitarNuloN(row("bolImpresa"))
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(row("strDomicilio"))
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(row("numIdDomEnvio"))

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(row("numCdFormaPago"))
            slueRepresentante.EditValue = objFunciones.QuitarNuloN(row("numCdRepresentante"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(row("numCdCtaBancaria"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(row("strBancoCobro"))
            txtCif.Text = objFunciones.QuitarNulo(row("strNifCif"))
            txtCodigo.EditValue = objFunciones.QuitarNuloN(row("numCdCliente"))
            chkAlquiler.Checked = objFunciones.QuitarNuloN(row("bolAlquiler"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(row("numPorRetencion"))
            CtlResumenIva1.txtImpRetencion.EditValue = objFunciones.QuitarNuloN(row("numImpRectencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(row("numPorRecFin"))
            CtlResumenIva1.txtImpRecargoFin.EditValue = objFunciones.QuitarNuloN(row("numImpRecFin"))

            txtDtoMaterial.EditValue = objFunciones.QuitarNuloN(row("numDtoTotal"))
            txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(row("numPorDtoPP"))
            txtPortes.EditValue = objFunciones.QuitarNuloN(row("numPortes"))

            txtNumeroAux.Text = objFunciones.QuitarNulo(row("strAux"))
            txtEnvio.Text = objFunciones.QuitarNulo(row("strEnvio"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(row("numCdTransportista"))
            txtRecogida.Text = objFunciones.QuitarNulo(row("strRecogida"))
            slueTransportistaRec.EditValue = objFunciones.QuitarNuloN(row("nCdTransporteReco"))
            cboGrupoDoc.Text = objFunciones.QuitarNulo(row("strGrupoMat"))
            txtSuDocumento.Text = objFunciones.QuitarNulo(row("strSuDocumento"))
            txtRealizadoPor.Text = objFunciones.QuitarNulo(row("strIdOperario"))
            Dim vHora = objFunciones.QuitarNuloFecha(row("Hora"))
            ' Hour fields show only hours and minutes, for example "09:30"; an empty or non-date
            ' value leaves the box blank.
            txtHora.Text = If(vHora IsNot Nothing AndAlso IsDate(vHora), Format(vHora, "HH:mm"), String.Empty)
            sluePreparadoPor.Text = objFunciones.QuitarNulo(row("strIdOperarioPrep"))
            ' A non-empty HoraPrep that is not a date leaves txtHoraPrep unchanged, because only
            ' the empty case clears it.
            If objFunciones.QuitarNulo(row("HoraPrep")) <> Nothing Then
                If IsDate(objFunciones.QuitarNulo(row("HoraPrep"))) = True Then
                    txtHoraPrep.Text = Format(row("HoraPrep"), "HH:mm")
                End If
            Else
                txtHoraPrep.Text = ""

            End If

            txtSolicitadoPor.Text = objFunciones.QuitarNulo(row("strNomSolicita"))


            chkPortesPagados = objFunciones.QuitarNuloN(row("bolPortesPagados"))

            chkModificado = objFunciones.QuitarNuloN(row("bolModificado"))
            txtIdEvento.EditValue = objFunciones.QuitarNuloN(row("numIdEvento"))
            seTarifa.EditValue = objFunciones.QuitarNuloN(row("numTarifa"))

            ' The series is the first character of the document number.
            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)

            ' GetRowByKeyValue returns Nothing when the stored account id is not in the lookup's
            ' data source; otherwise the second and third columns of that lookup row are shown,
            ' separated by three spaces.
            Dim fila = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If fila Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = CType(fila, DataRowView).Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text + "   " & CType(fila, DataRowView).Row.ItemArray(2)
            End If

            txtPeso.EditValue = objFunciones.QuitarNuloN(row("numPeso"))
            txtBultos.EditValue = objFunciones.QuitarNuloN(row("numBultos"))
            txtTotVatios.EditValue = objFunciones.QuitarNuloN(row("numVatios"))

            txtImpoMATesp.EditValue = objFunciones.QuitarNuloN(row("numImpoMATesp"))
            txtImpoPEResp.EditValue = objFunciones.QuitarNuloN(row("numImpoPEResp"))
            txtImpoTRANSesp.EditValue = objFunciones.QuitarNuloN(row("numImpoTRANSesp"))
            txtBIesp.EditValue = objFunciones.QuitarNuloN(row("numBIesp"))
            txtIVAesp.EditValue = objFunciones.QuitarNuloN(row("numIVAesp"))
            txtREesp.EditValue = objFunciones.QuitarNuloN(row("numREesp"))
            txtImpTotalesp.EditValue = objFunciones.QuitarNuloN(row("numIMPTOTALesp"))
            chkUtilPREesp.Checked = objFunciones.QuitarNuloN(row("bolUtilPREesp"))

            slueTipoIva.EditValue = objFunciones.QuitarNuloN(row("numTipoIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(row("bolMonoIva"))
            chkProvisional.Checked = objFunciones.QuitarNuloN(row("bolProvisional"))
            cboRegiIva.Text = objFunciones.QuitarNulo(row("strRegiIva"))

            txtComiRepre.EditValue = objFunciones.QuitarNuloN(row("numComiRepre"))
            chkDtoPorImp.Checked = objFunciones.QuitarNuloN(row("bDtoPorImp"))


            slueSerie.EditValue = Strings.Left(txtNumeroDoc, 1)

            ' Runs after the series is set, because the rental check depends on the series value
            ' passed in.
            ControlCheckAlquiler(slueSerie.EditValue)


            ' Rental days count both ends: a start on day 1 and a return on day 3 gives DateDiff 2
            ' + 1 = 3. The field is untouched unless both dates are valid and the rental box is
            ' ticked.
            If IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True Then
                If chkAlquiler.Checked = True Then
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            End If

            ' Once the fields are filled, the toolbar and control locking are switched to
            ' consultation mode.
            ComprobarPendientes()
            VisualizacionBotonesBarra("CONSULTAS")
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            CtlBarraMtoGestion1.Visible = True
            BloquearControlesCONSULTA(False)

            ' The footer shows its second page when the document uses the special totals ("esp"
            ' fields), and its first page otherwise.
            If chkUtilPREesp.Checked = True Then
                NavigationFramePie.SelectedPageIndex = 1
            Else
                NavigationFramePie.SelectedPageIndex = 0
            End If

            ' Linked data is loaded only after the main fields and the mode are set.
            CargarDatosVinculados()

            txtNumero.Focus()

        Else
            ' In the not-found branch the form is cleared and the detail grid is unbound, with
            ' series "A" and the current year as defaults for typing a new number.
            Call objMsgBoxVoz.Show("El Pedido no Existe", False, False, False, "", "")
            BorrarPantalla()
            gridDetalles.DataSource = Nothing
            VisualizacionBotonesBarra("CANCELAR")
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
        End If
        ' The options drop-down is shown in both branches.
        ddOpciones.Visible = True

        ' The table is emptied and disposed at the end, because every value needed has already
        ' been copied into the controls.
        tbPed.Clear()
        tbPed.Dispose()


    End Sub
End Class
