Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the header of the albarán identified by txtNumeroDoc. It reads the stored row, builds
    ''' one UPDATE assignment list from the form controls, and in the same pass builds a readable
    ''' change log by comparing each stored value with its control. The UPDATE runs once at the end
    ''' and the log is then passed to objControlcambios, so every comparison sees the values as they
    ''' were before this save.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sqlTxt As String = ""
        ' The SELECT only supplies the pre-edit values for the change log. Its key is the same
        ' txtNumeroDoc used by the final UPDATE, with single quotes doubled so that a number
        ' containing ' stays inside the literal.
        Dim Cadena As String = "SELECT strNumAlbaran, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, strNomProve, strSerie, fecFecha, memNotas, strInfo, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, numCdProvedor, strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, strSuDocumento, strIdOperario, Hora, bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalAlbaran, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, numPorIrpf, numImporteIrpf, numPorRecFin, numImpRecFin FROM AlbProveedores WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        Dim TbEdita As DataTable = objFunciones.LlenarDataTable(Cadena)
        ' When no row matches the document number, nothing is written and nothing is logged.
        If TbEdita.Rows.Count > 0 Then
            With TbEdita.Rows(0)
                '---------------------------------------------------------------
                '   EDICIÓN DE LA CABECERA
                '---------------------------------------------------------------
                Dim sqlCB As String = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
                ' sqlCB starts with the series assignment and no leading comma, while every
                ' fragment appended after it begins with a comma, so strSerie has to stay first or
                ' the SET list breaks. Each field follows the same pattern: append the assignment,
                ' then, if the stored value differs from the control, add an indented "old por
                ' new" line to sqlTxt.
                If objFunciones.QuitarNulo(.Item("strSerie")) <> slueSerie.Text Then sqlTxt &= "      Cambio de la Serie: " & .Item("strSerie") & " por " & slueSerie.Text & vbCrLf
                sqlCB &= ",numCdProvedor=" & txtCodigo.EditValue
                ' QuitarNuloN is applied only to the stored value; the control's EditValue is
                ' compared and concatenated as it stands.
                If objFunciones.QuitarNuloN(.Item("numCdProvedor")) <> txtCodigo.EditValue Then sqlTxt &= "      Cambio del código de Proveedor: " & .Item("numCdProvedor") & " por " & txtCodigo.EditValue & vbCrLf
                sqlCB &= ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strNomProve")) <> slueNombre.Text Then sqlTxt &= "      Cambio de Empresa: " & .Item("strNomProve") & " por " & slueNombre.Text & vbCrLf

                ' Dates are written as dd/MM/yyyy text and compared in that same format, so a
                ' change of time of day alone is never logged. An editor without a valid date
                ' writes NULL, and that removal is logged only if the stored value was a real
                ' date.
                If IsDate(dtFecha.EditValue) Then
                    sqlCB &= ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                    If Format(.Item("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha del Albarán: " & Format(.Item("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    sqlCB &= ",fecFecha=null"
                    If IsDate(.Item("fecFecha")) Then sqlTxt &= "      Se Eliminó la Fecha del Albarán (" & Format(.Item("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
                End If

                ' fechas is reused for each event date and reassigned before every block, so it
                ' always holds the stored value of the field being compared.
                Dim fechas As Date = objFunciones.QuitarNuloFecha(.Item("fecFechaSolicitud"))
                If IsDate(dtFechaInicio.EditValue) Then
                    sqlCB &= ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechas, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Inicio del Evento: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    sqlCB &= ",fecFechaSolicitud=null"
                    If IsDate(.Item("fecFechaSolicitud")) Then sqlTxt &= "      Se Eliminó la Fecha de Inicio del Evento" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                fechas = objFunciones.QuitarNuloFecha(.Item("fecFechaEntrega"))
                ' The stored fecFechaEntrega is paired with the dtFechaDevol editor; deFDevolucion
                ' feeds fecFechaDevolucion further down.
                If IsDate(dtFechaDevol.EditValue) Then
                    sqlCB &= ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechas, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Entrega: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    sqlCB &= ",fecFechaEntrega=null"
                    If IsDate(.Item("fecFechaEntrega")) Then sqlTxt &= "      Se Eliminó la Fecha de Entrega" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                End If

                ' The assembly, disassembly, pickup and return dates are included only for rental
                ' albaranes. When chkAlquiler is unchecked, those columns are left as they are in
                ' the table rather than cleared, and no change is logged for them.
                If chkAlquiler.Checked Then
                    fechas = objFunciones.QuitarNuloFecha(.Item("fecFechaMontaje"))
                    If IsDate(dtFechaMontaje.EditValue) Then
                        sqlCB &= ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                        If Format(fechas, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Montaje: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    Else
                        sqlCB &= ",fecFechaMontaje=null"
                        If IsDate(.Item("fecFechaMontaje")) Then sqlTxt &= "      Se Eliminó la Fecha de Montaje" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                    End If

                    fechas = objFunciones.QuitarNuloFecha(.Item("fecFechaDesMontaje"))
                    If IsDate(dtFechaDesmontaje.EditValue) Then
                        sqlCB &= ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                        If Format(fechas, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Desmontaje: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    Else
                        sqlCB &= ",fecFechaDesMontaje=null"
                        If IsDate(.Item("fecFechaDesMontaje")) Then sqlTxt &= "      Se Eliminó la Fecha de Desmontaje" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                    End If

                    fechas = objFunciones.QuitarNuloFecha(.Item("fecFechaRecogida"))
                    If IsDate(deFRecogida.EditValue) Then
                        sqlCB &= ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                        If Format(fechas, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Recogida: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                    Else
                        sqlCB &= ",fecFechaRecogida=null"
                        If IsDate(.Item("fecFechaRecogida")) Then sqlTxt &= "      Se Eliminó la Fecha de Recogida" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                    fechas = objFunciones.QuitarNuloFecha(.Item("fecFechaDevolucion"))
                    If IsDate(deFDevolucion.EditValue) Then
                        sqlCB &= ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                        If Format(fechas, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then sqlTxt &= "      Cambio de la Fecha de Devolución: " & Format(fechas, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                    Else
                        sqlCB &= ",fecFechaDevolucion=null"
                        If IsDate(.Item("fecFechaDevolucion")) Then sqlTxt &= "      Se Eliminó la Fecha de Devolución" & Format(fechas, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                ' Free-text fields pass through CaracterNoValido before they are placed between
                ' quotes, while the log and the comparison use the raw Text.
                sqlCB &= ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strDomicilio")) <> txtInfoDomicilio.Text Then sqlTxt &= "      Cambio del Domicilio del Proveedor: " & .Item("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf

                ' QuitarNuloN is applied to the lookup's EditValue before it is concatenated as an
                ' unquoted number, but the comparison below uses the EditValue as it stands.
                sqlCB &= ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
                If objFunciones.QuitarNuloN(.Item("numIdDomReco")) <> slueDomiEnvio.EditValue Then sqlTxt &= "      Cambio del ID del Domicilio del Proveedor:" & .Item("numIdDomReco") & " por " & slueDomiEnvio.EditValue & vbCrLf

                sqlCB &= ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strEnvio")) <> txtEnvio.Text Then sqlTxt &= "      Cambio de Dirección de Envío:" & .Item("strEnvio") & " por " & txtEnvio.Text & vbCrLf

                sqlCB &= ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strRecogida")) <> txtRecogida.Text Then sqlTxt &= "      Cambio de Dirección de Recogída: " & .Item("strRecogida") & " por " & txtRecogida.Text & vbCrLf

                sqlCB &= ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
                ' Here, and for the event type, payment method, carriers and VAT type, the log
                ' pairs the stored numeric code (old) with the lookup's display Text (new), while
                ' the comparison itself uses EditValue.
                If objFunciones.QuitarNuloN(.Item("numCdCtaBancaria")) <> slueIdBanco.EditValue Then sqlTxt &= "      Cambio del ID de la Cuenta Bancaria del Proveedor: " & .Item("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf

                ' CLng of a Boolean gives -1 for True and 0 for False, so a checked box is stored
                ' as -1. These two flags are written on every save but are never logged.
                sqlCB &= ",bolImpresa=" & CLng(chkImpreso.Checked)
                sqlCB &= ",bolEnviado=" & CLng(chkEnviado.Checked)

                sqlCB &= ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strNifCif")) <> txtCif.Text Then sqlTxt &= "      Cambio de CIF: " & .Item("strNifCif") & " por " & txtCif.Text & vbCrLf

                sqlCB &= ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strSuDocumento")) <> txtSuDocumento.Text Then sqlTxt &= "      Cambio de Su Nº de Documento: " & .Item("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf

                sqlCB &= ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
                If objFunciones.QuitarNulo(.Item("memNotas")) <> memNotas.Text Then sqlTxt &= "      Cambio de las Notas: " & .Item("memNotas") & " por " & memNotas.Text & vbCrLf

                sqlCB &= ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
                ' strObserva is the column behind memObservaciones, and its change is logged as
                ' the event name.
                If objFunciones.QuitarNulo(.Item("strObserva")) <> memObservaciones.Text Then sqlTxt &= "      Cambio del Nombre del Evento: " & .Item("strObserva") & " por " & memObservaciones.Text & vbCrLf
                sqlCB &= ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
                If objFunciones.QuitarNuloN(.Item("nCdTipoEvento")) <> slueEvento.EditValue Then sqlTxt &= "      Cambio del Tipo de Evento: " & .Item("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
                sqlCB &= ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
                If objFunciones.QuitarNuloN(.Item("numCdFormaPago")) <> slueFormaPago.EditValue Then sqlTxt &= "      Cambio de la forma de Pago: " & .Item("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
                sqlCB &= ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
                If objFunciones.QuitarNuloN(.Item("numCdTransportista")) <> slueTransportista.EditValue Then sqlTxt &= "      Cambio del Transportista: " & .Item("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
                sqlCB &= ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
                If objFunciones.QuitarNuloN(.Item("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then sqlTxt &= "      Cambio del Transportista de Recogida: " & .Item("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf

                ' The amounts and totals from here down to numTotalAlbaran go through PuntosXComas
                ' and are written on every save without any comparison, so edits to them never
                ' appear in the change log.
                sqlCB &= ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue)

                sqlCB &= ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue)
                sqlCB &= ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue)
                sqlCB &= ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue)
                sqlCB &= ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue)
                sqlCB &= ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue)
                sqlCB &= ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue)
                sqlCB &= ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue)
                sqlCB &= ",numTotalAlbaran=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue)
                sqlCB &= ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
                If objFunciones.QuitarNuloN(.Item("numTipoIva")) <> slueTipoIva.EditValue Then sqlTxt &= "      Cambio del Tipo de IVA: " & .Item("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
                sqlCB &= ",bolMonoIva=" & CLng(chkMonoIva.Checked)

                sqlCB &= ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strRegiIva")) <> cboRegiIva.Text Then sqlTxt &= "      Cambio del Régimen de IVA: " & .Item("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
                ' Unlike the CLng-converted flags, which give -1, bolPortesPagados is written as 1
                ' or 0, and it is not logged.
                If chkPortesPagados Then
                    sqlCB &= ",bolPortesPagados=1"
                Else
                    sqlCB &= ",bolPortesPagados=0"
                End If

                ' The IRPF and financial surcharge values are read from the CtlResumenIva1 summary
                ' control. Both the percentage and the amount are logged when they differ from the
                ' stored row.
                sqlCB &= ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue)
                If objFunciones.QuitarNuloN(.Item("numPorIrpf")) <> CtlResumenIva1.txtPorIrpf.EditValue Then sqlTxt &= "      Cambio del Porcentaje de IRPF: " & .Item("numPorIrpf") & " por " & CtlResumenIva1.txtPorIrpf.EditValue & vbCrLf
                sqlCB &= ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue)
                If objFunciones.QuitarNuloN(.Item("numImporteIrpf")) <> CtlResumenIva1.txtImporteIrpf.EditValue Then sqlTxt &= "      Cambio del Importe de IRPF: " & .Item("numImporteIrpf") & " por " & CtlResumenIva1.txtImporteIrpf.EditValue & vbCrLf
                sqlCB &= ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue)
                If objFunciones.QuitarNuloN(.Item("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then sqlTxt &= "      Cambio del Porcentaje del Recargo Financiero: " & .Item("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
                sqlCB &= ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue)
                If objFunciones.QuitarNuloN(.Item("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then sqlTxt &= "      Cambio del Importe del Recargo Financiero: " & .Item("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf

                ' Weight, package count and wattage are written through PuntosXComas without
                ' logging.
                sqlCB &= ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue)
                sqlCB &= ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue)
                sqlCB &= ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue)
                ' QuitarNulo wraps the bank lookup's Text before CaracterNoValido; the comparison
                ' below uses the unwrapped Text.
                sqlCB &= ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
                If objFunciones.QuitarNulo(.Item("strBancoCobro")) <> slueBancoCobro.Text Then sqlTxt &= "      Cambio de Nuestro Banco: " & .Item("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
                sqlCB &= ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
                If objFunciones.QuitarNulo(.Item("strInfo")) <> memNotasInfo.Text Then sqlTxt &= "      Cambio de Información: " & .Item("strInfo") & " por " & memNotasInfo.Text & vbCrLf

                ' The time is stamped only when txtRealizadoPor is filled and txtHora is still
                ' empty. Setting txtHora as well as the column means a later save sees a non-empty
                ' txtHora and keeps the first time. For example, a save at 09:41 under those
                ' conditions writes Hora='09:41' and shows 09:41 on the form.
                If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                    sqlCB &= ",Hora='" & Format(Now, "HH:mm") & "'"
                    txtHora.Text = Format(Now, "HH:mm")
                End If
                '---------------------------------------------------------------
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET " & sqlCB & " WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'")
                ' A stored date that came back as the default Date prints as 01/01/0001 in the
                ' log, and this replacement shows it as " (sin fecha)" instead. The leading space
                ' in both strings limits the match to dates the log places after a word.
                sqlTxt = Replace(sqlTxt, " 01/01/0001", " (sin fecha)")
                ' The log is saved after the UPDATE on every save of an existing albarán, with
                ' whatever sqlTxt has collected, including when no field was found changed.
                objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc, "Editar", sqlTxt)
            End With
        End If
    End Sub

End Class
