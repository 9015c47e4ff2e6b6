Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports Newtonsoft.Json
Imports DevExpress.Utils
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Net.Mail

Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.DXErrorProvider


Partial Public Class frmPresupuestosProve
    Inherits XtraForm


    ''' <summary>
    ''' Saves the edited header of the open quotation to PreProveedores and records what changed. It
    ''' reads the stored row first. It then builds the SET list for one UPDATE in strCadenaVa from
    ''' the form controls. For most fields it also compares the stored value with the control and
    ''' adds a readable line to strCadena, which becomes the change-log entry. Every step depends on
    ''' a row matching txtNumeroDoc: with no match, nothing is written and nothing is logged.
    ''' </summary>
    Private Overloads Sub EditaCabecera()

        ' strCadena collects the change log. Each changed field adds one line, indented by six
        ' spaces and ending in vbCrLf. It stays empty when no compared field differs.
        Dim strCadena = ""
        ' Every column read below through dr("...") must be in this SELECT list. Reading a column
        ' by name that the query did not return raises an error at run time.
        Dim strsql1 As String = "SELECT strNumPresupuesto, strObserva, nCdTipoEvento, fecFechaSolicitud, fecFechaEntrega, FContratoFirmado, fecFechaRecogida, fecFechaDevolucion, "
        strsql1 &= "fecFechaMontaje, fecFechaDesMontaje, strNomProve, strSerie, fecFecha, numDiasValidez, strEstado, memNotas, strInfo, bolImpresa, strDomicilio, numCdFormaPago, numCdCtaBancaria, "
        strsql1 &= "strBancoCobro, strNifCif, numCdProvedor,  strEnvio, numCdTransportista, numIdDomReco, strRecogida, nCdTransporteReco, strSuDocumento, strIdOperario, Hora, "
        strsql1 &= "bolPortesPagados, "
        strsql1 &= "bolAlquiler, numIdEvento, numPeso, numBultos, numVatios, "

        ' Only some of the amount columns listed here are read below; the totals further down are
        ' written from the controls without being compared.
        strsql1 &= "numImpoMATesp, numImpoPEResp, numImpoTRANSesp, numBIesp, numIVAesp, numREesp, numIMPTOTALesp, bolUtilPREesp, numImpBruto, numDtoTotal, numPorDtoPP, numDescuentoPP, numPortes, "
        strsql1 &= "numTotalImporte, numTotalIva, numTotalRE, numTotalPresupuesto, numTipoIva, bolMonoIva, strRegiIva, bolPortesPagados, numPorRecFin, numImpRecFin, numPorIrpf, numImporteIrpf, "

        strsql1 &= "strEstadoContrato, memExtraordiarias, memEspeciales, memAdicionales, memGenerales, memRepreLegal, bolEnviado "
        ' txtNumeroDoc is the key for both this read and the final UPDATE, so both statements act
        ' on the same quotation row.
        strsql1 &= "FROM PreProveedores WHERE strNumPresupuesto='" & txtNumeroDoc & "'"
        Dim dtCabecera As DataTable = objFunciones.LlenarDataTable(strsql1, False, Nothing)
        ' If no header row is found, the whole update and the log entry are skipped.
        If dtCabecera.Rows.Count > 0 Then
            Dim dr As DataRow = dtCabecera.Rows(0)
            ' strCadenaVa starts with the series without a leading comma, and every later field is
            ' appended with one. Whatever field comes first must keep this form, or the SET list
            ' will have a stray comma.
            Dim strCadenaVa As String = "strSerie='" & slueSerie.Text & "'"
            ' Text comparisons pass the stored value through QuitarNulo and compare it with the
            ' raw control text. For example, a stored series "B" with "A" in slueSerie logs
            ' "Cambio de la Serie: B por A".
            If objFunciones.QuitarNulo(dr("strSerie")) <> slueSerie.Text Then strCadena = strCadena & "      Cambio de la Serie: " & dr("strSerie") & " por " & slueSerie.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",numCdProvedor=" & txtCodigo.EditValue
            ' Numeric fields are compared after QuitarNuloN on the stored side, so a stored NULL
            ' and a control holding 0 count as equal and are not logged.
            If objFunciones.QuitarNuloN(dr("numCdProvedor")) <> txtCodigo.EditValue Then strCadena = strCadena & "      Cambio del código de Proveedor: " & dr("numCdProvedor") & " por " & txtCodigo.EditValue & vbCrLf
            ' Free text is passed through CaracterNoValido before it is quoted into the SQL. The
            ' comparison uses the unprocessed Text, so the stored value and the compared value can
            ' differ in form.
            strCadenaVa = strCadenaVa & ",strNomProve='" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
            If objFunciones.QuitarNulo(dr("strNomProve")) <> slueNombre.Text Then strCadena = strCadena & "      Cambio de Empresa: " & dr("strNomProve") & " por " & slueNombre.Text & vbCrLf
            ' Each date follows the same pattern. A valid date is written as 'dd/MM/yyyy', and
            ' anything else writes null. A change is logged when the formatted days differ. A
            ' removal is logged when the control is empty but the stored value was a date.
            If IsDate(dtFecha.EditValue) = True Then
                strCadenaVa = strCadenaVa & ",fecFecha='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
                ' Both sides are compared as formatted day strings, so two values on the same day
                ' count as equal, and a change in the time of day alone is neither stored nor
                ' logged.
                If Format(dr("fecFecha"), "dd/MM/yyyy") <> Format(dtFecha.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha del Presupuesto: " & Format(dr("fecFecha"), "dd/MM/yyyy") & " por  " & Format(dtFecha.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strCadenaVa = strCadenaVa & ",fecFecha=null"
                If IsDate(dr("fecFecha")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha del Presupuesto (" & Format(dr("fecFecha"), "dd/MM/yyyy") & ")" & vbCrLf
            End If
            ' dFechaV holds the stored date converted by QuitarNuloFecha and is used only for the
            ' log text. It is reused for each later date field, so it must be reloaded before each
            ' comparison.
            Dim dFechaV As Date = objFunciones.QuitarNuloFecha(dr("fecFechaSolicitud"))
            ' The event start date in dtFechaInicio is stored in fecFechaSolicitud, and
            ' dtFechaDevol is stored in fecFechaEntrega below. Control names and column names do
            ' not match one to one here.
            If IsDate(dtFechaInicio.EditValue) = True Then
                strCadenaVa = strCadenaVa & ",fecFechaSolicitud='" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
                If Format(dFechaV, "dd/MM/yyyy") <> Format(dtFechaInicio.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Inicio del Evento: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strCadenaVa = strCadenaVa & ",fecFechaSolicitud=null"
                If IsDate(dr("fecFechaSolicitud")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Inicio del Evento" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
            End If
            dFechaV = objFunciones.QuitarNuloFecha(dr("fecFechaEntrega"))
            If IsDate(dtFechaDevol.EditValue) = True Then
                strCadenaVa = strCadenaVa & ",fecFechaEntrega='" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
                If Format(dFechaV, "dd/MM/yyyy") <> Format(dtFechaDevol.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Entrega: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strCadenaVa = strCadenaVa & ",fecFechaEntrega=null"
                If IsDate(dr("fecFechaEntrega")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Entrega" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
            End If



            ' The assembly, dismantling, collection and return dates are written and logged only
            ' for rental quotations. For other quotations these four columns are left out of the
            ' UPDATE, so their stored values stay as they were.
            If chkAlquiler.Checked = True Then
                dFechaV = objFunciones.QuitarNuloFecha(dr("fecFechaMontaje"))
                If IsDate(dtFechaMontaje.EditValue) = True Then
                    strCadenaVa = strCadenaVa & ",fecFechaMontaje='" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFechaV, "dd/MM/yyyy") <> Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Montaje: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strCadenaVa = strCadenaVa & ",fecFechaMontaje=null"
                    If IsDate(dr("fecFechaMontaje")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Montaje" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                dFechaV = objFunciones.QuitarNuloFecha(dr("fecFechaDesMontaje"))
                If IsDate(dtFechaDesmontaje.EditValue) = True Then
                    strCadenaVa = strCadenaVa & ",fecFechaDesMontaje='" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFechaV, "dd/MM/yyyy") <> Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Desmontaje: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strCadenaVa = strCadenaVa & ",fecFechaDesMontaje=null"
                    If IsDate(dr("fecFechaDesMontaje")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Desmontaje" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                dFechaV = objFunciones.QuitarNuloFecha(dr("fecFechaRecogida"))
                If IsDate(deFRecogida.EditValue) = True Then
                    strCadenaVa = strCadenaVa & ",fecFechaRecogida='" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFechaV, "dd/MM/yyyy") <> Format(deFRecogida.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Recogida: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(deFRecogida.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strCadenaVa = strCadenaVa & ",fecFechaRecogida=null"
                    If IsDate(dr("fecFechaRecogida")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Recogida" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
                End If
                dFechaV = objFunciones.QuitarNuloFecha(dr("fecFechaDevolucion"))
                If IsDate(deFDevolucion.EditValue) = True Then
                    strCadenaVa = strCadenaVa & ",fecFechaDevolucion='" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
                    If Format(dFechaV, "dd/MM/yyyy") <> Format(deFDevolucion.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Devolución: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & vbCrLf
                Else
                    strCadenaVa = strCadenaVa & ",fecFechaDevolucion=null"
                    If IsDate(dr("fecFechaDevolucion")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Devolución" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
                End If
            End If


            ' The signed-contract date is handled for every quotation, rental or not.
            dFechaV = objFunciones.QuitarNuloFecha(dr("FContratoFirmado"))
            If IsDate(dtFContratoFirmado.EditValue) = True Then
                strCadenaVa = strCadenaVa & ",FContratoFirmado='" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
                If Format(dFechaV, "dd/MM/yyyy") <> Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") Then strCadena = strCadena & "      Cambio de la Fecha de Contrato Firmado: " & Format(dFechaV, "dd/MM/yyyy") & " por  " & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & vbCrLf
            Else
                strCadenaVa = strCadenaVa & ",FContratoFirmado=null"
                If IsDate(dr("FContratoFirmado")) = True Then strCadena = strCadena & "      Se Eliminó la Fecha de Contrato Firmado" & Format(dFechaV, "dd/MM/yyyy") & ")" & vbCrLf
            End If

            ' The address stored as text is the display summary that MostrarDatosProveedor builds
            ' in txtInfoDomicilio. Columns from the selected address are joined with three spaces
            ' there. The id of that address goes into numIdDomReco on the next line.
            strCadenaVa = strCadenaVa & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
            If objFunciones.QuitarNulo(dr("strDomicilio")) <> txtInfoDomicilio.Text Then strCadena = strCadena & "      Cambio del Domicilio del Proveedor: " & dr("strDomicilio") & " por " & txtInfoDomicilio.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",numIdDomReco=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
            ' This line logs the old and new address ids as raw numbers, while txtInfoDomicilio
            ' above logs the readable text.
            If objFunciones.QuitarNuloN(dr("numIdDomReco")) <> slueDomiEnvio.EditValue Then strCadena = strCadena & "      Cambio del ID del Domicilio del Proveedor:" & dr("numIdDomReco") & " por " & slueDomiEnvio.EditValue & vbCrLf
            strCadenaVa = strCadenaVa & ",strEnvio='" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
            If objFunciones.QuitarNulo(dr("strEnvio")) <> txtEnvio.Text Then strCadena = strCadena & "      Cambio de Dirección de Envío:" & dr("strEnvio") & " por " & txtEnvio.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",strRecogida='" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
            If objFunciones.QuitarNulo(dr("strRecogida")) <> txtRecogida.Text Then strCadena = strCadena & "      Cambio de Dirección de Recogída: " & dr("strRecogida") & " por " & txtRecogida.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",numCdCtaBancaria=" & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
            ' The old value is logged as the stored id, but the new value as slueIdBanco.Text, so
            ' the line pairs an id with the display text of the chosen account. The event type,
            ' payment method, carriers and VAT type below follow the same pattern.
            If objFunciones.QuitarNuloN(dr("numCdCtaBancaria")) <> slueIdBanco.EditValue Then strCadena = strCadena & "      Cambio del ID de la Cuenta Bancaria del Proveedor: " & dr("numCdCtaBancaria") & " por " & slueIdBanco.Text & vbCrLf

            ' Multiplying Checked by -1 turns True, which VB converts to -1, into 1, and False
            ' into 0, to fit the bit column. The printed and sent flags are written but not
            ' logged.
            strCadenaVa = strCadenaVa & ",bolImpresa=" & chkImpreso.Checked * -1
            strCadenaVa = strCadenaVa & ",bolEnviado=" & chkEnviado.Checked * -1

            strCadenaVa = strCadenaVa & ",strNifCif='" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
            If objFunciones.QuitarNulo(dr("strNifCif")) <> txtCif.Text Then strCadena = strCadena & "      Cambio de CIF: " & dr("strNifCif") & " por " & txtCif.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",strEstado='" & objFunciones.CaracterNoValido(cboEstado.Text) & "'"
            If objFunciones.QuitarNulo(dr("strEstado")) <> cboEstado.Text Then strCadena = strCadena & "      Cambio de Estado del Presupuesto: " & dr("strEstado") & " por " & cboEstado.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",strEstadoContrato='" & objFunciones.CaracterNoValido(cboEstadoContrato.Text) & "'"
            If objFunciones.QuitarNulo(dr("strEstadoContrato")) <> cboEstadoContrato.Text Then strCadena = strCadena & "      Cambio de Estado del Contrato: " & dr("strEstadoContrato") & " por " & cboEstadoContrato.Text & vbCrLf

            ' The clause memos are stored and compared in full, so a change to a long memo puts
            ' both complete texts into the log.
            strCadenaVa = strCadenaVa & ",memExtraordiarias='" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"
            If objFunciones.QuitarNulo(dr("memExtraordiarias")) <> memExtraordiarias.Text Then strCadena = strCadena & "      Cambio de las Cláusulas Extraordinarias: " & dr("memExtraordiarias") & " por " & memExtraordiarias.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",memEspeciales='" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"
            If objFunciones.QuitarNulo(dr("memEspeciales")) <> memEspeciales.Text Then strCadena = strCadena & "      Cambio de las Cláusulas Especiales: " & dr("memEspeciales") & " por " & memEspeciales.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",memAdicionales='" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"
            If objFunciones.QuitarNulo(dr("memAdicionales")) <> memAdicionales.Text Then strCadena = strCadena & "      Cambio de las Cláusulas Adicionales: " & dr("memAdicionales") & " por " & memAdicionales.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",memGenerales='" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"
            If objFunciones.QuitarNulo(dr("memGenerales")) <> memGenerales.Text Then strCadena = strCadena & "      Cambio de las Cláusulas Generales: " & dr("memGenerales") & " por " & memGenerales.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",memRepreLegal='" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"
            If objFunciones.QuitarNulo(dr("memRepreLegal")) <> memRepreLegal.Text Then strCadena = strCadena & "      Cambio del Representante Legal: " & dr("memRepreLegal") & " por " & memRepreLegal.Text & vbCrLf

            ' The validity days are stored after QuitarNuloN, so an empty box saves 0.
            strCadenaVa = strCadenaVa & ",numDiasValidez=" & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)
            If objFunciones.QuitarNuloN(dr("numDiasValidez")) <> txtDiasValidez.EditValue Then strCadena = strCadena & "      Cambio de los días de Validez: " & dr("numDiasValidez") & " por " & txtDiasValidez.EditValue & vbCrLf
            strCadenaVa = strCadenaVa & ",strSuDocumento='" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
            If objFunciones.QuitarNulo(dr("strSuDocumento")) <> txtSuDocumento.Text Then strCadena = strCadena & "      Cambio de Su Nº de Documento: " & dr("strSuDocumento") & " por " & txtSuDocumento.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",memNotas='" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
            If objFunciones.QuitarNulo(dr("memNotas")) <> memNotas.Text Then strCadena = strCadena & "      Cambio de las Notas: " & dr("memNotas") & " por " & memNotas.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
            ' memObservaciones is saved in strObserva, and the log describes it as the event name.
            If objFunciones.QuitarNulo(dr("strObserva")) <> memObservaciones.Text Then strCadena = strCadena & "      Cambio del Nombre del Evento: " & dr("strObserva") & " por " & memObservaciones.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",nCdTipoEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
            If objFunciones.QuitarNuloN(dr("nCdTipoEvento")) <> slueEvento.EditValue Then strCadena = strCadena & "      Cambio del Tipo de Evento: " & dr("nCdTipoEvento") & " por " & slueEvento.Text & vbCrLf

            strCadenaVa = strCadenaVa & ",numCdFormaPago=" & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
            If objFunciones.QuitarNuloN(dr("numCdFormaPago")) <> slueFormaPago.EditValue Then strCadena = strCadena & "      Cambio de la forma de Pago: " & dr("numCdFormaPago") & " por " & slueFormaPago.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",numCdTransportista=" & objFunciones.QuitarNuloN(slueTransportista.EditValue)
            If objFunciones.QuitarNuloN(dr("numCdTransportista")) <> slueTransportista.EditValue Then strCadena = strCadena & "      Cambio del Transportista: " & dr("numCdTransportista") & " por " & slueTransportista.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",nCdTransporteReco=" & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
            If objFunciones.QuitarNuloN(dr("nCdTransporteReco")) <> slueTransportistaRec.EditValue Then strCadena = strCadena & "      Cambio del Transportista de Recogida: " & dr("nCdTransporteReco") & " por " & slueTransportistaRec.Text & vbCrLf


            ' The amounts pass through PuntosXComas and are placed unquoted in the SQL as numbers.
            ' These totals are written on every save but are never compared or logged, so a change
            ' in amounts leaves no log line.
            strCadenaVa = strCadenaVa & ",numImpBruto=" & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
            strCadenaVa = strCadenaVa & ",numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
            strCadenaVa = strCadenaVa & ",numPorDtoPP=" & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
            strCadenaVa = strCadenaVa & ",numDescuentoPP=" & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
            strCadenaVa = strCadenaVa & ",numPortes=" & objFunciones.PuntosXComas(txtPortes.EditValue, False)
            strCadenaVa = strCadenaVa & ",numTotalImporte=" & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
            strCadenaVa = strCadenaVa & ",numTotalIva=" & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
            strCadenaVa = strCadenaVa & ",numTotalRE=" & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
            strCadenaVa = strCadenaVa & ",numTotalPresupuesto=" & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

            strCadenaVa = strCadenaVa & ",numTipoIva=" & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
            If objFunciones.QuitarNuloN(dr("numTipoIva")) <> slueTipoIva.EditValue Then strCadena = strCadena & "      Cambio del Tipo de IVA: " & dr("numTipoIva") & " por " & slueTipoIva.Text & vbCrLf
            strCadenaVa = strCadenaVa & ",bolMonoIva=" & chkMonoIva.Checked * -1
            strCadenaVa = strCadenaVa & ",strRegiIva='" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
            If objFunciones.QuitarNulo(dr("strRegiIva")) <> cboRegiIva.Text Then strCadena = strCadena & "      Cambio del Régimen de IVA: " & dr("strRegiIva") & " por " & cboRegiIva.Text & vbCrLf
            ' The paid-carriage flag is written as a literal 1 or 0 and is not logged.
            If chkPortesPagados = True Then strCadenaVa = strCadenaVa & ",bolPortesPagados=1" Else strCadenaVa = strCadenaVa & ",bolPortesPagados=0"

            ' The IRPF and financial surcharge percentages and amounts come from the
            ' CtlResumenIva1 summary control. Unlike the totals above, these are compared with the
            ' stored values and logged.
            strCadenaVa = strCadenaVa & ",numPorIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(dr("numPorIrpf")) <> CtlResumenIva1.txtPorIrpf.EditValue Then strCadena = strCadena & "      Cambio del Porcentaje de IRPF: " & dr("numPorIrpf") & " por " & CtlResumenIva1.txtPorIrpf.EditValue & vbCrLf
            strCadenaVa = strCadenaVa & ",numImporteIrpf=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
            If objFunciones.QuitarNuloN(dr("numImporteIrpf")) <> CtlResumenIva1.txtImporteIrpf.EditValue Then strCadena = strCadena & "      Cambio del Importe de IRPF: " & dr("numImporteIrpf") & " por " & CtlResumenIva1.txtImporteIrpf.EditValue & vbCrLf

            strCadenaVa = strCadenaVa & ",numPorRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(dr("numPorRecFin")) <> CtlResumenIva1.txtPorRecargoFin.EditValue Then strCadena = strCadena & "      Cambio del Porcentaje del Recargo Financiero: " & dr("numPorRecFin") & " por " & CtlResumenIva1.txtPorRecargoFin.EditValue & vbCrLf

            strCadenaVa = strCadenaVa & ",numImpRecFin=" & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
            If objFunciones.QuitarNuloN(dr("numImpRecFin")) <> CtlResumenIva1.txtImpRecargoFin.EditValue Then strCadena = strCadena & "      Cambio del Importe del Recargo Financiero: " & dr("numImpRecFin") & " por " & CtlResumenIva1.txtImpRecargoFin.EditValue & vbCrLf

            strCadenaVa = strCadenaVa & ",numPeso=" & objFunciones.PuntosXComas(txtPeso.EditValue, False)
            strCadenaVa = strCadenaVa & ",numBultos=" & objFunciones.PuntosXComas(txtBultos.EditValue, False)
            strCadenaVa = strCadenaVa & ",numVatios=" & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
            ' The text of our bank is passed through QuitarNulo before CaracterNoValido, so an
            ' empty selection is stored as an empty string.
            strCadenaVa = strCadenaVa & ",strBancoCobro='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
            If objFunciones.QuitarNulo(dr("strBancoCobro")) <> slueBancoCobro.Text Then strCadena = strCadena & "      Cambio de Nuestro Banco: " & dr("strBancoCobro") & " por " & slueBancoCobro.Text & vbCrLf
            ' memNotasInfo may hold the supplier notes copied in by MostrarDatosProveedor. They
            ' are saved in strInfo with this document, so later edits to the supplier record do
            ' not change them.
            strCadenaVa = strCadenaVa & ",strInfo='" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
            If objFunciones.QuitarNulo(dr("strInfo")) <> memNotasInfo.Text Then strCadena = strCadena & "      Cambio de Información: " & dr("strInfo") & " por " & memNotasInfo.Text & vbCrLf

            ' The time is stamped only once, when someone is named in txtRealizadoPor and txtHora
            ' is still empty. It uses the current clock in 24-hour HH:mm, for example 14:05. It is
            ' shown in txtHora as well, so the next save sees it filled and keeps the first time.
            ' This stamp is not logged.
            If txtRealizadoPor.Text <> "" And txtHora.Text = "" Then


                strCadenaVa = strCadenaVa & ",Hora='" & Format(Now(), "HH:mm") & "'"
                txtHora.Text = Format(Now(), "HH:mm")

            End If

            ' A single UPDATE writes every field listed in strCadenaVa. It runs whether or not
            ' strCadena recorded any change, so unlogged fields such as totals and flags are still
            ' saved.
            objFunciones.ExecuteSql("UPDATE PreProveedores SET " & strCadenaVa & " WHERE strNumPresupuesto='" & txtNumeroDoc & "'", False, Nothing)
            ' A Date that was never set formats as 01/01/0001. This replacement turns such values
            ' in the log text into "(sin fecha)", so an old date that was empty reads as "(sin
            ' fecha) por" followed by the new date.
            strCadena = Replace(strCadena, " 01/01/0001", " (sin fecha)")

            ' The log entry goes under "PRESUPUESTOS COMPRAS" with the action "Editar", the
            ' current user and the quotation number. It is recorded after the UPDATE and is
            ' written even when strCadena is empty.
            objControlcambios.GuardaIncidencianEW(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, "Editar", strCadena)
        End If

    End Sub


End Class
