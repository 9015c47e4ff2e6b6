Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Google.Apis.Drive.v3.Data

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Saves the order header shown on the form back to its PedClientes row and records a readable
    ''' list of what changed. It reads the stored row first. Then, field by field, it appends a SET
    ''' fragment with the form value and, for most fields, a log line when the stored and form
    ''' values differ. Everything is written in one UPDATE keyed by txtNumeroDoc, and the log is
    ''' stored afterwards under PEDIDOS VENTAS.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim strSql As String
        Dim dtCabecera As DataTable
        Dim objFila As DataRow
        Dim strSet As String
        Dim strInfoCambio As String
        ' strInfoCambio starts empty and gains one indented line, ending in vbCrLf, per detected
        ' change. Fields that are written but not compared add nothing to it.
        strInfoCambio = ""
        ' The stored header is read only to compare with the form. Several columns selected here
        ' are never compared. Some columns written below, such as bolProvisional and
        ' bGastosGenerales, are not selected at all, so they are overwritten without any log line.
        strSql = "SELECT strNumPedido, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida," &
                 " fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, strNomCliente, strSerie, fecFecha," &
                 " memNotas, strInfo, bolAsisTecnica," &
                 " bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante," &
                 " strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, strRecogida," &
                 " nCdTransporteReco, strGrupoMat, strSuDocumento," &
                 " strIdOperario, Hora, strIdOperarioPrep, HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO," &
                 " sGafferRO, bolPortesPagados, bolAlquiler, bolModificado, numIdEvento," &
                 " numTarifa, numPeso, numBultos, numVatios," &
                 " numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp," &
                 " numIMPTOTALesp, bolUtilPREesp," &
                 " numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte," &
                 " numTotalIva, numTotalRE, numTotalPedido," &
                 " numTipoIva, bolMonoIva, strRegiIva," &
                 " bolPortesPagados, strAux, numPorRetencion, numImpRectencion, numPorRecFin, numImpRecFin," &
                 " numComiRepre, bDtoPorImp" &
                 " FROM PedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' The header is fetched by the same document number that the final UPDATE uses, so both
        ' touch the same row.
        dtCabecera = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' With no header row for this document number, nothing is updated and no change log is
        ' saved.
        If dtCabecera.Rows.Count > 0 Then
            objFila = dtCabecera.Rows(0)
            ' strSerie opens the SET list with no leading comma. Every later fragment starts with
            ' one, so this must remain the first assignment. Quotes are doubled to keep the
            ' literal closed.
            strSet = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
            ' The stored value goes through QuitarNulo before comparing, but the log prints the
            ' raw stored value next to the new text.
            If objFunciones.QuitarNulo(objFila.Item("strSerie")) <> slueSerie.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de la Serie: " & objFila.Item("strSerie") & " por " & slueSerie.Text & vbCrLf
            End If
            strSet = strSet & ",numCdCliente=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
            ' Codes are compared as numbers: the stored code through QuitarNuloN against the
            ' editor's raw EditValue. The written value, though, is QuitarNuloN of the editor
            ' value.
            If objFunciones.QuitarNuloN(objFila.Item("numCdCliente")) <> txtCodigo.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del código de Cliente: " & objFila.Item("numCdCliente") & " por " &
                                txtCodigo.EditValue & vbCrLf
            End If

            ' Free text goes through CaracterNoValido before being quoted into the statement. Each
            ' text field is written every time and logged only when the stored text differs.
            strSet = strSet & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strNomCliente")) <> slueNombre.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Empresa: " & objFila.Item("strNomCliente") & " por " & slueNombre.Text &
                                vbCrLf
            End If
            ' Dates are written as day-first text literals, so the database has to read dates in
            ' that order. Both sides are compared as formatted text, which ignores any time of
            ' day. A stored value with a time and the same day in the editor therefore logs
            ' nothing.
            If IsDate(dtFecha.EditValue) Then
                strSet = strSet & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                If Format(objFila.Item("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then
                    strInfoCambio = strInfoCambio & "      Cambio de la Fecha del Pedido: " & Format(objFila.Item("fecFecha"), "dd/MM/yyyy") & " por  " &
                                    Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                ' An empty editor clears the stored date. A log line appears only if a date was
                ' stored before.
                strSet = strSet & ",fecFecha=null"
                If IsDate(objFila.Item("fecFecha")) Then
                    strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha del Pedido (" & Format(objFila.Item("fecFecha"), "dd/MM/yyyy") & ")" &
                                    vbCrLf
                End If
            End If
            Dim dComprobacion As Date
            ' From here on, each stored date goes through QuitarNuloFecha. A stored null that
            ' becomes the minimum date formats as 01/01/0001. Compared with a filled editor, it
            ' yields a change line whose old value is later shown as (sin fecha).
            dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaSolicitud"))
            If IsDate(dtFechaInicio.EditValue) Then
                strSet = strSet & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(dComprobacion, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then
                    strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Inicio del Evento: " & Format(dComprobacion,
                                                                                                                "dd/MM/yyyy") &
                                    " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strSet = strSet & ",fecFechaSolicitud=null"
                If IsDate(objFila.Item("fecFechaSolicitud")) Then
                    strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Inicio del Evento (" & Format(dComprobacion, "dd/MM/yyyy") & ")" &
                                    vbCrLf
                End If
            End If
            dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaEntrega"))
            ' The editor named dtFechaDevol feeds fecFechaEntrega. The fecFechaDevolucion column
            ' is fed by deFDevolucion further down.
            If IsDate(dtFechaDevol.EditValue) Then
                strSet = strSet & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(dComprobacion, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then
                    strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Entrega: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                    Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strSet = strSet & ",fecFechaEntrega=null"
                If IsDate(objFila.Item("fecFechaEntrega")) Then
                    strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Entrega (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If
            ' fecFecAux is logged as the event date.
            dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFecAux"))
            If IsDate(dtFechaAux.EditValue) Then
                strSet = strSet & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
                If Format(dComprobacion, "dd/MM/yyyy") <> Format(dtFechaAux.EditValue, "dd/MM/yyyy") Then
                    strInfoCambio = strInfoCambio & "      Cambio de la Fecha del Evento: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                    Format(dtFechaAux.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strSet = strSet & ",fecFecAux=null"
                If IsDate(objFila.Item("fecFecAux")) Then
                    strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha del Evento (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If
            ' The assembly, dismantling, pickup and return dates are only handled for rental
            ' documents. When chkAlquiler is clear, these columns are left out of the SET list
            ' entirely, so their stored values are kept rather than cleared.
            If chkAlquiler.Checked Then
                dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaMontaje"))
                If IsDate(dtFechaMontaje.EditValue) Then
                    ' Each rental date follows the same three-way pattern as the dates above. With
                    ' a date in the editor it is written and compared. Otherwise null is written,
                    ' and a removal is logged only if a date was stored.
                    strSet = strSet & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dComprobacion, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then
                        strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Montaje: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                        Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSet = strSet & ",fecFechaMontaje=null"
                    If IsDate(objFila.Item("fecFechaMontaje")) Then
                        strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Montaje (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If
                dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaDesMontaje"))
                If IsDate(dtFechaDesmontaje.EditValue) Then
                    strSet = strSet & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dComprobacion, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then
                        strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Desmontaje: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                        Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSet = strSet & ",fecFechaDesMontaje=null"
                    If IsDate(objFila.Item("fecFechaDesMontaje")) Then
                        strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Desmontaje (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If
                dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaRecogida"))
                If IsDate(deFRecogida.EditValue) Then
                    strSet = strSet & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dComprobacion, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then
                        strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Recogida: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                        Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSet = strSet & ",fecFechaRecogida=null"
                    If IsDate(objFila.Item("fecFechaRecogida")) Then
                        strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Recogida (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If
                dComprobacion = objFunciones.QuitarNuloFecha(objFila.Item("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) Then
                    strSet = strSet & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dComprobacion, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then
                        strInfoCambio = strInfoCambio & "      Cambio de la Fecha de Devolución: " & Format(dComprobacion, "dd/MM/yyyy") & " por  " &
                                        Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSet = strSet & ",fecFechaDevolucion=null"
                    If IsDate(objFila.Item("fecFechaDevolucion")) Then
                        strInfoCambio = strInfoCambio & "      Se Eliminó la Fecha de Devolución (" & Format(dComprobacion, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

            End If

            strSet = strSet & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strDomicilio")) <> txtInfoDomicilio.Text Then
                strInfoCambio = strInfoCambio & "      Cambio del Domicilio del Cliente: " & objFila.Item("strDomicilio") & " por " &
                                txtInfoDomicilio.Text & vbCrLf
            End If

            ' numIdDomEnvio stores the selected shipping address id. The log shows the old and new
            ' ids rather than the address text.
            strSet = strSet & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numIdDomEnvio")) <> slueDomiEnvio.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del ID del Domicilio del Cliente:" & objFila.Item("numIdDomEnvio") & " por " &
                                slueDomiEnvio.EditValue & vbCrLf
            End If
            strSet = strSet & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strEnvio")) <> txtEnvio.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Dirección de Envío:" & objFila.Item("strEnvio") & " por " & txtEnvio.Text &
                                vbCrLf
            End If
            strSet = strSet & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strRecogida")) <> txtRecogida.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Dirección de Recogída: " & objFila.Item("strRecogida") & " por " & txtRecogida.Text &
                                vbCrLf
            End If

            ' The comparison uses the account's EditValue, but the log shows the stored id next to
            ' the new display Text, so the two sides of the line are in different forms.
            strSet = strSet & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numCdCtaBancaria")) <> slueIdBanco.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del ID de la Cuenta Bancaria del Cliente: " & objFila.Item("numCdCtaBancaria") &
                                " por " & slueIdBanco.Text & vbCrLf
            End If
            ' Checkbox states are written through CLng, so the literal is -1 or 0.
            strSet = strSet & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
            If objFunciones.QuitarNuloN(objFila.Item("bolAsisTecnica")) <> chkAsistenciaTecnica.Checked Then
                strInfoCambio = strInfoCambio & "      Cambio de Asistencia Técnica: " & objFila.Item("bolAsisTecnica") & " por " & chkAsistenciaTecnica.Checked &
                                vbCrLf
            End If

            ' The printed and sent flags are saved without a log line.
            strSet = strSet & ",bolImpresa=" & CLng(chkImpreso.Checked)
            strSet = strSet & ",bolEnviado=" & CLng(chkEnviado.Checked)

            ' bolModificado comes from the chkModificado field, which the line-edit handler sets
            ' when a line is changed outside ALTAS mode. Here it is written as an explicit 1 or 0
            ' rather than through CLng.
            If chkModificado Then
                strSet = strSet & ",bolModificado=1"
            Else
                strSet = strSet & ",bolModificado=0"
            End If


            strSet = strSet & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strNifCif")) <> txtCif.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de CIF: " & objFila.Item("strNifCif") & " por " & txtCif.Text & vbCrLf
            End If
            ' The requester, document group and customer's own document number are plain text
            ' fields. Each one is written every time and logged on difference.
            strSet = strSet & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strNomSolicita")) <> txtSolicitadoPor.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Persona que Solicita: " & objFila.Item("strNomSolicita") & " por " &
                                txtSolicitadoPor.Text & vbCrLf
            End If
            strSet = strSet & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strGrupoMat")) <> cboGrupoDoc.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Grupo mde Documentos: " & objFila.Item("strGrupoMat") & " por " & cboGrupoDoc.Text &
                                vbCrLf
            End If
            strSet = strSet & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strSuDocumento")) <> txtSuDocumento.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Su Nº de Documento: " & objFila.Item("strSuDocumento") & " por " &
                                txtSuDocumento.Text & vbCrLf
            End If


            strSet = strSet & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strIdOperarioPrep")) <> sluePreparadoPor.Text Then
                strInfoCambio = strInfoCambio & "      Cambio del Operario que Prepara: " & objFila.Item("strIdOperarioPrep") & " por " &
                                sluePreparadoPor.Text & vbCrLf
            End If
            ' The preparation time is stamped with the current hour and minute when a preparer is
            ' chosen and either no time is shown yet or the preparer differs from the stored one.
            ' The text box is updated too, so the form and the row agree. Clearing the preparer
            ' leaves the stored time as it was.
            If sluePreparadoPor.Text <> "" And (txtHoraPrep.Text = "" Or objFunciones.QuitarNulo(objFila.Item("strIdOperarioPrep")) <> sluePreparadoPor.Text) Then
                txtHoraPrep.Text = Format(Now, "HH:mm")
                strSet = strSet & ",HoraPrep='" & Format(Now, "HH:mm") & "'"
            End If


            ' The notes and strObserva are logged with their full old and new text, so long notes
            ' produce long log lines. strObserva is labelled as the event name.
            strSet = strSet & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("memNotas")) <> memNotas.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de las Notas: " & objFila.Item("memNotas") & " por " & memNotas.Text & vbCrLf
            End If
            strSet = strSet & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strObserva")) <> memObservaciones.Text Then
                strInfoCambio = strInfoCambio & "      Cambio del Nombre del Evento: " & objFila.Item("strObserva") & " por " & memObservaciones.Text &
                                vbCrLf
            End If

            ' Like the bank account, the event type, payment method, carriers and sales rep are
            ' compared by code. They are logged as the stored code followed by the new display
            ' text.
            strSet = strSet & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("nCdTipoEvento")) <> slueEvento.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Tipo de Evento: " & objFila.Item("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
            End If
            strSet = strSet & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numCdFormaPago")) <> slueFormaPago.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio de la forma de Pago: " & objFila.Item("numCdFormaPago") & " por " & slueFormaPago.Text &
                                vbCrLf
            End If

            strSet = strSet & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numCdTransportista")) <> slueTransportista.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Transportista: " & objFila.Item("numCdTransportista") & " por " & slueTransportista.Text &
                                vbCrLf
            End If
            strSet = strSet & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Transportista de Recogida: " & objFila.Item("nCdTransporteReco") & " por " &
                                slueTransportistaRec.Text & vbCrLf
            End If
            strSet = strSet & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numCdRepresentante")) <> slueRepresentante.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Comercial: " & objFila.Item("numCdRepresentante") & " por " & slueRepresentante.Text &
                                vbCrLf
            End If

            ' PuntosXComas turns each amount into a literal the statement can take. The False
            ' argument is passed for every header amount here.
            strSet = strSet & ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numComiRepre")) <> txtComiRepre.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Porcentaje del Comercial: " & objFila.Item("numComiRepre") & " por " & txtComiRepre.EditValue &
                                vbCrLf
            End If

            ' The header totals are written from the total boxes exactly as displayed, with no
            ' recalculation and no log line. They must be current before this runs. The line-edit
            ' handler refreshes them through MostrarTotales after price-related edits.
            strSet = strSet & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            strSet = strSet & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            strSet = strSet & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            strSet = strSet & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            strSet = strSet & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            strSet = strSet & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            strSet = strSet & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            strSet = strSet & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            strSet = strSet & ",numTotalPedido=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

            ' The VAT type is written as a code and logged with the stored code against the new
            ' display text. The VAT regime below is handled as plain text.
            strSet = strSet & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(objFila.Item("numTipoIva")) <> slueTipoIva.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Tipo de IVA: " & objFila.Item("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            End If
            ' bolMonoIva and bolProvisional are saved without a log line. bolProvisional is not in
            ' the SELECT, so it could not be compared.
            strSet = strSet & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            strSet = strSet & ",bolProvisional=" & CLng(chkProvisional.Checked)

            strSet = strSet & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strRegiIva")) <> cboRegiIva.Text Then
                strInfoCambio = strInfoCambio & "      Cambio del Régimen de IVA: " & objFila.Item("strRegiIva") & " por " & cboRegiIva.Text &
                                vbCrLf
            End If
            ' chkPortesPagados is tested directly as a Boolean value and written as 1 or 0 without
            ' a log line.
            If chkPortesPagados Then
                strSet = strSet & ",bolPortesPagados=1"
            Else
                strSet = strSet & ",bolPortesPagados=0"
            End If
            ' The auxiliary number is compared and logged like the other text fields.
            strSet = strSet & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strAux")) <> txtNumeroAux.Text Then
                strInfoCambio = strInfoCambio & "      Cambio del Número Auxiliar: " & objFila.Item("strAux") & " por " & txtNumeroAux.Text &
                                vbCrLf
            End If

            ' The retention and financial surcharge values live on the CtlResumenIva1 child
            ' control. Each percentage and amount is written and compared separately.
            strSet = strSet & ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numPorRetencion")) <> CtlResumenIva1.txtPorRetencion.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Porcentaje de Retención: " & objFila.Item("numPorRetencion") & " por " &
                                CtlResumenIva1.txtPorRetencion.EditValue & vbCrLf
            End If
            strSet = strSet & ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numImpRectencion")) <> CtlResumenIva1.txtImpRetencion.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Importe de Retención: " & objFila.Item("numImpRectencion") & " por " &
                                CtlResumenIva1.txtImpRetencion.EditValue & vbCrLf
            End If
            strSet = strSet & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Porcentaje del Recargo Financiero: " & objFila.Item("numPorRecFin") & " por " &
                                CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
            End If
            strSet = strSet & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Importe del Recargo Financiero: " & objFila.Item("numImpRecFin") & " por " &
                                CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf
            End If

            ' Weight, package count and wattage are saved without a log line.
            strSet = strSet & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            strSet = strSet & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            strSet = strSet & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
            ' Of the special-price figures, only the material, staff and transport amounts are
            ' logged. The base, VAT, surcharge and total below are written without a log line, as
            ' is the bolUtilPREesp flag.
            strSet = strSet & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numImpoMATesp")) <> txtImpoMATesp.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Importe del Material de Precios Especiales: " & objFila.Item("numImpoMATesp") &
                                " por " & txtImpoMATesp.EditValue & vbCrLf
            End If
            strSet = strSet & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numImpoPEResp")) <> txtImpoPEResp.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Importe del Personal de Precios Especiales: " & objFila.Item("numImpoPEResp") &
                                " por " & txtImpoPEResp.EditValue & vbCrLf
            End If
            strSet = strSet & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
            If objFunciones.QuitarNuloN(objFila.Item("numImpoTRANSesp")) <> txtImpoTRANSesp.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Importe del Transporte de Precios Especiales: " & objFila.Item("numImpoTRANSesp") &
                                " por " & txtImpoTRANSesp.EditValue & vbCrLf
            End If
            strSet = strSet & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
            strSet = strSet & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
            strSet = strSet & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
            strSet = strSet & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)

            strSet = strSet & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)

            ' The collection bank is stored as its display text, escaped by doubling quotes
            ' instead of through CaracterNoValido.
            strSet = strSet & ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
            If objFunciones.QuitarNulo(objFila.Item("strBancoCobro")) <> slueBancoCobro.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Nuestro Banco: " & objFila.Item("strBancoCobro") & " por " &
                                slueBancoCobro.Text & vbCrLf
            End If

            ' strInfo is logged as Información, separately from memNotas above.
            strSet = strSet & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(objFila.Item("strInfo")) <> memNotasInfo.Text Then
                strInfoCambio = strInfoCambio & "      Cambio de Información: " & objFila.Item("strInfo") & " por " & memNotasInfo.Text & vbCrLf
            End If

            ' bGastosGenerales is not in the SELECT and is written without comparison. The same
            ' checkbox decides whether the line-edit handler passes general costs to
            ' RecalcularPrecios.
            strSet = strSet & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)

            strSet = strSet & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
            ' This flag is compared with EditValue, while Checked is what gets written.
            If objFunciones.QuitarNuloN(objFila.Item("bDtoPorImp")) <> chkDtoPorImp.EditValue Then
                strInfoCambio = strInfoCambio & "      Cambio del Descuento por Importe: " & objFila.Item("bDtoPorImp") &
                                " por " & chkDtoPorImp.EditValue & vbCrLf
            End If
            ' Unlike the preparation time, Hora is stamped only once: when txtRealizadoPor has a
            ' value and no time is shown. Changing that person later keeps the first time. The
            ' operator column itself is not part of this SET.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                strSet = strSet & ",Hora='" & Format(Now, "HH:mm") & "'"
                txtHora.Text = Format(Now, "HH:mm")
            End If

            ' All header fields go out in one UPDATE keyed by the document number. The change log
            ' is saved after it, even when no compared field changed and strInfoCambio is empty.
            objFunciones.ExecuteSql("UPDATE PedClientes SET " & strSet & " WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            ' Empty stored dates that came back as the minimum date appear as 01/01/0001 in the
            ' log. They are shown as (sin fecha) instead.
            strInfoCambio = Replace(strInfoCambio, " 01/01/0001", " (sin fecha)")
            ' The entry is recorded under the Editar action for this document, apart from the
            ' per-line entries that the line handler writes with IncidenciaDirecta.
            objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc, "Editar", strInfoCambio)

        End If

    End Sub


End Class
