' Writes the header fields shown in this control's editors back to the PreClientes row whose
' strNumPresupuesto equals txtNumeroDoc, and records a readable log of what changed. EditaCabecera
' first reads the stored row. It then walks the fields in a fixed order. For each field it appends
' a "column=value" assignment to one SET clause and, where the stored value differs from the
' editor, appends a line to a change text. A single UPDATE is sent through
' objFunciones.ExecuteSql, and the change text is then passed to
' objControlcambios.GuardaIncidencianEW. The read must come before the write, or the log would
' compare the editors with values they had just overwritten.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGantt.Gestures
Imports DevExpress.XtraSpreadsheet.Utils.SortFilter
Imports DevExpress.Utils.Svg
Imports DevExpress.Utils.Menu
Imports DevExpress.Spreadsheet
Imports DevExpress.Pdf.Native.BouncyCastle.Utilities.Encoders
Imports DevExpress.XtraEditors.Filtering
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds one UPDATE for the whole header instead of one statement per field, so every column
    ''' is written together or not at all. If no row matches the document number, the method does
    ''' nothing: no UPDATE is sent and no log entry is written. The form's editors, objFunciones and
    ''' objControlcambios are the only state it touches. The only editors it changes are the two
    ''' time boxes, txtHoraPrep and txtHora.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sSQL As String
        Dim odtData As DataTable
        Dim odrData As DataRow
        Dim strSQL As String
        ' Holds the SET clause being built. Only the first assignment has no leading comma, and
        ' every later one starts with ",", so whichever field is added first must stay first.
        Dim strCadena As String
        ' Starts empty and gathers one line per detected change. Each line is indented with six
        ' spaces and ends in vbCrLf. If nothing differs it stays empty and is still passed to the
        ' log call.
        Dim strInfo As String = ""

        ' Obtiene el registro original
        sSQL = "SELECT strNumPresupuesto, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, FContratoFirmado, bolEnviamos, bolRecoge, bolMatVenta, fecFechaRecogida, fecFechaDevolucion, fecFechaMontaje, fecFechaDesMontaje, " &
               "fecFecAux, strNomCliente, strSerie, fecFecha, numVersion, numDiasValidez, strEstado, memNotas, strInfo, bolAsisTecnica, bolEnviado, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, strBancoCobro, numCdRepresentante, " &
               "fecFechaConfirmado, numBenefMB, strNifCif, numCdCliente, strAux, strEnvio, numCdTransportista, numIdDomEnvio, strRecogida, nCdTransporteReco, strGrupoMat, strSuDocumento, strNumFactura, strIdOperario, Hora, strIdOperarioPrep, " &
               "HoraPrep, strNomSolicita, sTipoRO, sDirectorRO, sDopRO, sGafferRO, bolPortesPagados, bolAlquiler, numIdEvento, numTarifa, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, " &
               "numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalPresupuesto, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, " &
               "strAux, numPorRetencion, numImpRectencion, numPorRecFin, numImpRecFin, numTotalCosteCA, numTotalBeneCA, strEstadoContrato, memExtraordiarias, memEspeciales, memAdicionales, memGenerales, memRepreLegal, numComiRepre, bDtoPorImp, numFianza " &
               "FROM PreClientes " &
               "WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' Loads the stored row before anything is written, so each editor can be compared with the
        ' value saved earlier.
        odtData = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        ' A missing row skips all of the work below. The caller gets no signal that nothing was
        ' saved.
        If odtData.Rows.Count > 0 Then
            odrData = odtData.Rows(0)
            ' The serie assignment opens the SET clause. Quotes are doubled by Replace, so a text
            ' such as a'b is written as 'a''b'.
            strCadena = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
            ' Text fields are compared with the editor's raw Text. The stored side goes through
            ' QuitarNulo, so a null column is compared through that call rather than as a null.
            If objFunciones.QuitarNulo(odrData.Item("strSerie")) <> Me.slueSerie.Text Then
                strInfo = strInfo + "      Cambio de la Serie: " & odrData.Item("strSerie") & " por " & slueSerie.Text & vbCrLf
            End If
            ' Numeric codes are inserted without quotes. The value written is the one returned by
            ' QuitarNuloN for the editor, while the comparison below uses EditValue as it stands.
            strCadena = strCadena & ",numVersion=" & objFunciones.QuitarNuloN(txtVersion.EditValue)
            ' For example, a stored version of 2 and an editor value of 3 add the line "Cambio de
            ' Versión: 2 por 3" to the log.
            If objFunciones.QuitarNuloN(odrData.Item("numVersion")) <> txtVersion.EditValue Then
                strInfo = strInfo + "      Cambio de Versión: " & odrData.Item("numVersion") & " por " & txtVersion.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",numCdCliente=" & objFunciones.QuitarNuloN(txtCodigo.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numCdCliente")) <> txtCodigo.EditValue Then
                strInfo = strInfo + "      Cambio del código de Cliente: " & odrData.Item("numCdCliente") & " por " & txtCodigo.EditValue & vbCrLf
            End If
            ' Free-text columns are passed through CaracterNoValido before being placed between
            ' quotes. Only the comparison uses the unprocessed text.
            strCadena = strCadena & ",strNomCliente='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strNomCliente")) <> Me.slueNombre.Text Then
                strInfo = strInfo + "      Cambio de Empresa: " & odrData.Item("strNomCliente") & " por " & slueNombre.Text & vbCrLf
            End If
            ' Every date follows the same pattern. A valid date is written as a dd/MM/yyyy literal
            ' and logged as a change when its day differs from the stored one. An empty or invalid
            ' editor writes null and is logged as a removal only if a date was stored.
            If IsDate(dtFecha.EditValue) Then
                strCadena = strCadena & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                ' Both sides are formatted to day precision before comparing, so a difference in
                ' time of day alone is neither logged as a change nor kept in the written literal.
                If Format(odrData.Item("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha del Presupuesto: " & Format(odrData.Item("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                ' Clearing the editor explicitly nulls the column rather than leaving it out of
                ' the SET clause.
                strCadena = strCadena & ",fecFecha=null"
                If IsDate(odrData.Item("fecFecha")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha del Presupuesto (" & Format(odrData.Item("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If
            ' fecAux holds the stored value as returned by QuitarNuloFecha, so the log text can be
            ' formatted even when the column is null. That text is rewritten at the end of the
            ' method. fecAux is reused for each following date column.
            Dim fecAux As Date = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaSolicitud"))
            If IsDate(dtFechaInicio.EditValue) Then
                strCadena = strCadena & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(fecAux, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha de Inicio del Evento: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strCadena = strCadena & ",fecFechaSolicitud=null"
                If IsDate(odrData.Item("fecFechaSolicitud")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha de Inicio del Evento (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' The Entrega column is fed from the editor named dtFechaDevol. The log text calls it
            ' the delivery date.
            fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaEntrega"))

            If IsDate(dtFechaDevol.EditValue) Then
                strCadena = strCadena & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(fecAux, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha de Entrega: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strCadena = strCadena & ",fecFechaEntrega=null"
                If IsDate(odrData.Item("fecFechaEntrega")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha de Entrega (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' fecFecAux is the column the log calls the event date, edited through dtFechaAux.
            fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFecAux"))
            If IsDate(dtFechaAux.EditValue) Then
                strCadena = strCadena & ",fecFecAux='" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
                If Format(fecAux, "dd/MM/yyyy") <> Format(dtFechaAux.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha del Evento: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strCadena = strCadena & ",fecFecAux=null"
                If IsDate(odrData.Item("fecFecAux")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha del Evento (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' The montaje, desmontaje, recogida and devolución dates are only part of the UPDATE
            ' when chkAlquiler is checked. With it unchecked, those columns keep their stored
            ' values and nothing about them is logged, even if their editors hold different dates.
            If chkAlquiler.Checked = True Then
                fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaMontaje"))

                If IsDate(dtFechaMontaje.EditValue) Then
                    strCadena = strCadena & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fecAux, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then
                        strInfo = strInfo + "      Cambio de la Fecha de Montaje: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strCadena = strCadena & ",fecFechaMontaje=null"
                    If IsDate(odrData.Item("fecFechaMontaje")) Then
                        strInfo = strInfo + "      Se Eliminó la Fecha de Montaje (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                ' The same date pattern is used, keyed to the desmontaje column.
                fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaDesMontaje"))

                If IsDate(dtFechaDesmontaje.EditValue) Then
                    strCadena = strCadena & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fecAux, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then
                        strInfo = strInfo + "      Cambio de la Fecha de Desmontaje: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strCadena = strCadena & ",fecFechaDesMontaje=null"
                    If IsDate(odrData.Item("fecFechaDesMontaje")) Then
                        strInfo = strInfo + "      Se Eliminó la Fecha de Desmontaje (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                ' Pickup date from deFRecogida. It is also only written while chkAlquiler is
                ' checked.
                fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaRecogida"))


                If IsDate(deFRecogida.EditValue) Then
                    strCadena = strCadena & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fecAux, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then
                        strInfo = strInfo + "      Cambio de la Fecha de Recogida: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strCadena = strCadena & ",fecFechaRecogida=null"
                    If IsDate(odrData.Item("fecFechaRecogida")) Then
                        strInfo = strInfo + "      Se Eliminó la Fecha de Recogida (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                ' Return date from deFDevolucion, the last of the four dates tied to chkAlquiler.
                fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) Then
                    strCadena = strCadena & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(fecAux, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then
                        strInfo = strInfo + "      Cambio de la Fecha de Devolución: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strCadena = strCadena & ",fecFechaDevolucion=null"
                    If IsDate(odrData.Item("fecFechaDevolucion")) Then
                        strInfo = strInfo + "      Se Eliminó la Fecha de Devolución (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If
            End If

            ' The confirmation date is written regardless of chkAlquiler.
            fecAux = objFunciones.QuitarNuloFecha(odrData.Item("fecFechaConfirmado"))

            If IsDate(dtFConfirmado.EditValue) Then
                strCadena = strCadena & ",fecFechaConfirmado='" & Format(dtFConfirmado.EditValue, "dd/MM/yyyy") & "'"
                If Format(fecAux, "dd/MM/yyyy") <> Format(dtFConfirmado.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha de Confirmado: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFConfirmado.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strCadena = strCadena & ",fecFechaConfirmado=null"
                If IsDate(odrData.Item("fecFechaConfirmado")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha de Confirmado (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' The contract-signed column has no "fec" prefix but is handled exactly like the other
            ' dates.
            fecAux = objFunciones.QuitarNuloFecha(odrData.Item("FContratoFirmado"))
            If IsDate(dtFContratoFirmado.EditValue) Then
                strCadena = strCadena & ",FContratoFirmado='" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
                If Format(fecAux, "dd/MM/yyyy") <> Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") Then
                    strInfo = strInfo + "      Cambio de la Fecha de Contrato Firmado: " & Format(fecAux, "dd/MM/yyyy") & " por  " & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strCadena = strCadena & ",FContratoFirmado=null"
                If IsDate(odrData.Item("FContratoFirmado")) Then
                    strInfo = strInfo + "      Se Eliminó la Fecha de Contrato Firmado (" & Format(fecAux, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' The address text and the shipping-address id (numIdDomEnvio) are saved as separate
            ' columns. Each is compared and logged on its own.
            strCadena = strCadena & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strDomicilio")) <> txtInfoDomicilio.Text Then
                strInfo = strInfo + "      Cambio del Domicilio del Cliente: " & odrData.Item("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf
            End If

            ' For this and similar lookup editors, the id from EditValue is written and compared.
            ' The log shows the stored id against EditValue here, but against the editor's display
            ' Text in some of the later lookups.
            strCadena = strCadena & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numIdDomEnvio")) <> slueDomiEnvio.EditValue Then
                strInfo = strInfo + "      Cambio del ID del Domicilio del Cliente:" & odrData.Item("numIdDomEnvio") & " por " & slueDomiEnvio.EditValue & vbCrLf
            End If

            ' The shipping and pickup address texts are stored as free text, independent of the id
            ' above.
            strCadena = strCadena & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strEnvio")) <> txtEnvio.Text Then
                strInfo = strInfo + "      Cambio de Dirección de Envío:" & odrData.Item("strEnvio") & " por " & txtEnvio.Text & vbCrLf
            End If

            strCadena = strCadena & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strRecogida")) <> txtRecogida.Text Then
                strInfo = strInfo + "      Cambio de Dirección de Recogída: " & odrData.Item("strRecogida") & " por " & txtRecogida.Text & vbCrLf
            End If

            ' The old side of this log line is the stored account id, while the new side is
            ' slueIdBanco.Text. The two halves of the line can therefore show different kinds of
            ' value.
            strCadena = strCadena & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numCdCtaBancaria")) <> slueIdBanco.EditValue Then
                strInfo = strInfo + "      Cambio del ID de la Cuenta Bancaria del Cliente: " & odrData.Item("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf
            End If

            ' Amounts are formatted through PuntosXComas with False before being placed unquoted
            ' in the SQL text. The comparison uses the raw EditValue.
            strCadena = strCadena & ",numTotalCosteCA=" & objFunciones.PuntosXComas(txtTotalCosteCA.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numTotalCosteCA")) <> txtTotalCosteCA.EditValue Then
                strInfo = strInfo + "      Cambio del Total del Coste: " & odrData.Item("numTotalCosteCA") & " por " & txtTotalCosteCA.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",numTotalBeneCA=" & objFunciones.PuntosXComas(txtTotalBeneCA.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numTotalBeneCA")) <> txtTotalBeneCA.EditValue Then
                strInfo = strInfo + "      Cambio del Total de Beneficio: " & odrData.Item("numTotalBeneCA") & " por " & txtTotalBeneCA.EditValue & vbCrLf
            End If
            ' bCalculoAvanzado is written but not read by the SELECT, so its changes never appear
            ' in the log. CLng of a Boolean gives -1 for True and 0 for False, and that number is
            ' what ends up in the SQL text.
            strCadena = strCadena & ",bCalculoAvanzado=" & CLng(chkCalculoAvanzado.Checked)
            strCadena = strCadena & ",bolAsisTecnica=" & CLng(chkAsistenciaTecnica.Checked)
            ' The stored flag is compared numerically against the Checked Boolean, which Visual
            ' Basic turns into -1 or 0 for the comparison.
            If objFunciones.QuitarNuloN(odrData.Item("bolAsisTecnica")) <> chkAsistenciaTecnica.Checked Then
                strInfo = strInfo + "      Cambio de Asistencia Técnica: " & odrData.Item("bolAsisTecnica") & " por " & chkAsistenciaTecnica.Checked & vbCrLf
            End If
            ' Printed and sent flags are always rewritten and never logged.
            strCadena = strCadena & ",bolImpresa=" & CLng(chkImpreso.Checked)
            strCadena = strCadena & ",bolEnviado=" & CLng(chkEnviado.Checked)
            ' The tax id, requester, document group, budget state and contract state all follow
            ' the text pattern: quoted, passed through CaracterNoValido, and compared with the raw
            ' Text.
            strCadena = strCadena & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strNifCif")) <> txtCif.Text Then
                strInfo = strInfo + "      Cambio de CIF: " & odrData.Item("strNifCif") & " por " & txtCif.Text & vbCrLf
            End If
            strCadena = strCadena & ",strNomSolicita='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strNomSolicita")) <> txtSolicitadoPor.Text Then
                strInfo = strInfo + "      Cambio de Persona que Solicita: " & odrData.Item("strNomSolicita") & " por " & txtSolicitadoPor.Text & vbCrLf
            End If
            strCadena = strCadena & ",strGrupoMat='" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strGrupoMat")) <> cboGrupoDoc.Text Then
                strInfo = strInfo + "      Cambio de Grupo mde Documentos: " & odrData.Item("strGrupoMat") & " por " & cboGrupoDoc.Text & vbCrLf
            End If
            strCadena = strCadena & ",strEstado='" & objFunciones.CaracterNoValido(cboEstado.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strEstado")) <> cboEstado.Text Then
                strInfo = strInfo + "      Cambio de Estado del Presupuesto: " & odrData.Item("strEstado") & " por " & cboEstado.Text & vbCrLf
            End If
            strCadena = strCadena & ",strEstadoContrato='" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strEstadoContrato")) <> cboEstadoContrato.Text Then
                strInfo = strInfo + "      Cambio de Estado del Contrato: " & odrData.Item("strEstadoContrato") & " por " & cboEstadoContrato.Text & vbCrLf
            End If
            ' The memo clauses are long texts. A change logs the full old and new text, so a
            ' single edit can add a large block to the change text.
            strCadena = strCadena & ",memExtraordiarias='" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memExtraordiarias")) <> memExtraordiarias.Text Then
                strInfo = strInfo + "      Cambio de las Cláusulas Extraordinarias: " & odrData.Item("memExtraordiarias") & " por " & memExtraordiarias.Text & vbCrLf
            End If
            strCadena = strCadena & ",memEspeciales='" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memEspeciales")) <> memEspeciales.Text Then
                strInfo = strInfo + "      Cambio de las Cláusulas Especiales: " & odrData.Item("memEspeciales") & " por " & memEspeciales.Text & vbCrLf
            End If
            strCadena = strCadena & ",memAdicionales='" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memAdicionales")) <> memAdicionales.Text Then
                strInfo = strInfo + "      Cambio de las Cláusulas Adicionales: " & odrData.Item("memAdicionales") & " por " & memAdicionales.Text & vbCrLf
            End If
            strCadena = strCadena & ",memGenerales='" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memGenerales")) <> memGenerales.Text Then
                strInfo = strInfo + "      Cambio de las Cláusulas Generales: " & odrData.Item("memGenerales") & " por " & memGenerales.Text & vbCrLf
            End If
            strCadena = strCadena & ",memRepreLegal='" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memRepreLegal")) <> memRepreLegal.Text Then
                strInfo = strInfo + "      Cambio del Representante Legal: " & odrData.Item("memRepreLegal") & " por " & memRepreLegal.Text & vbCrLf
            End If

            ' Days of validity is a plain number: it is written from QuitarNuloN and compared with
            ' EditValue.
            strCadena = strCadena & ",numDiasValidez=" & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numDiasValidez")) <> txtDiasValidez.EditValue Then
                strInfo = strInfo + "      Cambio de los días de Validez: " & odrData.Item("numDiasValidez") & " por " & txtDiasValidez.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strSuDocumento")) <> txtSuDocumento.Text Then
                strInfo = strInfo + "      Cambio de Su Nº de Documento: " & odrData.Item("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf
            End If
            ' The preparer is saved as the editor's display text, not as an id.
            strCadena = strCadena & ",strIdOperarioPrep='" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strIdOperarioPrep")) <> sluePreparadoPor.Text Then
                strInfo = strInfo + "      Cambio del Operario que Prepara: " & odrData.Item("strIdOperarioPrep") & " por " & sluePreparadoPor.Text & vbCrLf
            End If
            ' While a preparer is selected, HoraPrep and txtHoraPrep are reset to the current
            ' HH:mm on every save, even when nothing else changed. Hora further down is only
            ' filled once.
            If sluePreparadoPor.Text <> "" Then
                txtHoraPrep.Text = Format(Now(), "HH:mm")
                strCadena = strCadena & ",HoraPrep='" & Format(Now(), "HH:mm") & "'"
            End If

            ' Notes and observations use the text pattern. The strObserva column is the one the
            ' log calls the event name.
            strCadena = strCadena & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("memNotas")) <> memNotas.Text Then
                strInfo = strInfo + "      Cambio de las Notas: " & odrData.Item("memNotas") & " por " & memNotas.Text & vbCrLf
            End If
            strCadena = strCadena & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strObserva")) <> memObservaciones.Text Then
                strInfo = strInfo + "      Cambio del Nombre del Evento: " & odrData.Item("strObserva") & " por " & memObservaciones.Text & vbCrLf
            End If
            ' Event type, payment method, both carriers and the sales representative write their
            ' ids. Their log lines show the stored id on the left and the editor's display text on
            ' the right.
            strCadena = strCadena & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("nCdTipoEvento")) <> slueEvento.EditValue Then
                strInfo = strInfo + "      Cambio del Tipo de Evento: " & odrData.Item("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
            End If
            strCadena = strCadena & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numCdFormaPago")) <> slueFormaPago.EditValue Then
                strInfo = strInfo + "      Cambio de la forma de Pago: " & odrData.Item("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
            End If
            strCadena = strCadena & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numCdTransportista")) <> slueTransportista.EditValue Then
                strInfo = strInfo + "      Cambio del Transportista: " & odrData.Item("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
            End If

            strCadena = strCadena & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then
                strInfo = strInfo + "      Cambio del Transportista de Recogida: " & odrData.Item("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf
            End If
            strCadena = strCadena & ",numCdRepresentante=" & objFunciones.QuitarNuloN(slueRepresentante.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numCdRepresentante")) <> slueRepresentante.EditValue Then
                strInfo = strInfo + "      Cambio del Comercial: " & odrData.Item("numCdRepresentante") & " por " & slueRepresentante.Text & vbCrLf
            End If
            ' Gross margin, commission and deposit amounts are formatted with PuntosXComas and
            ' logged when they differ from the stored value.
            strCadena = strCadena & ",numBenefMB=" & objFunciones.PuntosXComas(txtBenefMB.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numBenefMB")) <> txtBenefMB.EditValue Then
                strInfo = strInfo + "      Cambio del Margen Bruto: " & odrData.Item("numBenefMB") & " por " & txtBenefMB.EditValue & vbCrLf
            End If

            strCadena = strCadena & ",numComiRepre=" & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numComiRepre")) <> txtComiRepre.EditValue Then
                strInfo = strInfo + "      Cambio del Porcentaje del Comercial: " & odrData.Item("numComiRepre") & " por " & txtComiRepre.EditValue & vbCrLf
            End If

            strCadena = strCadena & ",numFianza=" & objFunciones.PuntosXComas(txtFianza.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numFianza")) <> txtFianza.EditValue Then
                strInfo = strInfo + "      Cambio de la Fianza: " & odrData.Item("numFianza") & " por " & txtFianza.EditValue & vbCrLf
            End If

            ' These totals are always rewritten from their editors and never logged, so
            ' recalculated amounts leave no trace in the change text.
            strCadena = strCadena & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            strCadena = strCadena & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            strCadena = strCadena & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            strCadena = strCadena & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            strCadena = strCadena & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            strCadena = strCadena & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            strCadena = strCadena & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            strCadena = strCadena & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            strCadena = strCadena & ",numTotalPresupuesto=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
            ' VAT type is saved as an id and logged with the editor's display text. bolMonoIva
            ' right after it is written as -1 or 0 without logging.
            strCadena = strCadena & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(odrData.Item("numTipoIva")) <> slueTipoIva.EditValue Then
                strInfo = strInfo + "      Cambio del Tipo de IVA: " & odrData.Item("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            End If
            strCadena = strCadena & ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            strCadena = strCadena & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strRegiIva")) <> cboRegiIva.Text Then
                strInfo = strInfo + "      Cambio del Régimen de IVA: " & odrData.Item("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
            End If

            ' The portes flag is written as a literal 1 or 0, unlike the CLng flags, which give -1
            ' or 0. It is not logged.
            If chkPortesPagados = True Then
                strCadena = strCadena & ",bolPortesPagados=1"
            Else
                strCadena = strCadena & ",bolPortesPagados=0"
            End If
            ' The auxiliary number is a quoted text column compared with the raw Text.
            strCadena = strCadena & ",strAux='" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strAux")) <> txtNumeroAux.Text Then
                strInfo = strInfo + "      Cambio del Número Auxiliar: " & odrData.Item("strAux") & " por " & txtNumeroAux.Text & vbCrLf
            End If
            ' The withholding and financial surcharge values are read from the editors of the
            ' nested CtlResumenIva1 control, not from this control's own editors. That control
            ' must therefore be filled before this method runs.
            strCadena = strCadena & ",numPorRetencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numPorRetencion")) <> CtlResumenIva1.txtPorRetencion.EditValue Then
                strInfo = strInfo + "      Cambio del Porcentaje de Retención: " & odrData.Item("numPorRetencion") & " por " & CtlResumenIva1.txtPorRetencion.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",numImpRectencion=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numImpRectencion")) <> CtlResumenIva1.txtImpRetencion.EditValue Then
                strInfo = strInfo + "      Cambio del Importe de Retención: " & odrData.Item("numImpRectencion") & " por " & CtlResumenIva1.txtImpRetencion.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then
                strInfo = strInfo + "      Cambio del Porcentaje del Recargo Financiero: " & odrData.Item("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then
                strInfo = strInfo + "      Cambio del Importe del Recargo Financiero: " & odrData.Item("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf
            End If

            ' Weight, package count and wattage are always rewritten and not logged.
            strCadena = strCadena & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            strCadena = strCadena & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            strCadena = strCadena & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)


            ' The special-price amounts for material, staff and transport are each logged when
            ' they differ from the stored value.
            strCadena = strCadena & ",numImpoMATesp=" & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numImpoMATesp")) <> txtImpoMATesp.EditValue Then
                strInfo = strInfo + "      Cambio del Importe del Material de Precios Especiales: " & odrData.Item("numImpoMATesp") & " por " & txtImpoMATesp.EditValue & vbCrLf
            End If

            strCadena = strCadena & ",numImpoPEResp=" & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numImpoPEResp")) <> txtImpoPEResp.EditValue Then
                strInfo = strInfo + "      Cambio del Importe del Personal de Precios Especiales: " & odrData.Item("numImpoPEResp") & " por " & txtImpoPEResp.EditValue & vbCrLf
            End If

            strCadena = strCadena & ",numImpoTRANSesp=" & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
            If objFunciones.QuitarNuloN(odrData.Item("numImpoTRANSesp")) <> txtImpoTRANSesp.EditValue Then
                strInfo = strInfo + "      Cambio del Importe del Transporte de Precios Especiales: " & odrData.Item("numImpoTRANSesp") & " por " & txtImpoTRANSesp.EditValue & vbCrLf
            End If

            ' The special-price tax base, VAT, surcharge, total and the flag that turns them on
            ' are written without any log lines.
            strCadena = strCadena & ",numBIesp=" & objFunciones.PuntosXComas(txtBIesp.EditValue, False)

            strCadena = strCadena & ",numIVAesp=" & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)
            strCadena = strCadena & ",numREesp=" & objFunciones.PuntosXComas(txtREesp.EditValue, False)
            strCadena = strCadena & ",numIMPTOTALesp=" & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
            strCadena = strCadena & ",bolUtilPREesp=" & CLng(chkUtilPREesp.Checked)

            ' Unlike the other text columns, the bank name is cleaned with QuitarNulo and a
            ' quote-doubling Replace instead of CaracterNoValido.
            strCadena = strCadena & ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
            If objFunciones.QuitarNulo(odrData.Item("strBancoCobro")) <> slueBancoCobro.Text Then
                strInfo = strInfo + "      Cambio de Nuestro Banco: " & odrData.Item("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
            End If


            ' The strInfo column, taken from memNotasInfo, is different from the local strInfo
            ' variable that holds the change text.
            strCadena = strCadena & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(odrData.Item("strInfo")) <> memNotasInfo.Text Then
                strInfo = strInfo + "      Cambio de Información: " & odrData.Item("strInfo") & " por " & memNotasInfo.Text & vbCrLf
            End If
            ' bGastosGenerales, like bCalculoAvanzado, is written but not part of the SELECT, so
            ' its changes never appear in the log.
            strCadena = strCadena & ",bGastosGenerales=" & CLng(chkGastosGenerales.Checked)
            strCadena = strCadena & ",bDtoPorImp=" & CLng(chkDtoPorImp.Checked)
            ' These flag comparisons use the checkbox EditValue. The log prints the stored value
            ' next to that EditValue.
            If objFunciones.QuitarNuloN(odrData.Item("bDtoPorImp")) <> chkDtoPorImp.EditValue Then
                strInfo = strInfo + "      Cambio del Descuento por Importe: " & odrData.Item("bDtoPorImp") & " por " & chkDtoPorImp.EditValue & vbCrLf
            End If
            ' The sending, customer-pickup and sale-material flags are each written as -1 or 0 and
            ' logged when they differ.
            strCadena = strCadena & ",bolEnviamos=" & CLng(chkEnviamos.Checked)
            If objFunciones.QuitarNuloN(odrData.Item("bolEnviamos")) <> chkEnviamos.EditValue Then
                strInfo = strInfo + "      Cambio de Enviamos Nosotros: " & odrData.Item("bolEnviamos") & " por " & chkEnviamos.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",bolRecoge=" & CLng(chkRecoge.Checked)
            If objFunciones.QuitarNuloN(odrData.Item("bolRecoge")) <> chkRecoge.EditValue Then
                strInfo = strInfo + "      Cambio de Recoge el Cliente: " & odrData.Item("bolRecoge") & " por " & chkRecoge.EditValue & vbCrLf
            End If
            strCadena = strCadena & ",bolMatVenta=" & CLng(chkMatVenta.Checked)
            If objFunciones.QuitarNuloN(odrData.Item("bolMatVenta")) <> chkMatVenta.EditValue Then
                strInfo = strInfo + "      Cambio de Material Venta: " & odrData.Item("bolMatVenta") & " por " & chkMatVenta.EditValue & vbCrLf
            End If

            ' Hora is filled with the current HH:mm only when a performer is entered and no time
            ' is shown yet. An existing time is never overwritten here.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                strCadena = strCadena & ",Hora='" & Format(Now(), "HH:mm") & "'"
                txtHora.Text = Format(Now(), "HH:mm")
            End If
            ' The WHERE clause uses the same quote-doubled document number as the SELECT, so the
            ' UPDATE targets the row that was read.
            strSQL = "UPDATE PreClientes SET " & strCadena &
                     " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
            ' The UPDATE is sent before the log entry is written. If ExecuteSql raises an error,
            ' the log line below is skipped.
            objFunciones.ExecuteSql(strSQL, False, Nothing)
            ' A date that formats as 01/01/0001, the default value of Date, is shown as "(sin
            ' fecha)" in the log. This covers "Cambio" lines whose old value came from a null
            ' column.
            strInfo = Replace(strInfo, " 01/01/0001", " (sin fecha)")
            ' Records the change text under the current user, the "PRESUPUESTOS VENTAS" section,
            ' the document number and the "Editar" action. The call is made even when the change
            ' text is empty.
            objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc, "Editar", strInfo)
        End If

    End Sub
End Class
