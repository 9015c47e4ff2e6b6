' Loads purchase delivery notes and purchase invoices into a DevExpress banded master-detail grid,
' forwards clicks on the eight document navigation buttons as events, and records the active
' document type by painting its button gold. Each loader assembles SQL from the shared filter
' fields sFiltro, bArchivado, sFiltroArchivado and sFiltroArchivadoDetalles, fills tables through
' objDesignerGridBand, adds optional line and linked-document levels, binds the grid and then
' calls ControlBotones. CargarDocumentos later reads the gold button to rerun the matching loader,
' so it only works after ControlBotones has marked one. Both loaders clear the archive filter
' fields once they have used them.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports System.Data.SqlClient
Imports DevExpress.Utils

Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "CargaDeDocumentosCompras"

    ''' <summary>
    ''' Fills the grid with purchase delivery note headers and, when chkDetalles is checked, with
    ''' their lines and optional linked documents. It then shows or hides the grid and search box
    ''' according to the row count and marks nbAlbC as the active button.
    ''' </summary>
    Public Sub AlbaranC()

        ' Holds the header table and, in detail mode, the lines table, so the "Level2" relation
        ' can link them. A new DataSet is created on every call.
        Dim dsBandaGrid As New DataSet()
        Dim struDiseñoGrid As New Funciones.DiseñoGrid()

        Dim dtsDocs As DataTable
        Dim dtsLinDocs As DataTable

        ' Stays empty when the user's ordering option matches no case, and then no ORDER BY clause
        ' is added.
        Dim stOrdenADODOC As String = ""



        'Datos para la consulta de documentos
        Dim stConsultaADODOC As String = "SELECT DISTINCT AlbProveedores.strInfo, AlbProveedores.numIdDomReco, AlbProveedores.bolArchivado, AlbProveedores.strNumAlbaran, " &
                "AlbProveedores.strSuDocumento, AlbProveedores.strSerie, AlbProveedores.bolEnviado, AlbProveedores.strNomSolicita, " &
                "AlbProveedores.numCdProvedor, AlbProveedores.fecFecha, AlbProveedores.fecFechaSolicitud, " &
                "AlbProveedores.fecFechaEntrega, AlbProveedores.numImpBruto, AlbProveedores.numDtoTotal, AlbProveedores.numPorDtoPP, " &
                "AlbProveedores.numDescuentoPP, AlbProveedores.numBIesp, AlbProveedores.numTotalImporte, AlbProveedores.numTotalIva, " &
                "AlbProveedores.numTotalRE, AlbProveedores.numTotalAlbaran, AlbProveedores.strNomProve, AlbProveedores.numPortes, " &
                "AlbProveedores.numCdFormaPago, AlbProveedores.numCdRepresentante, AlbProveedores.strObserva, AlbProveedores.memNotas, " &
                "AlbProveedores.Hora, AlbProveedores.bolAlquiler, AlbProveedores.strGrupoMat, AlbProveedores.strIdOperario, " &
                "SUBSTRING(AlbProveedores.strNumAlbaran, 2, 4) AS nAño " &
                "FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran"

        ' Always starts with AND and is appended after sFiltro and stSoloPend, so this form
        ' expects one of those to have opened the WHERE clause already.
        If bArchivado = 0 Then sFiltroArchivado = " AND AlbProveedores.bolArchivado=0"
        ' Kept separate because the detail query has no WHERE clause of its own. It is read only
        ' in detail mode and cleared at the end of the method.
        If bArchivado = 0 Then sFiltroArchivadoDetalles = " WHERE AlbProveedores.bolArchivado=0"

        ' Remains Nothing unless the pending filter applies. Visual Basic string concatenation
        ' treats Nothing as an empty string, so the final query then gains nothing here.
        Dim stSoloPend As String

        If cmdSoloPend.Caption = "Mostrar Todos" Then
            If sFiltro = "" Then
                stSoloPend = " WHERE ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            Else
                stSoloPend = " AND ConAlbProveedores.numCantidad<>ConAlbProveedores.numServidas "
            End If

        End If

        ' All four orderings sort descending, and each date ordering breaks ties on the document
        ' number.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                stOrdenADODOC = " ORDER BY AlbProveedores.fecFecha DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Inicio"
                stOrdenADODOC = " ORDER BY AlbProveedores.fecFechaSolicitud DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Fecha Devolución"
                stOrdenADODOC = " ORDER BY AlbProveedores.fecFechaEntrega DESC, AlbProveedores.strNumAlbaran DESC "
            Case "Número Documento"
                stOrdenADODOC = " ORDER BY AlbProveedores.strNumAlbaran DESC "
        End Select


        ' The clause order is fixed: base query, user filter, pending filter, archive filter, then
        ' ORDER BY last.
        stConsultaADODOC = stConsultaADODOC & sFiltro & stSoloPend & sFiltroArchivado & stOrdenADODOC

        ' sFiltroArchivado is a shared field that is only assigned when bArchivado is 0. Clearing
        ' it stops a later load with archived documents included from reusing the old filter.
        sFiltroArchivado = ""

        ' The INNER JOIN repeats a header once per line, so DISTINCT collapses the repeats. It
        ' also means delivery notes without any lines never appear in the master list.
        dtsDocs = objDesignerGridBand.LlenarTablaGrid("AlbProveedores", stConsultaADODOC)
        dsBandaGrid.Tables.Add(dtsDocs)

        'Formas De Pago
        Dim sSqlFormasP As String = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' Each call pairs a code column of the master view with the name column of its source
        ' table, giving captions and widths for both.
        objDesignerGridBand.LlenarSlueEnGrid(sSqlFormasP, Me.BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago")
        'Domicilios
        Dim sSqlDom As String = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlDom, Me.BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco")

        If chkDetalles.Checked Then

            ' Builds the line column layout using the delivery note number as the key field.
            struDiseñoGrid = MovimientosGrid("Albaran", "strNumAlbaran", "numCdProveedor", "strNomProveedor", "numPrecio")

            objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView2, "Referencias", struDiseñoGrid.sDatosGridView, "Artículos del Albarán", "ConAlbProveedores")

            ' The RIGHT OUTER JOIN keeps headers that have no lines, producing rows whose line
            ' fields are null. Neither sFiltro nor an ORDER BY is applied, so lines of every
            ' document that passes the archive filter are loaded, whatever the master filter is.
            stConsultaADODOC = "SELECT AlbProveedores.strNomProve, ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, " &
                     "ConAlbProveedores.strDescripcion, ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numDto, " &
                     "ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas, ConAlbProveedores.numImporte, ConAlbProveedores.numCoste, " &
                     "ConAlbProveedores.nIdConPedProve, AlbProveedores.fecFecha, AlbProveedores.numCdProvedor, " &
                       "ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente, ConAlbProveedores.fecFechaInicio, " &
                       "ConAlbProveedores.fecFechaFin, ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef, ConAlbProveedores.nIdConAlbProve " &
                        "FROM ConAlbProveedores RIGHT OUTER JOIN " &
                        "AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " & sFiltroArchivadoDetalles

            Me.BandedGridView2.DetailHeight = 1000

            dtsLinDocs = objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", stConsultaADODOC)
            'Almacenes
            Dim sSqlAlmacenes As String = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSqlAlmacenes, Me.BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            ' Sums numImporte across the lines shown and formats the total as currency with two
            ' decimals. The footer must be shown for the total to be visible.
            Me.BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            Me.BandedGridView2.OptionsView.ShowFooter = True


            dsBandaGrid.Tables.Add(dtsLinDocs)
            ' Passing False for createConstraints avoids building key constraints. Line rows whose
            ' strNumAlbaran is missing from the filtered header table, or header rows whose number
            ' repeats, then cause no constraint errors; such lines simply have no parent.
            dsBandaGrid.Relations.Add("Level2",
            dsBandaGrid.Tables(dtsDocs.TableName).Columns("strNumAlbaran"),
            dsBandaGrid.Tables(dtsLinDocs.TableName).Columns("strNumAlbaran"), False)

            ' This caption means linked documents are currently being shown. The vinculos
            ' configuration is loaded before the extra levels 3, 4 and 6 are built on the lines
            ' table.
            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosProveedores()
                AlbaranesVinculados(dtsLinDocs, dsBandaGrid, BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView6, "Level6")
            End If

        End If

        ' The header table is bound rather than the DataSet. Because the table belongs to
        ' dsBandaGrid, its child relations stay reachable for the detail levels.
        GridControl.DataSource = dtsDocs
        cmdIncluirVinculos.Visible = True
        cmdSoloPend.Visible = True
        chkArchivados.Visible = True

        ' RowCount is read after binding, so an empty result hides both the grid and the search
        ' control.
        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
        End If

        ' Code 7 paints nbAlbC gold, which is the mark CargarDocumentos uses to rerun this method.
        Call ControlBotones(7)

        sFiltroArchivadoDetalles = ""

    End Sub
#End Region

#Region "FacturasC"
    ''' <summary>
    ''' Loads purchase invoice headers with their pending payment total, and optionally their lines
    ''' and linked documents, then marks nbFacC as the active button. Unlike AlbaranC, it defines
    ''' the master view's columns itself.
    ''' </summary>
    Public Sub FacturaC()

        Dim dsBandaGrid As New DataSet()
        Dim struDiseñoGrid As New Funciones.DiseñoGrid()
        Dim sOrden As String = ""
        Dim dtsLinDocs As DataTable
        Dim strADODOC As String = ""

        Dim sGroupBy As String = ""

        'Para borrar las columnas
        GridControl.DataSource = Nothing

        'Para canviar opcions menu botones derecho

        sTipoDoc = "Facturas"
        ssTipoComprasVentas = "Compras"

        'Datos para la consulta de documentos
        struDiseñoGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"},
                                         {"Imp. Pago Pendiente", "ImpPend", "100", "Importe"},
                                         {"Alquiler", "bolAlquiler", "100", "CheckBox"},
                                         {"Fecha", "fecFecha", "90", "Fecha"},
                                         {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
                                         {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
                                         {"Evento", "strObserva", "300", "Memo"},
                                         {"Información", "strInfo", "300", "Memo"},
                                         {"Nombre", "strNomProve", "150", "Texto"},
                                                 {"Base Imponible", "numTotalImporte", "100", "Importe"},
                                                 {"Total IVA", "numTotalIva", "95", "Importe"},
                                                 {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                 {"% IRPF", "numPorIrpf", "120", "Porcentaje"},
                                                 {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
                                                 {"P. Esp. B.Imp.", "numBIesp", "100", "Importe"},
                                                 {"Notas", "memNotas", "300", "Memo"},
                                                 {"Archivado", "bolArchivado", "90", "CheckBox"},
                                                 {"Enviado E-mail", "bolEnviado", "100", "CheckBox"},
                                                 {"Serie", "strSerie", "70", "Texto"},
                                                 {"Año", "nAño", "70", "Texto"},
                                                 {"Su Documento", "strSuDocumento", "120", "Texto"},
                                                 {"Forma Pago", "numCdFormaPago", "150", "Entero"},
                                                 {"Domicilio", "numIdDomReco", "120", "Entero"},
                                                 {"Usuario", "strIdOperario", "150", "Texto"}}

        ' Each row of the layout gives a caption, field name, width and editor kind. Every field
        ' must exist in the query result, for example ImpPend (the SUM alias) and nAño (the
        ' SUBSTRING alias).
        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "FACTURAS", struDiseñoGrid.sDatosGridView, "FACTURAS", "FacProveedores")
        Dim dtsDocs As DataTable

        ' The LEFT OUTER JOIN keeps invoices that have no maturities; for those, ImpPend is NULL
        ' because SUM finds no rows. For invoices with maturities, ImpPend adds up numPendienteVto
        ' across all of them.
        strADODOC = "SELECT DISTINCT FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, " &
                "FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, " &
                "FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, " &
                "FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, " &
                "FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, " &
                "FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, " &
                "FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, " &
                "FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario, " &
                "SUBSTRING(FacProveedores.strNumFactura, 2, 4) AS nAño, SUM(dbo.VtosProveedores.numPendienteVto) AS ImpPend " &
                "FROM FacProveedores LEFT OUTER JOIN " &
                    "VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura"

        ' Every non-aggregated column in the SELECT must appear here because of the SUM. A column
        ' added to the query needs adding in both places.
        sGroupBy = " GROUP BY FacProveedores.strInfo, FacProveedores.numIdDomReco, FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, " &
        "FacProveedores.bolArchivado, FacProveedores.strNumFactura, FacProveedores.strSuDocumento, FacProveedores.strSerie, FacProveedores.bolEnviado, " &
        "FacProveedores.strNomSolicita, FacProveedores.numCdProvedor, FacProveedores.fecFecha, " &
        "FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, " &
        "FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, " &
        "FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, " &
        "FacProveedores.numPortes, FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, " &
        "FacProveedores.memNotas, FacProveedores.Hora, FacProveedores.bolAlquiler, FacProveedores.strGrupoMat, FacProveedores.strIdOperario"

        ' Unlike AlbaranC, the archive clause opens WHERE itself when there is no user filter.
        ' Both forms must come before the GROUP BY.
        If sFiltro = "" Then
            If bArchivado = 0 Then sFiltroArchivado = " WHERE FacProveedores.bolArchivado = 0"
        Else
            If bArchivado = 0 Then sFiltroArchivado = " AND FacProveedores.bolArchivado = 0"
        End If

        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrden = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select

        ' The filters precede GROUP BY and the ordering comes last; any other order produces
        ' invalid SQL.
        strADODOC = strADODOC & sFiltro & sFiltroArchivado & sGroupBy & sOrden

        ' Cleared for the same reason as in AlbaranC, since the field is only set when bArchivado
        ' is 0.
        sFiltroArchivado = ""
        dtsDocs = objDesignerGridBand.LlenarTablaGrid("FacProveedores", strADODOC)
        dsBandaGrid.Tables.Add(dtsDocs)

        'Formas De Pago
        Dim sSqlFormasP As String = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlFormasP, Me.BandedGridView1, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago")
        'Domicilios
        Dim sSqlDom As String = "SELECT numIdDomReco, strNombre FROM DomRecoProv"
        objDesignerGridBand.LlenarSlueEnGrid(sSqlDom, Me.BandedGridView1, "numIdDomReco", "Código", 80, "strNombre", "Domicilio", 150, "numIdDomReco")

        If chkDetalles.Checked Then
            struDiseñoGrid = MovimientosGrid("Factura", "strNumFactura", "numCdProveedor", "strNomProveedor", "numPrecio")
            objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView2, "Referencias", struDiseñoGrid.sDatosGridView, "Artículos de la Factura", "ConFacProveedores")

            ' As with delivery notes, the RIGHT OUTER JOIN keeps invoices without lines, and the
            ' master filter and ordering are not applied to the lines.
            strADODOC = "SELECT FacProveedores.strNomProve, ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia, " &
            "ConFacProveedores.strDescripcion, ConFacProveedores.numCdAlmacen, ConFacProveedores.numDto, ConFacProveedores.numCantidad, " &
            "ConFacProveedores.numServidas, ConFacProveedores.numImporte, ConFacProveedores.numCoste, ConFacProveedores.nIdConAlbProve, " &
            "FacProveedores.fecFecha, FacProveedores.numCdProvedor, ConFacProveedores.numDiasAlq, " &
            "ConFacProveedores.numCoeficiente, ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin, ConFacProveedores.strGrupoRef, " &
                       "ConFacProveedores.strSubGrupoRef, ConFacProveedores.nIdConFacProve " &
                        "FROM ConFacProveedores RIGHT OUTER JOIN " &
                        "FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " & sFiltroArchivadoDetalles

            Me.BandedGridView2.DetailHeight = 1000

            dtsLinDocs = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", strADODOC)
            'Almacenes
            Dim sSqlAlmacenes As String = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSqlAlmacenes, Me.BandedGridView2, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            Me.BandedGridView2.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            Me.BandedGridView2.OptionsView.ShowFooter = True


            dsBandaGrid.Tables.Add(dtsLinDocs)
            ' Links headers to lines on strNumFactura without constraints, so lines whose invoice
            ' is missing from the filtered headers do not raise errors.
            dsBandaGrid.Relations.Add("Level2",
            dsBandaGrid.Tables(dtsDocs.TableName).Columns("strNumFactura"),
            dsBandaGrid.Tables(dtsLinDocs.TableName).Columns("strNumFactura"), False)

            If cmdIncluirVinculos.Caption = "Ocultar Documentos Vinculados" Then
                CargarConfiVinculosProveedores()
                ' Unlike the delivery note case, this also receives the header table and builds
                ' five linked levels (9, 10, 3, 4 and 5).
                FacturasVinculados(dtsLinDocs, dtsDocs, dsBandaGrid, BandedGridView9, "Level9", BandedGridView10, "Level10", BandedGridView3, "Level3", BandedGridView4, "Level4", BandedGridView5, "Level5")
            End If

        End If

        GridControl.DataSource = dtsDocs
        cmdIncluirVinculos.Visible = True
        ' Hidden for invoices because the pending-quantity filter is only built in AlbaranC.
        cmdSoloPend.Visible = False
        chkArchivados.Visible = True

        If Me.BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
        End If

        ' Code 8 paints nbFacC gold, so CargarDocumentos reruns FacturaC.
        Call ControlBotones(8)

        sFiltroArchivadoDetalles = ""

    End Sub

#End Region

#Region "ControlesCompras"

    ''' <summary>
    ''' Every navigation handler follows the same pattern: it raises its event for the host control
    ''' to handle, then moves focus to scBuscar.
    ''' </summary>
    Private Sub nbPreV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreV.ElementClick
        RaiseEvent ClickPreV()
        scBuscar.Focus()
    End Sub

    Private Sub nbPreC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPreC.ElementClick
        RaiseEvent ClickPreC()
        scBuscar.Focus()
    End Sub

    Private Sub nbPedV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedV.ElementClick
        RaiseEvent ClickPedV()
        scBuscar.Focus()
    End Sub

    Private Sub nbPedC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPedC.ElementClick
        RaiseEvent ClickPedC()
        scBuscar.Focus()
    End Sub

    Private Sub nbAlbV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbV.ElementClick
        RaiseEvent ClickAlbV()
        scBuscar.Focus()
    End Sub

    Private Sub nbAlbC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAlbC.ElementClick
        RaiseEvent ClickAlbC()
        scBuscar.Focus()
    End Sub

    Private Sub nbFacV_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacV.ElementClick
        RaiseEvent ClickFacV()
        scBuscar.Focus()
    End Sub

    Private Sub nbFacC_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFacC.ElementClick
        RaiseEvent ClickFacC()
        scBuscar.Focus()
    End Sub

#End Region

#Region "CargaDeDocumentos"
    ''' <summary>
    ''' Marks the active document type. It first repaints all eight navigation buttons in the
    ''' palette's neutral colors, then paints button n gold. Codes 1 to 4 select the sales buttons
    ''' (budget, order, delivery note, invoice) and 5 to 8 select the purchase buttons in the same
    ''' order; any other value leaves no button highlighted.
    ''' </summary>
    Private Sub ControlBotones(n As Integer)

        ' Only the Calmness and Sharpness palettes are reset here. Under any other palette, no
        ' colors change, so a button painted gold earlier keeps that color.
        Select Case DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName
            Case "Calmness"

                nbPreV.Appearance.BackColor = Color.WhiteSmoke
                nbPreV.Appearance.ForeColor = Color.Black

                nbPedV.Appearance.BackColor = Color.WhiteSmoke
                nbPedV.Appearance.ForeColor = Color.Black

                nbAlbV.Appearance.BackColor = Color.WhiteSmoke
                nbAlbV.Appearance.ForeColor = Color.Black

                nbFacV.Appearance.BackColor = Color.WhiteSmoke
                nbFacV.Appearance.ForeColor = Color.Black

                nbPreC.Appearance.BackColor = Color.WhiteSmoke
                nbPreC.Appearance.ForeColor = Color.Black

                nbPedC.Appearance.BackColor = Color.WhiteSmoke
                nbPedC.Appearance.ForeColor = Color.Black

                nbAlbC.Appearance.BackColor = Color.WhiteSmoke
                nbAlbC.Appearance.ForeColor = Color.Black

                nbFacC.Appearance.BackColor = Color.WhiteSmoke
                nbFacC.Appearance.ForeColor = Color.Black

            Case "Sharpness"

                nbPreV.Appearance.BackColor = Color.Transparent
                nbPreV.Appearance.ForeColor = Color.White

                nbPedV.Appearance.BackColor = Color.Transparent
                nbPedV.Appearance.ForeColor = Color.White

                nbAlbV.Appearance.BackColor = Color.Transparent
                nbAlbV.Appearance.ForeColor = Color.White

                nbFacV.Appearance.BackColor = Color.Transparent
                nbFacV.Appearance.ForeColor = Color.White

                nbPreC.Appearance.BackColor = Color.Transparent
                nbPreC.Appearance.ForeColor = Color.White

                nbPedC.Appearance.BackColor = Color.Transparent
                nbPedC.Appearance.ForeColor = Color.White

                nbAlbC.Appearance.BackColor = Color.Transparent
                nbAlbC.Appearance.ForeColor = Color.White

                nbFacC.Appearance.BackColor = Color.Transparent
                nbFacC.Appearance.ForeColor = Color.White

        End Select

        ' The gold back color is not only visual: CargarDocumentos compares against it to decide
        ' which loader to call.
        Select Case n
            Case 1
                nbPreV.Appearance.BackColor = Color.Gold
                nbPreV.Appearance.ForeColor = Color.Black
            Case 2
                nbPedV.Appearance.BackColor = Color.Gold
                nbPedV.Appearance.ForeColor = Color.Black
            Case 3
                nbAlbV.Appearance.BackColor = Color.Gold
                nbAlbV.Appearance.ForeColor = Color.Black
            Case 4
                nbFacV.Appearance.BackColor = Color.Gold
                nbFacV.Appearance.ForeColor = Color.Black
            Case 5
                nbPreC.Appearance.BackColor = Color.Gold
                nbPreC.Appearance.ForeColor = Color.Black
            Case 6
                nbPedC.Appearance.BackColor = Color.Gold
                nbPedC.Appearance.ForeColor = Color.Black
            Case 7
                nbAlbC.Appearance.BackColor = Color.Gold
                nbAlbC.Appearance.ForeColor = Color.Black
            Case 8
                nbFacC.Appearance.BackColor = Color.Gold
                nbFacC.Appearance.ForeColor = Color.Black
        End Select

    End Sub

    ''' <summary>
    ''' Reloads the active list by calling the loader of every gold button, in the order written.
    ''' Example: after ControlBotones(8), only nbFacC is gold, so only FacturaC runs. If more than
    ''' one button is gold, each of their loaders runs and the last one fills the grid.
    ''' </summary>
    Public Sub CargarDocumentos()

        If nbPreV.Appearance.BackColor = Color.Gold Then PresupuestoV()
        If nbPedV.Appearance.BackColor = Color.Gold Then PedidoV()
        If nbAlbV.Appearance.BackColor = Color.Gold Then AlbaranV()
        If nbFacV.Appearance.BackColor = Color.Gold Then FacturaV()
        If nbPreC.Appearance.BackColor = Color.Gold Then PresupuestoC()
        If nbPedC.Appearance.BackColor = Color.Gold Then PedidoC()
        If nbAlbC.Appearance.BackColor = Color.Gold Then AlbaranC()
        If nbFacC.Appearance.BackColor = Color.Gold Then FacturaC()

    End Sub

#End Region


End Class
