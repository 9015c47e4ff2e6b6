Imports System.Net.Http
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraFilterEditor
Imports DevExpress.XtraCharts
Imports DevExpress.XtraTab
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports Funciones
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Mask
Imports System.Data.SqlClient

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves the header of the purchase order shown on the form and records what changed. It reads
    ''' the stored row for txtNumeroDoc from PedProveedores. It then walks the editors in a fixed
    ''' order: each step appends a "column=value" fragment to strSql and, for most fields, a line to
    ''' sCambios when the stored value differs from the editor. One UPDATE built from strSql is run
    ''' against the same order number, and the change text goes to
    ''' objControlcambios.GuardaIncidencianEW. If no row matches the number, nothing is written or
    ''' logged.
    ''' </summary>
    Private Sub EditaCabecera()
        Dim sSql As String
        Dim dt As DataTable
        Dim Row As DataRow
        Dim strSql As String
        ' sCambios collects one indented, CRLF-terminated line per detected difference; it starts
        ' empty, so a save with no differences still passes an empty text to the log call at the
        ' end.
        Dim sCambios As String = ""

        ' The SELECT reads more columns than are later compared; only the columns used through
        ' Row.Item below matter here. The order number is embedded with single quotes doubled, and
        ' the same quoting is repeated in the final UPDATE so both statements address the same
        ' row.
        sSql = "SELECT strNumPedido, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, fecFechaRecogida, fecFechaDevolucion, " _
        & "fecFechaMontaje, fecFechaDesMontaje, strNomProve, strSerie, fecFecha, memNotas, strInfo, bolEnviado, bolImpresa, strDomicilio, " _
                      & "numCdFormaPago, numCdCtaBancaria, strBancoCobro, strNifCif, numCdProvedor, " _
                      & "strEnvio, numCdTransportista, numIdDomReco, strRecogida, " _
                      & "nCdTransporteReco, strSuDocumento, strIdOperario, " _
                      & "Hora, bolPortesPagados, bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, numImpoMATesp, numImpoPEResp, numImpoTRANSesp, " _
                      & "numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, " _
                      & "numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, numTotalImporte, numTotalIva, numTotalRE, numTotalPedido, " _
                      & "numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, numPorIrpf, numImporteIrpf, " _
                      & "numPorRecFin, numImpRecFin " _
                      & "FROM PedProveedores " _
                      & "WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"

        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' Only the first returned row is used; with zero rows the whole block, including the
        ' UPDATE and the log call, is skipped.
        If dt.Rows.Count > 0 Then
            Row = dt.Rows.Item(0)

            ' strSql starts with the serie fragment and no leading comma, while every later
            ' fragment begins with a comma, so this assignment must stay first for the SET list to
            ' be well formed.
            strSql = "strSerie='" & Replace(slueSerie.Text, "'", "''") & "'"
            If objFunciones.QuitarNulo(Row.Item("strSerie")) <> slueSerie.Text Then
                sCambios &= "      Cambio de la Serie: " & Row.Item("strSerie") & " por " & slueSerie.Text & vbCrLf
            End If

            strSql &= ",numCdProvedor=" & txtCodigo.EditValue
            ' The comparison is between the value returned by QuitarNuloN and the editor's
            ' EditValue as an Object, so VB late-bound comparison rules decide whether a change is
            ' logged.
            If objFunciones.QuitarNuloN(Row.Item("numCdProvedor")) <> txtCodigo.EditValue Then
                sCambios &= "      Cambio del código de Proveedor: " & Row.Item("numCdProvedor") & " por " & txtCodigo.EditValue & vbCrLf
            End If

            strSql &= ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strNomProve")) <> slueNombre.Text Then
                sCambios &= "      Cambio de Empresa: " & Row.Item("strNomProve") & " por " & slueNombre.Text & vbCrLf
            End If

            ' Each date field follows the same pattern: a valid editor date is written as a
            ' dd/MM/yyyy text literal, otherwise the column is set to null. Differences are
            ' detected on the formatted text, so two values on the same day with different times
            ' format identically and log nothing.
            If IsDate(dtFecha.EditValue) Then
                strSql &= ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                If Format(Row.Item("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then
                    sCambios &= "      Cambio de la Fecha del Pedido: " & Format(Row.Item("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                ' Clearing the editor logs a deletion only when the stored value was itself a
                ' date; clearing a column that is already null adds no text.
                strSql &= ",fecFecha=null"
                If IsDate(Row.Item("fecFecha")) Then
                    sCambios &= "      Se Eliminó la Fecha del Pedido (" & Format(Row.Item("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' dFecha is reused for each remaining date column and reassigned before every
            ' comparison. The change text uses it instead of Row.Item, so when the stored date
            ' yields the default Date the text shows 01/01/0001, which the replacement just before
            ' logging turns into "(sin fecha)".
            Dim dFecha As Date = objFunciones.QuitarNuloFecha(Row.Item("fecFechaSolicitud"))
            If IsDate(dtFechaInicio.EditValue) Then
                strSql &= ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(dFecha, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then
                    sCambios &= "      Cambio de la Fecha de Inicio del Evento: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strSql &= ",fecFechaSolicitud=null"
                If IsDate(Row.Item("fecFechaSolicitud")) Then
                    sCambios &= "      Se Eliminó la Fecha de Inicio del Evento (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            dFecha = objFunciones.QuitarNuloFecha(Row.Item("fecFechaEntrega"))
            ' fecFechaEntrega is fed from dtFechaDevol, so this column and that editor must be
            ' kept paired when editors are renamed or moved.
            If IsDate(dtFechaDevol.EditValue) Then
                strSql &= ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(dFecha, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then
                    sCambios &= "      Cambio de la Fecha de Entrega: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
                End If
            Else
                strSql &= ",fecFechaEntrega=null"
                If IsDate(Row.Item("fecFechaEntrega")) Then
                    sCambios &= "      Se Eliminó la Fecha de Entrega (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If

            ' Assembly, disassembly, pickup and return dates are only included when chkAlquiler is
            ' checked. When it is not, these four columns are left out of the SET list and keep
            ' whatever the table already holds, and no change is logged for them.
            If (chkAlquiler.Checked = True) Then
                dFecha = objFunciones.QuitarNuloFecha(Row.Item("fecFechaMontaje"))
                If IsDate(dtFechaMontaje.EditValue) Then
                    strSql &= ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFecha, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then
                        sCambios &= "      Cambio de la Fecha de Montaje: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSql &= ",fecFechaMontaje=null"
                    If IsDate(Row.Item("fecFechaMontaje")) Then
                        sCambios &= "      Se Eliminó la Fecha de Montaje (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                dFecha = objFunciones.QuitarNuloFecha(Row.Item("fecFechaDesMontaje"))
                If IsDate(dtFechaDesmontaje.EditValue) Then
                    strSql &= ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFecha, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then
                        sCambios &= "      Cambio de la Fecha de Desmontaje: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSql &= ",fecFechaDesMontaje=null"
                    If IsDate(Row.Item("fecFechaDesMontaje")) Then
                        sCambios &= "      Se Eliminó la Fecha de Desmontaje (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                dFecha = objFunciones.QuitarNuloFecha(Row.Item("fecFechaRecogida"))
                If IsDate(deFRecogida.EditValue) Then
                    strSql &= ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFecha, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then
                        sCambios &= "      Cambio de la Fecha de Recogida: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSql &= ",fecFechaRecogida=null"
                    If IsDate(Row.Item("fecFechaRecogida")) Then
                        sCambios &= "      Se Eliminó la Fecha de Recogida (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If

                dFecha = objFunciones.QuitarNuloFecha(Row.Item("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) Then
                    strSql &= ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFecha, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then
                        sCambios &= "      Cambio de la Fecha de Devolución: " & Format(dFecha, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                    End If
                Else
                    strSql &= ",fecFechaDevolucion=null"
                    If IsDate(Row.Item("fecFechaDevolucion")) Then
                        sCambios &= "      Se Eliminó la Fecha de Devolución (" & Format(dFecha, "dd/MM/yyyy") & ")" & vbCrLf
                    End If
                End If
            End If

            ' Text fields pass through objFunciones.CaracterNoValido before being quoted into the
            ' SQL, while the comparison and the log use the raw editor text as typed.
            strSql &= ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strDomicilio")) <> txtInfoDomicilio.Text Then
                sCambios &= "      Cambio del Domicilio del Proveedor: " & Row.Item("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf
            End If

            ' The SET value for each lookup id passes through QuitarNuloN, but the comparison
            ' below uses the editor's raw EditValue.
            strSql &= ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("numIdDomReco")) <> slueDomiEnvio.EditValue Then
                sCambios &= "      Cambio del ID del Domicilio del Proveedor:" & Row.Item("numIdDomReco") & " por " & slueDomiEnvio.EditValue & vbCrLf
            End If

            strSql &= ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strEnvio")) <> txtEnvio.Text Then
                sCambios &= "      Cambio de Dirección de Envío:" & Row.Item("strEnvio") & " por " & txtEnvio.Text & vbCrLf
            End If

            strSql &= ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strRecogida")) <> txtRecogida.Text Then
                sCambios &= "      Cambio de Dirección de Recogída: " & Row.Item("strRecogida") & " por " & txtRecogida.Text & vbCrLf
            End If

            strSql &= ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("numCdCtaBancaria")) <> slueIdBanco.EditValue Then
                ' This log line pairs the stored numeric id with the editor's display Text rather
                ' than its EditValue. The same mix appears for event type, payment method, both
                ' carriers and VAT type.
                sCambios &= "      Cambio del ID de la Cuenta Bancaria del Proveedor: " & Row.Item("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf
            End If

            ' CLng of a Boolean gives -1 for True and 0 for False, so a checked box stores -1.
            ' Both flags are written on every save but never compared or logged.
            strSql &= ",bolImpresa=" & CLng(chkImpreso.Checked)
            strSql &= ",bolEnviado=" & CLng(chkEnviado.Checked)

            strSql &= ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strNifCif")) <> txtCif.Text Then
                sCambios &= "      Cambio de CIF: " & Row.Item("strNifCif") & " por " & txtCif.Text & vbCrLf
            End If

            strSql &= ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strSuDocumento")) <> txtSuDocumento.Text Then
                sCambios &= "      Cambio de Su Nº de Documento: " & Row.Item("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf
            End If

            strSql &= ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("memNotas")) <> memNotas.Text Then
                sCambios &= "      Cambio de las Notas: " & Row.Item("memNotas") & " por " & memNotas.Text & vbCrLf
            End If

            strSql &= ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strObserva")) <> memObservaciones.Text Then
                ' strObserva is reported in the change log as the event name.
                sCambios &= "      Cambio del Nombre del Evento: " & Row.Item("strObserva") & " por " & memObservaciones.Text & vbCrLf
            End If

            strSql &= ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("nCdTipoEvento")) <> slueEvento.EditValue Then
                sCambios &= "      Cambio del Tipo de Evento: " & Row.Item("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf
            End If

            strSql &= ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("numCdFormaPago")) <> slueFormaPago.EditValue Then
                sCambios &= "      Cambio de la forma de Pago: " & Row.Item("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
            End If

            strSql &= ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("numCdTransportista")) <> slueTransportista.EditValue Then
                sCambios &= "      Cambio del Transportista: " & Row.Item("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
            End If

            strSql &= ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then
                sCambios &= "      Cambio del Transportista de Recogida: " & Row.Item("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf
            End If

            ' Amounts from here through numTotalPedido are written through
            ' objFunciones.PuntosXComas with False and are not compared, so changes to totals
            ' never appear in the change log.
            strSql &= ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

            strSql &= ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

            strSql &= ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

            strSql &= ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

            strSql &= ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)

            strSql &= ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            strSql &= ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            strSql &= ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

            strSql &= ",numTotalPedido=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

            strSql &= ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(Row.Item("numTipoIva")) <> slueTipoIva.EditValue Then
                sCambios &= "      Cambio del Tipo de IVA: " & Row.Item("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            End If

            ' bolMonoIva uses CLng like the flags above, so it stores -1 when checked.
            ' bolPortesPagados below is written explicitly as 1 or 0, so these columns use
            ' different values for true.
            strSql &= ",bolMonoIva=" & CLng(chkMonoIva.Checked)
            strSql &= ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strRegiIva")) <> cboRegiIva.Text Then
                sCambios &= "      Cambio del Régimen de IVA: " & Row.Item("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
            End If

            ' The paid-shipping flag is written on every save and never logged.
            If chkPortesPagados = True Then
                strSql &= ",bolPortesPagados=1"
            Else
                strSql &= ",bolPortesPagados=0"
            End If

            ' The IRPF and financial-surcharge values come from the CtlResumenIva1 child control
            ' rather than editors placed directly on this form. Unlike the totals above, they are
            ' compared and logged.
            strSql &= ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(Row.Item("numPorIrpf")) <> CtlResumenIva1.txtPorIrpf.EditValue Then
                sCambios &= "      Cambio del Porcentaje de IRPF: " & Row.Item("numPorIrpf") & " por " & CtlResumenIva1.txtPorIrpf.EditValue & vbCrLf
            End If

            strSql &= ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(Row.Item("numImporteIrpf")) <> CtlResumenIva1.txtImporteIrpf.EditValue Then
                sCambios &= "      Cambio del Importe de IRPF: " & Row.Item("numImporteIrpf") & " por " & CtlResumenIva1.txtImporteIrpf.EditValue & vbCrLf
            End If

            strSql &= ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(Row.Item("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then
                sCambios &= "      Cambio del Porcentaje del Recargo Financiero: " & Row.Item("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf
            End If

            strSql &= ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(Row.Item("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then
                sCambios &= "      Cambio del Importe del Recargo Financiero: " & Row.Item("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf
            End If

            ' Weight, package count and wattage are written on every save but not compared.
            strSql &= ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            strSql &= ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            strSql &= ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

            ' strBancoCobro is quoted by doubling single quotes directly instead of through
            ' CaracterNoValido, after the editor Text has passed through QuitarNulo.
            strSql &= ",strBancoCobro='" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"
            If objFunciones.QuitarNulo(Row.Item("strBancoCobro")) <> slueBancoCobro.Text Then
                sCambios &= "      Cambio de Nuestro Banco: " & Row.Item("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
            End If

            strSql &= ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(Row.Item("strInfo")) <> memNotasInfo.Text Then
                sCambios &= "      Cambio de Información: " & Row.Item("strInfo") & " por " & memNotasInfo.Text & vbCrLf
            End If

            ' Hora is written only when someone is named in txtRealizadoPor and no time is shown
            ' yet. The current time in HH:mm is added to the UPDATE and also put into txtHora, so
            ' a later save of the same order finds txtHora filled and leaves the stored time
            ' alone. In every other case Hora is absent from the SET list.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then
                strSql &= ",Hora='" & Format(Now, "HH:mm") & "'"
                txtHora.Text = Format(Now, "HH:mm")
            End If

            ' The UPDATE runs before logging. strSql is never empty at this point because the
            ' serie fragment is always present.
            objFunciones.ExecuteSql("UPDATE PedProveedores SET " & strSql & " WHERE strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)

            ' The search text includes the leading space, so only default dates that follow a
            ' space are rewritten, as in ": 01/01/0001 por" or "por  01/01/0001".
            sCambios = Replace(sCambios, " 01/01/0001", " (sin fecha)")
            ' The log call runs on every save that found the row, even when sCambios is empty. It
            ' passes the current user, the module text "PEDIDOS COMPRAS", the order number and the
            ' action "Editar".
            Call objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc, "Editar", sCambios)

        End If
    End Sub

End Class
