' Loads the sales-invoice lines into a banded master grid and, when linked documents are switched
' on, nests related delivery-note, order, quote, due-date and journal rows beneath them. FacturaV
' runs the invoice query, adds the result to a new DataSet, then adds one table per linked
' document and joins each one to its parent with a DataRelation. Table names, key columns and
' price and customer fields for the linked queries come from IniCtlDoc, so
' CargarConfiVinculosClientes must run before those queries are built. The finished DataSet
' becomes the grid's data source, and the grid's visibility depends on how many invoice lines it
' shows.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraRichEdit
Imports System
Imports System.Collections.Generic
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrintingLinks

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "Facturas"
    ''' <summary>
    ''' Rebuilds the whole grid on each call. The invoice lines are always loaded; the linked levels
    ''' are loaded only when the toggle button's caption reads "Ocultar Documentos Vinculados", so
    ''' that caption serves as the on/off state.
    ''' </summary>
    Public Sub FacturaV()

        Dim dsxRef As New DataSet
        Dim oDis As Funciones.DiseñoGrid
        oDis = New Funciones.DiseñoGrid
        Dim sSqlWhere As String = ""
        Dim sSql As String = ""

        ' Unbinds the previous source before columns and data are rebuilt, so the old tables are
        ' not shown while the new layout is created.
        GridControl.DataSource = Nothing

        ' These mode fields are set before MovimientosGrid is first called, so the sales/invoice
        ' context is in place before any column layout is built.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Facturas"
        oDis = MovimientosGrid("Factura", "strNumFactura", "numCdCliente", "strNomCliente", "numPrecio")

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", oDis.sDatosGridView, "FACTURAS CLIENTES", "ConFacClientes")

        sSql = "SELECT FacClientes.strObserva,  FacClientes.strNomCliente, ConFacClientes.strNumFactura, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numDto, 
                ConFacClientes.numCantidad, ConFacClientes.numServidas, ConFacClientes.numImporte, ConFacClientes.numPrecio, ConFacClientes.nIdConFacCliente, FacClientes.fecFecha, 
                FacClientes.numCdCliente, ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente, ConFacClientes.fecFechaInicio, ConFacClientes.fecFechaFin, ConFacClientes.strGrupoRef, 
                ConFacClientes.strSubGrupoRef, ConFacClientes.nIdConAlbCliente FROM ConFacClientes INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura"
        ' sFiltro is inserted between the join and this ORDER BY. Whatever it holds must therefore
        ' be valid SQL at that point, such as a WHERE condition on the joined tables.
        sSqlWhere = " ORDER BY ConFacClientes.strReferencia"

        sSql = sSql & sFiltro & sSqlWhere
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", sSql)

        ' This is a late-bound conversion from Object. It works only while LlenarTablaGrid returns
        ' a DataTable; any other type fails at run time.
        Dim dt As DataTable = GridControl.DataSource

        ' Tables.Add throws if dt already belongs to another DataSet. The master table must also
        ' be added first, because every relation below looks it up by dt.TableName.
        dsxRef.Tables.Add(dt)

        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then

            ' Must run before the next line, because every linked query below reads table and
            ' field names from IniCtlDoc.
            CargarConfiVinculosClientes()

            ' Only the delivery-note line id (sIdLineaAlb) links these rows up to invoice lines.
            ' The order-line id (sIdLineaPed) is selected last because the Level3 relation uses it
            ' as the parent key.
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            oDis = MovimientosGrid("Albaranes", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dt_3 As DataTable

            dt_3 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", oDis.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql)

            dsxRef.Tables.Add(dt_3)
            ' Relations.Add is called without constraints, so parent values need not be unique and
            ' child rows without a parent are allowed. The parent here is the fixed invoice query,
            ' so sIdLineaAlb must name one of its columns.
            dsxRef.Relations.Add("Level2", dsxRef.Tables(dt.TableName).Columns(IniCtlDoc.sIdLineaAlb), dsxRef.Tables(dt_3.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Pairs the warehouse code column of this detail view with a lookup over Almacenes,
            ' showing code (width 80) and name (width 150).
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")


            ' The selected sIdLineaPre column is the parent key for the quote level (Level4), just
            ' as sIdLineaPed was for this level.
            sSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            oDis = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dt_4 As DataTable
            dt_4 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", oDis.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSql)

            dsxRef.Tables.Add(dt_4)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Chains orders under delivery notes. For example, a delivery-note line whose
            ' sIdLineaPed value is 12 lists every order line with 12 in that column, which gives
            ' the hierarchy invoice line → delivery note → order.
            dsxRef.Relations.Add("Level3", dsxRef.Tables(dt_3.TableName).Columns(IniCtlDoc.sIdLineaPed), dsxRef.Tables(dt_4.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            ' Unlike the other key columns, sIdLineaPre is not qualified with a table name here.
            ' It must therefore be unambiguous across the joined tables for the query to run.
            sSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            oDis = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dt_5 As DataTable
            dt_5 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", oDis.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSql)

            dsxRef.Tables.Add(dt_5)

            ' The last step of the chain. Each quote line sits under the order lines that share
            ' its sIdLineaPre value.
            dsxRef.Relations.Add("Level4", dsxRef.Tables(dt_4.TableName).Columns(IniCtlDoc.sIdLineaPre), dsxRef.Tables(dt_5.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView4, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            'VENCIMIENTOS VINCULADOS 
            sSql = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " & IniCtlDoc.sTablaVtos & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos & ".bolAgrupado, " & IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " & IniCtlDoc.sTablaVtos & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " & IniCtlDoc.sTablaVtos & ".strConcepto FROM " & IniCtlDoc.sTablaVtos

            ' Each row is one grid column: caption, field name, width in pixels, and a format kind
            ' such as Texto, Fecha, Importe, CheckBox or Memo.
            oDis.sDatosGridView = New String(,) {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, {"Importe Vencimiento", "numImporteVto", "95", "Importe"}, {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, {"Nº Factura", "strNumFactura", "95", "Texto"}, {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, {"Forma Pago", "numCdFormaPago", "150", "Texto"}, {"Devolución", "bolDevolucion", "80", "CheckBox"}, {"Agrupado", "bolAgrupado", "80", "CheckBox"}, {"Pendiente", "bolPendiente", "80", "CheckBox"}, {"Cobrado", "bolCobrado", "80", "CheckBox"}, {"Remesado", "bolRemesado", "80", "CheckBox"}, {"Concepto", "strConcepto", "200", "Memo"}}

            Dim dt_6 As DataTable

            dt_6 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Recibos", oDis.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, sSql)

            ' Sums the pending and total amounts as currency with two decimals. They only show
            ' because the footer is turned on below.
            BandedGridView9.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
            BandedGridView9.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})

            sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            ' Shows the payment-method name beside its code, using a lookup over FormasPago.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView9, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago")

            BandedGridView9.OptionsView.ShowFooter = True


            dsxRef.Tables.Add(dt_6)

            ' The key is the invoice number, not a line id. Every line of the same invoice
            ' therefore shows the same due dates. For example, all lines of invoice A100 list
            ' every row whose strNumFactura is A100. Because constraints are off, rows for other
            ' invoices are kept without raising an error.
            dsxRef.Relations.Add("Level9", dsxRef.Tables(dt.TableName).Columns("strNumFactura"), dsxRef.Tables(dt_6.TableName).Columns("strNumFactura"), False)

            ' The journal is also loaded without a filter. It is matched to invoices through
            ' sDOCUMENTO in the Level10 relation.
            sSql = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDiario "

            oDis.sDatosGridView = New String(,) {{"Nº Asiento", "ASIEN", "80", "Entero"}, {"Fecha", "FECHA", "90", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"}, {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"}, {"Debe", "EURODEBE", "90", "Importe"}, {"Haber", "EUROHABER", "90", "Importe"}, {"Base Imponible", "BASEEURO", "90", "Importe"}, {"% IVA.", "IVA", "70", "Porcentaje"}, {"% RE", "RECEQUIV", "70", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "90", "Texto"}, {"Serie", "sCLAVE", "50", "Texto"}, {"Su Documento", "DOCUMENTO", "95", "Texto"}, {"Traspasado", "BOLTRAS", "80", "CheckBox"}}

            Dim dt_7 As DataTable
            dt_7 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Asiento", oDis.sDatosGridView, "Asiento Vinculado", "XDiario", sSql)

            ' The debit and credit totals are summed in the footer so the entry can be checked for
            ' balance by eye.
            BandedGridView10.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            BandedGridView10.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})

            BandedGridView10.OptionsView.ShowFooter = True
            dsxRef.Tables.Add(dt_7)

            ' Journal rows whose sDOCUMENTO equals the invoice line's strNumFactura become
            ' children. Relation names must be unique within dsxRef, and each pair of columns must
            ' have matching data types, or Add throws.
            dsxRef.Relations.Add("Level10", dsxRef.Tables(dt.TableName).Columns("strNumFactura"), dsxRef.Tables(dt_7.TableName).Columns("sDOCUMENTO"), False)

        End If


        ' Binding the whole DataSet lets the grid follow the relations above for its detail
        ' levels. When the toggle is off, the DataSet holds only the invoice table.
        GridControl.DataSource = dsxRef
        cmdIncluirVinculos.Visible = True

        ' RowCount is read after the new source is bound. With no invoice lines, both the grid and
        ' the search control are hidden rather than showing an empty view.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True

            BandedGridView1.OptionsView.ShowFooter = True
            ' Adds a currency sum of line amounts to the master footer.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If

        ' The pending-only button is hidden for invoices, while the linked-documents toggle was
        ' made visible above.
        cmdSoloPend.Visible = False
        BandedGridView1.OptionsView.ShowViewCaption = True

    End Sub
#End Region

End Class
