' Loads three document lists into the control's banded master grid: sales invoices, supplier
' quotes and supplier orders. Each loader unbinds the grid, defines the header columns, builds a
' SQL string from the shared filter fields sFiltro and bArchivado plus the user's sort setting,
' fills a DataTable and binds it to BandedGridView1. When chkDetalles is ticked it also loads the
' line items for BandedGridView2, linked to the headers by a DataSet relation named "Level2". It
' can then chain linked documents into further views. Each loader clears the shared
' sFiltroArchivado and sFiltroArchivadoDetalles strings before it returns, so the next load does
' not inherit them.
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports Funciones

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shows sales invoices with their outstanding collection amount. Unlike the two supplier
    ''' loaders it joins the due-date table and aggregates, so its query needs a GROUP BY. It hides
    ''' the pending-only button and passes 4 to ControlBotones.
    ''' </summary>
    Public Sub FacturaV()
        Dim dsFactura As New DataSet
        Dim udtDiseñoGridV As New DiseñoGrid
        Dim sOrderBy As String = ""
        Dim sGroupBy As String = ""
        Dim sSQL As String = ""

        ' The binding is dropped first so that the columns and relations can be rebuilt for a
        ' different document type without the grid holding the previous table.
        GridControl.DataSource = Nothing

        ' These shared fields are set here to mark the current view as sales invoices; neither
        ' supplier loader below assigns them.
        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Ventas"

        ' Each row holds a caption, a field name, a width as text and a display kind, in that
        ' order. Field names must match the query's column aliases, for example "ImpPend" and
        ' "nAño", or the column finds no data.
        udtDiseñoGridV.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"}, {"Imp. Cobro Pendiente", "ImpPend", "100", "Importe"}, {"Alquiler", "bolAlquiler", "100", "CheckBox"},
                                        {"Fecha", "fecFecha", "90", "Fecha"}, {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"}, {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                        {"Evento", "strObserva", "300", "Memo"}, {"Información", "strInfo", "300", "Memo"}, {"Nombre", "strNomCliente", "150", "Texto"},
                                        {"Base Imponible", "numTotalImporte", "100", "Importe"}, {"Total IVA", "numTotalIva", "95", "Importe"}, {"Importe Total", "numTotalFactura", "120", "Importe"},
                                        {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"}, {"% Retención", "numPorRetencion", "120", "Porcentaje"}, {"Imp. Retención", "numImpRectencion", "120", "Importe"},
                                        {"Notas", "memNotas", "300", "Memo"}, {"Archivado", "bolArchivado", "90", "CheckBox"}, {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                        {"Serie", "strSerie", "70", "Texto"}, {"Año", "nAño", "70", "Texto"}, {"Su Documento", "strSuDocumento", "120", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                        {"Domicilio", "numIdDomEnvio", "120", "Entero"}, {"Usuario", "strIdOperario", "150", "Texto"}}

        ' Builds BandedGridView1's columns from the array before any data is bound.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "FACTURAS", udtDiseñoGridV.sDatosGridView, "FACTURAS", "FacClientes")

        ' The LEFT OUTER JOIN keeps invoices that have no due-date rows; for those, SUM gives NULL
        ' in ImpPend. nAño takes four characters from position 2 of the invoice number, so
        ' "A1234567" yields "1234".
        sSQL = "SELECT DISTINCT FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, " &
               "FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, " &
               "FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, " &
               "FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, " &
               "FacClientes.strIdOperario, SUBSTRING(FacClientes.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosClientes.numPendienteVto) AS ImpPend " &
               "FROM FacClientes LEFT OUTER JOIN " &
               "VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura"

        ' Every non-aggregated SELECT column must appear here because of the SUM over
        ' VtosClientes. A column added to the SELECT above must also be added here, or SQL Server
        ' rejects the query. nAño needs no entry because it derives from strNumFactura, which is
        ' grouped.
        sGroupBy = " GROUP BY FacClientes.strInfo, FacClientes.numIdDomEnvio, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.bolArchivado, FacClientes.strNumFactura, FacClientes.strSuDocumento, FacClientes.strSerie, " &
               "FacClientes.bolEnviado, FacClientes.strNomSolicita, FacClientes.numCdCliente, FacClientes.fecFecha, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, FacClientes.numImpBruto, FacClientes.numDtoTotal, " &
               "FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, " &
               "FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.Hora, FacClientes.bolAlquiler, FacClientes.strGrupoMat, " &
               "FacClientes.strIdOperario"

        ' An empty sFiltro means no WHERE clause exists yet, so the archived condition has to open
        ' one. Otherwise it is joined to sFiltro's clause with AND. bArchivado is inserted as text
        ' through CStr.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE FacClientes.bolArchivado = " & CStr(bArchivado)
        Else
            sFiltroArchivado = " AND FacClientes.bolArchivado =" & CStr(bArchivado)
        End If

        Dim sOrdenRejilla As String = objConfiguracion.struConfiUsuarios.OrdenDocuRejilla

        ' A setting that matches none of these four captions leaves sOrderBy empty, so the query
        ' runs with no ORDER BY. The invoice number is the tiebreak for rows with equal dates.
        Select Case sOrdenRejilla
            Case "Fecha Documento"
                sOrderBy = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY FacClientes.strNumFactura DESC "
        End Select

        ' The order matters: the WHERE filters come before GROUP BY, and ORDER BY comes last.
        sSQL = sSQL & sFiltro & sFiltroArchivado & sGroupBy & sOrderBy
        ' Cleared right away because it is a shared field that later loads append too.
        sFiltroArchivado = ""

        ' The table returned for "FacClientes" becomes the master table of the DataSet, and the
        ' relation below is looked up by its TableName.
        Dim dtFactura As DataTable = objDesignerGridBand.LlenarTablaGrid("FacClientes", sSQL)
        dsFactura.Tables.Add(dtFactura)

        ' Code/name query for the payment-method column of the master view. The next call does the
        ' same for the delivery-address column.
        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago")

        sSQL = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio")

        ' Detail lines and linked documents are loaded only when the details box is ticked.
        ' Otherwise the grid shows headers alone.
        If chkDetalles.Checked = True Then
            udtDiseñoGridV = MovimientosGrid("Factura", "strNumFactura", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", udtDiseñoGridV.sDatosGridView, "Artículos de la Factura", "ConFacClientes")

            ' The RIGHT OUTER JOIN keeps every invoice header even when it has no lines; such rows
            ' carry NULL line columns. No archived filter is appended here, so lines are read for
            ' all invoices, archived or not.
            sSQL = "SELECT FacClientes.strNomCliente, ConFacClientes.strNumFactura, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numDto, ConFacClientes.numCantidad, " &
                    "ConFacClientes.numServidas, ConFacClientes.numImporte, ConFacClientes.numPrecio, ConFacClientes.nIdConAlbCliente, FacClientes.fecFecha, FacClientes.numCdCliente, ConFacClientes.numDiasAlq, " &
                    "ConFacClientes.numCoeficiente, ConFacClientes.fecFechaInicio, ConFacClientes.fecFechaFin, ConFacClientes.strGrupoRef, ConFacClientes.strSubGrupoRef, ConFacClientes.nIdConFacCliente, ConFacClientes.nIdConTicCliente " &
                    "FROM ConFacClientes RIGHT OUTER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura "
            ' Sets the detail height of BandedGridView2 to 1000.
            BandedGridView2.DetailHeight = 1000

            Dim dtConFactura As DataTable = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", sSQL)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Adds a footer total of numImporte in the current culture's currency format with two
            ' decimals. For example, lines of 10 and 5.25 show 15.25 as currency.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsFactura.Tables.Add(dtConFactura)
            ' Links header and line rows on strNumFactura. The False argument creates no
            ' constraints, so line rows whose invoice is missing from the filtered master table do
            ' not raise an error and simply have no parent.
            dsFactura.Relations.Add("Level2", dsFactura.Tables(dtFactura.TableName).Columns("strNumFactura"), dsFactura.Tables(dtConFactura.TableName).Columns("strNumFactura"), False)

            ' The button caption acts as the toggle state. Linked documents load only while it
            ' offers to hide them. The customer link settings are loaded before the linking call,
            ' which receives the detail table, the header table, the DataSet and pairs of view and
            ' level name.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosClientes()
                FacturasVinculados(dtConFactura, dtFactura, dsFactura, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
            End If
        End If

        ' The master table is bound only after the relation exists, so the DataSet is complete
        ' when the grid reads it.
        GridControl.DataSource = dtFactura
        ' Only these three header columns are made editable here.
        BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True
        BandedGridView1.Columns("strInfo").OptionsColumn.AllowEdit = True
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = False
        chkArchivados.Visible = True

        ' An empty result hides both the grid and the search control. Any rows make them visible
        ' again.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Each loader passes its own code: 4 here, 5 for quotes, 6 for orders.
        ControlBotones(4)
        ' This loader never sets the details filter; it is cleared so a value left by an earlier
        ' supplier load cannot carry over.
        sFiltroArchivadoDetalles = ""
    End Sub

    ''' <summary>
    ''' Shows supplier quotes. The INNER JOIN to quote lines, the pending-only filter and the
    ''' archived filters are combined into one WHERE clause, and the result is sorted by the user's
    ''' setting. It passes 5 to ControlBotones.
    ''' </summary>
    Sub PresupuestoC()
        Dim sFiltroP As String
        Dim dsPresupuesto As New DataSet
        Dim udtDiseñoGridV As New DiseñoGrid
        Dim sOrderBy As String = ""

        GridControl.DataSource = Nothing
        ' The INNER JOIN drops quotes with no lines. DISTINCT collapses the one row per line that
        ' the join produces back to one row per quote. Filtering on line columns, as sFiltroP
        ' does, therefore keeps a quote when any one of its lines matches.
        Dim sSQL As String = "SELECT DISTINCT PreProveedores.strInfo, PreProveedores.numIdDomReco, PreProveedores.bolArchivado, PreProveedores.strNumPresupuesto, PreProveedores.strSuDocumento, PreProveedores.strSerie, PreProveedores.bolEnviado, " &
                             "PreProveedores.strNomSolicita, PreProveedores.numCdProvedor, PreProveedores.fecFecha, PreProveedores.fecFechaSolicitud, PreProveedores.fecFechaEntrega, PreProveedores.numImpBruto, PreProveedores.numDtoTotal, " &
                             "PreProveedores.numPorDtoPP, PreProveedores.numDescuentoPP, PreProveedores.numBIesp, PreProveedores.numTotalImporte, PreProveedores.numTotalIva, PreProveedores.numTotalRE, PreProveedores.numTotalPresupuesto, " &
                             "PreProveedores.strNomProve, PreProveedores.numPortes, PreProveedores.numCdFormaPago, PreProveedores.numCdRepresentante, PreProveedores.strObserva, PreProveedores.strEstado, PreProveedores.memNotas, " &
                             "PreProveedores.Hora, PreProveedores.bolAlquiler, PreProveedores.strGrupoMat, PreProveedores.strIdOperario, SUBSTRING(PreProveedores.strNumPresupuesto, 2, 4) AS nAño " &
                             "FROM PreProveedores INNER JOIN " &
                             "ConPreProveedores ON PreProveedores.strNumPresupuesto = ConPreProveedores.strNumPresupuesto"

        ' Set only when archived documents are excluded. It is appended after sFiltro and
        ' sFiltroP, so it extends whichever WHERE clause those have opened.
        If bArchivado = 0 Then sFiltroArchivado = " AND PreProveedores.bolArchivado=0"
        ' Same condition in WHERE form, for the detail query, which has no other filter to join.
        If bArchivado = 0 Then sFiltroArchivadoDetalles = " WHERE PreProveedores.bolArchivado=0"

        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" Then
                sFiltroP = " WHERE ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            Else
                sFiltroP = " AND ConPreProveedores.numCantidad<>ConPreProveedores.numServidas "
            End If
        End If

        Dim sOrdenRejilla As String = objConfiguracion.struConfiUsuarios.OrdenDocuRejilla

        Select Case sOrdenRejilla
            Case "Fecha Documento"
                sOrderBy = " ORDER BY PreProveedores.fecFecha DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY PreProveedores.fecFechaSolicitud DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY PreProveedores.fecFechaEntrega DESC, PreProveedores.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY PreProveedores.strNumPresupuesto DESC "
        End Select

        ' The order matters: the user filter first, then pending-only, then archived, then ORDER
        ' BY.
        sSQL = sSQL & sFiltro & sFiltroP & sFiltroArchivado & sOrderBy
        sFiltroArchivado = ""

        Dim dtPresupuesto As DataTable = objDesignerGridBand.LlenarTablaGrid("PreProveedores", sSQL)
        dsPresupuesto.Tables.Add(dtPresupuesto)

        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago")

        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco")

        If chkDetalles.Checked = True Then
            udtDiseñoGridV = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdProveedor", "strNomProveedor", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", udtDiseñoGridV.sDatosGridView, "Artículos del Presupuesto", "ConPreProveedores")

            ' The RIGHT OUTER JOIN keeps headers that have no lines. The appended detail filter
            ' keeps line rows consistent with the archived exclusion used for the master query.
            sSQL = "SELECT PreProveedores.strNomProve, ConPreProveedores.strNumPresupuesto, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, " &
                   "ConPreProveedores.numDto, ConPreProveedores.numCantidad, ConPreProveedores.numServidas, ConPreProveedores.numImporte, ConPreProveedores.numCoste, ConPreProveedores.nIdConPreProve, " &
                   "PreProveedores.fecFecha, PreProveedores.numCdProvedor, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente, ConPreProveedores.fecFechaInicio, ConPreProveedores.fecFechaFin, " &
                   "ConPreProveedores.strGrupoRef, ConPreProveedores.strSubGrupoRef " &
                   "FROM ConPreProveedores RIGHT OUTER JOIN " &
                   "PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " & sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 1000

            Dim dtConPresupuesto As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPreProveedores", sSQL)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsPresupuesto.Tables.Add(dtConPresupuesto)
            ' The False argument creates no constraints. Line rows whose quote was removed from
            ' the master by sFiltro or the pending filter stay in the child table without a parent
            ' and are not shown under any row.
            dsPresupuesto.Relations.Add("Level2", dsPresupuesto.Tables(dtPresupuesto.TableName).Columns("strNumPresupuesto"), dsPresupuesto.Tables(dtConPresupuesto.TableName).Columns("strNumPresupuesto"), False)

            ' The supplier link settings are loaded before the call that adds the linked views and
            ' levels to the DataSet.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosProveedores()
                PresupuestosVinculados(dtConPresupuesto, dsPresupuesto, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
            End If
        End If

        ' The master is bound last, after all tables and relations have been added to
        ' dsPresupuesto.
        GridControl.DataSource = dtPresupuesto
        cmdIncluirVinculos.Visible = True
        ' The pending-only toggle is shown here, unlike in the invoice view, because these queries
        ' honour it.
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' Both filter strings are cleared on exit so that another document type's load starts
        ' without them.
        ControlBotones(5)
        sFiltroArchivadoDetalles = ""
    End Sub

    ''' <summary>
    ''' Shows supplier orders the same way PresupuestoC shows quotes, built on PedProveedores and
    ''' ConPedProveedores, and passes 6 to ControlBotones.
    ''' </summary>
    Sub PedidoC()
        Dim sFiltroP As String
        Dim dsPedido As New DataSet
        Dim udtDiseñoGridV As New DiseñoGrid
        Dim sOrderBy As String = ""

        GridControl.DataSource = Nothing
        ' As for quotes, the INNER JOIN with DISTINCT gives one row per order that has at least
        ' one line.
        Dim sSQL As String = "SELECT DISTINCT PedProveedores.strInfo, PedProveedores.numIdDomReco, PedProveedores.bolArchivado, PedProveedores.strNumPedido, PedProveedores.strSuDocumento, PedProveedores.strSerie, PedProveedores.bolEnviado, " &
                             "PedProveedores.strNomSolicita, PedProveedores.numCdProvedor, PedProveedores.fecFecha, PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, PedProveedores.numImpBruto, PedProveedores.numDtoTotal, " &
                             "PedProveedores.numPorDtoPP, PedProveedores.numDescuentoPP, PedProveedores.numBIesp, PedProveedores.numTotalImporte, PedProveedores.numTotalIva, PedProveedores.numTotalRE, PedProveedores.numTotalPedido, " &
                             "PedProveedores.strNomProve, PedProveedores.numPortes, PedProveedores.numCdFormaPago, PedProveedores.numCdRepresentante, PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.Hora, " &
                             "PedProveedores.bolAlquiler, PedProveedores.strGrupoMat, PedProveedores.strIdOperario, SUBSTRING(PedProveedores.strNumPedido, 2, 4) AS nAño " &
                             "FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido"

        ' Set only when archived orders are excluded. It joins the WHERE clause opened by sFiltro
        ' or sFiltroP.
        If bArchivado = 0 Then sFiltroArchivado = " AND PedProveedores.bolArchivado=0"
        If bArchivado = 0 Then sFiltroArchivadoDetalles = " WHERE PedProveedores.bolArchivado=0"

        ' Pending-only mode keeps orders with at least one line where numCantidad differs from
        ' numServidas.
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" Then
                sFiltroP = " WHERE ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            Else
                sFiltroP = " AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
            End If
        End If

        Dim sOrdenRejilla As String = objConfiguracion.struConfiUsuarios.OrdenDocuRejilla

        Select Case sOrdenRejilla
            Case "Fecha Documento"
                sOrderBy = " ORDER BY PedProveedores.fecFecha DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrderBy = " ORDER BY PedProveedores.fecFechaSolicitud DESC, PedProveedores.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrderBy = " ORDER BY PedProveedores.fecFechaEntrega DESC, PedProveedores.strNumPedido DESC "
            Case "Número Documento"
                sOrderBy = " ORDER BY PedProveedores.strNumPedido DESC "
        End Select

        sSQL = sSQL & sFiltro & sFiltroP & sFiltroArchivado & sOrderBy
        sFiltroArchivado = ""

        Dim dtPedido As DataTable = objDesignerGridBand.LlenarTablaGrid("PedProveedores", sSQL)
        dsPedido.Tables.Add(dtPedido)

        sSQL = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago")

        sSQL = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco")

        If chkDetalles.Checked = True Then
            udtDiseñoGridV = MovimientosGrid("Pedido", "strNumPedido", "numCdProveedor", "strNomProveedor", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", udtDiseñoGridV.sDatosGridView, "Artículos del Pedido", "ConPedProveedores")

            ' The RIGHT OUTER JOIN keeps orders without lines. The details filter set above
            ' applies the same archived exclusion to the line rows.
            sSQL = "SELECT PedProveedores.strNomProve, ConPedProveedores.strNumPedido, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, ConPedProveedores.numCdAlmacen, " &
                   "ConPedProveedores.numDto, ConPedProveedores.numCantidad, ConPedProveedores.numServidas, ConPedProveedores.numImporte, ConPedProveedores.numCoste, ConPedProveedores.nIdConPreProve, " &
                   "PedProveedores.fecFecha, PedProveedores.numCdProvedor, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente, ConPedProveedores.fecFechaInicio, ConPedProveedores.fecFechaFin, " &
                   "ConPedProveedores.strGrupoRef, ConPedProveedores.strSubGrupoRef, ConPedProveedores.nIdConPedProve " &
                   "FROM ConPedProveedores RIGHT OUTER JOIN PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " & sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 1000

            Dim dtConPedido As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPedProveedores", sSQL)

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsPedido.Tables.Add(dtConPedido)
            dsPedido.Relations.Add("Level2", dsPedido.Tables(dtPedido.TableName).Columns("strNumPedido"), dsPedido.Tables(dtConPedido.TableName).Columns("strNumPedido"), False)

            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosProveedores()
                ' The order-specific linking call gets its own set of views and level names:
                ' Level6, Level3 and Level4.
                PedidosVinculados(dtConPedido, dsPedido, BandedGridView6, "Level6", BandedGridView3, "Level3", BandedGridView4, "Level4")
            End If
        End If

        GridControl.DataSource = dtPedido
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' The code 6 marks the order view, and the details filter is cleared afterwards.
        ControlBotones(6)
        sFiltroArchivadoDetalles = ""
    End Sub

End Class
