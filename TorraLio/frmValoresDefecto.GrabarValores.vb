' Saves the default-values form into the ValoresPorDefecto table with one hand-built INSERT.
' Column names and their values grow side by side in two strings, strSqlDef and strValoresDef, and
' the INSERT pairs them only by position. Any new default must be added to both strings at the
' same point. Text defaults are written as quoted literals with inner quotes doubled. Lookup keys
' are written bare, and the rate travels as the single parameter @p0. The form closes only on the
' path that sends the commit.
Imports DevExpress.XtraEditors

Partial Public Class frmValoresDefecto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Replaces the whole set of defaults. It empties the table, then inserts one row with id 1.
    ''' The delete and the insert run in one transaction, so a failed insert keeps the old row.
    ''' </summary>
    Private Sub btnCrearDoc_Click(sender As Object, e As EventArgs) Handles btnCrearDoc.Click
        'Borramos los valores por defecto
        objFunciones.ExecuteSql("BEGIN TRANSACTION", False, Nothing)
        ' Every row is removed, not only id 1, so after the commit the table holds just the row
        ' built below.
        objFunciones.ExecuteSql("DELETE FROM ValoresPorDefecto", False, Nothing)
        ' strSqlDef holds column names and strValoresDef the matching values. Each later step adds
        ' a comma-prefixed name and value, so only the first pair starts without a comma.
        Dim strSqlDef As String = ""
        Dim strValoresDef As String = ""
        Dim strSql As String = ""
        'A partir de aquí empezamos los insert en la tabla.
        'CLIENTES
        strSqlDef = "strRegiIvaC"
        ' The quote is doubled before the value is wrapped in quotes. For example, a text Iva'X
        ' becomes 'Iva''X' in the SQL literal.
        strValoresDef = "'" & Replace(cboRegiIvaC.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoPre"
        ' The format and series editors are saved from their displayed Text rather than their
        ' EditValue, so the stored value is what the user sees in the box.
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoPre.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoPed"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoPed.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoAlb"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoAlb.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoFac"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoFac.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSeriePre"
        strValoresDef = strValoresDef & ",'" & Replace(slueSeriePre.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSeriePed"
        strValoresDef = strValoresDef & ",'" & Replace(slueSeriePed.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSerieAlb"
        strValoresDef = strValoresDef & ",'" & Replace(slueSerieAlb.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSerieFac"
        strValoresDef = strValoresDef & ",'" & Replace(slueSerieFac.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",numFormaPagoC"
        ' The keys are added without quotes, so whatever QuitarNuloN returns is written straight
        ' into the statement as a bare value.
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueFormaPagoC.EditValue)
        strSqlDef = strSqlDef & ",numRepresentanteC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueRepresentanteC.EditValue)
        strSqlDef = strSqlDef & ",numTransportistaC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTransportistaC.EditValue)
        strSqlDef = strSqlDef & ",numTipoIvaC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTipoIvaC.EditValue)
        strSqlDef = strSqlDef & ",numTipoC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTipoC.EditValue)
        strSqlDef = strSqlDef & ",numGrupoC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueGrupoC.EditValue)
        strSqlDef = strSqlDef & ",numClasiC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueClasiC.EditValue)
        strSqlDef = strSqlDef & ",numRutaC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueRutaC.EditValue)
        strSqlDef = strSqlDef & ",numZonaC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueZonaC.EditValue)
        strSqlDef = strSqlDef & ",numAlmacenC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueAlmacenC.EditValue)
        strSqlDef = strSqlDef & ",numBancoC"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueBancoC.EditValue)
        strSqlDef = strSqlDef & ",numTarifa"
        ' The rate comes from a plain TextEdit, so whatever EditValue it holds is written with no
        ' lookup behind it. It may carry decimals, so it goes in as @p0.
        strValoresDef = strValoresDef & ",@p0"

        'PROVEEDORES
        strSqlDef = strSqlDef & ",strRegiIvaP"
        ' The supplier block follows the customer block, with P-suffixed columns and editors, and
        ' its names and values must stay in the same order.
        strValoresDef = strValoresDef & ",'" & Replace(cboRegiIvaP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoPreP"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoPreP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoPedP"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoPedP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoAlbP"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoAlbP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strFormatoFacP"
        strValoresDef = strValoresDef & ",'" & Replace(slueFormatoFacP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSeriePreP"
        strValoresDef = strValoresDef & ",'" & Replace(slueSeriePreP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSeriePedP"
        strValoresDef = strValoresDef & ",'" & Replace(slueSeriePedP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSerieAlbP"
        strValoresDef = strValoresDef & ",'" & Replace(slueSerieAlbP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSerieFacP"
        strValoresDef = strValoresDef & ",'" & Replace(slueSerieFacP.Text, "'", "''") & "'"
        strSqlDef = strSqlDef & ",numFormaPagoP"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueFormaPagoP.EditValue)
        strSqlDef = strSqlDef & ",numRepresentanteP"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueRepresentanteP.EditValue)
        strSqlDef = strSqlDef & ",numTransportistaP"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTransportistaP.EditValue)
        strSqlDef = strSqlDef & ",numTipoIvaP"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTipoIvaP.EditValue)
        strSqlDef = strSqlDef & ",numBancoP"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueBancoP.EditValue)

        'INFORMES
        strSqlDef = strSqlDef & ",numTipoIvaA"
        ' The A-suffixed tax type and warehouse use the same bare-key pattern as the customer and
        ' supplier keys.
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTipoIvaA.EditValue)
        strSqlDef = strSqlDef & ",numAlmacenA"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueAlmacenA.EditValue)
        strSqlDef = strSqlDef & ",strFamilias"
        ' Convert.ToString turns Nothing and DBNull into an empty string, so an empty selection
        ' here is stored as an empty quoted literal rather than NULL.
        strValoresDef = strValoresDef & ",'" & Replace(Convert.ToString(slueFamilias.EditValue), "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSubFamilias"
        strValoresDef = strValoresDef & ",'" & Replace(Convert.ToString(slueSubFamilias.EditValue), "'", "''") & "'"
        strSqlDef = strSqlDef & ",strPartEstad"
        strValoresDef = strValoresDef & ",'" & Replace(Convert.ToString(sluePartEstad.EditValue), "'", "''") & "'"
        strSqlDef = strSqlDef & ",numProveedor"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueProveedor.EditValue)
        strSqlDef = strSqlDef & ",numTipoCliente"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueTipoCliente.EditValue)
        strSqlDef = strSqlDef & ",strGrupoRef"
        ' The group and subgroup references are text keys taken from EditValue, so they are quoted
        ' even though they come from lookups.
        strValoresDef = strValoresDef & ",'" & Replace(Convert.ToString(slueGrupoRef.EditValue), "'", "''") & "'"
        strSqlDef = strSqlDef & ",strSubGrupoRef"
        strValoresDef = strValoresDef & ",'" & Replace(Convert.ToString(slueSubGrupoRef.EditValue), "'", "''") & "'"
        strSqlDef = strSqlDef & ",numCaja"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueCaja.EditValue)
        strSqlDef = strSqlDef & ",numBancoRem"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueBancoRem.EditValue)
        strSqlDef = strSqlDef & ",numBancoDocRem"
        strValoresDef = strValoresDef & "," & objFunciones.QuitarNuloN(slueBancoRemDoc.EditValue)

        'ID
        strSqlDef = strSqlDef & ",id"
        ' The id is a constant rather than a generated key, so every save writes id 1, and the
        ' earlier DELETE leaves no older row with that id after the commit.
        strValoresDef = strValoresDef & ",1"
        ' The result has the shape INSERT INTO ValoresPorDefecto (strRegiIvaC,strFormatoPre,…,id)
        ' VALUES ('…','…',…,@p0,…,1), with @p0 as its only placeholder.
        strSql = "INSERT INTO ValoresPorDefecto (" & strSqlDef & ") VALUES (" & strValoresDef & ")"
        ' A failed insert has already shown its error; the delete is undone and the form stays open.
        If Not objFunciones.EjecutarSqlParam(strSql, objFunciones.QuitarNuloN(txtTarifa.EditValue)) Then
            objFunciones.ExecuteSql("ROLLBACK TRANSACTION", False, Nothing)
            Exit Sub
        End If
        ' The commit is sent only when the insert succeeded, and the window closes right after it.
        objFunciones.ExecuteSql("COMMIT TRANSACTION", False, Nothing)
        Me.Close()
    End Sub
End Class
