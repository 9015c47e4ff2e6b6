' Builds the nested detail levels of the document grid that show what is linked to a delivery note
' or an invoice, and passes the main grid view's events on to the control's own events. For each
' linked document type, AlbaranesVinculados and FacturasVinculados follow the same steps. They
' build a SELECT over the line table joined to its header table, take a column layout, and let
' objDesignerGridBand.CrearColumnasGrid create the banded view's columns and return the loaded
' DataTable. They then add that table to the DataSet, hang it under its parent level with a named
' relation, and attach a warehouse or payment-method lookup. Both read the shared fields sNumDoc
' and nCodCliPro, and the table and column names held by IniCtlDoc. The caller must already have
' put the detail table (and, for invoices, the header table) in the DataSet, because every
' relation finds its parent there by TableName.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports Funciones
Imports DevExpress.Data

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    '...............................................................
    '   Variables públicas a las que se pasa desde el principal ..
    '...............................................................

    '...............................................................
    '   Rellena los Grids con los valores de los Detalles ........
    '   vinculados Pedidos - Albaranes - Facturas ................
    '...............................................................
    Private Sub AlbaranesVinculados(ByVal dtDetalles As DataTable, ByVal ds As DataSet, _
                                   ByVal BVPedidos As BandedGrid.BandedGridView,
                                ByVal LevelPed As String,
                                ByVal BVPresupuestos As BandedGrid.BandedGridView,
                                ByVal LevelPre As String, _
                                ByVal BVFacturas As BandedGrid.BandedGridView,
                                ByVal LevelFac As String)
        '------------------------------------------------------------------------------------------
        '   Pedidos Vinculados ....................................................................
        '------------------------------------------------------------------------------------------
        Dim dtPedidos As DataTable
        Dim oDgv As DiseñoGrid = New DiseñoGrid
        ' Stays Nothing while sNumDoc is empty. In VB, concatenating Nothing adds no text, so
        ' every query below then has no WHERE and loads all rows of its joined tables.
        Dim strFiltro As String
        If sNumDoc <> "" Then
            ' Orders are narrowed by the customer/supplier code, not by the document number. The
            ' code is appended unquoted; with nCodCliPro 43 the clause ends in "...=43".
            strFiltro = " WHERE " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' The last column selected is the quote-line id stored on each order line. The quotes
        ' level below relates on it, so it must stay in this column list.
        Dim strSql As String = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & _
                               IniCtlDoc.sTablaConPed & _
                               ".strNumPedido, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".strReferencia, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".strDescripcion, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".numCdAlmacen, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".numDto, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".numCantidad, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".numServidas, " & _
                               IniCtlDoc.sTablaConPed & _
                               ".numImporte, " & _
                               IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & _
                               IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & _
                               IniCtlDoc.sTablaPed & ".fecFecha, " & _
                               IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                               IniCtlDoc.sTablaConPed & ".numDiasAlq," & _
                               IniCtlDoc.sTablaConPed & ".numCoeficiente, " & _
                               IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & _
                               IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & _
                               IniCtlDoc.sTablaConPed & ".strGrupoRef, " & _
                               IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & _
                               IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & _
                               " FROM " & IniCtlDoc.sTablaConPed & _
                               " INNER JOIN " & IniCtlDoc.sTablaPed & _
                               " ON " & IniCtlDoc.sTablaConPed & _
                               ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido " & strFiltro

        ' MovimientosGrid builds the column layout for this level from the document label, the
        ' number field and the code, name and price column names. Only its sDatosGridView is used
        ' afterwards.
        oDgv = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        '   Carga las cabeceras del Grid ......................................................
        dtPedidos = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos, "Referencias", oDgv.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, strSql)
        ' The table has to be in ds before any relation uses it: ds.Tables(TableName) returns
        ' Nothing for a table not added, and a DataSet will not relate tables it does not hold.
        ' Adding a second table with the same name throws.
        ds.Tables.Add(dtPedidos)
        '   Consulta para cargar almacen del Pedido ...........................................
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Fills the numCdAlmacen column of the orders view from Almacenes, with code and
        ' warehouse-name columns of widths 80 and 150. The relation that follows hangs the orders
        ' under the detail lines by order-line id.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVPedidos, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        '   Relación entre Cabecera y detalles .................................................
        ds.Relations.Add(LevelPed, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
        '------------------------------------------------------------------------------------------
        '   Presupuestos Vinculados ...............................................................
        '------------------------------------------------------------------------------------------
        If sNumDoc <> "" Then
            ' Quotes use the same customer/supplier filter as orders. If sNumDoc is empty, the
            ' filter stays Nothing from above.
            strFiltro = " WHERE " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' Quotes are the deepest level of this chain, so no further link column is selected after
        ' the line's own quote-line id.
        strSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & _
                  IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & _
                  IniCtlDoc.sTablaConPre & ".strReferencia, " & _
                  IniCtlDoc.sTablaConPre & ".strDescripcion, " & _
                  IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & _
                  IniCtlDoc.sTablaConPre & ".numDto, " & _
                  IniCtlDoc.sTablaConPre & ".numCantidad, " & _
                  IniCtlDoc.sTablaConPre & ".numServidas, " & _
                  IniCtlDoc.sTablaConPre & ".numImporte, " & _
                  IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & _
                  IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & _
                  IniCtlDoc.sTablaPre & ".fecFecha, " & _
                  IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                  IniCtlDoc.sTablaConPre & ".numDiasAlq," & _
                  IniCtlDoc.sTablaConPre & ".numCoeficiente, " & _
                  IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & _
                  IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & _
                  IniCtlDoc.sTablaConPre & ".strGrupoRef, " & _
                  IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & _
                  IniCtlDoc.sTablaConPre & " INNER JOIN " & _
                  IniCtlDoc.sTablaPre & " ON " & _
                  IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto " & strFiltro

        oDgv = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPresupuestos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos, "Referencias", oDgv.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, strSql)
        ' dtPedidos and dtPresupuestos must both be in ds before the next line runs, because the
        ' relation finds both tables there by name.
        ds.Tables.Add(dtPresupuestos)
        ' Quotes hang under the order level, not under the detail lines: an order line's
        ' quote-line id is matched to the quote line's own id. Passing False creates no
        ' constraints, so order lines without a quote, or repeated ids, load without error.
        ds.Relations.Add(LevelPre, ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Same warehouse lookup as the orders view, attached to the quotes view.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVPresupuestos, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        '------------------------------------------------------------------------------------------
        '   Facturas Vinculadas ...................................................................
        '------------------------------------------------------------------------------------------
        If sNumDoc <> "" Then
            ' Invoices are filtered by the current document number rather than by customer code.
            ' Each single quote is doubled, so the number 12'A ends up as '12''A' inside the SQL
            ' literal.
            strFiltro = " WHERE " & IniCtlDoc.sTablaConFac & ".sNumAlbaran='" & sNumDoc.Replace("'", "''") & "'"
        End If
        ' The last column selected is the delivery-note line id carried by each invoice line. The
        ' relation below links on it.
        strSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & _
                 IniCtlDoc.sTablaConFac & ".strNumFactura, " & _
                 IniCtlDoc.sTablaConFac & ".strReferencia, " & _
                 IniCtlDoc.sTablaConFac & ".strDescripcion, " & _
                 IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & _
                 IniCtlDoc.sTablaConFac & ".numDto, " & _
                 IniCtlDoc.sTablaConFac & ".numCantidad, " & _
                 IniCtlDoc.sTablaConFac & ".numServidas, " & _
                 IniCtlDoc.sTablaConFac & ".numImporte, " & _
                 IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & _
                 IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & _
                 IniCtlDoc.sTablaFac & ".fecFecha, " & _
                 IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                 IniCtlDoc.sTablaConFac & ".numDiasAlq," & _
                 IniCtlDoc.sTablaConFac & ".numCoeficiente, " & _
                 IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & _
                 IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & _
                 IniCtlDoc.sTablaConFac & ".strGrupoRef, " & _
                 IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & _
                 IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & _
                 "  FROM " & IniCtlDoc.sTablaConFac & _
                 " INNER JOIN " & IniCtlDoc.sTablaFac & _
                 " ON " & IniCtlDoc.sTablaConFac & _
                 ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura " & strFiltro
        ' The same layout call as for orders, with the invoice label and number field. Its result
        ' replaces the previous layout in oDgv.
        oDgv = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtFacturas As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVFacturas, "Referencias", oDgv.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, strSql)
        ds.Tables.Add(dtFacturas)
        ' Invoices hang directly under the delivery-note detail lines, at the same depth as the
        ' orders level, matched by delivery-note line id.
        ds.Relations.Add(LevelFac, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFacturas.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVFacturas, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        ' Only the invoice view hides the served-quantity column; the order and quote views keep
        ' it. This must run after CrearColumnasGrid, since the column exists only once the view's
        ' columns are built.
        BVFacturas.Columns("numServidas").Visible = False
    End Sub

    ''' <summary>
    ''' Builds, for an invoice, the chain detail lines → delivery notes → orders → quotes. It also
    ''' builds receipts and ledger entries, both hung on the invoice header table dtDocumentos.
    ''' dtDocumentos and dtDetalles must already be in ds, and dtDocumentos must have a
    ''' strNumFactura column.
    ''' </summary>
    Private Sub FacturasVinculados(ByVal dtDetalles As DataTable, ByVal dtDocumentos As DataTable, _
                                   ByVal ds As DataSet,
                                    ByVal BVVtos As BandedGrid.BandedGridView,
                                    ByVal LevelVtos As String, _
                                    ByVal BVAsientos As BandedGrid.BandedGridView,
                                    ByVal LevelAsientos As String, _
                                    ByVal BVAlbaranes As BandedGrid.BandedGridView,
                                    ByVal LevelAlb As String, _
                                    ByVal BVPedidos As BandedGrid.BandedGridView,
                                    ByVal LevelPed As String, _
                                    ByVal BVPresupuestos As BandedGrid.BandedGridView,
                                    ByVal LevelPre As String)
        '------------------------------------------------------------------------------------------
        '   Albaranes Vinculados ...................................................................
        '------------------------------------------------------------------------------------------
        Dim oDgv As DiseñoGrid = New DiseñoGrid
        ' As in AlbaranesVinculados, this stays Nothing when sNumDoc is empty. Each block below
        ' overwrites it only when sNumDoc has a value.
        Dim strFiltro As String
        If sNumDoc <> "" Then
            ' Delivery notes are filtered by customer/supplier code, not by the invoice number.
            strFiltro = " WHERE " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' The last column is the order-line id on each delivery-note line. The orders level
        ' relates on it further down.
        Dim strSql As String = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & _
                                IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & _
                                IniCtlDoc.sTablaConAlb & ".strReferencia, " & _
                                IniCtlDoc.sTablaConAlb & ".strDescripcion, " & _
                                IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & _
                                IniCtlDoc.sTablaConAlb & ".numDto, " & _
                                IniCtlDoc.sTablaConAlb & ".numCantidad, " & _
                                IniCtlDoc.sTablaConAlb & ".numServidas, " & _
                                IniCtlDoc.sTablaConAlb & ".numImporte, " & _
                                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & _
                                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & _
                                IniCtlDoc.sTablaAlb & ".fecFecha, " & _
                                IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                                IniCtlDoc.sTablaConAlb & ".numDiasAlq," & _
                                IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & _
                                IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & _
                                IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & _
                                IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & _
                                IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & _
                                IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & _
                                " FROM " & IniCtlDoc.sTablaConAlb & _
                                " INNER JOIN " & IniCtlDoc.sTablaAlb & _
                                " ON " & IniCtlDoc.sTablaConAlb & _
                                ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran " & strFiltro
        ' Layout for the delivery-note level, labelled "Albarán", with the delivery-note number
        ' field.
        oDgv = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtAlbaranes As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAlbaranes, "Referencias", oDgv.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, strSql)
        ds.Tables.Add(dtAlbaranes)
        ' Delivery notes hang under the invoice detail lines, matched by delivery-note line id. No
        ' constraints are created, so unmatched lines do not throw.
        ds.Relations.Add(LevelAlb, ds.Tables(dtDetalles.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVAlbaranes, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        '------------------------------------------------------------------------------------------
        '   Pedidos Vinculados ....................................................................
        '------------------------------------------------------------------------------------------
        If sNumDoc <> "" Then
            ' Orders use the same customer/supplier filter.
            strFiltro = " WHERE " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        ' Order lines carry the quote-line id as their last column, for the quotes level below.
        strSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " &
                   IniCtlDoc.sTablaConPed & ".strNumPedido, " & _
                   IniCtlDoc.sTablaConPed & ".strReferencia, " & _
                   IniCtlDoc.sTablaConPed & ".strDescripcion, " & _
                   IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & _
                   IniCtlDoc.sTablaConPed & ".numDto, " & _
                   IniCtlDoc.sTablaConPed & ".numCantidad, " & _
                   IniCtlDoc.sTablaConPed & ".numServidas, " & _
                   IniCtlDoc.sTablaConPed & ".numImporte, " & _
                   IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & _
                   IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & _
                   IniCtlDoc.sTablaPed & ".fecFecha, " & _
                   IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                   IniCtlDoc.sTablaConPed & ".numDiasAlq," & _
                   IniCtlDoc.sTablaConPed & ".numCoeficiente, " & _
                   IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & _
                   IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & _
                   IniCtlDoc.sTablaConPed & ".strGrupoRef, " & _
                   IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & _
                   IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & _
                   " FROM " & IniCtlDoc.sTablaConPed & _
                   " INNER JOIN " & IniCtlDoc.sTablaPed & _
                   " ON " & IniCtlDoc.sTablaConPed & _
                   ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido " & strFiltro
        oDgv = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPedidos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPedidos, "Referencias", oDgv.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, strSql)
        ds.Tables.Add(dtPedidos)
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The orders relation comes after this lookup. The order only needs dtAlbaranes and
        ' dtPedidos to be in ds by then; the relation links a delivery-note line's order-line id
        ' to the order line.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVPedidos, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        '   Relación entre Cabecera y detalles .................................................
        ds.Relations.Add(LevelPed, ds.Tables(dtAlbaranes.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
        '------------------------------------------------------------------------------------------
        '   Presupuestos Vinculados .................................................................
        '------------------------------------------------------------------------------------------
        If sNumDoc <> "" Then
            ' Quotes use the same customer/supplier filter.
            strFiltro = " WHERE " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & "=" & nCodCliPro
        End If
        strSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & _
                  IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & _
                  IniCtlDoc.sTablaConPre & ".strReferencia, " & _
                  IniCtlDoc.sTablaConPre & ".strDescripcion, " & _
                  IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & _
                  IniCtlDoc.sTablaConPre & ".numDto, " & _
                  IniCtlDoc.sTablaConPre & ".numCantidad, " & _
                  IniCtlDoc.sTablaConPre & ".numServidas, " & _
                  IniCtlDoc.sTablaConPre & ".numImporte, " & _
                  IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & _
                  IniCtlDoc.sIdLineaPre & ", " & _
                  IniCtlDoc.sTablaPre & ".fecFecha, " & _
                  IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & _
                  IniCtlDoc.sTablaConPre & ".numDiasAlq," & _
                  IniCtlDoc.sTablaConPre & ".numCoeficiente, " & _
                  IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & _
                  IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & _
                  IniCtlDoc.sTablaConPre & ".strGrupoRef, " & _
                  IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & _
                  IniCtlDoc.sTablaConPre & " INNER JOIN " & _
                  IniCtlDoc.sTablaPre & " ON " & _
                  IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto " & strFiltro

        oDgv = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
        Dim dtPresupuestos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVPresupuestos, "Referencias", oDgv.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, strSql)
        ds.Tables.Add(dtPresupuestos)
        ' Quotes hang under orders by quote-line id, completing detail → delivery note → order →
        ' quote.
        ds.Relations.Add(LevelPre, ds.Tables(dtPedidos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVPresupuestos, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        '------------------------------------------------------------------------------------------
        '   Vencimientos Vinculados .................................................................
        '-----------------------------------------------------------------------------------------
        strSql = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " & IniCtlDoc.sTablaVtos & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos & ".bolAgrupado, " & IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " & IniCtlDoc.sTablaVtos & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " & IniCtlDoc.sTablaVtos & ".strConcepto FROM " & IniCtlDoc.sTablaVtos

        ' Replaces the layout from MovimientosGrid. Each row gives caption, field name, width and
        ' editor kind. For example, {"Importe Pendiente","numPendienteVto","95","Importe"} makes a
        ' 95-wide amount column. The receipts query above has no WHERE, so every receipt is loaded
        ' and the relation decides which rows go under each invoice.
        oDgv.sDatosGridView = New String(,) {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, {"Importe Vencimiento", "numImporteVto", "95", "Importe"}, {"Importe Pendiente", "numPendienteVto", "95", "Importe"}, {"Nº Factura", "strNumFactura", "95", "Texto"}, {"Fecha Factura", "fecFechaFactura", "95", "Fecha"}, {"Forma Pago", "numCdFormaPago", "150", "Texto"}, {"Devolución", "bolDevolucion", "80", "CheckBox"}, {"Agrupado", "bolAgrupado", "80", "CheckBox"}, {"Pendiente", "bolPendiente", "80", "CheckBox"}, {"Cobrado", "bolCobrado", "80", "CheckBox"}, {"Remesado", "bolRemesado", "80", "CheckBox"}, {"Concepto", "strConcepto", "200", "Memo"}}

        ' Creates the receipts view under a "Recibos" band and returns its loaded table.
        Dim dtVencimientos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVVtos, "Recibos", oDgv.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, strSql)

        ' Footer sums of pending and full amounts, formatted as currency with two decimals;
        ' amounts 120.5 and 79.5 show as 200.00 in the current culture's currency. They only
        ' appear because ShowFooter is turned on below.
        BVVtos.Columns("numPendienteVto").Summary.AddRange(
            New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
        BVVtos.Columns("numImporteVto").Summary.AddRange(
            New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
        '   Consulta para cargar la Forma de Pago del Vcto .....................................
        strSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' The payment-method code column becomes a lookup over FormasPago, with widths 80 for the
        ' code and 300 for the name.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, BVVtos, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago")
        '   Muestra Pie del Grid ...............................................................
        BVVtos.OptionsView.ShowFooter = True
        ' Receipts are matched to the invoice header by strNumFactura, not to the detail lines. A
        ' receipt whose invoice is not in dtDocumentos simply has no parent, since constraints are
        ' off.
        ds.Tables.Add(dtVencimientos)
        '   Relación entre Cabecera y detalles .................................................
        ds.Relations.Add(LevelVtos, ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"), ds.Tables(dtVencimientos.TableName).Columns("strNumFactura"), False)
        '--------------------------------------------------------------------------------------
        '   Asiento Vinculado .................................................................
        '--------------------------------------------------------------------------------------
        strSql = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA" & vbCrLf & "                FROM XDiario "
        ' Ledger columns: amounts for debit, credit and base, percentages for VAT and surcharge,
        ' and a checkbox for the transferred flag. The caption "Nº Factura" is placed on
        ' sDOCUMENTO, the column the relation below links on.
        oDgv.sDatosGridView = New String(,) {{"Nº Asiento", "ASIEN", "80", "Entero"}, {"Fecha", "FECHA", "90", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"}, {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"}, {"Debe", "EURODEBE", "90", "Importe"}, {"Haber", "EUROHABER", "90", "Importe"}, {"Base Imponible", "BASEEURO", "90", "Importe"}, {"% IVA.", "IVA", "70", "Porcentaje"}, {"% RE", "RECEQUIV", "70", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "90", "Texto"}, {"Serie", "sCLAVE", "50", "Texto"}, {"Su Documento", "DOCUMENTO", "95", "Texto"}, {"Traspasado", "BOLTRAS", "80", "CheckBox"}}
        ' "XDiario" is passed as the table name for this level. The query loads the whole of
        ' XDiario without a filter.
        Dim dtAsientos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BVAsientos, "Asiento", oDgv.sDatosGridView, "Asiento Vinculado", "XDiario", strSql)
        ' Debit and credit get currency sums in the footer in the same way as the receipts view.
        BVAsientos.Columns("EURODEBE").Summary.AddRange(
          New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
        BVAsientos.Columns("EUROHABER").Summary.AddRange(
          New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
        ' Without this, the two summaries above are set but not displayed.
        BVAsientos.OptionsView.ShowFooter = True
        ds.Tables.Add(dtAsientos)
        ' Each invoice header's strNumFactura is matched against the sDOCUMENTO of ledger rows.
        ' All rows carrying that number appear as the invoice's linked entry, whatever their entry
        ' number.
        ds.Relations.Add(LevelAsientos, ds.Tables(dtDocumentos.TableName).Columns("strNumFactura"), ds.Tables(dtAsientos.TableName).Columns("sDOCUMENTO"), False)
    End Sub

    '...............................................................
    '   Pinta las Cabeceras de las Columnas del Grid con diseño ..
    '...............................................................

#Region "./06-Ventas/Propiedades_GridControl"
    ''' <summary>
    ''' Each handler below only re-raises the main view's event through the control's own event, so
    ''' the hosting form decides what happens. Nothing else is done with the event here.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        RaiseEvent EventoCustomDrawColumnHeader(sender, e)
    End Sub

    Private Sub BandedGridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles BandedGridView1.RowClick
        RaiseEvent EventoRowClick(sender, e)
    End Sub

    ''' <summary>
    ''' EventoDobleClick takes no arguments, so handlers learn the row from the view's state rather
    ''' than from the event.
    ''' </summary>
    Private Sub BandedGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BandedGridView1.DoubleClick
        RaiseEvent EventoDobleClick()
    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown
        RaiseEvent EventoKeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' Fires on every change inside a cell editor, before the value is posted. When no auto-filter
    ''' row is shown, lookups, dates and checkboxes are committed at once by simulating Enter, so a
    ''' single pick or click is enough.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        If Not BandedGridView1.OptionsView.ShowAutoFilterRow Then
            Try
                ' If the column has no repository editor, ColumnEdit is Nothing and this line
                ' throws. The empty Catch swallows that, so the type check below still runs.
                If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    ' SendKeys.Send posts the key to the active window, which is the open grid
                    ' editor, so Enter ends the edit there.
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
            Try
                ' The check uses the column's data type, not its editor, so date and boolean
                ' columns commit on change even with no repository editor set.
                Select Case e.Column.ColumnType
                    Case GetType(System.DateTime)
                        SendKeys.Send("{ENTER}")
                    Case GetType(System.Boolean)
                        SendKeys.Send("{ENTER}")
                End Select
            Catch ex As Exception

            End Try
        Else
            ' With the auto-filter row visible, only boolean columns react, and Tab is sent
            ' instead of Enter to move focus on.
            If e.Column.ColumnType Is GetType(System.Boolean) Then
                SendKeys.Send("{TAB}")
            End If
        End If
        Exit Sub
    End Sub

#End Region
End Class
