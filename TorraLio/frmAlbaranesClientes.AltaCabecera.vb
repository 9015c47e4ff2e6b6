Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Graba Cabecera"

    ''' <summary>
    ''' Saves the header shown on the form as one new AlbClientes row. It builds two comma-separated
    ''' strings side by side, nomCampos for column names and Valores for SQL literals, and sends
    ''' them in a single INSERT. It neither validates the form nor checks the result.
    ''' </summary>
    Private Sub AltaCabecera()

        ' Column list for the INSERT. Each column name added here must be matched, in the same
        ' position, by one literal in Valores.
        Dim nomCampos As String

        ' Value list for the INSERT. Text and dates are wrapped in single quotes, while numbers
        ' and flags are added unquoted.
        Dim Valores As String

        ' Only the first pair is added without a leading comma. Every later pair starts with ",",
        ' so the first column must stay first or both lists gain a stray comma.
        nomCampos = "strNumAlbaran"
        Valores = "'" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'"

        nomCampos = nomCampos & ",strSerie"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"

        nomCampos = nomCampos & ",numCdCliente"
        ' The customer code is concatenated unquoted and without QuitarNuloN, so its EditValue
        ' must already read as a numeric literal.
        Valores = Valores & "," & txtCodigo.EditValue

        nomCampos = nomCampos & ",strNomCliente"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Optional date columns are added to both lists inside the same If. An empty or invalid
        ' date therefore drops the whole pair and keeps the two lists aligned. Dates are written
        ' as two-digit day, two-digit month and four-digit year, in that order.
        If IsDate(dtFecha.EditValue) Then
            nomCampos = nomCampos & ",fecFecha"
            Valores = Valores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            nomCampos = nomCampos & ",fecFechaSolicitud"
            Valores = Valores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            nomCampos = nomCampos & ",fecFechaEntrega"
            Valores = Valores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The four rental dates are only considered when chkAlquiler is ticked. When it is not,
        ' these columns are left out of the INSERT even if their editors hold dates.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                nomCampos = nomCampos & ",fecFechaMontaje"
                Valores = Valores & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If


            If IsDate(dtFechaDesmontaje.EditValue) Then
                nomCampos = nomCampos & ",fecFechaDesMontaje"
                Valores = Valores & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(deFRecogida.EditValue) Then
                nomCampos = nomCampos & ",fecFechaRecogida"
                Valores = Valores & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(deFDevolucion.EditValue) Then
                nomCampos = nomCampos & ",fecFechaDevolucion"
                Valores = Valores & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If

        End If

        nomCampos = nomCampos & ",strDomicilio"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        nomCampos = nomCampos & ",strEnvio"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        nomCampos = nomCampos & ",strRecogida"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        nomCampos = nomCampos & ",numIdDomEnvio"
        ' The foreign-key style codes go through QuitarNuloN before being concatenated unquoted,
        ' so a blank lookup still adds a value to Valores.
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        nomCampos = nomCampos & ",numCdCtaBancaria"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        nomCampos = nomCampos & ",numIdEvento"
        Valores = Valores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        nomCampos = nomCampos & ",bolAsisTecnica"
        ' CLng of a Boolean gives -1 for True and 0 for False in VB, so a checked box is stored as
        ' -1, not 1.
        Valores = Valores & "," & CLng(chkAsistenciaTecnica.Checked)

        nomCampos = nomCampos & ",numTarifa"
        Valores = Valores & "," & objFunciones.QuitarNuloN(seTarifa.EditValue)

        nomCampos = nomCampos & ",bolImpresa"
        Valores = Valores & "," & CLng(chkImpreso.Checked)

        nomCampos = nomCampos & ",bolEnviado"
        Valores = Valores & "," & CLng(chkEnviado.Checked)

        ' bolAlquiler is only sent when the box is ticked, so the value written here is always -1.
        ' An unticked box leaves the column out of the INSERT rather than writing 0.
        If chkAlquiler.Checked Then
            nomCampos = nomCampos & ",bolAlquiler"
            Valores = Valores & "," & CLng(chkAlquiler.Checked)
        End If

        nomCampos = nomCampos & ",strNifCif"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        nomCampos = nomCampos & ",strNomSolicita"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        nomCampos = nomCampos & ",strGrupoMat"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"

        nomCampos = nomCampos & ",strSuDocumento"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        nomCampos = nomCampos & ",strIdOperario"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        nomCampos = nomCampos & ",strIdOperarioPrep"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        ' HoraPrep is only stamped when a preparer is chosen. The same HH:mm text, for example
        ' 14:07 in 24-hour form, is also copied into txtHoraPrep so the form shows the stored
        ' time.
        If sluePreparadoPor.Text <> "" Then
            nomCampos = nomCampos & ",HoraPrep"
            Valores = Valores & ",'" & Format(Now, "HH:mm") & "'"
            txtHoraPrep.Text = Format(Now, "HH:mm")
        End If

        nomCampos = nomCampos & ",memNotas"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        nomCampos = nomCampos & ",strObserva"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        nomCampos = nomCampos & ",numCdFormaPago"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)

        nomCampos = nomCampos & ",nCdTipoEvento"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        nomCampos = nomCampos & ",numCdTransportista"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        nomCampos = nomCampos & ",nCdTransporteReco"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        nomCampos = nomCampos & ",numCdRepresentante"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)

        nomCampos = nomCampos & ",numComiRepre"
        ' Amounts go through PuntosXComas with False and are added unquoted. The text it returns
        ' must therefore form a valid numeric literal, or the whole INSERT fails.
        Valores = Valores & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)

        nomCampos = nomCampos & ",numImpBruto"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        nomCampos = nomCampos & ",numDtoTotal"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

        nomCampos = nomCampos & ",numPorDtoPP"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

        nomCampos = nomCampos & ",numDescuentoPP"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

        nomCampos = nomCampos & ",numPortes"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        nomCampos = nomCampos & ",numTotalImporte"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)

        nomCampos = nomCampos & ",numTotalIva"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)

        nomCampos = nomCampos & ",numTotalRE"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

        nomCampos = nomCampos & ",numTotalAlbaran"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        nomCampos = nomCampos & ",numPorRetencion"
        ' The retention and financial-surcharge figures are read from the CtlResumenIva1 summary
        ' control's own editors, not from fields on this form.
        Valores = Valores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)

        nomCampos = nomCampos & ",numImpRectencion"
        Valores = Valores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)

        nomCampos = nomCampos & ",numPorRecFin"
        Valores = Valores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)

        nomCampos = nomCampos & ",numImpRecFin"
        Valores = Valores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        nomCampos = nomCampos & ",numTipoIva"
        Valores = Valores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        nomCampos = nomCampos & ",bolMonoIva"
        Valores = Valores & "," & CLng(chkMonoIva.Checked)

        nomCampos = nomCampos & ",strRegiIva"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        ' Unlike the CLng flags above, bolPortesPagados is written explicitly as 1 or 0.
        nomCampos = nomCampos & ",bolPortesPagados"
        If chkPortesPagados Then
            Valores = Valores & ",1"
        Else
            Valores = Valores & ",0"
        End If


        nomCampos = nomCampos & ",strAux"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"

        ' fecFecAux follows the same rule as the other optional dates: both the column and the
        ' value are omitted when the editor has no valid date.
        If IsDate(dtFechaAux.EditValue) Then
            nomCampos = nomCampos & ",fecFecAux"
            Valores = Valores & ",'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If

        nomCampos = nomCampos & ",numPeso"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)

        nomCampos = nomCampos & ",numBultos"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)

        nomCampos = nomCampos & ",numVatios"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        nomCampos = nomCampos & ",numImpoMATesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)

        nomCampos = nomCampos & ",numImpoPEResp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)

        nomCampos = nomCampos & ",numImpoTRANSesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)

        nomCampos = nomCampos & ",numBIesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)

        nomCampos = nomCampos & ",numIVAesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)

        nomCampos = nomCampos & ",numREesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)

        nomCampos = nomCampos & ",numIMPTOTALesp"
        Valores = Valores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

        nomCampos = nomCampos & ",bolUtilPREesp"
        Valores = Valores & "," & CLng(chkUtilPREesp.Checked)

        nomCampos = nomCampos & ",strBancoCobro"
        ' The collection-bank text is passed through QuitarNulo before CaracterNoValido, so a null
        ' lookup text is handled before the quoting step.
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"

        nomCampos = nomCampos & ",strInfo"
        Valores = Valores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        nomCampos = nomCampos & ",bGastosGenerales"
        Valores = Valores & "," & CLng(chkGastosGenerales.Checked)

        nomCampos = nomCampos & ",bDtoPorImp"
        Valores = Valores & "," & CLng(chkDtoPorImp.Checked)

        ' Hora records the time of this insert on every call, whether or not HoraPrep was set
        ' earlier.
        nomCampos = nomCampos & ",Hora"
        Valores = Valores & ",'" & Format(Now, "HH:mm") & "'"

        ' The two lists are joined into one INSERT INTO AlbClientes statement. Adding a column
        ' means adding one name and one literal at the same point in both strings, keeping the
        ' comma convention. Nothing is returned here, so any failure is left to ExecuteSql.
        objFunciones.ExecuteSql("INSERT INTO AlbClientes (" & nomCampos & ") VALUES (" & Valores & ")", False, Nothing)

    End Sub

#End Region

End Class
