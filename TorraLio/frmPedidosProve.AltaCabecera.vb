Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports Informes
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.Office.Utils
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Data.SqlClient

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones"

#Region "AltaCabecera"

    ''' <summary>
    ''' Inserts one order header row into PedProveedores from the values on this form. It builds two
    ''' strings in step, txtCampos for column names and txtValor for SQL literals, so the nth name
    ''' always pairs with the nth value. Text is either quote-doubled or passed through
    ''' objFunciones.CaracterNoValido and then wrapped in single quotes, while numbers, lookup keys
    ''' and flags go in unquoted. Optional dates and the rental flag are left out of both lists when
    ''' not set, so those columns take whatever the table gives them. A single ExecuteSql call then
    ''' runs the finished statement.
    ''' </summary>
    Private Sub AltaCabecera()
        'Abrimos base de datos para grabar cabecera
        Dim txtCampos As String = "strNumPedido"
        ' Doubling each apostrophe keeps the literal intact: a document number like AB'1 is
        ' written as 'AB''1'.
        Dim txtValor As String = "'" & Replace(txtNumeroDoc, "'", "''") & "'"

        txtCampos = txtCampos & ",strSerie"
        txtValor = txtValor & ",'" & Replace(slueSerie.Text, "'", "''") & "'"

        txtCampos = txtCampos & ",numCdProvedor"
        ' Unlike most numeric fields, the supplier code goes in raw, with no helper, so txtCodigo
        ' must hold a number when this runs; an empty value would leave two commas side by side in
        ' the value list.
        txtValor = txtValor & "," & txtCodigo.EditValue

        txtCampos = txtCampos & ",strNomProve"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Each date goes in only when the editor holds a valid date. It is written as quoted
        ' day/month/year text, so the fifth of March becomes '05/03/' followed by the four-digit
        ' year.
        If IsDate(dtFecha.EditValue) = True Then
            txtCampos = txtCampos & ",fecFecha"
            txtValor = txtValor & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) = True Then
            txtCampos = txtCampos & ",fecFechaSolicitud"
            txtValor = txtValor & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) = True Then
            txtCampos = txtCampos & ",fecFechaEntrega"
            txtValor = txtValor & ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The four assembly, dismantling, pickup and return dates are written only for rental
        ' orders; when chkAlquiler is clear they are dropped even if filled in.
        If chkAlquiler.Checked = True Then
            If IsDate(dtFechaMontaje.EditValue) = True Then
                txtCampos = txtCampos & ",fecFechaMontaje"
                txtValor = txtValor & ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(dtFechaDesmontaje.EditValue) = True Then
                txtCampos = txtCampos & ",fecFechaDesMontaje"
                txtValor = txtValor & ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(deFRecogida.EditValue) = True Then
                txtCampos = txtCampos & ",fecFechaRecogida"
                txtValor = txtValor & ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(deFDevolucion.EditValue) = True Then
                txtCampos = txtCampos & ",fecFechaDevolucion"
                txtValor = txtValor & ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        txtCampos = txtCampos & ",strDomicilio"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        txtCampos = txtCampos & ",strEnvio"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        txtCampos = txtCampos & ",strRecogida"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        txtCampos = txtCampos & ",numIdDomReco"
        ' Lookup keys are placed without quotes, so whatever QuitarNuloN returns is read by SQL as
        ' a bare value.
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        txtCampos = txtCampos & ",numCdCtaBancaria"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        txtCampos = txtCampos & ",numIdEvento"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        txtCampos = txtCampos & ",bolImpresa"
        ' In Visual Basic, CLng of a Boolean gives -1 for True and 0 for False, so bolImpresa and
        ' the other CLng flags store -1 or 0.
        txtValor = txtValor & "," & CLng(chkImpreso.Checked)

        txtCampos = txtCampos & ",bolEnviado"
        txtValor = txtValor & "," & CLng(chkEnviado.Checked)

        ' The flag is added only when the box is ticked, so bolAlquiler is either written as -1 or
        ' left out of the statement entirely, never written as 0.
        If chkAlquiler.Checked = True Then
            txtCampos = txtCampos & ",bolAlquiler"
            txtValor = txtValor & "," & CLng(chkAlquiler.Checked)
        End If

        txtCampos = txtCampos & ",strNifCif"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        txtCampos = txtCampos & ",strSuDocumento"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        txtCampos = txtCampos & ",strIdOperario"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        txtCampos = txtCampos & ",memNotas"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        txtCampos = txtCampos & ",strObserva"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        txtCampos = txtCampos & ",numCdFormaPago"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)

        txtCampos = txtCampos & ",nCdTipoEvento"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        txtCampos = txtCampos & ",numCdTransportista"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        txtCampos = txtCampos & ",nCdTransporteReco"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        txtCampos = txtCampos & ",numImpBruto"
        ' Amounts are inserted unquoted, so the text returned by PuntosXComas must contain no
        ' comma, or SQL would read one amount as two values and the columns would no longer match.
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        txtCampos = txtCampos & ",numDtoTotal"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

        txtCampos = txtCampos & ",numPorDtoPP"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

        txtCampos = txtCampos & ",numDescuentoPP"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

        txtCampos = txtCampos & ",numPortes"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        txtCampos = txtCampos & ",numTotalImporte"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)

        txtCampos = txtCampos & ",numTotalIva"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)

        txtCampos = txtCampos & ",numTotalRE"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

        txtCampos = txtCampos & ",numTotalPedido"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        txtCampos = txtCampos & ",numPorIrpf"
        ' The IRPF and financial surcharge figures come from the editors inside CtlResumenIva1
        ' rather than from fields on this form.
        txtValor = txtValor & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)

        txtCampos = txtCampos & ",numImporteIrpf"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)

        txtCampos = txtCampos & ",numPorRecFin"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)

        txtCampos = txtCampos & ",numImpRecFin"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        txtCampos = txtCampos & ",numTipoIva"
        txtValor = txtValor & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        txtCampos = txtCampos & ",bolMonoIva"
        txtValor = txtValor & "," & CLng(chkMonoIva.Checked)

        txtCampos = txtCampos & ",strRegiIva"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        txtCampos = txtCampos & ",bolPortesPagados"
        ' This flag tests chkPortesPagados against True directly, not through .Checked, and writes
        ' 1 rather than -1, so its stored true value differs from the CLng flags.
        If chkPortesPagados = True Then
            txtValor = txtValor & ",1"
        Else
            txtValor = txtValor & ",0"
        End If

        txtCampos = txtCampos & ",numPeso"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)

        txtCampos = txtCampos & ",numBultos"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)

        txtCampos = txtCampos & ",numVatios"
        txtValor = txtValor & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        txtCampos = txtCampos & ",strBancoCobro"
        ' The collection bank name goes through QuitarNulo and quote-doubling instead of
        ' CaracterNoValido, so it is escaped differently from the other text fields.
        txtValor = txtValor & ",'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"

        txtCampos = txtCampos & ",strInfo"
        txtValor = txtValor & ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        txtCampos = txtCampos & ",Hora"
        ' Hora is stamped with the current clock time in 24-hour form, for example '14:07', not
        ' taken from any control.
        txtValor = txtValor & ",'" & Format(Now(), "HH:mm") & "'"

        ' The whole header is sent as one INSERT; this method reads no result from ExecuteSql, so
        ' any report of failure depends on that helper.
        objFunciones.ExecuteSql("INSERT INTO PedProveedores (" & txtCampos & ") " & "VALUES (" & txtValor & ")", False, Nothing)
    End Sub

#End Region

#End Region

End Class
