Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the header of the current delivery note. It reads the stored AlbClientes row and
    ''' builds one SET list from the form's controls. Field by field, it appends a readable line to
    ''' Cambio_id when the stored value differs from the control. Everything is written in a single
    ''' UPDATE keyed by strNumAlbaran, and the change text is then logged as an Editar incident.
    ''' When no row exists for txtNumeroDoc, nothing is written or logged. The variable where holds
    ''' the SET list, not a WHERE clause.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sqlstring As String
        Dim dtAlb As DataTable
        Dim dtRAlb As DataRow
        Dim Cambio_id As String = ""
        Dim where As String

        ' The stored values read here are the baseline for the change log; fields written below
        ' without a comparison produce no log line.
        sqlstring = "SELECT strNumAlbaran, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, strNomCliente, strSerie, fecFecha, memNotas, strInfo, bolAsisTecnica, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante, strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, strIdOperario, Hora, strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, numIdEvento, numTarifa, numPeso, numBultos, numVatios," +
                    " numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalAlbaran, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, strAux, numPorRetencion, numImpRectencion, numPorRecFin, numImpRecFin, numComiRepre, bDtoPorImp " +
                    "FROM AlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        dtAlb = objFunciones.LlenarDataTable(sqlstring, False, Nothing)
        ' Only the first row is used, since strNumAlbaran is expected to identify one header.
        If dtAlb.Rows.Count > 0 Then
            dtRAlb = dtAlb.Rows(0)
            ' strSerie opens the SET list without a leading comma, so it must stay first; every
            ' later addition begins with a comma.
            where = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
            ' Text fields compare the stored value, with nulls passed through QuitarNulo, against
            ' the control text. A mismatch appends an indented line with the old and new values,
            ' ending in vbCrLf.
            If objFunciones.QuitarNulo(dtRAlb.Item("strSerie")) <> slueSerie.Text Then
                Cambio_id = Cambio_id + "      Cambio de la Serie: " & dtRAlb.Item("strSerie") & " por " & slueSerie.Text & vbCrLf
            End If
            where = where & ",numCdCliente=" & txtCodigo.EditValue
            ' Numeric fields are compared with QuitarNuloN applied to the stored side against the
            ' control's EditValue, using late-bound equality.
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numCdCliente")) = txtCodigo.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del código de Cliente: " & dtRAlb.Item("numCdCliente") & " por " & txtCodigo.EditValue & vbCrLf
            End If
            where = where & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strNomCliente")) <> slueNombre.Text Then
                Cambio_id = Cambio_id + "      Cambio de Empresa: " & dtRAlb.Item("strNomCliente") & " por " & slueNombre.Text & vbCrLf
            End If
            ' Dates are written as dd/MM/yyyy literals and compared as formatted text, so only the
            ' day matters: a stored value with a time of day equals the same day in the editor. An
            ' empty editor writes NULL and logs a removal only when a date was stored.
            If IsDate(dtFecha.EditValue) Then
                where = where & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                If Format(dtRAlb.Item("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then
                    Cambio_id = Cambio_id + "      Cambio de la Fecha del Albarán: " & Format(dtRAlb.Item("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                where = where & ",fecFecha=null"
                If IsDate(dtRAlb.Item("fecFecha")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha del Albarán (" & Format(dtRAlb.Item("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
            End If
            ' fechaEvento holds the stored value of each date field in turn and is reused for the
            ' next one. If QuitarNuloFecha yields Date.MinValue, it formats as 01/01/0001, which
            ' is rewritten before logging.
            Dim fechaEvento As Date = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaSolicitud"))
            If IsDate(dtFechaInicio.EditValue) Then
                ' The start-date editor dtFechaInicio is saved into fecFechaSolicitud.
                where = where & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(fechaEvento, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then
                    Cambio_id = Cambio_id + "      Cambio de la Fecha de Inicio del Evento: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                where = where & ",fecFechaSolicitud=null"
                If IsDate(dtRAlb.Item("fecFechaSolicitud")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Inicio del Evento" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
            End If

            fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaEntrega"))

            ' The editor dtFechaDevol is saved into fecFechaEntrega, and dtFechaAux further down
            ' into fecFecAux.
            If IsDate(dtFechaDevol.EditValue) Then
                where = where & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(fechaEvento, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then
                    Cambio_id = Cambio_id + "      Cambio de la Fecha de Entrega: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                where = where & ",fecFechaEntrega=null"
                If IsDate(dtRAlb.Item("fecFechaEntrega")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Entrega" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
            End If

            fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFecAux"))

            If IsDate(dtFechaAux.EditValue) Then
                where = where & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
                If Format(fechaEvento, "dd/MM/yyyy") <> Format(dtFechaAux.EditValue, "dd/MM/yyyy") Then
                    Cambio_id = Cambio_id + "      Cambio de la Fecha del Evento: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                where = where & ",fecFecAux=null"
                If IsDate(dtRAlb.Item("fecFecAux")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha del Evento" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
            End If

            ' Assembly, dismantling, pickup and return dates are written only for rental
            ' documents; otherwise those columns keep their stored values.
            If chkAlquiler.Checked Then
                fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaMontaje"))

                If IsDate(dtFechaMontaje.EditValue) Then
                    where = where & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechaEvento, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then
                        Cambio_id = Cambio_id + "      Cambio de la Fecha de Montaje: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    where = where & ",fecFechaMontaje=null"
                    If IsDate(dtRAlb.Item("fecFechaMontaje")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Montaje" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
                End If

                fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaDesMontaje"))

                ' The dismantling date follows the same pattern: it is written from
                ' dtFechaDesmontaje or set to NULL, and logged on change or removal.
                If IsDate(dtFechaDesmontaje.EditValue) Then
                    where = where & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechaEvento, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then
                        Cambio_id = Cambio_id + "      Cambio de la Fecha de Desmontaje: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    where = where & ",fecFechaDesMontaje=null"
                    If IsDate(dtRAlb.Item("fecFechaDesMontaje")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Desmontaje" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
                End If

                fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaRecogida"))

                ' The pickup date comes from deFRecogida, and the return date below comes from
                ' deFDevolucion.
                If IsDate(deFRecogida.EditValue) Then
                    where = where & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechaEvento, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then
                        Cambio_id = Cambio_id + "      Cambio de la Fecha de Recogida: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    where = where & ",fecFechaRecogida=null"
                    If IsDate(dtRAlb.Item("fecFechaRecogida")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Recogida" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
                End If

                fechaEvento = objFunciones.QuitarNuloFecha(dtRAlb.Item("fecFechaDevolucion"))

                If IsDate(deFDevolucion.EditValue) Then
                    where = where & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fechaEvento, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then
                        Cambio_id = Cambio_id + "      Cambio de la Fecha de Devolución: " & Format(fechaEvento, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    where = where & ",fecFechaDevolucion=null"
                    If IsDate(dtRAlb.Item("fecFechaDevolucion")) Then Cambio_id = Cambio_id + "      Se Eliminó la Fecha de Devolución" & Format(fechaEvento, "dd/MM/yyyy") & ")" & vbCrLf
                End If

            End If
            ' Free-text fields go through CaracterNoValido before being embedded in the quoted
            ' literal, while the comparison uses the raw control text.
            where = where & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strDomicilio")) <> txtInfoDomicilio.Text Then
                Cambio_id = Cambio_id + "      Cambio del Domicilio del Cliente: " & dtRAlb.Item("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf
            End If
            ' Lookup ids are embedded as numbers after QuitarNuloN, so the SQL text always gets a
            ' numeric value even with no selection.
            where = where & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numIdDomEnvio")) = slueDomiEnvio.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del ID del Domicilio del Cliente:" & dtRAlb.Item("numIdDomEnvio") & " por " & slueDomiEnvio.EditValue & vbCrLf
            End If
            where = where & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strEnvio")) <> txtEnvio.Text Then
                Cambio_id = Cambio_id + "      Cambio de Dirección de Envío:" & dtRAlb.Item("strEnvio") & " por " & txtEnvio.Text & vbCrLf
            End If
            where = where & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strRecogida")) <> txtRecogida.Text Then
                Cambio_id = Cambio_id + "      Cambio de Dirección de Recogída: " & dtRAlb.Item("strRecogida") & " por " & txtRecogida.Text & vbCrLf
            End If
            where = where & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numCdCtaBancaria")) = slueIdBanco.EditValue Then
                ' The bank account log line shows the stored id as the old value and the editor's
                ' display text as the new one. The same mix applies to event type, payment method,
                ' carriers, representative and VAT type below.
                Cambio_id = Cambio_id + "      Cambio del ID de la Cuenta Bancaria del Cliente: " & dtRAlb.Item("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf
            End If
            ' Check boxes are written as CLng(Checked), so True gives -1 and False gives 0.
            where = where & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
            If objFunciones.QuitarNuloN(dtRAlb.Item("bolAsisTecnica")) <> chkAsistenciaTecnica.Checked Then
                Cambio_id = Cambio_id + "      Cambio de Asistencia Técnica: " & dtRAlb.Item("bolAsisTecnica") & " por " & chkAsistenciaTecnica.Checked & vbCrLf
            End If
            ' The printed and sent flags are written without a log line.
            where = where & ",bolImpresa=" & CLng(chkImpreso.Checked)
            where = where & ",bolEnviado=" & CLng(chkEnviado.Checked)
            where = where & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strNifCif")) <> txtCif.Text Then
                Cambio_id = Cambio_id + "      Cambio de CIF: " & dtRAlb.Item("strNifCif") & " por " & txtCif.Text & vbCrLf
            End If
            ' The requester, document group, customer's document number and preparer are stored as
            ' plain text from their controls; the preparer is saved by display text in
            ' strIdOperarioPrep.
            where = where & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strNomSolicita")) <> txtSolicitadoPor.Text Then
                Cambio_id = Cambio_id + "      Cambio de Persona que Solicita: " & dtRAlb.Item("strNomSolicita") & " por " & txtSolicitadoPor.Text & vbCrLf
            End If
            where = where & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strGrupoMat")) <> cboGrupoDoc.Text Then
                Cambio_id = Cambio_id + "      Cambio de Grupo mde Documentos: " & dtRAlb.Item("strGrupoMat") & " por " & cboGrupoDoc.Text & vbCrLf
            End If
            where = where & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strSuDocumento")) <> txtSuDocumento.Text Then
                Cambio_id = Cambio_id + "      Cambio de Su Nº de Documento: " & dtRAlb.Item("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf
            End If
            where = where & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strIdOperarioPrep")) <> sluePreparadoPor.Text Then
                Cambio_id = Cambio_id + "      Cambio del Operario que Prepara: " & dtRAlb.Item("strIdOperarioPrep") & " por " & sluePreparadoPor.Text & vbCrLf
            End If
            ' The preparation time is stamped only once. When a preparer is chosen and no time is
            ' shown, the current HH:mm goes into both the text box and HoraPrep; a time already
            ' present is left alone.
            If sluePreparadoPor.Text <> "" And txtHoraPrep.Text = "" Then
                txtHoraPrep.Text = Format(Now, "HH:mm")
                where = where & ",HoraPrep='" & Format(Now, "HH:mm") & "'"
            End If
            where = where & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("memNotas")) <> memNotas.Text Then
                Cambio_id = Cambio_id + "      Cambio de las Notas: " & dtRAlb.Item("memNotas") & " por " & memNotas.Text & vbCrLf
            End If
            where = where & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strObserva")) <> memObservaciones.Text Then
                Cambio_id = Cambio_id + "      Cambio del Nombre del Evento: " & dtRAlb.Item("strObserva") & " por " & memObservaciones.Text & vbCrLf
            End If
            ' Event type, payment method, carriers and representative are stored by id and
            ' compared against the editors' EditValue.
            where = where & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("nCdTipoEvento")) = slueEvento.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Tipo de Evento: " & dtRAlb.Item("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
            End If
            where = where & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numCdFormaPago")) = slueFormaPago.EditValue Then
                Cambio_id = Cambio_id + "      Cambio de la forma de Pago: " & dtRAlb.Item("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
            End If
            where = where & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numCdTransportista")) = slueTransportista.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Transportista: " & dtRAlb.Item("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
            End If
            where = where & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("nCdTransporteReco")) = slueTransportistaRec.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Transportista de Recogida: " & dtRAlb.Item("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf
            End If
            where = where & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numCdRepresentante")) = slueRepresentante.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Comercial: " & dtRAlb.Item("numCdRepresentante") & " por " & slueRepresentante.Text & vbCrLf
            End If
            ' The commission percentage is written through PuntosXComas, as are all the amounts
            ' and percentages that follow.
            where = where & ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numComiRepre")) = txtComiRepre.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Porcentaje del Comercial: " & dtRAlb.Item("numComiRepre") & " por " & txtComiRepre.EditValue & vbCrLf
            End If
            ' The document totals, from gross amount to grand total, are written from their fields
            ' without any log line.
            where = where & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            where = where & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            where = where & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            where = where & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            where = where & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            where = where & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            where = where & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            where = where & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            where = where & ",numTotalAlbaran=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
            ' The VAT type is stored by id and logged with the stored id against the displayed
            ' text.
            where = where & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numTipoIva")) = slueTipoIva.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Tipo de IVA: " & dtRAlb.Item("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            End If
            ' bolMonoIva is written without a comparison; the VAT regime is compared as text.
            where = where & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            where = where & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strRegiIva")) <> cboRegiIva.Text Then
                Cambio_id = Cambio_id + "      Cambio del Régimen de IVA: " & dtRAlb.Item("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
            End If
            ' Paid carriage is written as a literal 1 or 0, not through CLng.
            If chkPortesPagados Then
                where = where & ",bolPortesPagados=1"
            Else
                where = where & ",bolPortesPagados=0"
            End If
            where = where & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strAux")) <> txtNumeroAux.Text Then
                Cambio_id = Cambio_id + "      Cambio del Número Auxiliar: " & dtRAlb.Item("strAux") & " por " & txtNumeroAux.Text & vbCrLf
            End If
            ' Retention and financial surcharge, both percentage and amount, are taken from the
            ' CtlResumenIva1 summary control, whose percentage fields call CalcularIva when they
            ' lose focus outside CONSULTAS mode.
            where = where & ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numPorRetencion")) = CtlResumenIva1.txtPorRetencion.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Porcentaje de Retención: " & dtRAlb.Item("numPorRetencion") & " por " & CtlResumenIva1.txtPorRetencion.EditValue & vbCrLf
            End If
            where = where & ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numImpRectencion")) = CtlResumenIva1.txtImpRetencion.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Importe de Retención: " & dtRAlb.Item("numImpRectencion") & " por " & CtlResumenIva1.txtImpRetencion.EditValue & vbCrLf
            End If
            where = where & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numPorRecFin")) = CtlResumenIva1.txtPorRecargoFin.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Porcentaje del Recargo Financiero: " & dtRAlb.Item("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
            End If
            where = where & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numImpRecFin")) = CtlResumenIva1.txtImpRecargoFin.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Importe del Recargo Financiero: " & dtRAlb.Item("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf
            End If
            where = where & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            ' Weight, packages and wattage totals are written without a comparison.
            where = where & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            where = where & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
            ' Special-price amounts for material, staff and transport are logged. Their base, VAT,
            ' surcharge and total, and the bolUtilPREesp flag, are written without log lines.
            where = where & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numImpoMATesp")) = txtImpoMATesp.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Importe del Material de Precios Especiales: " & dtRAlb.Item("numImpoMATesp") & " por " & txtImpoMATesp.EditValue & vbCrLf
            End If
            where = where & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numImpoPEResp")) = txtImpoPEResp.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Importe del Personal de Precios Especiales: " & dtRAlb.Item("numImpoPEResp") & " por " & txtImpoPEResp.EditValue & vbCrLf
            End If
            where = where & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
            If Not objFunciones.QuitarNuloN(dtRAlb.Item("numImpoTRANSesp")) = txtImpoTRANSesp.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Importe del Transporte de Precios Especiales: " & dtRAlb.Item("numImpoTRANSesp") & " por " & txtImpoTRANSesp.EditValue & vbCrLf
            End If
            where = where & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
            where = where & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
            where = where & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
            where = where & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
            where = where & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
            ' The collecting bank name is escaped by doubling single quotes rather than through
            ' CaracterNoValido.
            where = where & ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strBancoCobro")) <> slueBancoCobro.Text Then
                Cambio_id = Cambio_id + "      Cambio de Nuestro Banco: " & dtRAlb.Item("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
            End If
            where = where & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(dtRAlb.Item("strInfo")) <> memNotasInfo.Text Then
                Cambio_id = Cambio_id + "      Cambio de Información: " & dtRAlb.Item("strInfo") & " por " & memNotasInfo.Text & vbCrLf
            End If
            ' bGastosGenerales is not among the selected columns, so it is written without a
            ' comparison; bDtoPorImp is compared with the check box's EditValue.
            where = where & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
            where = where & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
            If objFunciones.QuitarNuloN(dtRAlb.Item("bDtoPorImp")) <> chkDtoPorImp.EditValue Then
                Cambio_id = Cambio_id + "      Cambio del Descuento por Importe: " & dtRAlb.Item("bDtoPorImp") & " por " & chkDtoPorImp.EditValue & vbCrLf
            End If
            ' As with the preparation time, Hora is stamped with the current HH:mm only when a
            ' performer is entered and no time is shown.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                where = where & ",Hora='" & Format(Now, "HH:mm") & "'"
                txtHora.Text = Format(Now, "HH:mm")
            End If

            ' All header fields are saved in one statement, and the document number in the
            ' condition is escaped by doubling single quotes.
            objFunciones.ExecuteSql("UPDATE AlbClientes SET " & where & " WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            ' A date that was never set prints as 01/01/0001 in the log text; this turns it into
            ' (sin fecha) before saving.
            Cambio_id = Replace(Cambio_id, " 01/01/0001", " (sin fecha)")
            ' The incident is stored whenever the header row existed, even when Cambio_id is empty
            ' because nothing differed.
            objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "ALBARANES VENTAS", txtNumeroDoc, "Editar", Cambio_id)
        End If

    End Sub

End Class
