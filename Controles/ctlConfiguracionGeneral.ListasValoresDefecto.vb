' CargarValoresDefecto fills every lookup and combo on the general configuration control with the
' choices a user can pick as defaults, in four blocks: clients, suppliers, articles, and module
' settings such as remittance banks, cash desk and units of measure. Report-format lookups are
' filled through objDesignerGridBand from a two-column layout built once in a DiseñoGrid and
' reused for each query. The catalogue lookups are filled through objSlueGrid, and units of
' measure come straight from a query run by objFunciones. Only after all of this does the method
' call AsignamosValoresDefecto, so that method always runs against controls that already hold
' their lists.
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports System.Math
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports Funciones

Partial Public Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Combo items are appended with Items.Add and never cleared, so a second call on the same
    ''' instance lists General, Recargo, Exento and every unit of measure twice; call it once per
    ''' control.
    ''' </summary>
    Public Sub CargarValoresDefecto()

        ' Holds the column layout for the report-format popups; every EnviarDiseñorComboSearch
        ' call below receives this same object.
        Dim objDisenoGridView As New DiseñoGrid

        '------------------------------
        '   ***    CLIENTES  ***
        '------------------------------

        ' Regimenes de Iva -------------------------------------------------------
        cboRegiIvaC.Properties.Items.Add("General")
        ' The client IVA regime combo offers exactly these three fixed entries in this order:
        ' General at index 0, Recargo at 1, Exento at 2.
        cboRegiIvaC.Properties.Items.Add("Recargo")
        cboRegiIvaC.Properties.Items.Add("Exento")

        ' Formatos Presupuestos ---------------------------------------------------
        Dim strSql As String = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Ventas'"

        ' ReDim (1, 3) gives 2 rows by 4 columns, one row per grid column, holding caption, source
        ' field, width and type; the two widths of 200 take 400 of the 600 passed as the popup
        ' size.
        ReDim objDisenoGridView.sDatosGridView(1, 3)
        objDisenoGridView.sDatosGridView(0, 0) = "Nombre"
        objDisenoGridView.sDatosGridView(0, 1) = "sNombreReport"
        objDisenoGridView.sDatosGridView(0, 2) = "200"
        objDisenoGridView.sDatosGridView(0, 3) = "Texto"

        objDisenoGridView.sDatosGridView(1, 0) = "Descripción"
        objDisenoGridView.sDatosGridView(1, 1) = "sDescripcion"
        objDisenoGridView.sDatosGridView(1, 2) = "200"
        objDisenoGridView.sDatosGridView(1, 3) = "Texto"

        ' The query supplies sNombreReport and sDescripcion, matching the field names in the
        ' layout, and only rows flagged bFormato=1 in the sales-quote group are listed.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoPre, slueFormatoPre, strSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)
        ' Display and value are both the report name, so the report name itself is what gets
        ' selected and stored; the description only helps the user choose.
        slueFormatoPre.Properties.DisplayMember = "sNombreReport"
        slueFormatoPre.Properties.ValueMember = "sNombreReport"

        ' Formatos Pedidos ---------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Ventas'"
        ' The layout is not rebuilt because every format query returns the same two columns; only
        ' the sGrupo filter, the target controls and the title change.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoPed, slueFormatoPed, strSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
        slueFormatoPed.Properties.DisplayMember = "sNombreReport"
        slueFormatoPed.Properties.ValueMember = "sNombreReport"

        ' Formatos Albaranes ------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Ventas'"
        ' Same pattern for delivery notes; the sGrupo text must match the InformesNew rows
        ' exactly, accent included, or the list comes back empty.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoAlb, slueFormatoAlb, strSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
        slueFormatoAlb.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlb.Properties.ValueMember = "sNombreReport"

        ' Formatos Facturas ------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Ventas'"
        ' Sales invoice formats, same layout and same name-as-value binding.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoFac, slueFormatoFac, strSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"

        ' Formatos Ordenes de Reparación -----------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Orden de Reparación'"
        ' Repair orders exist only on the client side; the supplier block has no equivalent
        ' lookup.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoOR, slueFormatoOR, strSql, "InformesNew", "Listado Formatos de Ordenes de Reparación", 600, 300)
        slueFormatoOR.Properties.DisplayMember = "sNombreReport"
        slueFormatoOR.Properties.ValueMember = "sNombreReport"

        ' Formatos Recibos -------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Recibo de Clientes'"
        ' Receipt formats finish the client report lookups; from here on the loaders come from
        ' objSlueGrid.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoRec, slueFormatoRec, strSql, "InformesNew", "Listado Formatos de Recibos", 600, 300)
        slueFormatoRec.Properties.DisplayMember = "sNombreReport"
        slueFormatoRec.Properties.ValueMember = "sNombreReport"

        ' Carga Series ---------------------------------------
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePre, slueSeriePre, "")
        ' All five client document series (quote, order, delivery note, invoice, repair order)
        ' load from the same SeriesCli source with the same empty last argument, so each lookup
        ' offers the same series.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSeriePed, slueSeriePed, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieAlb, slueSerieAlb, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieFac, slueSerieFac, "")
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerieOR, slueSerieOR, "")

        ' Formas Pago  ---------------------------------------
        objSlueGrid.CargarFormasPago(slueViewFormaPagoC, slueFormaPagoC)

        ' Representantes -------------------------------------
        objSlueGrid.CargarRepresentantes(slueViewRepresentanteC, slueRepresentanteC)

        ' Transportitas ---------------------------------
        objSlueGrid.CargarTransportistas(slueViewTransportistaC, slueTransportistaC)

        ' Tipos de Iva ----------------------------------
        objSlueGrid.CargarTipoIva(slueViewTipoIvaC, slueTipoIvaC)

        ' Tipos -------------------------------------------------
        objSlueGrid.CargarTipos(slueViewTipoC, slueTipoC)

        ' Grupos ---------------------------------------
        objSlueGrid.CargarGrupos(slueViewGrupoC, slueGrupoC)

        ' Clasificaciones 1
        objSlueGrid.CargarClasificacion(slueViewClasiC, slueClasiC)

        ' Rutas ---------------------------------------
        objSlueGrid.CargarRutas(slueViewRutaC, slueRutaC)

        ' Zonas ---------------------------------------
        objSlueGrid.CargarZonas(slueViewZonaC, slueZonaC)

        ' Almacen  -------------------------------------------------
        objSlueGrid.CargarAlmacen(slueViewAlmacenC, slueAlmacenC, "")

        ' Carga Bancos de Cobro -------------------------------------
        objSlueGrid.CargarBancoCli(slueBancoCView, slueBancoC, 0, "Bancos de Cobro", "BancosRemesas")

        ' **********************
        '    PROVEEDORES
        ' ***************************************

        ' Regimenes de Iva -------------------------------------------------------
        cboRegiIvaP.Properties.Items.Add("General")
        ' Supplier IVA regimes repeat the client list with the same three entries and order.
        cboRegiIvaP.Properties.Items.Add("Recargo")
        cboRegiIvaP.Properties.Items.Add("Exento")


        ' Formatos Presupuestos ---------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Presupuesto de Compras'"

        ' ReDim without Preserve discards the earlier contents, so all eight cells must be filled
        ' again even though the values are identical to the client block.
        ReDim objDisenoGridView.sDatosGridView(1, 3)
        objDisenoGridView.sDatosGridView(0, 0) = "Nombre"
        objDisenoGridView.sDatosGridView(0, 1) = "sNombreReport"
        objDisenoGridView.sDatosGridView(0, 2) = "200"
        objDisenoGridView.sDatosGridView(0, 3) = "Texto"

        objDisenoGridView.sDatosGridView(1, 0) = "Descripción"
        objDisenoGridView.sDatosGridView(1, 1) = "sDescripcion"
        objDisenoGridView.sDatosGridView(1, 2) = "200"
        objDisenoGridView.sDatosGridView(1, 3) = "Texto"

        ' Purchase formats reuse the client popup titles; only the sGrupo filter tells them apart.
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoPreP, slueFormatoPreP, strSql, "InformesNew", "Listado de Formatos de Presupuestos", 600, 300)
        slueFormatoPreP.Properties.DisplayMember = "sNombreReport"
        slueFormatoPreP.Properties.ValueMember = "sNombreReport"

        ' Formatos Pedidos ---------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Pedido de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoPedP, slueFormatoPedP, strSql, "InformesNew", "Listado de Formatos de Pedidos", 600, 300)
        slueFormatoPedP.Properties.DisplayMember = "sNombreReport"
        slueFormatoPedP.Properties.ValueMember = "sNombreReport"

        ' Formatos Albaranes ------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Albarán de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoAlbP, slueFormatoAlbP, strSql, "InformesNew", "Listado de Formatos de Albaranes", 600, 300)
        slueFormatoAlbP.Properties.DisplayMember = "sNombreReport"
        slueFormatoAlbP.Properties.ValueMember = "sNombreReport"

        ' Formatos Facturas ------------------------------------------------
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Factura de Compras'"
        objDesignerGridBand.EnviarDiseñorComboSearch(objDisenoGridView, slueViewFormatoFacP, slueFormatoFacP, strSql, "InformesNew", "Listado de Formatos de Facturas", 600, 300)
        slueFormatoFacP.Properties.DisplayMember = "sNombreReport"
        slueFormatoFacP.Properties.ValueMember = "sNombreReport"

        ' Carga Series ---------------------------------------
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePreP, slueSeriePreP, "")
        ' Supplier series come from SeriesPro and cover four documents, with no repair-order
        ' series.
        objSlueGrid.CargarSeries("SeriesPro", slueViewSeriePedP, slueSeriePedP, "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieAlbP, slueSerieAlbP, "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerieFacP, slueSerieFacP, "")

        ' Formas Pago  ---------------------------------------
        objSlueGrid.CargarFormasPago(slueViewFormaPagoP, slueFormaPagoP)

        ' Representantes -------------------------------------
        objSlueGrid.CargarRepresentantes(slueViewRepresentanteP, slueRepresentanteP)

        ' Transportitas ---------------------------------
        objSlueGrid.CargarTransportistas(slueViewTransportistaP, slueTransportistaP)

        ' Tipos de Iva ----------------------------------
        objSlueGrid.CargarTipoIva(slueViewTipoIvaP, slueTipoIvaP)

        ' Grupos ---------------------------------------
        objSlueGrid.CargarGrupos(slueViewGrupoP, slueGrupoP)

        ' Rutas ---------------------------------------
        objSlueGrid.CargarRutas(slueViewRutaP, slueRutaP)

        ' Zonas ---------------------------------------
        objSlueGrid.CargarZonas(slueViewZonaP, slueZonaP)

        ' Carga Bancos Proveedores-------------------------------------
        objSlueGrid.CargarBancoCli(slueBancoPView, slueBancoP, 0, "Bancos de Cobro", "BancosRemesas")

        ' ******************************
        '    ARTICULOS
        ' ******************************

        ' Tipos de Iva ----------------------------------
        objSlueGrid.CargarTipoIva(slueViewTipoIvaA, slueTipoIvaA)

        ' Almacen  -------------------------------------------------
        objSlueGrid.CargarAlmacen(slueViewAlmacenA, slueAlmacenA, "")

        ' Familias ----------------------------------------------
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)

        ' SubFamilias ----------------------------------------------
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)

        ' Partidas Estad ----------------------------------------------
        objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)

        ' Proveedor Estandar ----------------------------------------------
        objSlueGrid.CargarProveedores(slueViewProveedor, slueProveedor)

        ' Fabricante ----------------------------------------------
        objSlueGrid.CargarProveedores(slueViewFabricante, slueFabricante)

        ' GrupoRef ----------------------------------------------
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
        ' Group and subgroup reference lookups each take an extra string argument, passed here as
        ' given.
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")

        ' The same CargarTipos loader used for the client type lookup also fills this type lookup
        ' in the articles block.
        objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)

        ' *****************************
        ' ***   CONFIGURACION MODULO 
        ' *****************************

        ' Remesas -------------------------------
        objSlueGrid.CargarBancoCli(slueBancoRemView, slueBancoRem, 0, "Bancos", "BancosRemesas")
        ' Both remittance bank lookups read BancosRemesas with 0 and the title "Bancos", while the
        ' client and supplier bank lookups pass "Bancos de Cobro" against the same table.
        objSlueGrid.CargarBancoCli(slueBancoRemDocView, slueBancoRemDoc, 0, "Bancos", "BancosRemesas")

        ' Caja  --------------------------------------
        objSlueGrid.Cajas(slueCajaView, slueCaja)

        ' Carga Unidades de Medida ---------------------------------------
        strSql = "SELECT strNombre FROM UndMedida"
        ' LlenarDataTable runs the query and hands back the table; the code uses its Rows
        ' directly, so it expects a table object and never Nothing.
        Dim dtUndMedida As DataTable = objFunciones.LlenarDataTable(strSql)
        ' With no rows the combo simply stays empty and nothing else in the method depends on it.
        If dtUndMedida.Rows.Count > 0 Then
            ' Rows are typed as Object, so dtR("strNombre") is resolved by late binding at run
            ' time through the DataRow default indexer.
            For Each dtR As Object In dtUndMedida.Rows
                ' Each name is added as the raw field value, one combo item per row, in the order
                ' the query returns them.
                cboUndMedida.Properties.Items.Add(dtR("strNombre"))
            Next
        End If

        ' Format with "yyyy" turns the current date into the four-digit year as text, which
        ' becomes the year field's default.
        txtAño.EditValue = Format(Now(), "yyyy")

        ' Called last, once every lookup and combo above already has its items loaded.
        AsignamosValoresDefecto()

    End Sub


End Class
