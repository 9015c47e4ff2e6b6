' Loads the sales quote, order and delivery note lists into the shared master grid. Each routine
' builds a header query from class-level filter state: sFiltro, bArchivado, the pending-only
' button caption and the user's sort preference. It fills the result into a DataTable and attaches
' payment-method and shipping-address lookups to BandedGridView1. When chkDetalles is checked, it
' also loads the document lines into a second table, links it by document number as relation
' Level2 for BandedGridView2, and can append linked documents at deeper levels. The grid is bound
' only after the DataSet is complete; then visibility and buttons are adjusted and the one-shot
' filter fields are emptied.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab
Imports Funciones.clsFunciones
Imports Informes
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest
Imports System.Runtime.Remoting.Messaging
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views.Card
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.ButtonPanel
Imports Funciones
Imports System.Linq.Expressions
Imports DevExpress.Utils.Commands
Imports Google.Apis.Drive.v3.Data

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds and shows the quote list. It reads sFiltro, bArchivado, cmdSoloPend,
    ''' cmdIncluirVinculos and chkDetalles, and leaves sFiltroArchivado and sFiltroArchivadoDetalles
    ''' empty when it returns.
    ''' </summary>
    Sub PresupuestoV()
        Dim sql As String
        Dim dsDoc As New DataSet
        Dim datagrid As New Funciones.DiseñoGrid
        Dim sOrdenacion As String = ""
        Dim sCantidadPendiente As String

        GridControl.DataSource = Nothing 'Para que la asignacion del evento MostrarDetallesImputacion funcione

        'PRESUPUESTOS LISTADO

        ssTipoComprasVentas = "Ventas"
        ' Both are class-level fields, so code that reads them later treats the current grid as
        ' sales quotes.
        sTipoDoc = "Presupuestos"

        ' The INNER JOIN keeps only quotes that have at least one line, and DISTINCT collapses the
        ' one-row-per-line duplicates back to one row per quote. nAño is the four characters
        ' starting at position 2 of the quote number, that is characters 2 to 5.
        sql = "Select DISTINCT " & "PreClientes.strInfo, PreClientes.numIdDomEnvio, PreClientes.bolArchivado, PreClientes.bolSelAgrupar, PreClientes.strSuDocumento, PreClientes.strNumPresupuesto, PreClientes.strSerie, PreClientes.bolEnviado, PreClientes.strNomSolicita, PreClientes.numCdCliente, PreClientes.fecFecha, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, PreClientes.numImpBruto, PreClientes.numDtoTotal, PreClientes.numPorDtoPP, PreClientes.numDescuentoPP, PreClientes.numBIesp, PreClientes.numTotalImporte, PreClientes.numTotalIva, PreClientes.numTotalRE, PreClientes.numTotalPresupuesto, PreClientes.strNomCliente, PreClientes.numPortes, PreClientes.numCdFormaPago, PreClientes.numCdRepresentante, PreClientes.strObserva, PreClientes.strEstado, PreClientes.memNotas, PreClientes.Hora, PreClientes.bolAlquiler, PreClientes.strGrupoMat, PreClientes.numOrdenAvisosAlq, PreClientes.strIdOperario, " & "SUBSTRING(PreClientes.strNumPresupuesto, 2, 4) As nAño FROM PreClientes INNER JOIN ConPreClientes On PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto"

        ' sFiltro may already open a WHERE clause, so the archive condition is joined with AND;
        ' otherwise it opens the WHERE itself. With sFiltro empty this yields " WHERE
        ' PreClientes.bolArchivado = " followed by the text of bArchivado.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE PreClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " And PreClientes.bolArchivado = " & bArchivado
        End If

        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sCantidadPendiente = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            Else
                sCantidadPendiente = " And ConPreClientes.numCantidad<>ConPreClientes.numServidas "
            End If
        End If
        ' An option that matches no Case leaves sOrdenacion empty, so the query has no ORDER BY.
        ' The date orders break ties by document number, newest first.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PreClientes.fecFecha DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PreClientes.fecFechaSolicitud DESC, PreClientes.strNumPresupuesto DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PreClientes.fecFechaEntrega DESC, PreClientes.strNumPresupuesto DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PreClientes.strNumPresupuesto DESC "
        End Select

        ' sFiltro comes first because it may carry the WHERE keyword. The archive field is reset
        ' right after use so a later load does not pick up this clause.
        sql = sql & sFiltro & sCantidadPendiente & sFiltroArchivado & sOrdenacion
        sFiltroArchivado = ""

        ' The header table becomes the master table of dsDoc; its TableName is used again below to
        ' find it when the relation is built.
        Dim dtPresupuestos As DataTable = objDesignerGridBand.LlenarTablaGrid("PreClientes", sql)
        dsDoc.Tables.Add(dtPresupuestos)

        ' Lookup editors on BandedGridView1 let the numCdFormaPago and numIdDomEnvio columns show
        ' names from FormasPago and DomEnvioClien.
        sql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' Lines are loaded only when chkDetalles is checked. MovimientosGrid supplies the column
        ' layout that CrearColumnasBandedGridView applies to BandedGridView2.
        If chkDetalles.Checked = True Then
            datagrid = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", datagrid.sDatosGridView, "Artículos del Presupuesto", "ConPreClientes")

            ' The RIGHT OUTER JOIN returns every quote header, so a quote with no lines still
            ' gives one row with empty line fields. Only sFiltro narrows this query; the pending
            ' and archive conditions are not added here.
            sql = "SELECT PreClientes.strNomCliente, ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, ConPreClientes.numPrecio, ConPreClientes.nIdConPreCliente, PreClientes.fecFecha, PreClientes.numCdCliente, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, ConPreClientes.strSubGrupoRef FROM ConPreClientes RIGHT OUTER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " & sFiltro
            BandedGridView2.DetailHeight = 1000

            Dim dtPresupuesto As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", sql)

            sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            ' Adds a footer that sums the line amounts of each detail view, formatted as currency
            ' with two decimals.
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDoc.Tables.Add(dtPresupuesto)
            ' Links headers to lines on strNumPresupuesto under the name Level2. Passing False
            ' creates no foreign-key constraint, so line rows whose quote is missing from the
            ' filtered master table are accepted without error.
            dsDoc.Relations.Add("Level2", dsDoc.Tables(dtPresupuestos.TableName).Columns("strNumPresupuesto"), dsDoc.Tables(dtPresupuesto.TableName).Columns("strNumPresupuesto"), False)

            ' This caption means linked documents are being shown. Their client configuration is
            ' loaded first; then PresupuestosVinculados gets the line table, dsDoc, and three
            ' views with relation names Level3 to Level5.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosClientes()
                PresupuestosVinculados(dtPresupuesto, dsDoc, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
            End If
        End If

        ' The grid is bound only after all tables and relations are in dsDoc. It is bound to the
        ' header table, which belongs to that DataSet.
        GridControl.DataSource = dtPresupuestos

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        ' RowCount is read after binding, so an empty result hides both the grid and the search
        ' control.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' The argument tells ControlBotones which list is shown: 1 here, 2 for orders, 3 for
        ' delivery notes.
        ControlBotones(1)

        ' Emptied so a value placed here applies to one load only.
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' Builds and shows the order list with the same steps as PresupuestoV, on PedClientes and
    ''' ConPedClientes keyed by strNumPedido.
    ''' </summary>
    Sub PedidoV()
        Dim sql As String
        Dim dsDoc As New DataSet
        Dim datagrid As New Funciones.DiseñoGrid
        Dim sOrdenacion As String = ""
        Dim sCantidadPendiente As String

        GridControl.DataSource = Nothing 'Para que la asignacion del evento MostrarDetallesImputacion funcione

        'PEDIDOS LISTADO

        sql = "SELECT DISTINCT " & "PedClientes.strInfo, PedClientes.numIdDomEnvio, PedClientes.bolArchivado, PedClientes.strSuDocumento, PedClientes.strNumPedido, PedClientes.strSerie, PedClientes.bolEnviado, PedClientes.strNomSolicita, PedClientes.numCdCliente, PedClientes.fecFecha, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, PedClientes.numImpBruto, PedClientes.numDtoTotal, PedClientes.numPorDtoPP, PedClientes.numDescuentoPP, PedClientes.numBIesp, PedClientes.numTotalImporte, PedClientes.numTotalIva, PedClientes.numTotalRE, PedClientes.numTotalPedido, PedClientes.strNomCliente, PedClientes.numPortes, PedClientes.numCdFormaPago, PedClientes.numCdRepresentante, PedClientes.strObserva, PedClientes.memNotas, PedClientes.Hora, PedClientes.bolAlquiler, PedClientes.strGrupoMat, PedClientes.numOrdenAvisosAlq, PedClientes.strIdOperario, " & "SUBSTRING(PedClientes.strNumPedido, 2, 4) AS nAño FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido"

        ' With sFiltro empty this opens the WHERE clause; otherwise it extends the existing filter
        ' with AND.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE PedClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND PedClientes.bolArchivado = " & bArchivado
        End If

        ' Pending-only mode requires order lines whose quantity differs from the served quantity;
        ' when it is off, sCantidadPendiente stays Nothing and adds nothing to the query.
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sCantidadPendiente = " WHERE ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            Else
                sCantidadPendiente = " AND ConPedClientes.numCantidad<>ConPedClientes.numServidas "
            End If
        End If
        ' An unmatched option leaves the query unordered; ties on a date fall back to the order
        ' number, descending.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY PedClientes.fecFecha DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY PedClientes.fecFechaSolicitud DESC, PedClientes.strNumPedido DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY PedClientes.fecFechaEntrega DESC, PedClientes.strNumPedido DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY PedClientes.strNumPedido DESC "
        End Select

        ' The archive clause is cleared after assembly so the next list load starts without it.
        sql = sql & sFiltro & sCantidadPendiente & sFiltroArchivado & sOrdenacion
        sFiltroArchivado = ""

        ' The order header table is the master table of dsDoc, and its TableName is used for the
        ' relation below.
        Dim dtPedidos As DataTable = objDesignerGridBand.LlenarTablaGrid("PedClientes", sql)
        dsDoc.Tables.Add(dtPedidos)

        sql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' The line level is built only when chkDetalles is checked.
        If chkDetalles.Checked = True Then
            datagrid = MovimientosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", datagrid.sDatosGridView, "Artículos del Pedido", "ConPedClientes")

            ' Here the line query is narrowed by sFiltroArchivadoDetalles instead of sFiltro.
            ' Every list routine empties that field on exit, so a caller must set it again before
            ' each load. nIdConPreCliente is also selected for each order line.
            sql = "SELECT PedClientes.strNomCliente, ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numDto, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, ConPedClientes.nIdConPedCliente, ConPedClientes.nIdConPreCliente, PedClientes.fecFecha, PedClientes.numCdCliente, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ConPedClientes.strGrupoRef, ConPedClientes.strSubGrupoRef FROM ConPedClientes RIGHT OUTER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " & sFiltroArchivadoDetalles
            BandedGridView2.DetailHeight = 1000

            Dim dtPedidos2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", sql)

            sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDoc.Tables.Add(dtPedidos2)
            ' Relation Level2 matches order lines to headers by strNumPedido. It has no
            ' constraint, so lines without a header in the filtered master table do not fail.
            dsDoc.Relations.Add("Level2", dsDoc.Tables(dtPedidos.TableName).Columns("strNumPedido"), dsDoc.Tables(dtPedidos2.TableName).Columns("strNumPedido"), False)

            ' For orders, the linked documents use BandedGridView6, BandedGridView3 and
            ' BandedGridView4 with relations Level6, Level3 and Level4, in that order.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosClientes()
                PedidosVinculados(dtPedidos2, dsDoc, BandedGridView6, "Level6", BandedGridView3, "Level3", BandedGridView4, "Level4")
            End If
        End If

        ' Bound after the DataSet is complete, so the relations already exist when the grid reads
        ' the data.
        GridControl.DataSource = dtPedidos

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

        ' 2 marks the order list for ControlBotones; the detail filter is then emptied for the
        ' next load.
        ControlBotones(2)
        sFiltroArchivadoDetalles = ""

    End Sub

    ''' <summary>
    ''' Builds and shows the delivery note list with the same steps, on AlbClientes and
    ''' ConAlbClientes keyed by strNumAlbaran.
    ''' </summary>
    Sub AlbaranV()
        Dim sql As String
        Dim dsDoc As New DataSet
        Dim datagrid As New Funciones.DiseñoGrid
        Dim sOrdenacion As String = ""
        Dim sCantidadPendiente As String

        ' The INNER JOIN drops delivery notes that have no lines, and DISTINCT keeps one row per
        ' note. The trailing space keeps the next clause separate.
        sql = "SELECT DISTINCT " & "AlbClientes.strInfo, AlbClientes.numIdDomEnvio, AlbClientes.bolArchivado, AlbClientes.bolSelAgrupar, AlbClientes.strSuDocumento, AlbClientes.strNumAlbaran, AlbClientes.strSerie, AlbClientes.bolEnviado, AlbClientes.strNomSolicita, AlbClientes.numCdCliente, AlbClientes.fecFecha, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, AlbClientes.numImpBruto, AlbClientes.numDtoTotal, AlbClientes.numPorDtoPP, AlbClientes.numDescuentoPP, AlbClientes.numBIesp, AlbClientes.numTotalImporte, AlbClientes.numTotalIva, AlbClientes.numTotalRE, AlbClientes.numTotalAlbaran, AlbClientes.strNomCliente, AlbClientes.numPortes, AlbClientes.numCdFormaPago, AlbClientes.numCdRepresentante, AlbClientes.strObserva, AlbClientes.memNotas, AlbClientes.Hora, AlbClientes.bolAlquiler, AlbClientes.strGrupoMat, AlbClientes.numOrdenAvisosAlq, AlbClientes.strIdOperario, " & "SUBSTRING(AlbClientes.strNumAlbaran, 2, 4) AS nAño FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran "

        ' The archive condition is written as WHERE or AND, depending on whether sFiltro already
        ' holds conditions.
        If sFiltro = "" Then
            sFiltroArchivado = " WHERE AlbClientes.bolArchivado = " & bArchivado
        Else
            sFiltroArchivado = " AND AlbClientes.bolArchivado = " & bArchivado
        End If

        ' In pending-only mode, only notes with a line whose quantity differs from numServidas
        ' remain.
        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" And sFiltroArchivado = "" Then
                sCantidadPendiente = " WHERE ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            Else
                sCantidadPendiente = " AND ConAlbClientes.numCantidad<>ConAlbClientes.numServidas "
            End If
        End If
        ' Without a matching option no ORDER BY is appended.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrdenacion = " ORDER BY AlbClientes.fecFecha DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Inicio"
                sOrdenacion = " ORDER BY AlbClientes.fecFechaSolicitud DESC, AlbClientes.strNumAlbaran DESC "
            Case "Fecha Devolución"
                sOrdenacion = " ORDER BY AlbClientes.fecFechaEntrega DESC, AlbClientes.strNumAlbaran DESC "
            Case "Número Documento"
                sOrdenacion = " ORDER BY AlbClientes.strNumAlbaran DESC "
        End Select

        ' The clauses are concatenated in the same order as in the other two lists, and the
        ' archive clause is then cleared.
        sql = sql & sFiltro & sCantidadPendiente & sFiltroArchivado & sOrdenacion
        sFiltroArchivado = ""

        ' The header table is added to dsDoc first so the relation below can find it by TableName.
        Dim dtAlbaranes As DataTable = objDesignerGridBand.LlenarTablaGrid("AlbClientes", sql)
        dsDoc.Tables.Add(dtAlbaranes)

        sql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sql = "SELECT numIdDomEnvio, strNombre FROM DomEnvioClien"
        objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView1, "numIdDomEnvio", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomEnvio", False, False, False, "", "", 0, False, Nothing)

        ' Detail lines, lookups and the amount footer are set up only when chkDetalles is checked.
        If chkDetalles.Checked = True Then
            datagrid = MovimientosGrid("Albaran", "strNumAlbaran", "numCdCliente", "strNomCliente", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView2, "Referencias", datagrid.sDatosGridView, "Artículos del Albarán", "ConAlbClientes")

            ' This line query is narrowed by sFiltroDetalles. For each note line it selects both
            ' nIdConPedCliente and the line's own nIdConAlbCliente.
            sql = "SELECT AlbClientes.strNomCliente, ConAlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, ConAlbClientes.numCantidad, ConAlbClientes.numServidas, ConAlbClientes.numImporte, ConAlbClientes.numPrecio, ConAlbClientes.nIdConPedCliente, AlbClientes.fecFecha, AlbClientes.numCdCliente, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, ConAlbClientes.fecFechaInicio, ConAlbClientes.fecFechaFin, ConAlbClientes.strGrupoRef, ConAlbClientes.strSubGrupoRef, ConAlbClientes.nIdConAlbCliente FROM ConAlbClientes RIGHT OUTER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " & sFiltroDetalles
            BandedGridView2.DetailHeight = 1000

            Dim dtAlbaranes2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", sql)

            sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sql, BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
            BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            BandedGridView2.OptionsView.ShowFooter = True

            dsDoc.Tables.Add(dtAlbaranes2)
            ' Level2 joins note lines to headers by strNumAlbaran, without a constraint.
            dsDoc.Relations.Add("Level2", dsDoc.Tables(dtAlbaranes.TableName).Columns("strNumAlbaran"), dsDoc.Tables(dtAlbaranes2.TableName).Columns("strNumAlbaran"), False)

            ' For delivery notes, the linked levels use BandedGridView3, BandedGridView4 and
            ' BandedGridView6 with relations Level3, Level4 and Level6.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosClientes()
                AlbaranesVinculados(dtAlbaranes2, dsDoc, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")
            End If
        End If

        ' The header table is bound last, once every level has been added to dsDoc.
        GridControl.DataSource = dtAlbaranes

        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        ' An empty list hides the grid and the search control; any rows show both.
        If BandedGridView1.RowCount = 0 Then
            GridControl.Visible = False
            scBuscar.Visible = False
        Else
            GridControl.Visible = True
            scBuscar.Visible = True
        End If

        ' 3 marks the delivery note list for ControlBotones.
        ControlBotones(3)
        ' Emptied so the next list load starts without a detail archive filter.
        sFiltroArchivadoDetalles = ""

    End Sub


End Class
