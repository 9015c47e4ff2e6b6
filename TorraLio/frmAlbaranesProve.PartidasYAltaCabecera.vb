Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rutinas Mias"

    ''' <summary>
    ''' Totals the note's lines per statistical item and stores them per item. It then writes the
    ''' overall weight, watts, volume and pallet figures to PartEstad_Total, to the form fields and
    ''' to the AlbProveedores header. The SELECT picks lines by txtNumeroDoc while every write uses
    ''' sNumero; Validar passes txtNumeroDoc, so there both name the same note.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        ' Running totals across all statistical items. Single locals start at 0, so a note with no
        ' lines writes zeros to PartEstad_Total and the header.
        Dim dVatios, dPeso, dVolumen, dPallets As Single
        ' The right outer joins keep every line of the note, even when its reference has no
        ' article or the article has no statistical item; such lines fall into a group with a null
        ' code. The pallet term divides by numBultosPalets plus 0.00001 twice, so a zero value
        ' gives 0 instead of a division error. With 25 units and 10 per pallet it is
        ' 250/10.00001/10.00001, about 2.499995, which rounds to 2.
        Dim sSql As String = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConAlbProveedores.numImporte),2) " &
               "AS Importe, ROUND(Sum(Articulos.numPeso*ConAlbProveedores.numCantidad),2) AS Peso, " &
               "ROUND(Sum(Articulos.numVatios*ConAlbProveedores.numCantidad),2) AS Vatios, " &
               "ROUND(Sum(ConAlbProveedores.numCantidad*Articulos.numVolumen),2) AS Volumen, " &
               "ROUND(Sum(ConAlbProveedores.numCantidad * Articulos.numBultosPalets / " &
               "(Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) " &
               "As Pallets FROM PartEstad RIGHT OUTER JOIN Articulos ON " &
               "PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN " &
               "ConAlbProveedores ON Articulos.strReferencia = ConAlbProveedores.strReferencia" & vbCrLf &
               "           WHERE ConAlbProveedores.strNumAlbaran='" & TextoSql(txtNumeroDoc) & "' " &
               "GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        Dim dtPartidas As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each row As DataRow In dtPartidas.Rows
            ' Looks for an existing row for this note, type 'Alb Com' and item. A null item code
            ' is turned into an empty string by TextoSql.
            sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & TextoSql(sNumero) & "' " &
                   "AND sTipoDoc='Alb Com' AND strCdPartEstad='" & TextoSql(row.Item("strCdPartEstad")) & "'"
            Dim dtDetallePartidas As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            Dim sCampos, sValores As String
            ' Updates the matching row when one is found and inserts one otherwise, so repeated
            ' runs do not add new rows for the same item. Rows for items that no longer appear on
            ' the note are never removed here.
            If dtDetallePartidas.Rows.Count > 0 Then
                ' The update rewrites only the five figures; strDescripcion keeps the value it was
                ' given when the row was inserted.
                sCampos = "Importe = " & objFunciones.PuntosXComas(row.Item("Importe"), False) & ", Peso = " &
                    objFunciones.PuntosXComas(row.Item("Peso"), False) & ", Volumen = " &
                    objFunciones.PuntosXComas(row.Item("Volumen"), False) & ", Pallets = " &
                    objFunciones.PuntosXComas(row.Item("Pallets"), False) & ", Vatios = " &
                    objFunciones.PuntosXComas(row.Item("Vatios"), False)
                sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE " &
                    "strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Alb Com' AND " &
                    "strCdPartEstad='" & TextoSql(row.Item("strCdPartEstad")) & "'"
            Else
                sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, " &
                        "Peso, Volumen, Pallets, Vatios"
                ' QuitarNulo is applied to the code and description before quoting, because lines
                ' without an item give null for both.
                sValores = "'" & TextoSql(sNumero) & "', 'Alb Com', '" & TextoSql(objFunciones.QuitarNulo(row.Item("strCdPartEstad"))) & "', " &
                        "'" & TextoSql(objFunciones.QuitarNulo(row.Item("strDescripcion"))) & "', " &
                        objFunciones.PuntosXComas(row.Item("Importe"), False) & ", " & objFunciones.PuntosXComas(row.Item("Peso"), False) & ", " &
                        objFunciones.PuntosXComas(row.Item("Volumen"), False) & ", " & objFunciones.PuntosXComas(row.Item("Pallets"), False) & ", " &
                        objFunciones.PuntosXComas(row.Item("Vatios"), False)
                sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
            End If
            objFunciones.ExecuteSql(sSql, False, Nothing)
            ' QuitarNuloN turns null sums, such as those of lines without an article, into 0, so
            ' they add nothing to the totals.
            dVatios += objFunciones.QuitarNuloN(row.Item("Vatios"))
            dPeso += objFunciones.QuitarNuloN(row.Item("Peso"))
            dVolumen += objFunciones.QuitarNuloN(row.Item("Volumen"))
            dPallets += objFunciones.QuitarNuloN(row.Item("Pallets"))
        Next

        ' Summing Singles can leave small binary errors, so the totals are rounded to two decimals
        ' before being written and shown.
        dPeso = objFunciones.Redondear(dPeso, 2)
        dVatios = objFunciones.Redondear(dVatios, 2)
        dVolumen = objFunciones.Redondear(dVolumen, 2)
        dPallets = objFunciones.Redondear(dPallets, 2)

        ' This is only an UPDATE, so if PartEstad_Total has no row for this note and type, the
        ' totals are not stored there.
        sSql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(dPeso, False) &
               ", Volumen = " & objFunciones.PuntosXComas(dVolumen, False) & ", Pallets = " &
               objFunciones.PuntosXComas(dPallets, False) & ", Vatios = " & objFunciones.PuntosXComas(dVatios, False) & " " &
               "WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Alb Com'"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The form fields are refreshed with the same figures that go to the header; the pallet
        ' count is shown and stored as the number of packages.
        txtPeso.EditValue = dPeso
        txtBultos.EditValue = dPallets
        txtTotVatios.EditValue = dVatios

        ' Writes the totals onto the header row. When no header exists yet under sNumero the
        ' statement changes nothing; Validar calls this method after the header has been saved.
        sSql = "UPDATE AlbProveedores SET numVatios=" & objFunciones.PuntosXComas(dVatios, False) &
               ", numPeso=" & objFunciones.PuntosXComas(dPeso, False) & ", numBultos=" &
               objFunciones.PuntosXComas(dPallets, False) & " " &
               "WHERE strNumAlbaran='" & TextoSql(sNumero) & "'"
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Builds one INSERT for the AlbProveedores header from the form. sCampos and sValores are
    ''' built in step, so every column added to one must get its value added to the other at the
    ''' same point, or the values shift onto the wrong columns. Optional date columns are added only
    ''' when their control holds a date, so empty dates are left out of the statement.
    ''' </summary>
    Private Sub AltaCabecera()
        Dim sCampos, sValores As String

        sCampos = "strNumAlbaran"
        ' The note number and series are quoted through TextoSql, which doubles single quotes;
        ' most other text fields go through CaracterNoValido instead.
        sValores = "'" & TextoSql(txtNumeroDoc) & "'"
        sCampos += ",strSerie"
        sValores += ",'" & TextoSql(slueSerie.Text) & "'"
        sCampos += ",numCdProvedor"
        ' QuitarNuloN makes a missing supplier code 0, so the numeric value slot is never empty.
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)
        sCampos += ",strNomProve"
        sValores += ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        ' Dates are sent as day/month/year text.
        If IsDate(dtFecha.EditValue) Then
            sCampos += ",fecFecha"
            sValores += ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaInicio.EditValue) Then
            sCampos += ",fecFechaSolicitud"
            sValores += ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaDevol.EditValue) Then
            sCampos += ",fecFechaEntrega"
            sValores += ",'" & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' The four rental dates are stored only for rental notes, even if their controls hold
        ' dates on other notes.
        If chkAlquiler.Checked Then
            If IsDate(dtFechaMontaje.EditValue) Then
                sCampos += ",fecFechaMontaje"
                sValores += ",'" & Format(dtFechaMontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(dtFechaDesmontaje.EditValue) Then
                sCampos += ",fecFechaDesMontaje"
                sValores += ",'" & Format(dtFechaDesmontaje.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFRecogida.EditValue) Then
                sCampos += ",fecFechaRecogida"
                sValores += ",'" & Format(deFRecogida.EditValue, "dd/MM/yyyy") & "'"
            End If
            If IsDate(deFDevolucion.EditValue) Then
                sCampos += ",fecFechaDevolucion"
                sValores += ",'" & Format(deFDevolucion.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If
        sCampos += ",strDomicilio"
        sValores += ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        sCampos += ",strEnvio"
        sValores += ",'" & objFunciones.CaracterNoValido(txtEnvio.Text) & "'"
        sCampos += ",strRecogida"
        sValores += ",'" & objFunciones.CaracterNoValido(txtRecogida.Text) & "'"
        sCampos += ",numIdDomReco"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        sCampos += ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueIdBanco.EditValue)
        sCampos += ",numIdEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(txtIdEvento.EditValue)
        sCampos += ",bolImpresa"
        ' CLng of a Boolean gives -1 for True and 0 for False, so a checked flag is stored as -1.
        sValores += "," & CLng(chkImpreso.Checked)
        sCampos += ",bolEnviado"
        sValores += "," & CLng(chkEnviado.Checked)
        ' bolAlquiler is sent only for rental notes; on other notes the column is left to its
        ' default.
        If chkAlquiler.Checked Then
            sCampos += ",bolAlquiler"
            sValores += "," & CLng(chkAlquiler.Checked)
        End If
        sCampos += ",strNifCif"
        sValores += ",'" & objFunciones.CaracterNoValido(txtCif.Text) & "'"
        sCampos += ",strSuDocumento"
        sValores += ",'" & objFunciones.CaracterNoValido(txtSuDocumento.Text) & "'"
        sCampos += ",strIdOperario"
        sValores += ",'" & objFunciones.CaracterNoValido(txtRealizadoPor.Text) & "'"
        sCampos += ",memNotas"
        sValores += ",'" & objFunciones.CaracterNoValido(memNotas.Text) & "'"
        sCampos += ",strObserva"
        sValores += ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        sCampos += ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueFormaPago.EditValue)
        sCampos += ",nCdTipoEvento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        sCampos += ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportista.EditValue)
        sCampos += ",nCdTransporteReco"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTransportistaRec.EditValue)
        sCampos += ",numImpBruto"
        sValores += "," & objFunciones.PuntosXComas(txtImpBruto.EditValue, False)
        sCampos += ",numDtoTotal"
        sValores += "," & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False)
        sCampos += ",numPorDtoPP"
        sValores += "," & objFunciones.PuntosXComas(txtPorDtoComerial.EditValue, False)
        sCampos += ",numDescuentoPP"
        sValores += "," & objFunciones.PuntosXComas(txtImpDtoComercial.EditValue, False)
        sCampos += ",numPortes"
        sValores += "," & objFunciones.PuntosXComas(txtPortes.EditValue, False)
        sCampos += ",numTotalImporte"
        sValores += "," & objFunciones.PuntosXComas(txtBaseImponible.EditValue, False)
        sCampos += ",numTotalIva"
        sValores += "," & objFunciones.PuntosXComas(txtTotalIva.EditValue, False)
        sCampos += ",numTotalRE"
        sValores += "," & objFunciones.PuntosXComas(txtTotalRe.EditValue, False)
        sCampos += ",numTotalAlbaran"
        sValores += "," & objFunciones.PuntosXComas(txtImporteTotal.EditValue, False)
        sCampos += ",numPorIrpf"
        sValores += "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorIrpf.EditValue, False)
        sCampos += ",numImporteIrpf"
        sValores += "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImporteIrpf.EditValue, False)
        sCampos += ",numPorRecFin"
        sValores += "," & objFunciones.PuntosXComas(CtlResumenIva1.txtPorRecargoFin.EditValue, False)
        sCampos += ",numImpRecFin"
        sValores += "," & objFunciones.PuntosXComas(CtlResumenIva1.txtImpRecargoFin.EditValue, False)
        sCampos += ",numTipoIva"
        sValores = sValores & "," & objFunciones.QuitarNuloN(slueTipoIva.EditValue)
        sCampos += ",bolMonoIva"
        sValores += "," & CLng(chkMonoIva.Checked)
        sCampos += ",strRegiIva"
        sValores += ",'" & objFunciones.CaracterNoValido(cboRegiIva.Text) & "'"
        sCampos += ",bolPortesPagados"
        ' Unlike the flags above, this one is written as 1 or 0 rather than -1 or 0.
        If chkPortesPagados = True Then
            sValores += ",1"
        Else
            sValores += ",0"
        End If
        ' Weight, packages and watts are taken from the form as they stand.
        ' CalcularPartidasEstadisticas later recalculates them and overwrites these header
        ' columns.
        sCampos += ",numPeso"
        sValores += "," & objFunciones.PuntosXComas(txtPeso.EditValue, False)
        sCampos += ",numBultos"
        sValores += "," & objFunciones.PuntosXComas(txtBultos.EditValue, False)
        sCampos += ",numVatios"
        sValores += "," & objFunciones.PuntosXComas(txtTotVatios.EditValue, False)
        sCampos += ",strBancoCobro"
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(slueBancoCobro.Text)) & "'"
        sCampos += ",strInfo"
        sValores += ",'" & objFunciones.CaracterNoValido(memNotasInfo.Text) & "'"
        sCampos += ",Hora"
        ' Hora is the time at the moment of insertion, in 24-hour HH:mm.
        sValores += ",'" & Format(Now(), "HH:mm") & "'"

        objFunciones.ExecuteSql("INSERT INTO AlbProveedores (" & sCampos & ") VALUES " &
                                "(" & sValores & ")", False, Nothing)

    End Sub

    ''' <summary>
    ''' Convert.ToString returns an empty string for Nothing and DBNull. Each single quote is
    ''' doubled so the text fits in a quoted SQL literal: O'Brien becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

#End Region

End Class
