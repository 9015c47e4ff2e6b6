Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds one INSERT into FacProveedores from the form's current header fields and runs it
    ''' through objFunciones.ExecuteSql. Nothing is returned, and no key is read back here.
    ''' </summary>
    Private Sub AltaCabecera()

        ' strCampos and strValores grow in step. Each column name added to one has its value added
        ' to the other in the same position, so any new field must append to both together or the
        ' VALUES list will go out of line with the columns.
        Dim strCampos As String
        Dim strValores As String

        ' The first pair has no leading comma and every later pair starts with one. After the
        ' serie step, strCampos is "strNumFactura,strSerie" and strValores holds two quoted items
        ' separated by a comma.
        strCampos = "strNumFactura"
        strValores = "'" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'"

        strCampos = strCampos & ",strSerie"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(slueSerie.Text) & "'"

        strCampos = strCampos & ",numCdProvedor"
        ' The provider code goes in bare, with no quotes and no QuitarNuloN wrapper, so the editor
        ' must hold a value that reads as a number.
        strValores = strValores & "," & txtCodigo.EditValue

        strCampos = strCampos & ",strNomProve"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Each date column is added only when its editor holds something IsDate accepts; otherwise
        ' the column is left out of the INSERT. Dates are written as quoted day/month/year text
        ' with two-digit day and month and a four-digit year.
        If IsDate(dtFecha.EditValue) Then
            strCampos = strCampos & ",fecFecha"
            strValores = strValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            strCampos = strCampos & ",fecFechaSolicitud"
            strValores = strValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            strCampos = strCampos & ",fecFechaEntrega"
            strValores = strValores & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The assembly, dismantling, pickup and return dates are considered only for rental
        ' documents, even if those editors hold values.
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

        strCampos = strCampos & ",strDomicilio"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        strCampos = strCampos & ",strEnvio"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        strCampos = strCampos & ",strRecogida"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        ' QuitarNuloN wraps each lookup id whose editor may be empty before the value is placed
        ' unquoted in the list.
        strCampos = strCampos & ",numIdDomReco"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        strCampos = strCampos & ",numCdCtaBancaria"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        strCampos = strCampos & ",numIdEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        strCampos = strCampos & ",bolImpresa"
        ' Check boxes are stored as -1 for checked and 0 for unchecked.
        strValores = strValores & "," & IIf(chkImpreso.Checked = True, -1, 0)

        strCampos = strCampos & ",bolEnviado"
        strValores = strValores & "," & IIf(chkEnviado.Checked = True, -1, 0)

        ' bolAlquiler is sent only when the box is checked, so the IIf always yields -1 here. For
        ' a non-rental document the column is omitted altogether.
        If chkAlquiler.Checked Then
            strCampos = strCampos & ",bolAlquiler"
            strValores = strValores & "," & IIf(chkAlquiler.Checked = True, -1, 0)
        End If

        strCampos = strCampos & ",strNifCif"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        strCampos = strCampos & ",strSuDocumento"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        strCampos = strCampos & ",strIdOperario"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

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

        ' Amounts pass through PuntosXComas with False before being inserted unquoted. The same
        ' call is used for every numeric total, weight, package count and wattage below.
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

        strCampos = strCampos & ",numTotalFactura"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        strCampos = strCampos & ",numPorIrpf"
        ' IRPF and financial surcharge figures come from the embedded CtlResumenIva1 control
        ' rather than from fields on this form.
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)

        strCampos = strCampos & ",numImporteIrpf"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)

        strCampos = strCampos & ",numPorRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)

        strCampos = strCampos & ",numImpRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        strCampos = strCampos & ",numTipoIva"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        strCampos = strCampos & ",bolMonoIva"
        strValores = strValores & "," & IIf(chkMonoIva.Checked = True, -1, 0)

        strCampos = strCampos & ",strRegiIva"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        ' Unlike the other flags, bolPortesPagados is written as 1 or 0 rather than -1 or 0.
        strCampos = strCampos & ",bolPortesPagados"
        If chkPortesPagados = True Then
            strValores = strValores & ",1"
        Else
            strValores = strValores & ",0"
        End If


        strCampos = strCampos & ",numPeso"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)

        strCampos = strCampos & ",numBultos"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)

        strCampos = strCampos & ",numVatios"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        strCampos = strCampos & ",strBancoCobro"
        ' The collecting bank text goes through QuitarNulo first and then CaracterNoValido, the
        ' only text field treated with both.
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"

        strCampos = strCampos & ",strInfo"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        ' Hora records the clock time of saving in 24-hour hours and minutes; a save at 14:07
        ' stores '14:07'.
        strCampos = strCampos & ",Hora"
        strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"

        ' The column and value lists are wrapped in parentheses and executed as a single
        ' statement. If any value above came out empty, the VALUES list would hold an empty slot
        ' between commas.
        objFunciones.ExecuteSql("INSERT INTO FacProveedores" & " (" & strCampos & ") VALUES (" & strValores & ")", False, Nothing)
    End Sub
End Class
