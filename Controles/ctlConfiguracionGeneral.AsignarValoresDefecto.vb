' Copies the stored default values from the ValoresPorDefecto table into the editors of this
' configuration control, in three groups: sales, purchases and service or article settings. Only
' the first row the query returns is read. If the table is empty, no editor is touched and each
' keeps whatever it already held. Columns with the str prefix are passed through
' objFunciones.QuitarNulo and columns with the num prefix through objFunciones.QuitarNuloN before
' they are assigned. Each search lookup editor is refreshed right after its EditValue is set.
#Region " Imports "

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports Funciones

#End Region

Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Funciones Privadas"


    ''' <summary>
    ''' Reads the defaults row and assigns each column to its matching editor. It returns nothing
    ''' and saves nothing, so it only changes what the control displays.
    ''' </summary>
    Private Sub AsignamosValoresDefecto()
        Dim oRow As DataRow
        Dim strSQL As String
        Dim oDt As DataTable

        ' SELECT * returns every column, but each oRow("...") below names a column directly, so a
        ' renamed or dropped column raises an ArgumentException at that assignment, and the
        ' editors after it are left unchanged.
        strSQL = "SELECT * FROM ValoresPorDefecto"
        oDt = objFunciones.LlenarDataTable(strSQL)
        ' With no rows the whole block is skipped, so an empty table leaves the form as it was
        ' instead of clearing it.
        If oDt.Rows.Count > 0 Then
            ' The query has no ORDER BY, so if the table ever holds several rows, which one counts
            ' as first depends on the database.
            oRow = oDt.Rows(0)

            'Ventas
            cboRegiIvaC.SelectedItem = objFunciones.QuitarNulo(oRow("strRegiIvaC"))
            ' The sales format and series editors are keyed by text codes, one per document type.
            ' The suffixes Pre, Ped, Alb, Fac, OR and Rec are used for formats, and the same set
            ' without Rec for series.
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(oRow("strFormatoPre"))
            ' Refresh redraws the editor so that it shows the display text for the EditValue just
            ' assigned; every lookup below follows the same set-then-refresh pattern.
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(oRow("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(oRow("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(oRow("strFormatoFac"))
            slueFormatoFac.Refresh()
            slueFormatoOR.EditValue = objFunciones.QuitarNulo(oRow("strFormatoOR"))
            slueFormatoOR.Refresh()
            slueFormatoRec.EditValue = objFunciones.QuitarNulo(oRow("strFormatoRec"))
            slueFormatoRec.Refresh()

            slueSeriePre.EditValue = objFunciones.QuitarNulo(oRow("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(oRow("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(oRow("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(oRow("strSerieFac"))
            slueSerieFac.Refresh()
            slueSerieOR.EditValue = objFunciones.QuitarNulo(oRow("strSerieOR"))
            slueSerieOR.Refresh()

            ' From here the sales defaults are numeric keys, so QuitarNuloN is used instead of
            ' QuitarNulo.
            slueFormaPagoC.EditValue = objFunciones.QuitarNuloN(oRow("numFormaPagoC"))
            slueFormaPagoC.Refresh()
            slueRepresentanteC.EditValue = objFunciones.QuitarNuloN(oRow("numRepresentanteC"))
            slueRepresentanteC.Refresh()
            slueTransportistaC.EditValue = objFunciones.QuitarNuloN(oRow("numTransportistaC"))
            slueTransportistaC.Refresh()
            slueTipoIvaC.EditValue = objFunciones.QuitarNuloN(oRow("numTipoIvaC"))
            slueTipoIvaC.Refresh()
            slueTipoC.EditValue = objFunciones.QuitarNuloN(oRow("numTipoC"))
            slueTipoC.Refresh()
            slueGrupoC.EditValue = objFunciones.QuitarNuloN(oRow("numGrupoC"))
            slueGrupoC.Refresh()
            slueClasiC.EditValue = objFunciones.QuitarNuloN(oRow("numClasiC"))
            slueClasiC.Refresh()
            slueRutaC.EditValue = objFunciones.QuitarNuloN(oRow("numRutaC"))
            slueRutaC.Refresh()
            slueZonaC.EditValue = objFunciones.QuitarNuloN(oRow("numZonaC"))
            slueZonaC.Refresh()
            slueAlmacenC.EditValue = objFunciones.QuitarNuloN(oRow("numAlmacenC"))
            slueAlmacenC.Refresh()
            slueBancoC.EditValue = objFunciones.QuitarNuloN(oRow("numBancoC"))
            slueBancoC.Refresh()
            ' The tariff goes into a plain text editor, so no Refresh call follows it.
            txtTarifa.EditValue = objFunciones.QuitarNuloN(oRow("numTarifa"))

            'Compras
            cboRegiIvaP.SelectedItem = objFunciones.QuitarNulo(oRow("strRegiIvaP"))
            ' The purchase block mirrors the sales one with a P suffix, but it has no OR or Rec
            ' entries and no type, classification or warehouse defaults.
            slueFormatoPreP.EditValue = objFunciones.QuitarNulo(oRow("strFormatoPreP"))
            slueFormatoPreP.Refresh()
            slueFormatoPedP.EditValue = objFunciones.QuitarNulo(oRow("strFormatoPedP"))
            slueFormatoPedP.Refresh()
            slueFormatoAlbP.EditValue = objFunciones.QuitarNulo(oRow("strFormatoAlbP"))
            slueFormatoAlbP.Refresh()
            slueFormatoFacP.EditValue = objFunciones.QuitarNulo(oRow("strFormatoFacP"))
            slueFormatoFacP.Refresh()

            slueSeriePreP.EditValue = objFunciones.QuitarNulo(oRow("strSeriePreP"))
            slueSeriePreP.Refresh()
            slueSeriePedP.EditValue = objFunciones.QuitarNulo(oRow("strSeriePedP"))
            slueSeriePedP.Refresh()
            slueSerieAlbP.EditValue = objFunciones.QuitarNulo(oRow("strSerieAlbP"))
            slueSerieAlbP.Refresh()
            slueSerieFacP.EditValue = objFunciones.QuitarNulo(oRow("strSerieFacP"))
            slueSerieFacP.Refresh()

            ' As in sales, the remaining purchase defaults are numeric keys.
            slueFormaPagoP.EditValue = objFunciones.QuitarNuloN(oRow("numFormaPagoP"))
            slueFormaPagoP.Refresh()
            slueRepresentanteP.EditValue = objFunciones.QuitarNuloN(oRow("numRepresentanteP"))
            slueRepresentanteP.Refresh()
            slueTransportistaP.EditValue = objFunciones.QuitarNuloN(oRow("numTransportistaP"))
            slueTransportistaP.Refresh()
            slueTipoIvaP.EditValue = objFunciones.QuitarNuloN(oRow("numTipoIvaP"))
            slueTipoIvaP.Refresh()
            slueGrupoP.EditValue = objFunciones.QuitarNuloN(oRow("numGrupoP"))
            slueGrupoP.Refresh()
            slueRutaP.EditValue = objFunciones.QuitarNuloN(oRow("numRutaP"))
            slueRutaP.Refresh()
            slueZonaP.EditValue = objFunciones.QuitarNuloN(oRow("numZonaP"))
            slueZonaP.Refresh()
            slueBancoP.EditValue = objFunciones.QuitarNuloN(oRow("numBancoP"))
            slueBancoP.Refresh()

            'Servicio
            slueFamilias.EditValue = objFunciones.QuitarNulo(oRow("strFamilias"))
            ' The service block mixes key types: families, subfamilies, statistical item and
            ' reference groups are text, while supplier, manufacturer, VAT type, warehouse, banks
            ' and cash box are numeric.
            slueFamilias.Refresh()
            slueSubFamilias.EditValue = objFunciones.QuitarNulo(oRow("strSubFamilias"))
            slueSubFamilias.Refresh()
            sluePartEstad.EditValue = objFunciones.QuitarNulo(oRow("strPartEstad"))
            sluePartEstad.Refresh()
            slueProveedor.EditValue = objFunciones.QuitarNuloN(oRow("numProveedor"))
            slueProveedor.Refresh()
            slueFabricante.EditValue = objFunciones.QuitarNuloN(oRow("numFabricante"))
            slueFabricante.Refresh()
            slueGrupoRef.EditValue = objFunciones.QuitarNulo(oRow("strGrupoRef"))
            slueGrupoRef.Refresh()
            slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(oRow("strSubGrupoRef"))
            slueSubGrupoRef.Refresh()
            slueTipoIvaA.EditValue = objFunciones.QuitarNuloN(oRow("numTipoIvaA"))
            slueTipoIvaA.Refresh()
            slueAlmacenA.EditValue = objFunciones.QuitarNuloN(oRow("numAlmacenA"))
            slueAlmacenA.Refresh()
            ' The unit of measure is written to Text, not to SelectedItem or EditValue as the
            ' other editors are.
            cboUndMedida.Text = objFunciones.QuitarNulo(oRow("strUniMed"))
            slueBancoRem.EditValue = objFunciones.QuitarNuloN(oRow("numBancoRem"))
            slueBancoRem.Refresh()
            ' The column read here is numBancoDocRem, whose word order differs from the editor
            ' name slueBancoRemDoc.
            slueBancoRemDoc.EditValue = objFunciones.QuitarNuloN(oRow("numBancoDocRem"))
            slueBancoRemDoc.Refresh()
            ' The cash box is the last default loaded.
            slueCaja.EditValue = objFunciones.QuitarNuloN(oRow("numCaja"))
            slueCaja.Refresh()

        End If

    End Sub

#End Region

End Class
