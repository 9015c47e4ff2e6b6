Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rewrites the header row of the open supplier invoice from the form and records a readable
    ''' list of what changed. The SET clause (strChange) and the change log (strCambio) are built
    ''' side by side, field by field, by comparing each stored value with the control that replaces
    ''' it. If no FacProveedores row matches txtNumeroDoc, nothing is updated and no history entry
    ''' is written.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim strSql As String, objTabla As DataTable, objRegistro As DataRow, strChange As String
        Dim strCambio As String = ""
        ' The row is read only to supply old values for the log. Several selected columns, such as
        ' numIdEvento, bolAlquiler and the amounts ending in esp, are neither compared nor written
        ' here.
        strSql = "SELECT strNumFactura, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, " &
                  "strNomProve, strSerie, fecFecha, memNotas, strInfo, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, " &
                  "strNifCif, numCdProvedor, strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, strSuDocumento, " &
                  "strIdOperario, Hora, bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, " &
                "numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, " &
                  "numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, " &
                  "numTotalFactura, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, " &
                  "numPorIrpf, numImporteIrpf, numPorRecFin, numImpRecFin" &
                  " FROM FacProveedores WHERE strNumFactura='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'"
        objTabla = objFunciones.LlenarDataTable(strSql, False, Nothing)
        ' Only the first matching row is used as the source of old values.
        If objTabla.Rows.Count > 0 Then
            objRegistro = objTabla.Rows(0)
            ' The series opens the SET list, so every later field is appended with a leading
            ' comma.
            strChange = "strSerie='" & slueSerie.Text & "'"
            ' QuitarNulo turns a null stored value into text so it can be compared with the
            ' control's text. A difference only adds a log line; the field is written either way.
            If objFunciones.QuitarNulo(objRegistro("strSerie")) <> slueSerie.Text Then _
                strCambio = strCambio & "      Cambio de la Serie: " & objRegistro("strSerie") & " por " & slueSerie.Text & vbCrLf
            strChange = strChange & ",numCdProvedor=" & txtCodigo.EditValue
            If objFunciones.QuitarNuloN(objRegistro("numCdProvedor")) <> txtCodigo.EditValue Then _
                strCambio = strCambio & "      Cambio del Código de Proveedor: " & objRegistro("numCdProvedor") & " por " & txtCodigo.EditValue & vbCrLf
            strChange = strChange & ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strNomProve")) <> slueNombre.Text Then _
                strCambio = strCambio & "      Cambio de Empresa: " & objRegistro("strNomProve") & " por " & slueNombre.Text & vbCrLf
            ' Dates are written as dd/MM/yyyy literals. An editor without a valid date writes
            ' null, and the removal is logged only when the stored value was a date.
            If IsDate(dtFecha.EditValue) Then
                strChange = strChange & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                ' Comparing formatted strings ignores any time part, so only a change of day is
                ' logged.
                If Format(objRegistro("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then _
                    strCambio = strCambio & "      Cambio de la Fecha de la Factura: " & Format(objRegistro("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                ' Writing null here clears a date that was stored before, and the log line keeps
                ' the old date so the removal can be traced.
                strChange = strChange & ",fecFecha=null"
                If IsDate(objRegistro("fecFecha")) Then _
                    strCambio = strCambio & "      Se Eliminó la Fecha de la Factura (" & Format(objRegistro("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
            End If
            ' Fecha holds the stored value for each date in turn. A null column becomes a Date
            ' through QuitarNuloFecha, and when that is the empty Date it formats as 01/01/0001 in
            ' the log text.
            Dim Fecha As Date = objFunciones.QuitarNuloFecha(objRegistro("fecFechaSolicitud"))
            If IsDate(dtFechaInicio.EditValue) Then
                strChange = strChange & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(Fecha, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then _
                    strCambio = strCambio & "      Cambio de la Fecha de Inicio del Evento: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strChange = strChange & ",fecFechaSolicitud=null"
                If IsDate(objRegistro("fecFechaSolicitud")) Then _
                    strCambio = strCambio & "      Se Eliminó la Fecha de Inicio del Evento" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
            End If
            Fecha = objFunciones.QuitarNuloFecha(objRegistro("fecFechaEntrega"))
            ' fecFechaEntrega takes its value from dtFechaDevol.
            If IsDate(dtFechaDevol.EditValue) Then
                strChange = strChange & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(Fecha, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then _
                    strCambio = strCambio & "      Cambio de la Fecha de Entrega: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strChange = strChange & ",fecFechaEntrega=null"
                If IsDate(objRegistro("fecFechaEntrega")) Then _
                    strCambio = strCambio & "      Se Eliminó la Fecha de Entrega" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
            End If
            ' The four rental dates are part of the update only while chkAlquiler is checked. When
            ' it is unchecked, their columns are left out of SET and keep their stored values,
            ' even if the editors hold dates.
            If chkAlquiler.Checked Then
                Fecha = objFunciones.QuitarNuloFecha(objRegistro("fecFechaMontaje"))
                If IsDate(dtFechaMontaje.EditValue) Then
                    strChange = strChange & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(Fecha, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then _
                        strCambio = strCambio & "      Cambio de la Fecha de Montaje: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strChange = strChange & ",fecFechaMontaje=null"
                    If IsDate(objRegistro("fecFechaMontaje")) Then _
                        strCambio = strCambio & "      Se Eliminó la Fecha de Montaje" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                Fecha = objFunciones.QuitarNuloFecha(objRegistro("fecFechaDesMontaje"))
                If IsDate(dtFechaDesmontaje.EditValue) Then
                    strChange = strChange & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(Fecha, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then _
                        strCambio = strCambio & "      Cambio de la Fecha de Desmontaje: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strChange = strChange & ",fecFechaDesMontaje=null"
                    If IsDate(objRegistro("fecFechaDesMontaje")) Then _
                        strCambio = strCambio & "      Se Eliminó la Fecha de Desmontaje" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                Fecha = objFunciones.QuitarNuloFecha(objRegistro("fecFechaRecogida"))
                If IsDate(deFRecogida.EditValue) Then
                    strChange = strChange & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(Fecha, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then _
                        strCambio = strCambio & "      Cambio de la Fecha de Recogida: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strChange = strChange & ",fecFechaRecogida=null"
                    If IsDate(objRegistro("fecFechaRecogida")) Then _
                        strCambio = strCambio & "      Se Eliminó la Fecha de Recogida" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                Fecha = objFunciones.QuitarNuloFecha(objRegistro("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) Then
                    strChange = strChange & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(Fecha, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then _
                        strCambio = strCambio & "      Cambio de la Fecha de Devolución: " & Format(Fecha, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strChange = strChange & ",fecFechaDevolucion=null"
                    If IsDate(objRegistro("fecFechaDevolucion")) Then _
                        strCambio = strCambio & "      Se Eliminó la Fecha de Devolución" & Format(Fecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If
            ' The stored address is the composed text shown in txtInfoDomicilio. It is written
            ' next to its id from slueDomiEnvio, so the text and the key are saved together.
            strChange = strChange & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strDomicilio")) <> txtInfoDomicilio.Text Then _
                strCambio = strCambio & "      Cambio del Domicilio del Proveedor: " & objRegistro("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf
            strChange = strChange & ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("numIdDomReco")) <> slueDomiEnvio.EditValue Then _
                strCambio = strCambio & "      Cambio del ID del Domicilio del Proveedor:" & objRegistro("numIdDomReco") & " por " & slueDomiEnvio.EditValue & vbCrLf
            ' Delivery and pickup addresses are free text. Each is passed through CaracterNoValido
            ' for the SQL literal, while the log compares the raw text.
            strChange = strChange & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strEnvio")) <> txtEnvio.Text Then _
                strCambio = strCambio & "      Cambio de Dirección de Envío:" & objRegistro("strEnvio") & " por " & txtEnvio.Text & vbCrLf
            strChange = strChange & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strRecogida")) <> txtRecogida.Text Then _
                strCambio = strCambio & "      Cambio de Dirección de Recogída: " & objRegistro("strRecogida") & " por " & txtRecogida.Text & vbCrLf
            strChange = strChange & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            ' For lookups, the log shows the stored id as the old value but the lookup's display
            ' text as the new one. The two sides of such a line are therefore different kinds of
            ' value. The same holds for event type, payment method and both transporters.
            If objFunciones.QuitarNuloN(objRegistro("numCdCtaBancaria")) <> slueIdBanco.EditValue Then _
                strCambio = strCambio & "      Cambio del ID de la Cuenta Bancaria del Proveedor: " & objRegistro("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf
            ' CLng of a Boolean gives -1 for True and 0 for False. These two flags, like
            ' bolMonoIva further down, are written without a log line.
            strChange = strChange & ",bolImpresa=" & CLng(chkImpreso.Checked)
            strChange = strChange & ",bolEnviado=" & CLng(chkEnviado.Checked)
            strChange = strChange & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strNifCif")) <> txtCif.Text Then _
                strCambio = strCambio & "      Cambio de CIF: " & objRegistro("strNifCif") & " por " & txtCif.Text & vbCrLf
            strChange = strChange & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strSuDocumento")) <> txtSuDocumento.Text Then _
                strCambio = strCambio & "      Cambio de Su Nº de Documento: " & objRegistro("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf
            ' Notes are compared in full and logged with both the old and the new text, so long
            ' notes produce long log lines.
            strChange = strChange & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("memNotas")) <> memNotas.Text Then _
                strCambio = strCambio & "      Cambio de las Notas: " & objRegistro("memNotas") & " por " & memNotas.Text & vbCrLf
            ' strObserva holds the text of memObservaciones; its log line calls it the event name.
            strChange = strChange & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strObserva")) <> memObservaciones.Text Then _
                strCambio = strCambio & "      Cambio del Nombre del Evento: " & objRegistro("strObserva") & " por " & memObservaciones.Text & vbCrLf
            strChange = strChange & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("nCdTipoEvento")) <> slueEvento.EditValue Then _
                strCambio = strCambio & "      Cambio del Tipo de Evento: " & objRegistro("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
            strChange = strChange & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("numCdFormaPago")) <> slueFormaPago.EditValue Then _
                strCambio = strCambio & "      Cambio de la forma de Pago: " & objRegistro("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
            strChange = strChange & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("numCdTransportista")) <> slueTransportista.EditValue Then _
                strCambio = strCambio & "      Cambio del Transportista: " & objRegistro("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
            strChange = strChange & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then _
                strCambio = strCambio & "      Cambio del Transportista de Recogida: " & objRegistro("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf
            ' The invoice totals are copied from the summary boxes with no log line. PuntosXComas
            ' renders each amount for the SQL text.
            strChange = strChange & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            strChange = strChange & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            strChange = strChange & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            strChange = strChange & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            strChange = strChange & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            strChange = strChange & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            strChange = strChange & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            strChange = strChange & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            strChange = strChange & ",numTotalFactura=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
            ' Tax type and tax regime are both logged. The type shows the stored code against the
            ' lookup's display text.
            strChange = strChange & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(objRegistro("numTipoIva")) <> slueTipoIva.EditValue Then _
                strCambio = strCambio & "      Cambio del Tipo de IVA: " & objRegistro("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            strChange = strChange & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            strChange = strChange & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strRegiIva")) <> cboRegiIva.Text Then _
                strCambio = strCambio & "      Cambio del Régimen de IVA: " & objRegistro("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
            ' Freight paid is written as a literal 1 or 0 and is never logged.
            If chkPortesPagados Then
                strChange = strChange & ",bolPortesPagados=1"
            Else
                strChange = strChange & ",bolPortesPagados=0"
            End If
            ' IRPF and the financial surcharge come from CtlResumenIva1. Both percentages and both
            ' amounts are compared numerically, with nulls read as 0, and each difference is
            ' logged.
            strChange = strChange & ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(objRegistro("numPorIrpf")) <> CtlResumenIva1.txtPorIrpf.EditValue Then _
                strCambio = strCambio & "      Cambio del Porcentaje de IRPF: " & objRegistro("numPorIrpf") & " por " & CtlResumenIva1.txtPorIrpf.EditValue & vbCrLf
            strChange = strChange & ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(objRegistro("numImporteIrpf")) <> CtlResumenIva1.txtImporteIrpf.EditValue Then _
                strCambio = strCambio & "      Cambio del Importe de IRPF: " & objRegistro("numImporteIrpf") & " por " & CtlResumenIva1.txtImporteIrpf.EditValue & vbCrLf
            strChange = strChange & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(objRegistro("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then _
                strCambio = strCambio & "      Cambio del Porcentaje del Recargo Financiero: " & objRegistro("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
            strChange = strChange & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(objRegistro("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then _
                strCambio = strCambio & "      Cambio del Importe del Recargo Financiero: " & objRegistro("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf
            ' Weight, packages and watts are saved as the boxes stand. They carry whatever was
            ' last put in them, such as the totals that CalcularPartidasEstadisticas sets, and are
            ' not logged.
            strChange = strChange & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            strChange = strChange & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            strChange = strChange & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
            ' Our bank is saved as the lookup's display text, not as a key.
            strChange = strChange & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
            If objFunciones.QuitarNulo(objRegistro("strBancoCobro")) <> slueBancoCobro.Text Then _
                strCambio = strCambio & "      Cambio de Nuestro Banco: " & objRegistro("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
            ' strInfo holds memNotasInfo, the box that MostrarDatosProveedor fills from the
            ' supplier's notes.
            strChange = strChange & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(objRegistro("strInfo")) <> memNotasInfo.Text Then _
                strCambio = strCambio & "      Cambio de Información: " & objRegistro("strInfo") & " por " & memNotasInfo.Text & vbCrLf
            ' The time is stamped once, only when someone is named in txtRealizadoPor and no time
            ' is set yet. The box is filled too, so later saves keep the first time. The stamp is
            ' not logged.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                strChange = strChange & ",Hora='" & Format(Now, "HH:mm") & "'"
                txtHora.Text = Format(Now, "HH:mm")
            End If

            ' One UPDATE writes every field collected above, keyed by invoice number, before the
            ' history entry is stored.
            objFunciones.ExecuteSql("UPDATE FacProveedores SET " & strChange & " WHERE strNumFactura='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'", False, Nothing)
            strCambio = Replace(strCambio, " 01/01/0001", " (sin fecha)")
            ' The history entry is saved on every edit that finds the row, even when strCambio is
            ' empty because no logged field changed.
            Call objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc, "Editar", strCambio)
        End If
    End Sub

End Class
