Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Services
Imports System.Data.SqlClient

Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Declaraciones"

#End Region


#Region "Funciones Privadas"

#Region "Cabecera"

#Region "guardar"
    ''' <summary>
    ''' Inserts one new order header row into PedClientes, using the values currently on the form.
    ''' It builds two parallel strings: one lists column names and the other lists SQL literals.
    ''' Every step appends to both, so the Nth column lines up with the Nth value, and a single
    ''' INSERT then runs through objFunciones.ExecuteSql. Text is wrapped in single quotes, codes
    ''' and amounts pass through objFunciones helpers, and dates are written as quoted day-first
    ''' text. Absent optional dates and an unchecked rental block leave their columns out of both
    ''' lists, so the table decides those values.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim strInsert As String
        Dim strValores As String

        ' Whichever pair comes first must skip the leading comma that every later append adds, or
        ' the column and value lists would start with a stray comma.
        strInsert = "strNumPedido"
        ' Single quotes in the order number are doubled so the value stays inside its quoted
        ' literal; for example A'1 is written as 'A''1'.
        strValores = "'" & Replace(objFunciones.QuitarNulo(txtNumeroDoc), "'", "''") & "'"

        strInsert = strInsert & ",strSerie"
        strValores = strValores & "," & "'" & Replace(objFunciones.QuitarNulo(slueSerie.Text), "'", "''") & "'"

        strInsert = strInsert & ",numCdCliente"
        ' A numeric code is converted with CLng and printed in the invariant culture, so "0042" is
        ' written as 42. A non-numeric or empty code writes the literal NULL instead, so a value
        ' is still appended for the column.
        If IsNumeric(txtCodigo.EditValue) Then
            strValores = strValores & "," & CLng(txtCodigo.EditValue).ToString(Globalization.CultureInfo.InvariantCulture)
        Else
            strValores = strValores & ",NULL"
        End If

        strInsert = strInsert & ",strNomCliente"
        ' Free text from CaracterNoValido is placed between single quotes exactly as returned, so
        ' its result decides how any quote inside the name ends up in the statement.
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"


        ' An optional date is added only when IsDate accepts the editor value. Otherwise neither
        ' the column nor a value is appended, which keeps both lists aligned. The date is written
        ' with the day before the month, so the database must read the literal day-first.
        If IsDate(dtFecha.EditValue) Then
            strInsert = strInsert & ",fecFecha"
            strValores = strValores & "," & "'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If


        If IsDate(dtFechaInicio.EditValue) Then
            strInsert = strInsert & ",fecFechaSolicitud"
            strValores = strValores & "," & "'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            strInsert = strInsert & ",fecFechaEntrega"
            strValores = strValores & "," & "'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If


        ' The assembly, dismantling, pickup and return dates are stored only for rental orders.
        ' When chkAlquiler is unchecked these columns are left out even if their editors hold
        ' dates.
        If chkAlquiler.Checked Then

            If IsDate(dtFechaMontaje.EditValue) Then
                strInsert = strInsert & ",fecFechaMontaje"
                strValores = strValores & "," & "'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If

            If IsDate(dtFechaDesmontaje.EditValue) Then
                strInsert = strInsert & ",fecFechaDesMontaje"
                strValores = strValores & "," & "'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If


            If IsDate(deFRecogida.EditValue) Then
                strInsert = strInsert & ",fecFechaRecogida"
                strValores = strValores & "," & "'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                strInsert = strInsert & ",fecFechaDevolucion"
                strValores = strValores & "," & "'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        strInsert = strInsert & ",strDomicilio"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"

        strInsert = strInsert & ",strEnvio"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"

        strInsert = strInsert & ",strRecogida"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        strInsert = strInsert & ",numIdDomEnvio"
        ' QuitarNuloN results are concatenated without quotes, so they act as numeric keys for the
        ' shipping address, bank account and event columns.
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        strInsert = strInsert & ",numCdCtaBancaria"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        strInsert = strInsert & ",numIdEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        strInsert = strInsert & ",bolAsisTecnica"
        ' In Visual Basic, CLng of a Boolean gives -1 for True and 0 for False, so a checked box
        ' is stored as -1, not 1. Every flag converted this way below follows the same rule.
        strValores = strValores & "," & CLng(chkAsistenciaTecnica.Checked)

        strInsert = strInsert & ",numTarifa"
        strValores = strValores & "," & objFunciones.QuitarNuloN(seTarifa.EditValue)

        strInsert = strInsert & ",bolImpresa"
        strValores = strValores & "," & CLng(chkImpreso.Checked)

        strInsert = strInsert & ",bolEnviado"
        strValores = strValores & "," & CLng(chkEnviado.Checked)

        strInsert = strInsert & ",bolProvisional"
        strValores = strValores & "," & CLng(chkProvisional.Checked)

        ' bolAlquiler is sent only when the box is checked, as -1. For a non-rental order the
        ' column is left out rather than written as 0.
        If chkAlquiler.Checked Then
            strInsert = strInsert & ",bolAlquiler"
            strValores = strValores & "," & CLng(chkAlquiler.Checked)
        End If

        strInsert = strInsert & ",bolModificado"
        ' chkModificado is tested as a value itself and mapped to 1 or 0. The CLng flags above
        ' give -1 when set, so the same table can hold both encodings for true.
        If chkModificado Then
            strValores = strValores & ",1"
        Else
            strValores = strValores & ",0"
        End If

        strInsert = strInsert & ",strNifCif"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        strInsert = strInsert & ",strNomSolicita"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"

        strInsert = strInsert & ",strGrupoMat"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(cboGrupoDoc.Text) & "'"

        strInsert = strInsert & ",strSuDocumento"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        strInsert = strInsert & ",strIdOperario"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        strInsert = strInsert & ",strIdOperarioPrep"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(sluePreparadoPor.Text) & "'"

        ' The preparation time is stamped only when someone is named in sluePreparadoPor. The
        ' current 24-hour time is also put into txtHoraPrep so the form shows it after saving.
        If Not sluePreparadoPor.Text = "" Then
            strInsert = strInsert & ",HoraPrep"
            strValores = strValores & "," & "'" & Format(Now, "HH:mm") & "'"
            txtHoraPrep.Text = Format(Now, "HH:mm")
        End If

        strInsert = strInsert & ",memNotas"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        strInsert = strInsert & ",strObserva"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        strInsert = strInsert & ",numCdFormaPago"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)

        strInsert = strInsert & ",nCdTipoEvento"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)

        strInsert = strInsert & ",numCdTransportista"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        strInsert = strInsert & ",nCdTransporteReco"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        strInsert = strInsert & ",numCdRepresentante"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueRepresentante.EditValue)

        strInsert = strInsert & ",numComiRepre"
        ' Amounts and percentages from PuntosXComas, called with False, are concatenated without
        ' quotes. Its result must therefore already be a valid SQL numeric literal for the INSERT
        ' to parse.
        strValores = strValores & "," & objFunciones.PuntosXComas(txtComiRepre.EditValue, False)

        strInsert = strInsert & ",numImpBruto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)

        strInsert = strInsert & ",numDtoTotal"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)

        strInsert = strInsert & ",numPorDtoPP"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)

        strInsert = strInsert & ",numDescuentoPP"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)

        strInsert = strInsert & ",numPortes"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)

        strInsert = strInsert & ",numTotalImporte"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)

        strInsert = strInsert & ",numTotalIva"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)

        strInsert = strInsert & ",numTotalRE"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)

        strInsert = strInsert & ",numTotalPedido"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)

        strInsert = strInsert & ",numPorRetencion"
        ' The retention and financial surcharge percentages and amounts are read from the nested
        ' CtlResumenIva1 control, not from editors on this form.
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRetencion.EditValue, False)

        strInsert = strInsert & ",numImpRectencion"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRetencion.EditValue, False)

        strInsert = strInsert & ",numPorRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)

        strInsert = strInsert & ",numImpRecFin"
        strValores = strValores & "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        strInsert = strInsert & ",numTipoIva"
        strValores = strValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        strInsert = strInsert & ",bolMonoIva"
        strValores = strValores & "," & CLng(chkMonoIva.Checked)

        strInsert = strInsert & ",strRegiIva"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        strInsert = strInsert & ",bolPortesPagados"
        ' Like chkModificado, chkPortesPagados is tested directly and written as 1 or 0, not as
        ' -1.
        If chkPortesPagados Then
            strValores = strValores & ",1"
        Else
            strValores = strValores & ",0"
        End If

        strInsert = strInsert & ",strAux"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(txtNumeroAux.Text) & "'"
        ' The auxiliary number is always written, but its date follows the optional-date rule: if
        ' IsDate rejects it, both the column and the value are dropped.
        If IsDate(dtFechaAux.EditValue) Then
            strInsert = strInsert & ",fecFecAux"
            strValores = strValores & "," & "'" & Format(dtFechaAux.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' Weight, package count, wattage and the esp amount group are written like the other
        ' figures, unquoted, straight from PuntosXComas.
        strInsert = strInsert & ",numPeso"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        strInsert = strInsert & ",numBultos"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        strInsert = strInsert & ",numVatios"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        strInsert = strInsert & ",numImpoMATesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoMATesp.EditValue, False)
        strInsert = strInsert & ",numImpoPEResp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoPEResp.EditValue, False)
        strInsert = strInsert & ",numImpoTRANSesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpoTRANSesp.EditValue, False)
        strInsert = strInsert & ",numBIesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtBIesp.EditValue, False)

        strInsert = strInsert & ",numIVAesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtIVAesp.EditValue, False)

        strInsert = strInsert & ",numREesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtREesp.EditValue, False)

        strInsert = strInsert & ",numIMPTOTALesp"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImpTotalesp.EditValue, False)
        strInsert = strInsert & ",bolUtilPREesp"
        strValores = strValores & "," & CLng(chkUtilPREesp.Checked)
        'Nos guardamos si se ha elegido un banco de cobro  y si por el contrario ha puesto uno nuevo no generaria el error
        strInsert = strInsert & ",strBancoCobro"
        strValores = strValores & "," & "'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"

        strInsert = strInsert & ",strInfo"
        strValores = strValores & "," & "'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        strInsert = strInsert & ",bGastosGenerales"
        ' These two flags also go through CLng, so a checked box is stored as -1.
        strValores = strValores & "," & CLng(chkGastosGenerales.Checked)

        strInsert = strInsert & ",bDtoPorImp"
        strValores = strValores & "," & CLng(chkDtoPorImp.Checked)

        ' Hora records when the row was created, in 24-hour HH:mm from the local clock. It is
        ' written on every insert, unlike HoraPrep, which depends on a preparer being named.
        strInsert = strInsert & ",Hora"
        strValores = strValores & "," & "'" & Format(Now, "HH:mm") & "'"

        ' Both lists are joined into one INSERT statement that runs once. The Sub returns nothing
        ' and does not check the result itself.
        objFunciones.ExecuteSql("INSERT INTO PedClientes (" & strInsert & ") VALUES (" & strValores & ")", False, Nothing)
    End Sub

#End Region


#End Region


#End Region
End Class
