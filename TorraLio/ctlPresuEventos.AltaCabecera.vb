Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Editor whose value is stored as numIMPTOTALesp when AltaCabecera inserts the header row;
    ''' WithEvents lets handlers in this class attach to its events.
    ''' </summary>
    Public WithEvents txtImpTotalesp As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Its value is written to numFianza by AltaCabecera, after passing through
    ''' objFunciones.PuntosXComas like the other amounts.
    ''' </summary>
    Public WithEvents txtFianza As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Its text is stored as strDomicilio, after objFunciones.CaracterNoValido and single quotes
    ''' are applied.
    ''' </summary>
    Public WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit

#Region "POSTAL DE CABECERA"

    ''' <summary>
    ''' Builds one INSERT into PreClientes from the header controls. Two strings grow in lockstep:
    ''' strCampos gets each column name and strValores the matching value. Every pair must be
    ''' appended together and in the same order, or values land in the wrong columns. Each append
    ''' after the first starts with a comma in both strings. Nothing reaches the database until the
    ''' single ExecuteSql at the end.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim strValores As String
        Dim strCampos As String

        ' The first pair has no leading comma. The document number is quoted as it stands, while
        ' text from the other controls goes through objFunciones.CaracterNoValido before quoting.
        strCampos = "strNumPresupuesto"
        strValores = "'" & txtNumeroDoc & "'"
        strCampos = strCampos & ",strSerie"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"

        strCampos = strCampos & ",numCdCliente"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        strCampos = strCampos & ",strNomCliente"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"


        ' A date is added only when the editor holds a valid date. An empty editor leaves the
        ' column out of the statement, so the table's default or NULL applies. Values are written
        ' as two-digit day and month and a four-digit year, so the fifth of March becomes '05/03/'
        ' followed by the year.
        If IsDate(dtFecha.EditValue) Then
            strCampos = strCampos & ",fecFecha"
            strValores = strValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' The start and return dates go to fecFechaSolicitud and fecFechaEntrega, so the column
        ' names do not match the editor names.
        If IsDate(dtFechaInicio.EditValue) Then
            strCampos = strCampos & ",fecFechaSolicitud"
            strValores = strValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            strCampos = strCampos & ",fecFechaEntrega"
            strValores = strValores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' Assembly, dismantling, pickup and return dates are stored only when the rental box is
        ' checked. For a non-rental budget those columns are left out even if the editors hold
        ' dates.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                strCampos = strCampos & ",fecFechaMontaje"
                strValores = strValores & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                strCampos = strCampos & ",fecFechaDesMontaje"
                strValores = strValores & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                strCampos = strCampos & ",fecFechaRecogida"
                strValores = strValores & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                strCampos = strCampos & ",fecFechaDevolucion"
                strValores = strValores & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If
        ' Address, shipping and pickup texts are saved as typed, after CaracterNoValido, and never
        ' depend on the rental box.
        strCampos = strCampos & ",strDomicilio"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        strCampos = strCampos & ",strEnvio"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        strCampos = strCampos & ",strRecogida"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        ' Lookup ids are written unquoted through objFunciones.QuitarNuloN. numIdEvento ties the
        ' budget to the event id held in txtIdEvento.
        strCampos = strCampos & ",numIdDomEnvio"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strCampos = strCampos & ",numCdCtaBancaria"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        strCampos = strCampos & ",numIdEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)
        ' Amounts are written unquoted through objFunciones.PuntosXComas with False. This differs
        ' from the ids, which use QuitarNuloN.
        strCampos = strCampos & ",numTotalCosteCA"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalCosteCA.EditValue, False)
        strCampos = strCampos & ",numTotalBeneCA"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalBeneCA.EditValue, False)
        strCampos = strCampos & ",bolAsisTecnica"
        ' A checked box gives True * 1, which VB evaluates as -1, so every flag built this way
        ' stores -1 when set and 0 when clear.
        strValores = strValores & "," & CStr(chkAsistenciaTecnica.Checked * 1)
        strCampos = strCampos & ",numTarifa"
        strValores = strValores & "," & objFunciones.QuitarNuloN(seTarifa.EditValue)
        strCampos = strCampos & ",bolImpresa"
        strValores = strValores & "," & CStr(chkImpreso.Checked * 1)
        strCampos = strCampos & ",bolEnviado"
        strValores = strValores & "," & CStr(chkEnviado.Checked * 1)
        ' bolAlquiler is sent only when the box is checked, so a non-rental budget omits the
        ' column and gets the table's default.
        If chkAlquiler.Checked Then
            strCampos = strCampos & ",bolAlquiler"
            strValores = strValores & "," & CStr(chkAlquiler.Checked * 1)
        End If
        strCampos = strCampos & ",strNifCif"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        strCampos = strCampos & ",strNomSolicita"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strCampos = strCampos & ",strGrupoMat"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
        strCampos = strCampos & ",strEstado"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboEstado.Text) & "'"
        ' Like the earlier dates, the confirmation and contract-signed dates are optional and
        ' skipped when empty. The contract column is FContratoFirmado, without the fec prefix the
        ' other date columns use.
        If IsDate(dtFConfirmado.EditValue) Then
            strCampos = strCampos & ",fecFechaConfirmado"
            strValores = strValores & ",'" & Format(dtFConfirmado.EditValue, "dd/MM/yyyy") & "'"
        End If
        strCampos = strCampos & ",strEstadoContrato"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
        If IsDate(dtFContratoFirmado.EditValue) Then
            strCampos = strCampos & ",FContratoFirmado"
            strValores = strValores & ",'" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
        End If
        strCampos = strCampos & ",numDiasValidez"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)

        strCampos = strCampos & ",bCalculoAvanzado"
        strValores = strValores & "," & CStr(chkCalculoAvanzado.Checked * 1)
        strCampos = strCampos & ",numVersion"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtVersion.EditValue)
        strCampos = strCampos & ",strSuDocumento"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        strCampos = strCampos & ",strIdOperario"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        strCampos = strCampos & ",strIdOperarioPrep"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        ' The preparation time is recorded only when a preparer is chosen. The same HH:mm value,
        ' for example '14:05', is written to the row and shown in txtHoraPrep, so the screen
        ' matches what was stored.
        If sluePreparadoPor.Text <> "" Then
            strCampos = strCampos & ",HoraPrep"
            strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"
            txtHoraPrep.Text = Format(Now, "HH:mm")
        End If
        strCampos = strCampos & ",memNotas"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        strCampos = strCampos & ",strObserva"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strCampos = strCampos & ",numCdFormaPago"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        strCampos = strCampos & ",nCdTipoEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strCampos = strCampos & ",numCdTransportista"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        strCampos = strCampos & ",nCdTransporteReco"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        strCampos = strCampos & ",numCdRepresentante"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
        strCampos = strCampos & ",numComiRepre"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
        strCampos = strCampos & ",numBenefMB"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBenefMB.EditValue, False)

        ' From here the control and column names differ: txtDtoMaterial goes to numDtoTotal,
        ' txtPorDtoComerial to numPorDtoPP, txtImpDtoComercial to numDescuentoPP, txtBaseImponible
        ' to numTotalImporte, and txtImporteTotal to numTotalPresupuesto.
        strCampos = strCampos & ",numImpBruto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        strCampos = strCampos & ",numDtoTotal"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        strCampos = strCampos & ",numPorDtoPP"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        strCampos = strCampos & ",numDescuentoPP"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        strCampos = strCampos & ",numPortes"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        strCampos = strCampos & ",numTotalImporte"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        strCampos = strCampos & ",numTotalIva"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        strCampos = strCampos & ",numTotalRE"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        strCampos = strCampos & ",numTotalPresupuesto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        ' Retention and financial-surcharge figures are read from the CtlResumenIva1 child
        ' control, not from editors on this control.
        strCampos = strCampos & ",numPorRetencion"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
        strCampos = strCampos & ",numImpRectencion"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
        strCampos = strCampos & ",numPorRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        strCampos = strCampos & ",numImpRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)


        ' numTipoIva is only the selected VAT type id. The per-type breakdown is not part of this
        ' insert.
        strCampos = strCampos & ",numTipoIva"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        strCampos = strCampos & ",bolMonoIva"
        strValores = strValores & "," & CType(chkMonoIva.Checked * 1, String)
        strCampos = strCampos & ",strRegiIva"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        ' This flag is built differently from those using Checked * 1: it writes 1 when set and 0
        ' otherwise.
        strCampos = strCampos & ",bolPortesPagados"
        If chkPortesPagados Then
            strValores = strValores & ",1"
        Else
            strValores = strValores & ",0"
        End If
        strCampos = strCampos & ",strAux"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        ' fecFecAux follows the same optional-date rule, while strAux above is always written,
        ' even as an empty string.
        If IsDate(dtFechaAux.EditValue) Then
            strCampos = strCampos & ",fecFecAux"
            strValores = strValores & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If
        strCampos = strCampos & ",numPeso"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        strCampos = strCampos & ",numBultos"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        strCampos = strCampos & ",numVatios"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        ' All seven "esp" amounts are stored whatever the state of chkUtilPREesp, which is saved
        ' separately as bolUtilPREesp a few lines below.
        strCampos = strCampos & ",numImpoMATesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        strCampos = strCampos & ",numImpoPEResp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        strCampos = strCampos & ",numImpoTRANSesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        strCampos = strCampos & ",numBIesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
        strCampos = strCampos & ",numIVAesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
        strCampos = strCampos & ",numREesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)
        strCampos = strCampos & ",numIMPTOTALesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        strCampos = strCampos & ",numFianza"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtFianza.EditValue, False)
        strCampos = strCampos & ",bolUtilPREesp"
        strValores = strValores & "," & CType(chkUtilPREesp.Checked * 1, String)

        ' This is the only text value passed through QuitarNulo before CaracterNoValido.
        strCampos = strCampos & ",strBancoCobro"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        strCampos = strCampos & ",strInfo"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        strCampos = strCampos & ",bGastosGenerales"
        strValores = strValores & "," & CStr(chkGastosGenerales.Checked * 1)

        strCampos = strCampos & ",memGenerales"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
        strCampos = strCampos & ",memEspeciales"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"

        strCampos = strCampos & ",memAdicionales"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"

        strCampos = strCampos & ",memExtraordiarias"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"


        strCampos = strCampos & ",memRepreLegal"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"
        strCampos = strCampos & ",bDtoPorImp"
        strValores = strValores & "," & CStr(chkDtoPorImp.Checked * 1)

        strCampos = strCampos & ",bolEnviamos"
        strValores = strValores & "," & CStr(chkEnviamos.Checked * 1)
        strCampos = strCampos & ",bolRecoge"
        strValores = strValores & "," & CStr(chkRecoge.Checked * 1)
        strCampos = strCampos & ",bolMatVenta"
        strValores = strValores & "," & CStr(chkMatVenta.Checked * 1)

        ' Hora always takes the time of the insert in HH:mm, whereas HoraPrep above is set only
        ' when a preparer is chosen.
        strCampos = strCampos & ",Hora"
        strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"

        ' Both lists are wrapped in parentheses and sent as one statement, so a successful call
        ' inserts the whole header row at once.
        objFunciones.ExecuteSql("INSERT INTO PreClientes (" & strCampos & ")" & " VALUES (" & strValores & ")", False, Nothing)


    End Sub

#End Region
End Class
