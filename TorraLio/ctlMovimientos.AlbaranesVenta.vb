' Fills the control's banded grid with ConAlbClientes lines joined to their AlbClientes header,
' optionally keeping only lines whose numCantidad differs from numServidas. When linked documents
' are switched on, it loads order, quote and invoice line tables whose table and column names come
' from IniCtlDoc. It puts every table in one DataSet and relates them by line-id columns, so the
' grid can show the linked lines as detail levels under each line. The two command buttons'
' captions act as the on/off state for both options, and sFiltro, read from class state, is
' spliced into the main query.
Imports System.Data.SqlClient

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds the views and reloads all data on every call, so it can be run again after either
    ''' toggle button changes caption.
    ''' </summary>
    Public Sub AlbaranV()
        Dim ds As DataSet = New DataSet(), dt1 As DataTable
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        Dim VistaSQL1 As String = ""
        Dim sOrderBy As String = ""
        Dim sWhere As String = ""

        ' Unbinds the grid before the column designs below are recreated on it.
        GridControl.DataSource = Nothing
        ' These class-level fields record which document family the control is showing.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"
        ' The design carries the document-specific column names (number, customer code, customer
        ' name, price) into the column creation on the next line.
        oDiseñoGrid = MovimientosGrid("Albarán", "strNumAlbaran", "numCdCliente", "strNomCliente", "numPrecio")
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", oDiseñoGrid.sDatosGridView, "ALBARANES CLIENTES", "ConAlbClientes")
        VistaSQL1 = "SELECT AlbClientes.strObserva,  AlbClientes.strNomCliente, ConAlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, 
                ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numImporte, ConAlbClientes.numPrecio, ConAlbClientes.nIdConAlbCliente, AlbClientes.fecFecha, 
                AlbClientes.numCdCliente, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, ConAlbClientes.fecFechaInicio, ConAlbClientes.fecFechaFin, ConAlbClientes.strGrupoRef, 
                ConAlbClientes.strSubGrupoRef, ConAlbClientes.nIdConPedCliente FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran"
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            ' sFiltro is appended directly after the JOIN, so a non-empty filter already supplies
            ' the WHERE keyword and the pending test must join it with AND; an empty filter makes
            ' the pending test open its own WHERE.
            If sFiltro = "" Then
                sWhere = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sWhere = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If
        End If
        sOrderBy = " ORDER BY ConAlbClientes.strReferencia"
        ' The pieces go in this order (base query, filter, pending test, ORDER BY) because ORDER
        ' BY has to come last in the statement.
        VistaSQL1 = VistaSQL1 & sFiltro & sWhere & sOrderBy
        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", VistaSQL1)
        dt1 = GridControl.DataSource
        ' The main line table becomes the parent table of the DataSet that the relations below are
        ' built on.
        ds.Tables.Add(dt1)

        ' The linked-document caption works the same way: "Ocultar Documentos Vinculados" means
        ' the links are currently shown.
        If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
            Dim dt2 As DataTable
            ' This must run first, because the IniCtlDoc table and column names used in the three
            ' queries below are read after it.
            CargarConfiVinculosClientes()
            VistaSQL1 = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "
            oDiseñoGrid = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            ' CrearColumnasGrid both designs BandedGridView2 and returns the filled order-line
            ' table that is then added to the DataSet.
            dt2 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", oDiseñoGrid.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed & "", VistaSQL1, False, False, False, False, False, Nothing)
            ds.Tables.Add(dt2)
            VistaSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Gives the numCdAlmacen column of the order view a lookup listing each code with its
            ' name from Almacenes.
            objDesignerGridBand.LlenarSlueEnGrid(VistaSQL1, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' Order lines hang under the main lines through the configured sIdLineaPed column,
            ' which must be one of the columns the first query selects. Passing False creates no
            ' constraints, so order lines without a matching parent do not raise an error.
            ds.Relations.Add("Level2", ds.Tables(dt1.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dt2.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            VistaSQL1 = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "
            oDiseñoGrid = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            Dim dt3 As DataTable
            dt3 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", oDiseñoGrid.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, VistaSQL1, False, False, False, False, False, Nothing)
            ds.Tables.Add(dt3)
            ' Quote lines are nested under order lines (dt2), not under the main lines, which
            ' gives a third level reached through sIdLineaPre.
            ds.Relations.Add("Level3", ds.Tables(dt2.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dt3.TableName).Columns(IniCtlDoc.sIdLineaPre), False)
            VistaSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(VistaSQL1, BandedGridView3, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            Dim dt4 As DataTable
            ' The invoice query also selects the sIdLineaAlb column so that each invoice line can
            ' point back to a main line.
            VistaSQL1 = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb & "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "
            oDiseñoGrid = MovimientosGrid("Facturas", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)
            dt4 = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView9, "Referencias", oDiseñoGrid.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, VistaSQL1, False, False, False, False, False, Nothing)
            ds.Tables.Add(dt4)
            ' Invoices attach directly to dt1 as well, so a main line has two child relations:
            ' orders and invoices.
            ds.Relations.Add("Level9", ds.Tables(dt1.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dt4.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)
            VistaSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(VistaSQL1, BandedGridView9, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' The served-quantity column is hidden in the invoice view only; the order and quote
            ' views keep it.
            BandedGridView9.Columns.Item("numServidas").Visible = False
        End If

        ' Rebinds the grid to dt1 now that it belongs to the DataSet, so its child relations are
        ' reachable from the grid.
        GridControl.DataSource = dt1
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True

        ' With no rows, both the grid and scBuscar are hidden instead of showing an empty grid.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' Adds a footer total of numImporte, formatted as currency with two decimals.
            BandedGridView1.Columns.Item("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If
        BandedGridView1.OptionsView.ShowViewCaption = True
    End Sub
End Class
