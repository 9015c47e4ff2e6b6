Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recalculates the quote's totals through CtlResumenIva1 and copies the results into the
    ''' header editors. It also stores the material discount total in the PreProveedores header row.
    ''' </summary>
    Private Sub MostrarTotales()
        ' A quote with no number yet has its lines stored under the user's counter number, as the
        ' line renumbering in Validar shows. The totals are therefore calculated under that value.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum

        ' The control is given the header table, the lines table, their shared key column and the
        ' cost column "numCoste". Portes and the commercial discount amount are passed in from the
        ' editors, and the same editors are overwritten below with the control's results.
        CtlResumenIva1.CalcularResumenIva("numTotalPresupuesto", "Pre Com", txtNumeroDoc, "PreProveedores", "ConPreProveedores",
                                         "strNumPresupuesto", txtPortes.EditValue, chkMonoIva.Checked,
                                         0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numCoste",
                                         CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue,
                                         CtlResumenIva1.txtPorIrpf.EditValue, False, txtImpDtoComercial.EditValue)

        ' The control's result properties are read only after CalcularResumenIva has run, so this
        ' block must stay after the call above.
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' numDtoTotal is the only total written to the table here. The other totals reach
        ' PreProveedores when AltaCabecera inserts the header.
        objFunciones.ExecuteSql("UPDATE PreProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) &
                                " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)

    End Sub

    ''' <summary>
    ''' Checks an edited line, recalculates line prices and then the totals. In edit mode, a null
    ''' quantity or null served value ends the function through Exit Function, which returns the
    ''' Boolean default False.
    ''' </summary>
    Private Function ControlModificarLineas(nRow As Integer) As Boolean
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Exit Function
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Exit Function
            ' This rejects a quantity below what has already been served. For example, a quantity
            ' of 3 with 5 served shows the message and returns False. A quantity of 5 with 5
            ' served passes.
            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Pedidas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
        End If

        ' As in MostrarTotales, an unnumbered quote works under the user's counter number, so the
        ' prices are recalculated for the lines stored under it.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        Dim strSql As String = "SELECT strReferencia FROM ConPreProveedores WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
        ' RecalcularPrecios receives the references of this quote's lines, with nIdConPreProve as
        ' the line key and "numCoste" as the cost column.
        RecalcularPrecios(strSql, "strNumPresupuesto", "nIdConPreProve", txtNumeroDoc, "ConPreProveedores", chkAlquiler.Checked, "numCoste", False)

        ' The totals are recalculated after the prices so they include the new line amounts.
        MostrarTotales()

        Return True
    End Function

    ''' <summary>
    ''' Groups the quote's lines by statistical heading and inserts or updates one PartEstad_Docu
    ''' row per heading. It then writes the summed weight, volume, pallets and watts to
    ''' PartEstad_Total, to the PreProveedores header and to the on-screen editors.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas()

        ' The RIGHT OUTER JOINs keep lines whose reference has no article or no heading, and these
        ' fall into a group with a null heading code. Pallets approximates quantity divided by
        ' numBultosPalets. For example, 12 units at 4 per pallet gives about 3. When
        ' numBultosPalets is 0, the numerator is 0 and the tiny addend avoids a division by zero,
        ' so the line adds 0.
        Dim strSQL As String = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPreProveedores.numImporte),2) AS Importe, " &
            "ROUND(Sum(Articulos.numPeso*ConPreProveedores.numCantidad),2) AS Peso, " &
            "ROUND(Sum(Articulos.numVatios*ConPreProveedores.numCantidad),2) AS Vatios, " &
            "ROUND(Sum(ConPreProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " &
            "ROUND(Sum(ConPreProveedores.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets " &
            "FROM PartEstad RIGHT OUTER JOIN Articulos " &
            "ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad " &
            "RIGHT OUTER JOIN ConPreProveedores " &
            "ON Articulos.strReferencia = ConPreProveedores.strReferencia" & vbCrLf &
           "           WHERE ConPreProveedores.strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "' " &
           "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        Dim objPartidas As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        ' The Single totals start at 0. If the query returns no rows, zeros are still written to
        ' PartEstad_Total and the header below.
        Dim nTotPeso, nTotVatios, nTotVolumen, nTotPallets As Single
        If objPartidas.Rows.Count > 0 Then
            For Each row As DataRow In objPartidas.Rows
                ' The existing row is looked up by document number, type 'Pre Com' and heading
                ' code. A null heading code goes through QuitarNulo first.
                strSQL = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND sTipoDoc='Pre Com' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(row("strCdPartEstad")), "'", "''") & "'"
                Dim objPartidasDocu As DataTable = objFunciones.LlenarDataTable(strSQL, False, Nothing)
                Dim strCamposActualizar, strCampos, strValores As String
                ' An existing row has only its figures updated, and its description is kept. A new
                ' row also takes the heading description from PartEstad.
                If objPartidasDocu.Rows.Count > 0 Then
                    strCamposActualizar = "Importe = " & objFunciones.PuntosXComas(row("Importe"), False) & ", " &
                                           "Peso = " & objFunciones.PuntosXComas(row("Peso"), False) & ", " &
                                           "Volumen = " & objFunciones.PuntosXComas(row("Volumen"), False) & ", " &
                                           "Pallets = " & objFunciones.PuntosXComas(row("Pallets"), False) & ", " &
                                           "Vatios = " & objFunciones.PuntosXComas(row("Vatios"), False)
                    strSQL = "UPDATE PartEstad_Docu SET " & strCamposActualizar &
                        " WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND sTipoDoc='Pre Com' AND strCdPartEstad='" & Replace(objFunciones.QuitarNulo(row("strCdPartEstad")), "'", "''") & "'"
                Else
                    strCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    strValores = "'" & Replace(txtNumeroDoc, "'", "''") & "', " &
                                 "'Pre Com', " &
                                 "'" & Replace(objFunciones.QuitarNulo(row("strCdPartEstad")), "'", "''") & "', " &
                                 "'" & Replace(objFunciones.QuitarNulo(row("strDescripcion")), "'", "''") & "', " &
                                 "" & objFunciones.PuntosXComas(row("Importe"), False) & ", " &
                                 "" & objFunciones.PuntosXComas(row("Peso"), False) & ", " &
                                 "" & objFunciones.PuntosXComas(row("Volumen"), False) & ", " &
                                 "" & objFunciones.PuntosXComas(row("Pallets"), False) & ", " &
                                 "" & objFunciones.PuntosXComas(row("Vatios"), False)
                    strSQL = "INSERT INTO PartEstad_Docu (" & strCampos & ") VALUES (" & strValores & ")"
                End If
                objFunciones.ExecuteSql(strSQL, False, Nothing)

                ' The grouped sums can be null, so they are passed through QuitarNuloN before
                ' being added to the totals.
                nTotVatios += objFunciones.QuitarNuloN(row("Vatios"))
                nTotPeso += objFunciones.QuitarNuloN(row("Peso"))
                nTotVolumen += objFunciones.QuitarNuloN(row("Volumen"))
                nTotPallets += objFunciones.QuitarNuloN(row("Pallets"))
            Next
        End If

            ' The summed totals are rounded to 2 decimals. Pallets were already rounded to whole
            ' numbers in each group.
            nTotPeso = objFunciones.Redondear(nTotPeso, 2)
            nTotVatios = objFunciones.Redondear(nTotVatios, 2)
            nTotVolumen = objFunciones.Redondear(nTotVolumen, 2)
            nTotPallets = objFunciones.Redondear(nTotPallets, 2)

            ' This is an UPDATE only, so PartEstad_Total keeps no figures for a document that has
            ' no row there.
            strSQL = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nTotPeso, False) & ", " &
                    "Volumen = " & objFunciones.PuntosXComas(nTotVolumen, False) & ", " &
                    "Pallets = " & objFunciones.PuntosXComas(nTotPallets, False) & ", " &
                    "Vatios = " & objFunciones.PuntosXComas(nTotVatios, False) &
             " WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND sTipoDoc='Pre Com'"
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            txtPeso.EditValue = nTotPeso
            ' The bultos editor shows the pallet total.
            txtBultos.EditValue = nTotPallets
            txtTotVatios.EditValue = nTotVatios

            ' The header's numBultos column also receives the pallet total, matching the editor
            ' above.
            strSQL = "UPDATE PreProveedores SET numVatios=" & objFunciones.PuntosXComas(nTotVatios, False) &
                     ", numPeso=" & objFunciones.PuntosXComas(nTotPeso, False) &
                     ", numBultos=" & objFunciones.PuntosXComas(nTotPallets, False) &
                     " WHERE strNumPresupuesto='" & Replace(txtNumeroDoc, "'", "''") & "'"
            objFunciones.ExecuteSql(strSQL, False, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the column list in strSql and the value list in strValores, then inserts one
    ''' PreProveedores header row. Each column is appended together with its value, so the two lists
    ''' stay in the same order. Any new field must be added to both lists.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim strSql, strValores As String
        strSql = "strNumPresupuesto"
        strValores = "'" & Replace(txtNumeroDoc, "'", "''") & "'"

        strSql &= ",strSerie"
        strValores &= ",'" & Replace(slueSerie.Text, "'", "''") & "'"

        strSql &= ",numCdProvedor"
        ' txtCodigo.EditValue is concatenated as is, with no null handling.
        strValores &= "," & txtCodigo.EditValue

        strSql &= ",strNomProve"
        ' Free-text fields go through CaracterNoValido, while combo texts go through Replace,
        ' which doubles single quotes.
        strValores &= ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"

        ' Optional dates are left out of the insert unless the editor holds a valid date. Dates
        ' are written as dd/MM/yyyy text, so day 7 of month 3 becomes '07/03/' followed by the
        ' four-digit year.
        If IsDate(dtFecha.EditValue) Then
            strSql &= ",fecFecha"
            strValores &= ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaInicio.EditValue) Then
            strSql &= ",fecFechaSolicitud"
            strValores &= ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If

        If IsDate(dtFechaDevol.EditValue) Then
            strSql &= ",fecFechaEntrega"
            strValores &= ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' The assembly, dismantling, collection and return dates are stored only for rental
        ' quotes, even if the editors hold dates.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                strSql &= ",fecFechaMontaje"
                strValores &= ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                strSql &= ",fecFechaDesMontaje"
                strValores &= ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                strSql &= ",fecFechaRecogida"
                strValores &= ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                strSql &= ",fecFechaDevolucion"
                strValores &= ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        strSql &= ",strDomicilio"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strSql &= ",strEnvio"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        strSql &= ",strRecogida"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"

        strSql &= ",numIdDomReco"
        ' Numeric lookups go through QuitarNuloN, so an empty selection still supplies a value to
        ' the list.
        strValores &= "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)

        strSql &= ",numCdCtaBancaria"
        strValores &= "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)

        strSql &= ",numIdEvento"
        strValores &= "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)

        strSql &= ",bolImpresa"
        ' In VB, CLng(True) is -1 and CLng(False) is 0, so bolImpresa and bolEnviado store -1 or
        ' 0.
        strValores &= "," & CLng(chkImpreso.Checked)

        strSql &= ",bolEnviado"
        strValores &= "," & CLng(chkEnviado.Checked)

        ' bolAlquiler is added only when the box is checked, so when it is present it is always
        ' -1. Otherwise the column is left out of the insert.
        If chkAlquiler.Checked Then
            strSql &= ",bolAlquiler"
            strValores &= "," & CLng(chkAlquiler.Checked)
        End If

        strSql &= ",strNifCif"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"

        strSql &= ",strEstado"
        strValores &= ",'" & Replace(cboEstado.Text, "'", "''") & "'"

        strSql &= ",strEstadoContrato"
        strValores &= ",'" & Replace(cboEstadoContrato.Text, "'", "''") & "'"

        If IsDate(dtFContratoFirmado.EditValue) Then
            strSql &= ",FContratoFirmado"
            strValores &= ",'" & Format(dtFContratoFirmado.EditValue, "dd/MM/yyyy") & "'"
        End If

        strSql &= ",numDiasValidez"
        strValores &= "," & objFunciones.QuitarNuloN(txtDiasValidez.EditValue)

        strSql &= ",strSuDocumento"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"

        strSql &= ",strIdOperario"
        strValores &= ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"

        strSql &= ",memNotas"
        strValores &= ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"

        strSql &= ",strObserva"
        strValores &= ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"

        strSql &= ",numCdFormaPago"
        strValores &= "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        strSql &= ",nCdTipoEvento"
        strValores &= "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strSql &= ",numCdTransportista"
        strValores &= "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)

        strSql &= ",nCdTransporteReco"
        strValores &= "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)

        ' These amounts come from the editors that MostrarTotales fills, so the totals must be
        ' shown before the header is inserted.
        strSql &= ",numImpBruto"
        strValores &= "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        strSql &= ",numDtoTotal"
        strValores &= "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        strSql &= ",numPorDtoPP"
        strValores &= "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        strSql &= ",numDescuentoPP"
        strValores &= "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        strSql &= ",numPortes"
        strValores &= "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        strSql &= ",numTotalImporte"
        strValores &= "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        strSql &= ",numTotalIva"
        strValores &= "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        strSql &= ",numTotalRE"
        strValores &= "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        strSql &= ",numTotalPresupuesto"
        strValores &= "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        strSql &= ",numPorIrpf"
        ' The IRPF and financial surcharge figures are read directly from the editors of the
        ' summary control.
        strValores &= "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        strSql &= ",numImporteIrpf"
        strValores &= "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        strSql &= ",numPorRecFin"
        strValores &= "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        strSql &= ",numImpRecFin"
        strValores &= "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)

        strSql &= ",numTipoIva"
        strValores &= "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)

        strSql &= ",bolMonoIva"
        strValores &= "," & CLng(chkMonoIva.Checked)

        strSql &= ",strRegiIva"
        strValores &= ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"

        strSql &= ",bolPortesPagados"
        ' bolPortesPagados stores 1 or 0, unlike the CLng fields above, which give -1 for True.
        If chkPortesPagados Then strValores &= ",1" Else strValores &= ",0"
        ' Weight, bultos and watts come from the editors filled by CalcularPartidasEstadisticas.
        strSql &= ",numPeso"
        strValores &= "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        strSql &= ",numBultos"
        strValores &= "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        strSql &= ",numVatios"
        strValores &= "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)

        strSql &= ",strBancoCobro"
        strValores &= ",'" & Replace(objFunciones.QuitarNulo(slueBancoCobro.Text), "'", "''") & "'"

        strSql &= ",strInfo"
        strValores &= ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"

        strSql &= ",memGenerales"
        strValores &= ",'" & objFunciones.CaracterNoValido(memGenerales.Text) & "'"

        strSql &= ",memEspeciales"
        strValores &= ",'" & objFunciones.CaracterNoValido(memEspeciales.Text) & "'"

        strSql &= ",memAdicionales"
        strValores &= ",'" & objFunciones.CaracterNoValido(memAdicionales.Text) & "'"

        strSql &= ",memExtraordiarias"
        strValores &= ",'" & objFunciones.CaracterNoValido(memExtraordiarias.Text) & "'"

        strSql &= ",memRepreLegal"
        strValores &= ",'" & objFunciones.CaracterNoValido(memRepreLegal.Text) & "'"

        ' The time is taken at insert as HH:mm, separately from the header date fields.
        strSql &= ",Hora"
        strValores &= ",'" & Format(Now, "HH:mm") & "'"

        ' The row is written in a single statement, and the result of ExecuteSql is not checked
        ' here.
        objFunciones.ExecuteSql("INSERT INTO PreProveedores (" & strSql & ") VALUES (" & strValores & ")", False, Nothing)
    End Sub
End Class
