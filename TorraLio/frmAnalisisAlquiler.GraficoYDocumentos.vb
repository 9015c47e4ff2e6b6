' Builds the rental analysis chart and the document detail grids for frmAnalisisAlquiler. When a
' row of grdAuxiliarView gains focus or is clicked, its strReferencia goes to CargarGrafico. That
' method reads Analisis_Alquiler once for each distinct year, warehouse and document type, and
' adds one bar series of twelve monthly totals for each. Presupuestos, Pedidos, Albaranes and
' Facturas each fill one grid from a query passed in by the caller, through the shared
' objDesignerGridBand helper and a form-level first-load flag that each sets after its call. The
' remaining handlers draw an icon in non-zero amount cells, hide the detail panel and switch
' navigation pages.
Imports System.Data.SqlClient
Imports System.IO.StringReader
Imports DevExpress.XtraEditors.DXMenu
Imports DevExpress.XtraEditors

Imports Google.Apis.Calendar.v3
Imports Google.Apis.Services
Imports Google.Apis.Auth.OAuth2
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Util.Store
Imports NodaTime
Imports NodaTime.TimeZones
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraCharts
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraPrinting.Shape.Native
Imports Funciones
Imports Image = System.Drawing.Image

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds ChartComparativa for one reference. It adds one bar series per year, warehouse and
    ''' document-type combination, ordered from the newest year down. Each series has twelve points,
    ''' Ene to Dic, whose values are the monthly sums rounded to two decimals.
    ''' </summary>
    Private Sub CargarGrafico(sReferencia As String)

        Dim lSql As String
        ' VB array bounds run 0 to 12, so this holds 13 Singles. Index 0 is never used, and
        ' indexes 1 to 12 map to January through December.
        Dim fImporte(12) As Single
        Dim serie() As Series
        Dim dtAnalisis As DataTable
        Dim drAnalisis As DataRow
        Dim Registro As DataRow
        Dim iAno As Integer
        Dim i As Integer = 0

        ' Clearing first means each reference starts with no series, so the running index i below
        ' lines up with ChartComparativa.Series(i).
        ChartComparativa.Series.Clear()

        ' Cargo la primera fila para sacar los datos necesarios
        lSql = "SELECT DISTINCT numAño, numCdAlmacen, sTipoDoc FROM Analisis_Alquiler WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' ORDER BY  numAño DESC"
        ' Because the rows are sorted by numAño descending, the newest year is read first and
        ' becomes series 0.
        dtAnalisis = objFunciones.LlenarDataTable(lSql, False, Nothing)
        ' With no rows for the reference, the Else branch exits. The chart is left empty, and the
        ' crosshair and legend setup at the end is skipped.
        If dtAnalisis.Rows.Count > 0 Then
            drAnalisis = dtAnalisis.Rows(0)

            ' Only the first row, the newest year, is checked. If its sTipoDoc comes back empty
            ' from QuitarNulo, the method stops with the chart already cleared, and older years
            ' are not drawn either.
            If objFunciones.QuitarNulo(drAnalisis("sTipoDoc")) = "" Then Exit Sub

            ' Reusing drAnalisis as the loop variable restarts from row 0, so the row checked
            ' above is also charted.
            For Each drAnalisis In dtAnalisis.Rows
                iAno = drAnalisis("numAño")

                Dim iCdAlmacen As Integer = drAnalisis("numCdAlmacen")
                Dim sTipoDoc As String = objFunciones.QuitarNulo(drAnalisis("sTipoDoc"))
                ' ReDim without Preserve makes a fresh array each pass. Every series survives only
                ' in ChartComparativa.Series, which is why later lines go through that collection.
                ' The series name is the index i as text.
                ReDim serie(i)
                serie(i) = New Series(i, ViewType.Bar)
                ChartComparativa.Series.Add(serie(i))
                ' Resetting all twelve totals here keeps one combination's months from carrying
                ' into the next series.
                fImporte(1) = 0
                fImporte(1) = 0
                fImporte(2) = 0
                fImporte(3) = 0
                fImporte(4) = 0
                fImporte(5) = 0
                fImporte(6) = 0
                fImporte(7) = 0
                fImporte(8) = 0
                fImporte(9) = 0
                fImporte(10) = 0
                fImporte(11) = 0
                fImporte(12) = 0

                ' The GROUP BY includes the month columns, so one combination can return several
                ' rows. The loop below adds them all, which gives the same total either way.
                ' Example: two rows with numMes1 values 100 and 50 group into two rows that add up
                ' to 150. Two rows of 100 and 100 group into one row whose SUM is 200.
                lSql = "SELECT sTipoDoc, numAño, numCdAlmacen, strReferencia, " &
                        "SUM(numMes1) AS nEne, " &
                        "SUM(numMes2) AS nFeb, " &
                        "SUM(numMes3) AS nMar, " &
                        "SUM(numMes4) AS nAbr, " &
                        "SUM(numMes5) AS nMay, " &
                        "SUM(numMes6) AS nJun, " &
                        "SUM(numMes7) AS nJul, " &
                        "SUM(numMes8) AS nAgo, " &
                        "SUM(numMes9) AS nSep, " &
                        "SUM(numMes10) AS nOct, " &
                        "SUM(numMes11) AS nNov, " &
                        "SUM(numMes12) AS nDic " &
                  "FROM Analisis_Alquiler " &
                  "WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numAño=" & iAno & " AND numCdAlmacen=" & iCdAlmacen & " AND sTipoDoc='" & Replace(sTipoDoc, "'", "''") & "' " &
                  "GROUP BY  sTipoDoc, numAño, numCdAlmacen, strReferencia, numMes1, numMes2, numMes3, numMes4, numMes5, numMes6, numMes7, numMes8, numMes9, numMes10, numMes11, numMes12"
                ' If this returns no rows, the twelve totals stay 0 and the series is still added
                ' with twelve zero bars.
                Dim dtMeses As DataTable = objFunciones.LlenarDataTable(lSql, False, Nothing)
                ' The fields come back as Object and are added into the Single accumulators by
                ' late-bound conversion.
                For Each Registro In dtMeses.Rows
                    fImporte(1) += Registro("nEne")
                    fImporte(2) += Registro("nFeb")
                    fImporte(3) += Registro("nMar")
                    fImporte(4) += Registro("nAbr")
                    fImporte(5) += Registro("nMay")
                    fImporte(6) += Registro("nJun")
                    fImporte(7) += Registro("nJul")
                    fImporte(8) += Registro("nAgo")
                    fImporte(9) += Registro("nSep")
                    fImporte(10) += Registro("nOct")
                    fImporte(11) += Registro("nNov")
                    fImporte(12) += Registro("nDic")
                Next

                ' The month abbreviation is the point argument, so every series shares the same
                ' twelve categories on the X axis, and bars for the same month sit side by side.
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Ene", objFunciones.RedondearDec(fImporte(1), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Feb", objFunciones.RedondearDec(fImporte(2), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Mar", objFunciones.RedondearDec(fImporte(3), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Abr", objFunciones.RedondearDec(fImporte(4), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("May", objFunciones.RedondearDec(fImporte(5), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Jun", objFunciones.RedondearDec(fImporte(6), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Jul", objFunciones.RedondearDec(fImporte(7), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Ago", objFunciones.RedondearDec(fImporte(8), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Sep", objFunciones.RedondearDec(fImporte(9), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Oct", objFunciones.RedondearDec(fImporte(10), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Nov", objFunciones.RedondearDec(fImporte(11), 2)))
                ChartComparativa.Series(i).Points.Add(New SeriesPoint("Dic", objFunciones.RedondearDec(fImporte(12), 2)))

                ' Shows the value label on every bar of this series.
                ChartComparativa.Series(i).LabelsVisibility = True
                ' The legend uses iCdAlmacen and sTipoDoc of the current combination. The warehouse
                ' code is shown as its name from the Almacenes table.
                ChartComparativa.Series(i).LegendText = "Año: " & iAno & " " & objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", iCdAlmacen, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing) & " " & sTipoDoc
                ' i counts the series added so far, so Series(i) on the next pass addresses the
                ' series just created.
                i += 1
            Next
        Else
            Exit Sub
        End If

        ' These display settings are applied only once at least one series exists, because the
        ' Exit Sub paths above skip them.
        ChartComparativa.CrosshairOptions.ShowArgumentLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLabels = True
        ChartComparativa.CrosshairOptions.ShowValueLine = True
        ChartComparativa.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
        ChartComparativa.AnimationStartMode = ChartAnimationMode.OnLoad
        ChartComparativa.Animate()
        ' Runs after every series exists, so each legend text can be read back here.
        For j As Integer = 0 To ChartComparativa.Series.Count - 1
            ' Compares text, not numbers. "Año: " plus a four-digit year is exactly nine
            ' characters, so equal-length strings order like the years. Example: with the current
            ' year Y, a series labelled "Año: " & (Y-2) sorts below "Año: " & (Y-1) and is
            ' unchecked (hidden). Series for Y-1 and Y stay visible.
            If Strings.Left(ChartComparativa.Series(j).LegendText, 9) < "Año: " & Year(Now) - 1 Then ChartComparativa.Series(j).CheckedInLegend = False
        Next

    End Sub

    ''' <summary>
    ''' Reloads the chart for the newly focused row and hides the detail tab pane and its close
    ''' button, as cmdSalirDetalles_Click does. FocusedRowChanged fires only when the focused row
    ''' actually changes.
    ''' </summary>
    Private Sub grdAuxiliarView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdAuxiliarView.FocusedRowChanged
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Declara una lista para almacenar los puntos a eliminar
        Dim listaPuntosParaEliminar As New List(Of SeriesPoint)()
        ' Serie is the index into ChartComparativa.Series used by both the collect and remove
        ' loops.
        Dim Serie As Integer = 0

        ' Construye la lista de puntos a eliminar
        For Serie = 0 To ChartComparativa.Series.Count - 1
            ' Points are copied into a list first, because removing items from Points inside a For
            ' Each over that same collection would change it during enumeration.
            For Each punto As SeriesPoint In ChartComparativa.Series(Serie).Points
                listaPuntosParaEliminar.Add(punto)
            Next

            ' Elimina los puntos almacenados en la lista
            For Each punto In listaPuntosParaEliminar
                ' The list is not cleared between series, so later passes also try to remove
                ' points gathered from earlier series.
                ChartComparativa.Series(Serie).Points.Remove(punto)
            Next
        Next

        ' Llama al método para cargar el gráfico con la nueva referencia
        CargarGrafico(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))

        cmdSalirDetalles.Visible = False
        TabPane.Visible = False

    End Sub

    ''' <summary>
    ''' Does the same point removal and reload as the focus handler, but leaves TabPane and
    ''' cmdSalirDetalles as they are. It also covers clicks on the row that already has focus, where
    ''' FocusedRowChanged does not fire.
    ''' </summary>
    Private Sub grdAuxiliarView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdAuxiliarView.RowClick
        ' The handler relies on sender being a BandedGridView. TryCast returns Nothing for any
        ' other type.
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Declara una lista para almacenar los puntos a eliminar
        Dim listaPuntosParaEliminar As New List(Of SeriesPoint)()
        Dim Serie As Integer = 0

        ' Construye la lista de puntos a eliminar
        For Serie = 0 To ChartComparativa.Series.Count - 1
            For Each punto As SeriesPoint In ChartComparativa.Series(Serie).Points
                listaPuntosParaEliminar.Add(punto)
            Next

            ' Elimina los puntos almacenados en la lista
            For Each punto In listaPuntosParaEliminar
                ChartComparativa.Series(Serie).Points.Remove(punto)
            Next
        Next

        ' Llama al método para cargar el gráfico con la nueva referencia
        CargarGrafico(view.GetRowCellValue(view.FocusedRowHandle, "strReferencia"))

    End Sub

    ''' <summary>
    ''' Fills GridPresupuestos from the caller's query. It builds the columns from the spec below,
    ''' then adds a warehouse lookup and a currency sum on nImporte in the footer and in groups.
    ''' </summary>
    Private Sub Presupuestos(lSql As String)

        Dim oDisenoGrid As New DiseñoGrid
        ' Each row gives caption, field name, column width and a data-type keyword, in the order
        ' CrearColumnasGrid receives them through DiseñoGrid.sDatosGridView.
        Dim sDatosGridView(,) As String = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}, _
                                     {"Importe", "nImporte", "90", "Importe"}, _
                                     {"Evento", "strObserva", "450", "Texto"}, _
                                     {"Cliente", "strNomCliente", "350", "Texto"}, _
                                     {"Almacén", "numCdAlmacen", "120", "Entero"}, _
                                     {"Documento", "sTipoDoc", "120", "Texto"}, _
                                     {"Notas", "memNotas", "600", "Texto"}}

        oDisenoGrid.sDatosGridView = sDatosGridView
        ' bPrimeraPre is passed before it is set, so the first call gets whatever value the flag
        ' held, and every later call gets True.
        GridPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridPresupuestosView, "Presupuestos", oDisenoGrid.sDatosGridView, "PRESUPUESTADOS", "ConPreClientes", lSql, False, bPrimeraPre, False, False, False, Nothing)
        bPrimeraPre = True
        ' The lSql parameter is reused here for the lookup query. The grid has already been loaded
        ' from the caller's SQL on the line above.
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Binds numCdAlmacen to an Almacenes lookup that shows the code and strNomAlmacen, so the
        ' grid can show warehouse names for the numeric column.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridPresupuestosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        GridPresupuestos.UseEmbeddedNavigator = False

        GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Clearing before AddRange keeps repeated calls from stacking a second sum item on the
        ' same column.
        GridPresupuestosView.Columns("nImporte").Summary.Clear()
        ' The "{0:c2}" format shows the total as currency with two decimals, following the current
        ' culture.
        GridPresupuestosView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridPresupuestosView.OptionsView.ShowFooter = True
        GridPresupuestosView.OptionsView.ShowViewCaption = True
        objFunciones.CrearSumatorioGrupoGRID(GridPresupuestos, GridPresupuestosView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

    ''' <summary>
    ''' Same steps as Presupuestos for GridPedidos, with strNumPedido as the number column,
    ''' "PEDIDOS" and "ConPedClientes" as its names, and bPrimeraPed as its first-load flag.
    ''' </summary>
    Private Sub Pedidos(lSql As String)

        Dim oDisenoGrid As New DiseñoGrid
        Dim sDatosGridView(,) As String = {{"Nº Pedido", "strNumPedido", "90", "Texto"}, _
                                        {"Importe", "nImporte", "90", "Importe"}, _
                                        {"Evento", "strObserva", "450", "Texto"}, _
                                        {"Cliente", "strNomCliente", "350", "Texto"}, _
                                        {"Almacén", "numCdAlmacen", "120", "Entero"}, _
                                        {"Documento", "sTipoDoc", "120", "Texto"}, _
                                        {"Notas", "memNotas", "600", "Texto"}}

        oDisenoGrid.sDatosGridView = sDatosGridView
        GridPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView, "Pedidos", oDisenoGrid.sDatosGridView, "PEDIDOS", "ConPedClientes", lSql, False, bPrimeraPed, False, False, False, Nothing)
        ' Set after the call, as with bPrimeraPre, so only calls after the first pass True.
        bPrimeraPed = True
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridPedidosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        GridPedidos.UseEmbeddedNavigator = False

        GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        GridPedidosView.Columns("nImporte").Summary.Clear()
        GridPedidosView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridPedidosView.OptionsView.ShowFooter = True
        GridPedidosView.OptionsView.ShowViewCaption = True
        objFunciones.CrearSumatorioGrupoGRID(GridPedidos, GridPedidosView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

    ''' <summary>
    ''' Same steps for GridAlbaranes, keyed by strNumAlbaran, with "ALQUILADOS" and "ConAlbClientes"
    ''' as its names and bPrimeraAlb as its flag.
    ''' </summary>
    Private Sub Albaranes(lSql As String)

        Dim oDisenoGrid As New DiseñoGrid
        Dim sDatosGridView(,) As String = {{"Nº Albarán", "strNumAlbaran", "100", "Texto"}, _
                                            {"Importe", "nImporte", "90", "Importe"}, _
                                            {"Evento", "strObserva", "450", "Texto"}, _
                                            {"Cliente", "strNomCliente", "350", "Texto"}, _
                                            {"Almacén", "numCdAlmacen", "120", "Entero"}, _
                                            {"Documento", "sTipoDoc", "120", "Texto"}, _
                                            {"Notas", "memNotas", "600", "Texto"}}

        oDisenoGrid.sDatosGridView = sDatosGridView
        GridAlbaranes.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView, "Albaranes", oDisenoGrid.sDatosGridView, "ALQUILADOS", "ConAlbClientes", lSql, False, bPrimeraAlb, False, False, False, Nothing)
        ' Marks the albaranes grid as built, so later calls pass True into CrearColumnasGrid.
        bPrimeraAlb = True
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridAlbaranesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        GridAlbaranes.UseEmbeddedNavigator = False

        GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        GridAlbaranesView.Columns("nImporte").Summary.Clear()
        GridAlbaranesView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridAlbaranesView.OptionsView.ShowFooter = True
        GridAlbaranesView.OptionsView.ShowViewCaption = True
        objFunciones.CrearSumatorioGrupoGRID(GridAlbaranes, GridAlbaranesView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

    ''' <summary>
    ''' Same steps for GridFacturas, keyed by strNumFactura, with "FACTURADOS" and "ConFacClientes"
    ''' as its names and bPrimeraFac as its flag.
    ''' </summary>
    Private Sub Facturas(lSql As String)

        Dim oDisenoGrid As New DiseñoGrid
        Dim sDatosGridView(,) As String = {{"Nº Factura", "strNumFactura", "100", "Texto"}, _
                                        {"Importe", "nImporte", "90", "Importe"}, _
                                        {"Evento", "strObserva", "450", "Texto"}, _
                                        {"Cliente", "strNomCliente", "350", "Texto"}, _
                                        {"Almacén", "numCdAlmacen", "120", "Entero"}, _
                                        {"Documento", "sTipoDoc", "120", "Texto"}, _
                                        {"Notas", "memNotas", "600", "Texto"}}

        oDisenoGrid.sDatosGridView = sDatosGridView
        GridFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(GridFacturas, GridFacturasView, "Facturas", oDisenoGrid.sDatosGridView, "FACTURADOS", "ConFacClientes", lSql, False, bPrimeraFac, False, False, False, Nothing)
        ' Marks the facturas grid as built, so later calls pass True into CrearColumnasGrid.
        bPrimeraFac = True
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridFacturasView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        GridFacturas.UseEmbeddedNavigator = False

        GridFacturasView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        GridFacturasView.Columns("nImporte").Summary.Clear()
        GridFacturasView.Columns("nImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nImporte", "{0:c2}")})
        GridFacturasView.OptionsView.ShowFooter = True
        GridFacturasView.OptionsView.ShowViewCaption = True
        objFunciones.CrearSumatorioGrupoGRID(GridFacturas, GridFacturasView, "nImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

    End Sub

    ''' <summary>
    ''' Hides the detail tab pane together with its own close button. The focus handler does the
    ''' same when the reference changes.
    ''' </summary>
    Private Sub cmdSalirDetalles_Click(sender As Object, e As EventArgs) Handles cmdSalirDetalles.Click

        cmdSalirDetalles.Visible = False
        TabPane.Visible = False

    End Sub
    ''' <summary>
    ''' Draws the Presupuesto icon at the left of each non-zero cell in the twelve month columns and
    ''' the two total columns. A cell whose text is "0", or that sits in the new-item row, keeps the
    ''' grid's own drawing.
    ''' </summary>
    Private Sub BandedGridViewComparativa_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BandedGridViewComparativa.CustomDrawCell
        ' Using disposes the bitmap at the end of every cell paint, so each call works with its
        ' own image object.
        Using imgPresupuesto As Bitmap = My.Resources.Presupuesto
            Dim ImagenAncho As Integer = imgPresupuesto.Width
            Dim ImagenLargo As Integer = imgPresupuesto.Height

            ' i from 1 to 12 matches the column names numMes1 to numMes12. At most one iteration
            ' matches a given cell.
            For i = 1 To 12 Step 1
                If e.RowHandle <> GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "numMes" & i AndAlso e.CellValue.ToString() <> "0" Then
                    ' The default content is drawn first, so the icon is painted on top of the
                    ' cell text and background.
                    e.DefaultDraw()
                    Dim left As Integer = e.Bounds.X + 1
                    ' Integer division centres the icon vertically. Example: a cell 20 pixels high
                    ' at Y=40 with a 16-pixel image gives top = 40 + (20 - 16) \ 2 = 42.
                    Dim top As Integer = e.Bounds.Y + (e.Bounds.Height - ImagenLargo) \ 2
                    e.Cache.DrawImage(imgPresupuesto, left, top)
                End If
            Next

            ' The annual and total columns get the same icon treatment as the months.
            Dim campo As String() = {"numImporteAnual", "numTotal"}
            For Each sCampo As String In campo
                If e.RowHandle <> GridControl.NewItemRowHandle AndAlso e.Column.FieldName = sCampo AndAlso e.CellValue.ToString() <> "0" Then
                    e.DefaultDraw()
                    Dim left As Integer = e.Bounds.X + 1
                    Dim top As Integer = e.Bounds.Y + (e.Bounds.Height - ImagenLargo) \ 2
                    e.Cache.DrawImage(imgPresupuesto, left, top)
                End If
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Page 0 of NavigationFrame1 is the selection page.
    ''' </summary>
    Private Sub cmdSeleccion_Click(sender As Object, e As EventArgs) Handles cmdSeleccion.Click
        NavigationFrame1.SelectedPageIndex = 0
    End Sub
    Private Sub cmdResumen_Click(sender As Object, e As EventArgs) Handles cmdResumen.Click
        ' The summary is loaded before page 1 is shown, so the page appears already filled.
        CargarResumen()
        NavigationFrame1.SelectedPageIndex = 1
    End Sub
End Class
