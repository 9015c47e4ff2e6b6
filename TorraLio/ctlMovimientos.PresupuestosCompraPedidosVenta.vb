' Fills the movements grid with document lines and, when asked, with the documents linked to them:
' PresupuestoC shows supplier quotation lines and PedidoV shows customer order lines. Each method
' clears the grid and builds the master query from fixed SQL text. It adds the shared sFiltro and
' an optional pending-only condition, then binds the result to BandedGridView1. When linked
' documents are switched on, it loads more line tables whose table and column names come from
' IniCtlDoc. It adds them to one DataSet and chains them with DataRelations, so each level sits
' under its parent row. Both methods end by rebinding the master table and showing or hiding the
' grid by row count.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors.Repository

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads supplier quotation lines, joined with their header for supplier name, date and notes.
    ''' It can then nest linked order, delivery-note and invoice lines below each line as detail
    ''' levels.
    ''' </summary>
    Public Sub PresupuestoC()

        ' Holds the master table and every linked table so the relations between them can be
        ' defined. A new set on each call keeps earlier tables and relations out of it.
        Dim ds As New DataSet
        ' Replaced by each MovimientosGrid call below. Only its sDatosGridView is read, as the
        ' column layout for the view it is passed to.
        Dim ConCab As New Funciones.DiseñoGrid

        Dim sSql As String = ""
        Dim sOrder As String = ""
        Dim Filtro As String = ""

        ' Unbinding first keeps the previous list from staying bound while the views are rebuilt.
        GridControl.DataSource = Nothing

        ' These control-level fields are set before the grid is built, so they reflect the list
        ' being loaded.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"
        '*************************
        '**** Presupuestos   *****
        '*************************

        ConCab = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdProvedor", "strNomProve", "numCoste")

        ' BandedGridView1 is laid out for the table name ConPreProveedores, the same name
        ' LlenarTablaGrid is given below for the data.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", ConCab.sDatosGridView, "PRESUPUESTOS PROVEEDORES", "ConPreProveedores")


        ' Supplier name, date and notes come from the PreProveedores header; all other columns
        ' come from the line table. The text has no WHERE, so sFiltro and Filtro must supply it.
        sSql = "SELECT PreProveedores.strObserva,    PreProveedores.strNomProve, ConPreProveedores.strNumPresupuesto, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, " & _
                "ConPreProveedores.numDto, ConPreProveedores.numCantidad, ConPreProveedores.numServidas, ConPreProveedores.numImporte, ConPreProveedores.numCoste, " & _
                "ConPreProveedores.nIdConPreProve, PreProveedores.fecFecha, PreProveedores.numCdProvedor, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente, " & _
                "ConPreProveedores.fecFechaInicio, ConPreProveedores.fecFechaFin, ConPreProveedores.strGrupoRef, ConPreProveedores.strSubGrupoRef" & _
                " FROM ConPreProveedores INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto"

        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" Then
                Filtro = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                Filtro = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If

        End If
        sOrder = " ORDER BY ConPreProveedores.strReferencia"
        ' The order of the parts matters: sFiltro, then the pending condition, then ORDER BY,
        ' which SQL requires last.
        sSql = sSql & sFiltro & Filtro & sOrder
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPreProveedores", sSql)

        ' DataSource is typed Object, so this implicit conversion needs Option Strict Off. It
        ' throws InvalidCastException if LlenarTablaGrid returned anything other than a DataTable.
        Dim dtPresupuestos As DataTable = GridControl.DataSource
        ' A DataTable can belong to only one DataSet; Add throws ArgumentException if the table is
        ' already in another.
        ds.Tables.Add(dtPresupuestos)

        ' Same caption rule: this text means linked documents are currently shown, so the child
        ' levels are built.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
            ' Called before the queries below, which take every table and column name from
            ' IniCtlDoc.
            Call CargarConfiVinculosProveedores()

            '*****************************
            '**     PEDIDOS **************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            ' Unlike the master query, the linked query above has no filter or order, so every
            ' line of the linked table is loaded and the relation picks each parent's children.
            ' Its last column, named by sIdLineaPre, is the link back to the quotation line.
            ConCab = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' CrearColumnasGrid is given sSql and returns the table used as this level's data;
            ' that returned table is the one added to the DataSet.
            Dim dtConPedCli As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", ConCab.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, sSql)
            ds.Tables.Add(dtConPedCli)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Passes the Almacenes code and name query to LlenarSlueEnGrid for the numCdAlmacen
            ' column of BandedGridView2, with widths 80 and 150.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Makes each quotation line the parent of the order lines whose sIdLineaPre column
            ' holds the same value. Both tables must contain that column with the same data type,
            ' or Add throws. False skips creating constraints, so order lines without a matching
            ' quotation line are still accepted.
            ds.Relations.Add("Level2", ds.Tables(dtPresupuestos.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtConPedCli.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            '*****************************
            '**                  ALBARANES**************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            ' The delivery-note query above selects the sIdLineaPed column, the value that points
            ' back to an order line.
            ConCab = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConAlb As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", ConCab.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql)
            ds.Tables.Add(dtConAlb)
            ' Nests delivery-note lines under order lines by sIdLineaPed, a second level below
            ' each quotation line.
            ds.Relations.Add("Level3", ds.Tables(dtConPedCli.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            '*****************************
            '**                  FACTURAS **************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            ' The invoice query above selects sIdLineaAlb, which ties each invoice line to a
            ' delivery-note line.
            ConCab = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", ConCab.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSql)
            ds.Tables.Add(dtConFac)
            ' Third level: invoice lines under delivery-note lines by sIdLineaAlb. Example: a
            ' quotation line with id 7 shows the order lines whose sIdLineaPre is 7. An order line
            ' among them with sIdLineaPed 12 then shows the delivery-note lines whose sIdLineaPed
            ' is 12, and so on down.
            ds.Relations.Add("Level4", ds.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtConFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView4, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")
        End If
        ' The master table is rebound after all relations exist, so the grid sees its child
        ' relations. When linked documents are off, the table has no child relations.
        GridControl.DataSource = dtPresupuestos

        ' Both toggle buttons are shown again, whatever their previous state.
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True 'para que aparezca cuando vuelvo de presupuestos
        ' With no master rows, the grid and the search control scBuscar are hidden rather than
        ' shown empty.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False

        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' Adds a footer sum of numImporte, formatted as currency with two decimals in the
            ' current culture. This item is added on every load that returns rows.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If
        BandedGridView1.OptionsView.ShowViewCaption = True
    End Sub


    '**************************************************
    '******    MOVIMIENTOS DE CLIENTE     *************
    '**************************************************

    Public Sub PedidoV()

        ' Same flow as PresupuestoC, but for customer order lines. Here linked quotations and
        ' delivery notes both sit directly under each order line, with invoices under the delivery
        ' notes.
        Dim ds As New DataSet
        Dim ConCab As New Funciones.DiseñoGrid

        Dim sSql As String = ""
        Dim sOrder As String = ""
        Dim Filtro As String = ""

        GridControl.DataSource = Nothing

        '*************************
        '**** Pedidos        *****
        '*************************

        ssTipoComprasVentas = "Ventas"
        ' Set alongside ssTipoComprasVentas, before the grid is built.
        sTipoDoc = "Pedidos"

        ' The layout uses customer code, customer name and numPrecio where the supplier list used
        ' numCoste.
        ConCab = MovimientosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numPrecio")

        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", ConCab.sDatosGridView, "PEDIDOS CLIENTES", "ConPedClientes")

        ' Selects the line's own id, nIdConPedCliente, and nIdConPreCliente. Level9 and Level10
        ' below look up columns in this table by the names in IniCtlDoc.sIdLineaPre and
        ' sIdLineaPed, so those names must be among the columns returned here.
        sSql = "SELECT PedClientes.strObserva,  PedClientes.strNomCliente, ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numDto, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, ConPedClientes.nIdConPedCliente, PedClientes.fecFecha, " & _
                "PedClientes.numCdCliente, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ConPedClientes.strGrupoRef, " & _
                "ConPedClientes.strSubGrupoRef, ConPedClientes.nIdConPreCliente FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido"

        ' Same pending-only rule as for quotations: WHERE when sFiltro is empty, AND when sFiltro
        ' already holds a WHERE clause.
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" Then
                Filtro = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                Filtro = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If

        End If

        sOrder = " ORDER BY ConPedClientes.strReferencia"
        sSql = sSql & sFiltro & Filtro & sOrder
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", sSql)

        ' Needs the DataSource to be a DataTable, as in PresupuestoC.
        Dim dtConPedCli As DataTable = GridControl.DataSource
        ds.Tables.Add(dtConPedCli)

        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
            ' Called before any IniCtlDoc name is read by the queries below.
            Call CargarConfiVinculosClientes()

            '*****************************
            '**       PRESUPUESTOS   **************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

            ' The quotation query above adds no parent link; its sIdLineaPre column is what Level9
            ' matches against the order line.
            ConCab = MovimientosGrid("Presupuesto", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConPre As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", ConCab.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSql)
            ds.Tables.Add(dtConPre)
            ' Here the order line is the parent and quotation lines are the children, the reverse
            ' of the document order. Each order line lists the quotation lines whose sIdLineaPre
            ' equals its own value in that column.
            ds.Relations.Add("Level9", ds.Tables(dtConPedCli.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dtConPre.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView9, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            '*****************************
            '**                  ALBARANES       **************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            ConCab = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConAlb As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Referencias", ConCab.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql)
            ds.Tables.Add(dtConAlb)
            ' Level10 also hangs from the order table, so quotations and delivery notes are
            ' sibling levels under each order line.
            ds.Relations.Add("Level10", ds.Tables(dtConPedCli.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView10, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            '*****************************
            '**                  FACTURAS **************
            '*****************************
            sSql = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            ConCab = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dtConFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView11, "Referencias", ConCab.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, sSql)
            ds.Tables.Add(dtConFac)
            ' Invoices nest one level deeper, under delivery-note lines by sIdLineaAlb.
            ds.Relations.Add("Level11", ds.Tables(dtConAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtConFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView11, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        End If
        ' Rebinding after the relations are in place, as in PresupuestoC.
        GridControl.DataSource = dtConPedCli

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True 'para que aparezca cuando vuelvo de presupuestos
        ' Same empty-list handling and footer sum as PresupuestoC; a new sum item is added on
        ' every load with rows.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False

        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If
        BandedGridView1.OptionsView.ShowViewCaption = True

    End Sub

End Class
