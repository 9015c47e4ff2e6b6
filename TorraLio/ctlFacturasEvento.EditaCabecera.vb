Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Math
Imports System.Net.Mail
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraReports.UI
Imports CtlTarifas
Imports DevExpress.Utils
Imports GESIN.CtlProduccion
Imports Newtonsoft.Json
Imports System.Security.Policy

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Saves the edited header of the sales invoice whose number is in txtNumeroDoc and records
    ''' what changed. It first reads the stored FacClientes row, then goes through the header fields
    ''' one by one. Each field adds a column assignment to sqlCompara, and when the editor differs
    ''' from the stored value it also adds a readable line to strCambios. Once every field is done,
    ''' one UPDATE writes all the assignments to that invoice. The collected change text is then
    ''' passed to objControlcambios.GuardaIncidencianEW, tagged with the user, the document number
    ''' and the action "Editar". If no row matches the number, nothing is written and nothing is
    ''' logged.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sql, sqlCompara As String
        Dim Recibir As DataTable
        Dim ReciRow As DataRow
        Dim strCambios As String = ""
        sql = "SELECT strNumFactura, strObserva, nCdTipoEvento, fecFechaSolicitud, " &
              "fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, fecFecAux, " &
              "strNomCliente, strSerie, fecFecha, memNotas, strInfo, bolAsisTecnica, bolEnviado, bolImpresa, " &
              "strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, " &
              "numCdRepresentante, strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, " &
              "strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, strIdOperario, Hora, strIdOperarioPrep, HoraPrep, " &
              "strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, numIdEvento, numTarifa, " &
              "numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, " &
              "numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalFactura, " &
              "numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, strAux, numPorRetencion, numImpRectencion, " &
              "numPorRecFin, numImpRecFin, numComiRepre, bDtoPorImp, bFianzaDevuelta, numFianza, numCdContrato, numCdPartida" &
              " FROM FacClientes WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' Only the first returned row is used. When the query returns no rows, the whole
        ' update-and-log block is skipped.
        Recibir = objFunciones.LlenarDataTable(sql, False, Nothing)
        If Recibir.Rows.Count > 0 Then
            ReciRow = Recibir.Rows(0)
            ' sqlCompara becomes the SET list of the final UPDATE. This first assignment is the
            ' only one without a leading comma, and every later step prepends ",". If fields are
            ' reordered, strSerie or some other assignment must still come first with no comma, or
            ' the statement will be malformed.
            sqlCompara = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
            ' Each change line starts with six spaces and ends with vbNewLine, so the log reads as
            ' an indented list of changes. A line is added only when the stored value and the
            ' editor value differ.
            If objFunciones.QuitarNulo(ReciRow("strSerie")) <> slueSerie.Text Then
                strCambios &= "      Cambio de la Serie: " & ReciRow("strSerie") & " por " & slueSerie.Text & vbNewLine
            End If
            ' The client code from txtCodigo goes into the SQL as it is, with no quotes, because
            ' the column is numeric.
            sqlCompara &= ",numCdCliente=" & txtCodigo.EditValue
            If objFunciones.QuitarNuloN(ReciRow("numCdCliente")) <> txtCodigo.EditValue Then
                strCambios &= "      Cambio del código de Cliente: " & ReciRow("numCdCliente") & " por " & txtCodigo.EditValue & vbNewLine
            End If
            ' Free-text fields are passed through objFunciones.CaracterNoValido before being
            ' placed between quotes. The comparison on the next line uses the raw editor text
            ' instead.
            sqlCompara &= ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strNomCliente")) <> slueNombre.Text Then
                strCambios &= "      Cambio de Empresa: " & ReciRow("strNomCliente") & " por " & slueNombre.Text & vbNewLine
            End If
            ' Dates are written and compared as dd/MM/yyyy strings, so a stored value that differs
            ' only in time of day counts as unchanged. The database has to read a literal in
            ' day/month/year order for the stored value to match.
            If IsDate(dtFecha.EditValue) Then
                sqlCompara &= ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                If Format(ReciRow("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then
                    strCambios &= "      Cambio de la Fecha de la Factura: " & Format(ReciRow("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbNewLine
                End If
            Else
                ' An editor with no valid date clears the column to null. A removal line is logged
                ' only when the stored value was a real date, so clearing a field that was already
                ' empty logs nothing.
                sqlCompara &= ",fecFecha=null"
                If IsDate(ReciRow("fecFecha")) Then strCambios &= "      Se Eliminó la Fecha de la Factura (" & Format(ReciRow("fecFecha"), "dd/MM/yyyy") & ")" & vbNewLine
            End If
            ' FecA holds the stored date as returned by objFunciones.QuitarNuloFecha. It is
            ' reassigned before each of the following date comparisons, so each comparison sees
            ' only its own column.
            Dim FecA As Date = objFunciones.QuitarNuloFecha(ReciRow("fecFechaSolicitud"))
            ' The start date is read from dtFechaInicio but written to fecFechaSolicitud. The next
            ' block likewise writes dtFechaDevol to fecFechaEntrega, and the one after writes
            ' dtFechaAux to fecFecAux.
            If IsDate(dtFechaInicio.EditValue) Then
                sqlCompara &= ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(FecA, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then
                    strCambios &= "      Cambio de la Fecha de Inicio del Evento: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbNewLine
                End If
            Else
                sqlCompara &= ",fecFechaSolicitud=null"
                If IsDate(ReciRow("fecFechaSolicitud")) Then strCambios &= "      Se Eliminó la Fecha de Inicio del Evento" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
            End If
            FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFechaEntrega"))
            If IsDate(dtFechaDevol.EditValue) Then
                sqlCompara &= ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(FecA, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then
                    strCambios &= "      Cambio de la Fecha de Entrega: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbNewLine
                End If
            Else
                sqlCompara &= ",fecFechaEntrega=null"
                If IsDate(ReciRow("fecFechaEntrega")) Then strCambios &= "      Se Eliminó la Fecha de Entrega" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
            End If
            FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFecAux"))
            If IsDate(dtFechaAux.EditValue) Then
                sqlCompara &= ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
                If Format(FecA, "dd/MM/yyyy") <> Format(dtFechaAux.EditValue, "dd/MM/yyyy") Then
                    strCambios &= "      Cambio de la Fecha del Evento: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & vbNewLine
                End If
            Else
                sqlCompara &= ",fecFecAux=null"
                If IsDate(ReciRow("fecFecAux")) Then strCambios &= "      Se Eliminó la Fecha del Evento" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
            End If
            ' The assembly, disassembly, pickup and return dates are written and compared only
            ' when chkAlquiler is ticked. When it is not, these four columns are left out of the
            ' UPDATE and keep their stored values, whatever the editors show.
            If chkAlquiler.Checked Then
                FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFechaMontaje"))
                If IsDate(dtFechaMontaje.EditValue) Then
                    sqlCompara &= ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(FecA, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then
                        strCambios &= "      Cambio de la Fecha de Montaje: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbNewLine
                    End If
                Else
                    sqlCompara &= ",fecFechaMontaje=null"
                    If IsDate(ReciRow("fecFechaMontaje")) Then strCambios &= "      Se Eliminó la Fecha de Montaje" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
                End If
                FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFechaDesMontaje"))
                If IsDate(dtFechaDesmontaje.EditValue) Then
                    sqlCompara &= ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(FecA, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then
                        strCambios &= "      Cambio de la Fecha de Desmontaje: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbNewLine
                    End If
                Else
                    sqlCompara &= ",fecFechaDesMontaje=null"
                    If IsDate(ReciRow("fecFechaDesMontaje")) Then strCambios &= "      Se Eliminó la Fecha de Desmontaje" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
                End If
                FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFechaRecogida"))
                If IsDate(deFRecogida.EditValue) Then
                    sqlCompara &= ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(FecA, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then
                        strCambios &= "      Cambio de la Fecha de Recogida: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbNewLine
                    End If
                Else
                    sqlCompara &= ",fecFechaRecogida=null"
                    If IsDate(ReciRow("fecFechaRecogida")) Then strCambios &= "      Se Eliminó la Fecha de Recogida" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
                End If
                FecA = objFunciones.QuitarNuloFecha(ReciRow("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) Then
                    sqlCompara &= ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(FecA, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then
                        strCambios &= "      Cambio de la Fecha de Devolución: " & Format(FecA, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbNewLine
                    End If
                Else
                    sqlCompara &= ",fecFechaDevolucion=null"
                    If IsDate(ReciRow("fecFechaDevolucion")) Then strCambios &= "      Se Eliminó la Fecha de Devolución" & Format(FecA, "dd/MM/yyyy") & ")" & vbNewLine
                End If
            End If
            ' The address fields follow. The delivery address ID (numIdDomEnvio) is compared
            ' against the lookup's EditValue, while the addresses themselves are compared as text.
            sqlCompara &= ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strDomicilio")) <> txtInfoDomicilio.Text Then
                strCambios &= "      Cambio del Domicilio del Cliente: " & ReciRow("strDomicilio") & " por " & txtInfoDomicilio.Text & vbNewLine
            End If
            sqlCompara &= ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numIdDomEnvio")) <> slueDomiEnvio.EditValue Then
                strCambios &= "      Cambio del ID del Domicilio del Cliente:" & ReciRow("numIdDomEnvio") & " por " & slueDomiEnvio.EditValue & vbNewLine
            End If
            sqlCompara &= ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strEnvio")) <> txtEnvio.Text Then
                strCambios &= "      Cambio de Dirección de Envío:" & ReciRow("strEnvio") & " por " & txtEnvio.Text & vbNewLine
            End If
            sqlCompara &= ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strRecogida")) <> txtRecogida.Text Then
                strCambios &= "      Cambio de Dirección de Recogída: " & ReciRow("strRecogida") & " por " & txtRecogida.Text & vbNewLine
            End If
            ' For lookups like this one, the log shows the old value as the stored code and the
            ' new value as the editor's display text. Because of this, a changed line can pair an
            ' ID with a name.
            sqlCompara &= ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numCdCtaBancaria")) <> slueIdBanco.EditValue Then
                strCambios &= "      Cambio del ID de la Cuenta Bancaria del Cliente: " & ReciRow("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbNewLine
            End If
            ' In VB, CLng(True) is -1 and CLng(False) is 0, so a ticked box is written as -1. In
            ' the comparison below, Checked also converts to -1 or 0, so a stored -1 matches a
            ' ticked box and a stored 0 matches an unticked one.
            sqlCompara &= ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
            If objFunciones.QuitarNuloN(ReciRow("bolAsisTecnica")) <> chkAsistenciaTecnica.Checked Then
                strCambios &= "      Cambio de Asistencia Técnica: " & ReciRow("bolAsisTecnica") & " por " & chkAsistenciaTecnica.Checked & vbNewLine
            End If
            ' The printed and sent flags are saved on every edit but never compared, so toggling
            ' either of them never shows up in the change log.
            sqlCompara &= ",bolImpresa=" & CLng(chkImpreso.Checked)
            sqlCompara &= ",bolEnviado=" & CLng(chkEnviado.Checked)
            sqlCompara &= ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strNifCif")) <> txtCif.Text Then
                strCambios &= "      Cambio de CIF: " & ReciRow("strNifCif") & " por " & txtCif.Text & vbNewLine
            End If
            sqlCompara &= ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strNomSolicita")) <> txtSolicitadoPor.Text Then
                strCambios &= "      Cambio de Persona que Solicita: " & ReciRow("strNomSolicita") & " por " & txtSolicitadoPor.Text & vbNewLine
            End If
            sqlCompara &= ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strGrupoMat")) <> cboGrupoDoc.Text Then
                strCambios &= "      Cambio de Grupo mde Documentos: " & ReciRow("strGrupoMat") & " por " & cboGrupoDoc.Text & vbNewLine
            End If
            sqlCompara &= ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strSuDocumento")) <> txtSuDocumento.Text Then
                strCambios &= "      Cambio de Su Nº de Documento: " & ReciRow("strSuDocumento") & " por " & txtSuDocumento.Text & vbNewLine
            End If
            sqlCompara &= ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("memNotas")) <> memNotas.Text Then
                strCambios &= "      Cambio de las Notas: " & ReciRow("memNotas") & " por " & memNotas.Text & vbNewLine
            End If
            sqlCompara &= ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strObserva")) <> memObservaciones.Text Then
                strCambios &= "      Cambio del Nombre del Evento: " & ReciRow("strObserva") & " por " & memObservaciones.Text & vbNewLine
            End If
            ' The event type, payment method, carriers and sales representative are numeric
            ' lookups. Each is written from the lookup's EditValue and compared against the stored
            ' code.
            sqlCompara &= ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("nCdTipoEvento")) <> slueEvento.EditValue Then
                strCambios &= "      Cambio del Tipo de Evento: " & ReciRow("nCdTipoEvento") & " por " & slueEvento.Text & vbNewLine
            End If
            sqlCompara &= ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numCdFormaPago")) <> slueFormaPago.EditValue Then
                strCambios &= "      Cambio de la forma de Pago: " & ReciRow("numCdFormaPago") & " por " & slueFormaPago.Text & vbNewLine
            End If
            sqlCompara &= ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numCdTransportista")) <> slueTransportista.EditValue Then
                strCambios &= "      Cambio del Transportista: " & ReciRow("numCdTransportista") & " por " & slueTransportista.Text & vbNewLine
            End If
            sqlCompara &= ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then
                strCambios &= "      Cambio del Transportista de Recogida: " & ReciRow("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbNewLine
            End If
            sqlCompara &= ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numCdRepresentante")) <> slueRepresentante.EditValue Then
                strCambios &= "      Cambio del Comercial: " & ReciRow("numCdRepresentante") & " por " & slueRepresentante.Text & vbNewLine
            End If
            ' Decimal amounts are sent to the SQL through objFunciones.PuntosXComas with False as
            ' the second argument. The comparison on the next line uses the editor's EditValue
            ' directly, not the converted string.
            sqlCompara &= ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numComiRepre")) <> txtComiRepre.EditValue Then
                strCambios &= "      Cambio del Porcentaje del Comercial: " & ReciRow("numComiRepre") & " por " & txtComiRepre.EditValue & vbNewLine
            End If
            ' The gross amount, discounts, shipping, tax base, VAT, surcharge and invoice total
            ' are overwritten on every save but never compared. As a result, changes to these
            ' figures never appear in strCambios.
            sqlCompara &= ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            sqlCompara &= ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            sqlCompara &= ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            sqlCompara &= ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            sqlCompara &= ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            sqlCompara &= ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            sqlCompara &= ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            sqlCompara &= ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            sqlCompara &= ",numTotalFactura=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
            sqlCompara &= ",numFianza=" & objFunciones.PuntosXComas(txtFianza.EditValue, False)
            ' The deposit amount and the deposit-returned flag are both logged. The flag is
            ' written with CLng, so it is stored as -1 or 0 in the same way as the other check
            ' boxes.
            If objFunciones.QuitarNuloN(ReciRow("numFianza")) <> txtFianza.EditValue Then
                strCambios &= "      Cambio de la Fianza: " & ReciRow("numFianza") & " por " & txtFianza.EditValue & vbNewLine
            End If
            sqlCompara &= ",bFianzaDevuelta=" & CLng(chkFianzaDev.Checked)
            If objFunciones.QuitarNuloN(ReciRow("bFianzaDevuelta")) <> chkFianzaDev.Checked Then
                strCambios &= "      Fianza Devuelta: " & ReciRow("bFianzaDevuelta") & " por " & chkFianzaDev.Checked & vbNewLine
            End If
            sqlCompara &= ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(ReciRow("numTipoIva")) <> slueTipoIva.EditValue Then
                strCambios &= "      Cambio del Tipo de IVA: " & ReciRow("numTipoIva") & " por " & slueTipoIva.Text & vbNewLine
            End If
            ' The single-VAT flag is saved without being compared. Of the VAT settings, only the
            ' VAT type and the VAT regime (strRegiIva) produce log lines.
            sqlCompara &= ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            sqlCompara &= ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strRegiIva")) <> cboRegiIva.Text Then
                strCambios &= "      Cambio del Régimen de IVA: " & ReciRow("strRegiIva") & " por " & cboRegiIva.Text & vbNewLine
            End If
            ' The shipping-paid flag is written as an explicit 1 or 0, not through CLng, so a
            ' ticked box stores 1 here where the other check boxes store -1. This flag is not
            ' logged.
            If chkPortesPagados Then
                sqlCompara &= ",bolPortesPagados=1"
            Else
                sqlCompara &= ",bolPortesPagados=0"
            End If
            sqlCompara &= ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strAux")) <> txtNumeroAux.Text Then
                strCambios &= "      Cambio del Número Auxiliar: " & ReciRow("strAux") & " por " & txtNumeroAux.Text & vbNewLine
            End If
            ' The retention and financial-surcharge values come from the embedded CtlResumenIva1
            ' control rather than from this control's own editors. For each of them, both the
            ' percentage and the amount are written and logged.
            sqlCompara &= ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numPorRetencion")) <> CtlResumenIva1.txtPorRetencion.EditValue Then
                strCambios &= "      Cambio del Porcentaje de Retención: " & ReciRow("numPorRetencion") & " por " & CtlResumenIva1.txtPorRetencion.EditValue & vbNewLine
            End If
            sqlCompara &= ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numImpRectencion")) <> CtlResumenIva1.txtImpRetencion.EditValue Then
                strCambios &= "      Cambio del Importe de Retención: " & ReciRow("numImpRectencion") & " por " & CtlResumenIva1.txtImpRetencion.EditValue & vbNewLine
            End If
            sqlCompara &= ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then
                strCambios &= "      Cambio del Porcentaje del Recargo Financiero: " & ReciRow("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbNewLine
            End If
            sqlCompara &= ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then
                strCambios &= "      Cambio del Importe del Recargo Financiero: " & ReciRow("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbNewLine
            End If
            ' The weight, package count and wattage are saved without logging. The special-price
            ' amounts below are logged for material, staff and transport only. The special base,
            ' VAT, surcharge, total and the special-price flag are written silently.
            sqlCompara &= ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            sqlCompara &= ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            sqlCompara &= ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
            sqlCompara &= ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numImpoMATesp")) <> txtImpoMATesp.EditValue Then
                strCambios &= "      Cambio del Importe del Material de Precios Especiales: " & ReciRow("numImpoMATesp") & " por " & txtImpoMATesp.EditValue & vbNewLine
            End If
            sqlCompara &= ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numImpoPEResp")) <> txtImpoPEResp.EditValue Then
                strCambios &= "      Cambio del Importe del Personal de Precios Especiales: " & ReciRow("numImpoPEResp") & " por " & txtImpoPEResp.EditValue & vbNewLine
            End If
            sqlCompara &= ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
            If objFunciones.QuitarNuloN(ReciRow("numImpoTRANSesp")) <> txtImpoTRANSesp.EditValue Then
                strCambios &= "      Cambio del Importe del Transporte de Precios Especiales: " & ReciRow("numImpoTRANSesp") & " por " & txtImpoTRANSesp.EditValue & vbNewLine
            End If
            sqlCompara &= ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)
            sqlCompara &= ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
            sqlCompara &= ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
            sqlCompara &= ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
            sqlCompara &= ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)
            ' The collecting bank name is escaped by doubling single quotes inline rather than
            ' through CaracterNoValido, as the other text fields are.
            sqlCompara &= ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
            If objFunciones.QuitarNulo(ReciRow("strBancoCobro")) <> slueBancoCobro.Text Then
                strCambios &= "      Cambio de Nuestro Banco: " & ReciRow("strBancoCobro") & " por " & slueBancoCobro.Text & vbNewLine
            End If
            sqlCompara &= ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(ReciRow("strInfo")) <> memNotasInfo.Text Then
                strCambios &= "      Cambio de Información: " & ReciRow("strInfo") & " por " & memNotasInfo.Text & vbNewLine
            End If
            ' bGastosGenerales is written on every save but does not appear in the SELECT above,
            ' so it is never compared or logged. The amount-based discount flag on the next lines
            ' is compared through chkDtoPorImp.EditValue.
            sqlCompara &= ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
            sqlCompara &= ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
            If objFunciones.QuitarNuloN(ReciRow("bDtoPorImp")) <> chkDtoPorImp.EditValue Then
                strCambios &= "      Cambio del Descuento por Importe: " & ReciRow("bDtoPorImp") & " por " & chkDtoPorImp.EditValue & vbNewLine
            End If
            ' The time is stamped only when txtRealizadoPor has text and txtHora is still empty.
            ' The current HH:mm goes both into the UPDATE and into txtHora, so the screen matches
            ' what was saved. Once txtHora holds a value, later saves leave the Hora column
            ' untouched.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                sqlCompara &= ",Hora='" & Format(Now, "HH:mm") & "'"
                txtHora.Text = Format(Now, "HH:mm")
            End If
            ' The contract code, and the budget line code below it, are written only when the
            ' string form of the value from QuitarNuloN is not empty. Otherwise the column is left
            ' out of the UPDATE and keeps its stored value.
            Dim CodContrato As Object = objFunciones.QuitarNuloN(slueContrato.EditValue)
            If Not String.IsNullOrEmpty(CodContrato.ToString) Then
                sqlCompara &= ",numCdContrato=" & CodContrato
                If objFunciones.QuitarNuloN(ReciRow("numCdContrato")) <> CodContrato Then
                    strCambios &= "      Cambio del Código de Contrato: " & ReciRow("numCdContrato") & " por " & CodContrato & vbNewLine
                End If
            End If
            Dim CodPartida As Object = objFunciones.QuitarNuloN(sluePartida.EditValue)
            If Not String.IsNullOrEmpty(CodPartida.ToString) Then
                sqlCompara &= ",numCdPartida=" & CodPartida
                If objFunciones.QuitarNuloN(ReciRow("numCdPartida")) <> CodPartida Then
                    strCambios &= "      Cambio del Código de Partida: " & ReciRow("numCdPartida") & " por " & CodPartida & vbNewLine
                End If
            End If
            ' All the assignments built above are sent in one UPDATE, keyed by the same escaped
            ' invoice number as the SELECT. No separate commit appears here, so the row changes in
            ' a single statement.
            objFunciones.ExecuteSql("UPDATE FacClientes SET " & sqlCompara & " WHERE strNumFactura='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
            ' A default VB Date formats as 01/01/0001. Any such text in the log, for example an
            ' old value that was empty, is shown as "(sin fecha)" instead. The leading space in
            ' the search text limits the replacement to values that follow a space in the message.
            strCambios = Replace(strCambios, " 01/01/0001", " (sin fecha)")
            ' The log entry is written after every save, even when strCambios is empty because
            ' nothing compared as changed. It is filed under "FACTURAS VENTAS" with the invoice
            ' number, the current user and the action "Editar".
            objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "FACTURAS VENTAS", txtNumeroDoc, "Editar", strCambios)

        End If

    End Sub

End Class
