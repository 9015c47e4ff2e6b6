''' <summary>
''' En este trozo se dan los valores a cada control del formulario en función de los datos sacados desde tabla ValoresPorDefecto, sacando cada valor por el FieldName correspondiente
''' </summary>
Partial Public Class frmValoresDefecto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads the ValoresPorDefecto table and copies only its first row into the form's editors, one
    ''' column per control; any further rows are ignored. Each column is looked up by name, so a
    ''' column missing from the table makes DataRow.Item throw at run time. Renaming a column or a
    ''' control means editing the matching pair here. Columns with the str prefix pass through
    ''' QuitarNulo and those with the num prefix through QuitarNuloN before they are assigned.
    ''' </summary>
    Private Sub AsignamosValoresDefecto()
        Dim strCons As String = "SELECT * FROM ValoresPorDefecto"
        Dim dtb As DataTable = objFunciones.LlenarDataTable(strCons, False, Nothing)
        ' With an empty table nothing is assigned and every control keeps the value it already
        ' had, so the form shows no defaults instead of failing.
        If dtb.Rows.Count > 0 Then
            Dim dr As DataRow = dtb.Rows(0)
            ' SelectedItem takes the stored string, so it only selects an entry when that text
            ' matches an item already in the combo's list.
            cboRegiIvaC.SelectedItem = objFunciones.QuitarNulo(dr.Item("strRegiIvaC"))
            ' The lookup stores the column value as its key, and the text it shows comes from the
            ' row with that key in its bound data source, so the sources need to be filled before
            ' this method runs. Refresh redraws each lookup right after its value is set.
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoPre"))
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoFac"))
            slueFormatoFac.Refresh()
            slueSeriePre.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(dr.Item("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(dr.Item("strSerieFac"))
            slueSerieFac.Refresh()
            ' From here on, the keys come from numeric columns and are read through QuitarNuloN
            ' instead of QuitarNulo.
            slueFormaPagoC.EditValue = objFunciones.QuitarNuloN(dr.Item("numFormaPagoC"))
            slueFormaPagoC.Refresh()
            slueRepresentanteC.EditValue = objFunciones.QuitarNuloN(dr.Item("numRepresentanteC"))
            slueRepresentanteC.Refresh()
            slueTransportistaC.EditValue = objFunciones.QuitarNuloN(dr.Item("numTransportistaC"))
            slueTransportistaC.Refresh()
            slueTipoIvaC.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIvaC"))
            slueTipoIvaC.Refresh()
            slueTipoC.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoC"))
            slueTipoC.Refresh()
            slueGrupoC.EditValue = objFunciones.QuitarNuloN(dr.Item("numGrupoC"))
            slueGrupoC.Refresh()
            slueClasiC.EditValue = objFunciones.QuitarNuloN(dr.Item("numClasiC"))
            slueClasiC.Refresh()
            slueRutaC.EditValue = objFunciones.QuitarNuloN(dr.Item("numRutaC"))
            slueRutaC.Refresh()
            slueZonaC.EditValue = objFunciones.QuitarNuloN(dr.Item("numZonaC"))
            slueZonaC.Refresh()
            slueAlmacenC.EditValue = objFunciones.QuitarNuloN(dr.Item("numAlmacenC"))
            slueAlmacenC.Refresh()
            slueBancoC.EditValue = objFunciones.QuitarNuloN(dr.Item("numBancoC"))
            slueBancoC.Refresh()
            ' txtTarifa is a plain editor, so it gets its value without a Refresh call after it.
            txtTarifa.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa"))
            ' The same pattern repeats for the columns ending in P, which fill the second set of
            ' controls whose names also end in P.
            cboRegiIvaP.SelectedItem = objFunciones.QuitarNulo(dr.Item("strRegiIvaP"))
            slueFormatoPreP.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoPreP"))
            slueFormatoPreP.Refresh()
            slueFormatoPedP.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoPedP"))
            slueFormatoPedP.Refresh()
            slueFormatoAlbP.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoAlbP"))
            slueFormatoAlbP.Refresh()
            slueFormatoFacP.EditValue = objFunciones.QuitarNulo(dr.Item("strFormatoFacP"))
            slueFormatoFacP.Refresh()
            slueSeriePreP.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePreP"))
            slueSeriePreP.Refresh()
            slueSeriePedP.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePedP"))
            slueSeriePedP.Refresh()
            slueSerieAlbP.EditValue = objFunciones.QuitarNulo(dr.Item("strSerieAlbP"))
            slueSerieAlbP.Refresh()
            slueSerieFacP.EditValue = objFunciones.QuitarNulo(dr.Item("strSerieFacP"))
            slueSerieFacP.Refresh()
            slueFormaPagoP.EditValue = objFunciones.QuitarNuloN(dr.Item("numFormaPagoP"))
            slueFormaPagoP.Refresh()
            slueRepresentanteP.EditValue = objFunciones.QuitarNuloN(dr.Item("numRepresentanteP"))
            slueRepresentanteP.Refresh()
            slueTransportistaP.EditValue = objFunciones.QuitarNuloN(dr.Item("numTransportistaP"))
            slueTransportistaP.Refresh()
            slueTipoIvaP.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIvaP"))
            slueTipoIvaP.Refresh()
            slueBancoP.EditValue = objFunciones.QuitarNuloN(dr.Item("numBancoP"))
            slueBancoP.Refresh()
            ' The remaining columns have no C or P suffix and mix string and numeric keys, so each
            ' helper is chosen by the column's prefix. For example, numProveedor goes through
            ' QuitarNuloN while strFamilias goes through QuitarNulo.
            slueFamilias.EditValue = objFunciones.QuitarNulo(dr.Item("strFamilias"))
            slueFamilias.Refresh()
            slueSubFamilias.EditValue = objFunciones.QuitarNulo(dr.Item("strSubFamilias"))
            slueSubFamilias.Refresh()
            sluePartEstad.EditValue = objFunciones.QuitarNulo(dr.Item("strPartEstad"))
            sluePartEstad.Refresh()
            slueProveedor.EditValue = objFunciones.QuitarNuloN(dr.Item("numProveedor"))
            slueProveedor.Refresh()
            slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strGrupoRef"))
            slueGrupoRef.Refresh()
            slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr.Item("strSubGrupoRef"))
            slueSubGrupoRef.Refresh()
            slueTipoIvaA.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIvaA"))
            slueTipoIvaA.Refresh()
            slueAlmacenA.EditValue = objFunciones.QuitarNuloN(dr.Item("numAlmacenA"))
            slueAlmacenA.Refresh()
            slueBancoRem.EditValue = objFunciones.QuitarNuloN(dr.Item("numBancoRem"))
            slueBancoRem.Refresh()
            ' The column is numBancoDocRem while the control is slueBancoRemDoc, with the words in
            ' a different order, so a search for the control's name will not find the column.
            slueBancoRemDoc.EditValue = objFunciones.QuitarNuloN(dr.Item("numBancoDocRem"))
            slueBancoRemDoc.Refresh()
            slueCaja.EditValue = objFunciones.QuitarNuloN(dr.Item("numCaja"))
            slueCaja.Refresh()
        End If

    End Sub

End Class
