' Both methods fill the movements grid with supplier purchase lines: PedidoC shows purchase order
' lines and AlbaranC shows delivery note lines. Each one clears the grid, builds the column layout
' with MovimientosGrid, loads the main lines from SQL and puts that table into a local DataSet.
' When the linked-documents button is toggled on, it also loads the linked quote, order, delivery
' note or invoice lines and ties them to the parent lines with DataSet relations. The grid is then
' rebound, and it is shown or hidden depending on whether any rows came back.
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds the supplier order view: column layout first, then data, then the optional linked
    ''' levels. sFiltro and the two button captions are read here as shared state, so they must be
    ''' set before this is called.
    ''' </summary>
    Public Sub PedidoC()

        Dim dts As New DataSet
        Dim DG As New Funciones.DiseñoGrid
        DG = New Funciones.DiseñoGrid
        Dim sWherePendientes As String = ""
        Dim cOrderBy As String = ""
        Dim sSql As String = ""
        ' The grid is unbound before its columns are redefined, so the old source does not stay
        ' bound to the new layout while it is being built.
        GridControl.DataSource = Nothing
        ' These shared fields mark the control as showing purchase orders, set before any grid
        ' work starts.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"

        '1 DEFINIR TODAS LAS FUENTES DE DATOS QUE PUEDEN ESTAR VACIAS
        'DEFINIMOS LA DISPOSICION DE LAS COLUMNAS SG EL TIPO DE DOCUMENTO AL QUE VAMOS A HACER REFERENCIA 
        DG = MovimientosGrid("Pedido", "strNumPedido", "numCdProvedor", "strNomProve", "numCoste")

        'LLENAMOS EL GRID DE VENTAS CON LAS COLUMNAS DEFINIDAS
        modInicio.objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", DG.sDatosGridView, "PEDIDOS PROVEEDORES", "ConPedProveedores")

        'LLENAMOS LAS COLUMNAS DEL GRIDVENTA CON LA FUENTE
        sSql = "SELECT PedProveedores.strObserva,    PedProveedores.strNomProve, ConPedProveedores.strNumPedido, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, 
                ConPedProveedores.numDto, ConPedProveedores.numCantidad, ConPedProveedores.numServidas, ConPedProveedores.numImporte, ConPedProveedores.numCoste, 
                ConPedProveedores.nIdConPedProve, PedProveedores.fecFecha, PedProveedores.numCdProvedor, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente, 
                ConPedProveedores.fecFechaInicio, ConPedProveedores.fecFechaFin, ConPedProveedores.strGrupoRef, ConPedProveedores.strSubGrupoRef, ConPedProveedores.nIdConPreProve
                FROM ConPedProveedores INNER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido"


        If cmdSoloPend.Caption = "Mostrar Todos" Then
            ' sFiltro is appended straight after the join. When it is empty, the pending condition
            ' has to open the WHERE clause itself.
            If sFiltro = "" Then
                sWherePendientes = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                ' A non-empty sFiltro is expected to already start with its own WHERE, so the
                ' pending test is chained with AND.
                sWherePendientes = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
        End If

        ' ORDER BY must come last in the statement, which is why it is concatenated after the
        ' filter and the pending condition.
        cOrderBy = " ORDER BY ConPedProveedores.strReferencia"

        ' The final order is join, then caller filter, then pending condition, then sort. Swapping
        ' any of these pieces produces invalid SQL.
        sSql = sSql & sFiltro & sWherePendientes & cOrderBy
        ' The loaded table is bound at once so BandedGridView1 picks up its rows. The CType below
        ' assumes LlenarTablaGrid returns a DataTable.
        GridControl.DataSource = modInicio.objDesignerGridBand.LlenarTablaGrid("ConPedProveedores", sSql)
        Dim dtMovimientos As DataTable = CType(GridControl.DataSource, DataTable)
        ' The main table is placed in a DataSet so that relations to the linked document tables
        ' can be added later. Tables are later looked up by TableName, so every table added here
        ' needs a distinct name.
        dts.Tables.Add(dtMovimientos)


        ' Like cmdSoloPend, this button caption acts as the on/off state for showing linked
        ' documents.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then

            ' This runs before any IniCtlDoc field is read below. The table names, column names
            ' and line id names used in the next queries all come from IniCtlDoc.
            Me.CargarConfiVinculosProveedores()

            ' No WHERE clause here: every quote line is loaded, and the relation added below
            ' decides which ones appear under each order line.
            sSql = "SELECT " & Me.IniCtlDoc.sTablaPre & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & Me.IniCtlDoc.sTablaConPre & ".strReferencia, " & Me.IniCtlDoc.sTablaConPre & ".strDescripcion, " & Me.IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConPre & ".numDto, " & Me.IniCtlDoc.sTablaConPre & ".numCantidad, " & Me.IniCtlDoc.sTablaConPre & ".numServidas, " & Me.IniCtlDoc.sTablaConPre & ".numImporte, " & Me.IniCtlDoc.sTablaConPre & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConPre & "." & Me.IniCtlDoc.sIdLineaPre & ", " & Me.IniCtlDoc.sTablaPre & ".fecFecha, " & Me.IniCtlDoc.sTablaPre & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConPre & ".numDiasAlq," & Me.IniCtlDoc.sTablaConPre & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConPre & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & Me.IniCtlDoc.sTablaConPre & " INNER JOIN " & Me.IniCtlDoc.sTablaPre & " ON " & Me.IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & Me.IniCtlDoc.sTablaPre & ".strNumPresupuesto "

            ' The layout is rebuilt for the quote level, with the supplier code, name and price
            ' columns taken from IniCtlDoc.
            DG = MovimientosGrid("Presupuesto", "strNumPresupuesto", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE compras CON LAS COLUMNAS DEFINIDAS
            Dim dtPre As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", DG.sDatosGridView, "Presupuestos Vinculados", Me.IniCtlDoc.sTablaConPre, sSql)
            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtPre)


            ' Order lines become parents of quote lines through the column named by sIdLineaPre.
            ' Both tables must contain that column or the relation cannot be created. Passing
            ' False skips constraints, so repeated or unmatched ids are accepted without errors.
            dts.Relations.Add("Level9", dts.Tables(dtMovimientos.TableName).Columns(Me.IniCtlDoc.sIdLineaPre), dts.Tables(dtPre.TableName).Columns(Me.IniCtlDoc.sIdLineaPre), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' A lookup is attached to numCdAlmacen in the quote level, showing warehouse code
            ' (width 80) and name (width 150) taken from Almacenes.
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView9, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)


            'AQUI LOS ALBARANES PROVEEDORES
            sSql = "SELECT " & Me.IniCtlDoc.sTablaAlb & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & Me.IniCtlDoc.sTablaConAlb & ".strReferencia, " & Me.IniCtlDoc.sTablaConAlb & ".strDescripcion, " & Me.IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConAlb & ".numDto, " & Me.IniCtlDoc.sTablaConAlb & ".numCantidad, " & Me.IniCtlDoc.sTablaConAlb & ".numServidas, " & Me.IniCtlDoc.sTablaConAlb & ".numImporte, " & Me.IniCtlDoc.sTablaConAlb & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConAlb & "." & Me.IniCtlDoc.sIdLineaAlb & ", " & Me.IniCtlDoc.sTablaAlb & ".fecFecha, " & Me.IniCtlDoc.sTablaAlb & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConAlb & ".numDiasAlq," & Me.IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & Me.IniCtlDoc.sTablaConAlb & "." & Me.IniCtlDoc.sIdLineaPed & " FROM " & Me.IniCtlDoc.sTablaConAlb & " INNER JOIN " & Me.IniCtlDoc.sTablaAlb & " ON " & Me.IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & Me.IniCtlDoc.sTablaAlb & ".strNumAlbaran "


            ' The delivery note query also selects the sIdLineaPed column, which is the key the
            ' next relation uses to link each note line back to its order line.
            DG = MovimientosGrid("Albarán", "strNumAlbaran", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE ventas CON LAS COLUMNAS DEFINIDAS
            Dim dtAlb As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView10, "Referencias", DG.sDatosGridView, "Albaranes Vinculados", Me.IniCtlDoc.sTablaConAlb, sSql)
            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtAlb)

            ' Delivery note lines hang directly under order lines through sIdLineaPed, without
            ' constraints, just like the quote relation.
            dts.Relations.Add("Level10", dts.Tables(dtMovimientos.TableName).Columns(Me.IniCtlDoc.sIdLineaPed), dts.Tables(dtAlb.TableName).Columns(Me.IniCtlDoc.sIdLineaPed), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView10, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)

            'AQUI LAS FACTURAS PROVEEDORES
            sSql = "SELECT " & Me.IniCtlDoc.sTablaFac & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConFac & ".strNumFactura, " & Me.IniCtlDoc.sTablaConFac & ".strReferencia, " & Me.IniCtlDoc.sTablaConFac & ".strDescripcion, " & Me.IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConFac & ".numDto, " & Me.IniCtlDoc.sTablaConFac & ".numCantidad, " & Me.IniCtlDoc.sTablaConFac & ".numServidas, " & Me.IniCtlDoc.sTablaConFac & ".numImporte, " & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sIdLineaFac & ", " & Me.IniCtlDoc.sTablaFac & ".fecFecha, " & Me.IniCtlDoc.sTablaFac & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConFac & ".numDiasAlq," & Me.IniCtlDoc.sTablaConFac & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConFac & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sIdLineaAlb & "  FROM " & Me.IniCtlDoc.sTablaConFac & " INNER JOIN " & Me.IniCtlDoc.sTablaFac & " ON " & Me.IniCtlDoc.sTablaConFac & ".strNumFactura = " & Me.IniCtlDoc.sTablaFac & ".strNumFactura "

            ' The invoice query selects the sIdLineaAlb column so that invoice lines can be
            ' attached under delivery note lines rather than under order lines.
            DG = MovimientosGrid("Factura", "strNumFactura", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE ventas CON LAS COLUMNAS DEFINIDAS
            Dim dtFac As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView11, "Referencias", DG.sDatosGridView, "Facturas Vinculadas", Me.IniCtlDoc.sTablaConFac, sSql)
            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtFac)

            ' The parent here is the delivery note table, not the order table. That makes invoices
            ' a third level: order, then delivery note, then invoice.
            dts.Relations.Add("Level11", dts.Tables(dtAlb.TableName).Columns(Me.IniCtlDoc.sIdLineaAlb), dts.Tables(dtFac.TableName).Columns(Me.IniCtlDoc.sIdLineaAlb), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView11, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)


        End If

        ' Rebinding after every table and relation has been added lets the grid see the relations
        ' as detail levels of the main table.
        GridControl.DataSource = dtMovimientos

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        ' With no main rows, both the grid and the search panel are hidden instead of showing an
        ' empty view.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True

            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' A footer sum is added to numImporte and formatted as local currency with two
            ' decimals; for example, 1234.5 is shown with two decimal places.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If
        BandedGridView1.OptionsView.ShowViewCaption = True

    End Sub

    ''' <summary>
    ''' Builds the supplier delivery note view with the same steps as PedidoC. Its linked levels are
    ''' orders, then quotes under those orders, and invoices directly under the notes.
    ''' </summary>
    Public Sub AlbaranC()

        Dim dts As New DataSet
        Dim DG As New Funciones.DiseñoGrid
        DG = New Funciones.DiseñoGrid
        Dim sWherePendientes As String = ""
        Dim cOrderBy As String = ""
        Dim sSql As String = ""


        ' The grid is unbound before its columns are redefined for delivery notes.
        GridControl.DataSource = Nothing


        ' These shared fields mark the control as showing purchase delivery notes.
        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"


        ' The layout uses the delivery note number, the supplier code and name, and numCoste as
        ' the price column.
        DG = MovimientosGrid("Albarán", "strNumAlbaran", "numCdProvedor", "strNomProve", "numCoste")

        'LLENAMOS EL GRID DE VENTAS CON LAS COLUMNAS DEFINIDAS
        modInicio.objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", DG.sDatosGridView, "ALBARANES PROVEEDORES", "ConAlbProveedores")


        'LLENAMOS LAS COLUMNAS DEL GRIDVENTA CON LA FUENTE
        sSql = "SELECT AlbProveedores.strObserva,    AlbProveedores.strNomProve, ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, 
               ConAlbProveedores.numDto, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas, ConAlbProveedores.numImporte, ConAlbProveedores.numCoste, ConAlbProveedores.nIdConAlbProve, AlbProveedores.fecFecha, AlbProveedores.numCdProvedor, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente, ConAlbProveedores.fecFechaInicio, ConAlbProveedores.fecFechaFin, ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef, ConAlbProveedores.nIdConPedProve FROM ConAlbProveedores INNER JOIN
                 AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran"

        If cmdSoloPend.Caption = "Mostrar Todos" Then
            ' With no caller filter, the pending condition has to start the WHERE clause.
            If sFiltro = "" Then
                sWherePendientes = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                ' A non-empty sFiltro already supplies the WHERE, so the pending test is joined
                ' with AND.
                sWherePendientes = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If
        End If

        cOrderBy = " ORDER BY ConAlbProveedores.strReferencia"

        ' The pieces go in this order: base query, filter, pending condition, then sort.
        sSql = sSql & sFiltro & sWherePendientes & cOrderBy
        ' The table is bound right away and then cast back to a DataTable, so it can be added to
        ' the DataSet.
        GridControl.DataSource = modInicio.objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", sSql)
        Dim dtMovimientos As DataTable = CType(GridControl.DataSource, DataTable)
        dts.Tables.Add(dtMovimientos)


        ' The linked levels are built only while the button offers to hide them.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
            ' IniCtlDoc is loaded here, before any linked query reads its table or column names.
            Me.CargarConfiVinculosProveedores()

            ' The order query also selects the sIdLineaPre column, which the quote relation
            ' further down needs as its parent key.
            sSql = "SELECT " & Me.IniCtlDoc.sTablaPed & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConPed & ".strNumPedido, " & Me.IniCtlDoc.sTablaConPed & ".strReferencia, " & Me.IniCtlDoc.sTablaConPed & ".strDescripcion, " & Me.IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConPed & ".numDto, " & Me.IniCtlDoc.sTablaConPed & ".numCantidad, " & Me.IniCtlDoc.sTablaConPed & ".numServidas, " & Me.IniCtlDoc.sTablaConPed & ".numImporte, " & Me.IniCtlDoc.sTablaConPed & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConPed & "." & Me.IniCtlDoc.sIdLineaPed & ", " & Me.IniCtlDoc.sTablaPed & ".fecFecha, " & Me.IniCtlDoc.sTablaPed & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConPed & ".numDiasAlq," & Me.IniCtlDoc.sTablaConPed & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConPed & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & Me.IniCtlDoc.sTablaConPed & "." & Me.IniCtlDoc.sIdLineaPre & " FROM " & Me.IniCtlDoc.sTablaConPed & " INNER JOIN " & Me.IniCtlDoc.sTablaPed & " ON " & Me.IniCtlDoc.sTablaConPed & ".strNumPedido = " & Me.IniCtlDoc.sTablaPed & ".strNumPedido "

            ' The layout is rebuilt for the order level, with supplier and price columns taken
            ' from IniCtlDoc.
            DG = MovimientosGrid("Pedidos", "strNumPedido", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE ventas CON LAS COLUMNAS DEFINIDAS
            Dim dtPed As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", DG.sDatosGridView, "Pedidos Vinculados", Me.IniCtlDoc.sTablaConPed, sSql)
            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtPed)
            ' A warehouse lookup is attached to the order level's numCdAlmacen column.
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)

            ' Order lines hang under delivery note lines through sIdLineaPed. This requires the
            ' delivery note query to expose a column with that name.
            dts.Relations.Add("Level2", dts.Tables(dtMovimientos.TableName).Columns(Me.IniCtlDoc.sIdLineaPed), dts.Tables(dtPed.TableName).Columns(Me.IniCtlDoc.sIdLineaPed), False)


            ' Every quote line is loaded; the relation on sIdLineaPre then filters them under each
            ' order line.
            sSql = "SELECT " & Me.IniCtlDoc.sTablaPre & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & Me.IniCtlDoc.sTablaConPre & ".strReferencia, " & Me.IniCtlDoc.sTablaConPre & ".strDescripcion, " & Me.IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConPre & ".numDto, " & Me.IniCtlDoc.sTablaConPre & ".numCantidad, " & Me.IniCtlDoc.sTablaConPre & ".numServidas, " & Me.IniCtlDoc.sTablaConPre & ".numImporte, " & Me.IniCtlDoc.sTablaConPre & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConPre & "." & Me.IniCtlDoc.sIdLineaPre & ", " & Me.IniCtlDoc.sTablaPre & ".fecFecha, " & Me.IniCtlDoc.sTablaPre & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConPre & ".numDiasAlq," & Me.IniCtlDoc.sTablaConPre & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConPre & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & Me.IniCtlDoc.sTablaConPre & " INNER JOIN " & Me.IniCtlDoc.sTablaPre & " ON " & Me.IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & Me.IniCtlDoc.sTablaPre & ".strNumPresupuesto "


            ' The layout is rebuilt for quotes, using the same supplier and price fields from
            ' IniCtlDoc.
            DG = MovimientosGrid("Presupuestos", "strNumPresupuesto", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE ventas CON LAS COLUMNAS DEFINIDAS
            Dim dtPre As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", DG.sDatosGridView, "Presupuestos Vinculados", Me.IniCtlDoc.sTablaConPre, sSql)

            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtPre)

            ' Quotes are attached to order lines, not to delivery notes, which gives a chain of
            ' delivery note, then order, then quote.
            dts.Relations.Add("Level3", dts.Tables(dtPed.TableName).Columns(Me.IniCtlDoc.sIdLineaPre), dts.Tables(dtPre.TableName).Columns(Me.IniCtlDoc.sIdLineaPre), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' A warehouse lookup is attached to the quote level's numCdAlmacen column.
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)


            ' The invoice query selects the sIdLineaAlb column so each invoice line can be matched
            ' to its delivery note line.
            sSql = "SELECT " & Me.IniCtlDoc.sTablaFac & "." & Me.IniCtlDoc.sNombreCampoCliPro & ", " & Me.IniCtlDoc.sTablaConFac & ".strNumFactura, " & Me.IniCtlDoc.sTablaConFac & ".strReferencia, " & Me.IniCtlDoc.sTablaConFac & ".strDescripcion, " & Me.IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & Me.IniCtlDoc.sTablaConFac & ".numDto, " & Me.IniCtlDoc.sTablaConFac & ".numCantidad, " & Me.IniCtlDoc.sTablaConFac & ".numServidas, " & Me.IniCtlDoc.sTablaConFac & ".numImporte, " & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sNombrePrecio & ", " & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sIdLineaFac & ", " & Me.IniCtlDoc.sTablaFac & ".fecFecha, " & Me.IniCtlDoc.sTablaFac & "." & Me.IniCtlDoc.sNombreCampoCdCliPro & ", " & Me.IniCtlDoc.sTablaConFac & ".numDiasAlq," & Me.IniCtlDoc.sTablaConFac & ".numCoeficiente, " & Me.IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & Me.IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & Me.IniCtlDoc.sTablaConFac & ".strGrupoRef, " & Me.IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & Me.IniCtlDoc.sTablaConFac & "." & Me.IniCtlDoc.sIdLineaAlb & "  FROM " & Me.IniCtlDoc.sTablaConFac & " INNER JOIN " & Me.IniCtlDoc.sTablaFac & " ON " & Me.IniCtlDoc.sTablaConFac & ".strNumFactura = " & Me.IniCtlDoc.sTablaFac & ".strNumFactura "

            ' The layout is rebuilt for the invoice level.
            DG = MovimientosGrid("Facturas", "strNumFactura", Me.IniCtlDoc.sNombreCampoCdCliPro, Me.IniCtlDoc.sNombreCampoCliPro, Me.IniCtlDoc.sNombrePrecio)
            'LLENAMOS EL GRID DE ventas CON LAS COLUMNAS DEFINIDAS
            Dim dtFac As DataTable = modInicio.objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", DG.sDatosGridView, "Facturas Vinculadas", Me.IniCtlDoc.sTablaConFac, sSql)

            'LLENAMOS LAS COLUMNAS DEL GRID CON LA FUENTE
            dts.Tables.Add(dtFac)


            ' Invoice lines hang directly under delivery note lines through sIdLineaAlb, without
            ' constraints. The name "Level9" is only unique within this DataSet.
            dts.Relations.Add("Level9", dts.Tables(dtMovimientos.TableName).Columns(Me.IniCtlDoc.sIdLineaAlb), dts.Tables(dtFac.TableName).Columns(Me.IniCtlDoc.sIdLineaAlb), False)
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' A warehouse lookup is attached to the invoice level's numCdAlmacen column.
            modInicio.objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridView9, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False)

            ' The served quantity column is hidden in the invoice level only, after the columns
            ' have been created for it.
            BandedGridView9.Columns("numServidas").Visible = False


        End If

        ' Rebinding to the main table, now inside the DataSet with its relations, exposes the
        ' detail levels to the grid.
        GridControl.DataSource = dtMovimientos

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        ' An empty result hides the grid and the search panel.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True

            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' A currency sum footer with two decimals is added to numImporte.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If
        ' The view caption is turned on whether or not any rows were found.
        BandedGridView1.OptionsView.ShowViewCaption = True

    End Sub

End Class
