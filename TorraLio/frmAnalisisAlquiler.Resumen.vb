' Builds a rental comparison grid from Analisis_Alquiler joined to Articulos, grouped by year,
' family and subfamily, with an extra unbound column that draws the twelve monthly values as a
' sparkline. Clicking a month, total or annual amount cell builds a detail query on
' Analisis_Alquiler_Docs, joined to the document table picked by the row's sTipoDoc, and shows the
' result in the matching tab. Focusing or clicking a row empties every series of ChartComparativa
' and reloads it for that row's reference. CargarResumen reads bPrimera and bPrimeraVez, and sets
' bPrimeraVez to True once the grid is built.
Imports DevExpress.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler.Cultures
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Comparativa"
    ''' <summary>
    ''' Loads the summary grid: defines its columns, fills it, attaches the lookup editors,
    ''' optionally adds the sparkline column, then groups and expands the rows.
    ''' </summary>
    Sub CargarResumen()
        Dim dtsDisenoGridView As New Funciones.DiseñoGrid

        ' The inner join drops analysis rows whose reference has no Articulos row, and
        ' bolGenerico=0 leaves out generic articles. Rows come sorted by year, then by reference.
        Dim sSQL As String = "SELECT Analisis_Alquiler.numAño, Analisis_Alquiler.strReferencia, Analisis_Alquiler.strDescripcion, Analisis_Alquiler.numCdAlmacen, Analisis_Alquiler.numMes1, 
            Analisis_Alquiler.numMes2, Analisis_Alquiler.numMes3, Analisis_Alquiler.numMes4, Analisis_Alquiler.numMes5, Analisis_Alquiler.numMes6, Analisis_Alquiler.numMes7, 
            Analisis_Alquiler.numMes8, Analisis_Alquiler.numMes9, Analisis_Alquiler.numMes10, Analisis_Alquiler.numMes11, Analisis_Alquiler.numMes12, Analisis_Alquiler.numTotal, 
            Analisis_Alquiler.sTipoDoc, Analisis_Alquiler.fUltAnalisis, Analisis_Alquiler.numImporteAnual, Articulos.strCodFamilia, Articulos.strCodSubFamilia
            FROM Analisis_Alquiler INNER JOIN Articulos ON Analisis_Alquiler.strReferencia = Articulos.strReferencia WHERE bolGenerico=0 ORDER BY Analisis_Alquiler.numAño, Analisis_Alquiler.strReferencia"
        ' Each entry is caption, field name, width as text and a type label, in display order. For
        ' example, {"Enero", "numMes1", "85", "Entero"} gives an 85-wide integer column for the
        ' January quantity. The first entry, imgToolTip, is not one of the selected fields.
        dtsDisenoGridView.sDatosGridView = {{" ", "imgToolTip", "25", "Object"},
                                           {"Referencia", "strReferencia", "100", "Texto"},
                                           {"Descripción", "strDescripcion", "300", "Texto"},
                                           {"Año", "numAño", "60", "Entero"},
                                           {"Cantidad Anual", "numTotal", "90", "Entero"},
                                           {"Importe Anual", "numImporteAnual", "100", "Importe"},
                                           {"Enero", "numMes1", "85", "Entero"},
                                           {"Febrero", "numMes2", "85", "Entero"},
                                           {"Marzo", "numMes3", "85", "Entero"},
                                           {"Abril", "numMes4", "85", "Entero"},
                                           {"Mayo", "numMes5", "85", "Entero"},
                                           {"Junio", "numMes6", "85", "Entero"},
                                           {"Julio", "numMes7", "85", "Entero"},
                                           {"Agosto", "numMes8", "85", "Entero"},
                                           {"Septiembre", "numMes9", "100", "Entero"},
                                           {"Octubre", "numMes10", "85", "Entero"},
                                           {"Noviembre", "numMes11", "95", "Entero"},
                                           {"Diciembre", "numMes12", "95", "Entero"},
                                           {"F. Último Analisis", "fUltAnalisis", "100", "Fecha"},
                                           {"Documento", "sTipoDoc", "100", "Texto"},
                                           {"Familia", "strCodFamilia", "200", "Texto"},
                                           {"Sub Familia", "strCodSubFamilia", "210", "Texto"},
                                           {"Almacén", "numCdAlmacen", "90", "Entero"}}

        ' CrearColumnasGrid receives the column spec, the query and bPrimeraVez, and its result
        ' becomes the grid's data source.
        grdResumen.DataSource = objDesignerGridBand.CrearColumnasGrid(grdResumen, grdResumenView, "Comparativa de Alquileres", dtsDisenoGridView.sDatosGridView, "Comparativa", "Analisis_Alquiler", sSQL, False, bPrimeraVez)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The lookup editors show names in place of codes for store, family and subfamily. The
        ' last argument is the grid field each one is bound to.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdResumenView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        sSQL = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdResumenView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sSQL = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdResumenView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")

        grdResumenView.DetailHeight = 300

        ' The sparkline column is added only while bPrimera is False.
        If bPrimera = False Then
            ' With TotColums at 0, cln holds one element and the loop runs once, so exactly one
            ' column is created.
            Dim TotColums As Integer = 0
            Dim cln(TotColums) As BandedGridColumn

            For x As Integer = 0 To TotColums
                ' CampoSparkLine matches no field in the query, so the grid gets its cells from
                ' CustomUnboundColumnData.
                cln(x) = grdResumenView.Columns.AddField("CampoSparkLine")
                cln(x).Caption = "Gráfico"
                cln(x).Width = 180
                cln(x).UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                cln(x).OwnerBand = grdResumenView.Bands(0)
                cln(x).Visible = True
                cln(x).OptionsColumn.ReadOnly = False
                cln(x).OptionsColumn.AllowEdit = False
                cln(x).OptionsFilter.AutoFilterCondition = AutoFilterCondition.Contains
            Next

            Dim repSparkline As New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit
            Dim view = repSparkline.View

            view.HighlightEndPoint = True
            view.HighlightMaxPoint = True
            view.HighlightMinPoint = True
            view.HighlightStartPoint = True

            ' A Count group summary on the sparkline column, shown in that column's group footer
            ' with the text "Total Año:".
            Dim gsi As DevExpress.XtraGrid.GridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem()

            gsi.FieldName = "CampoSparkLine"
            gsi.SummaryType = DevExpress.Data.SummaryItemType.Count
            gsi.DisplayFormat = "Total Año:"
            gsi.ShowInGroupColumnFooter = grdResumenView.Columns("CampoSparkLine")

            grdResumenView.GroupSummary.Add(gsi)

            ' The sparkline editor turns the list of twelve values into a small line chart. The
            ' first, last, highest and lowest points are highlighted.
            cln(0).ColumnEdit = repSparkline

            ' ColVIndex 4 places the chart fifth among the visible columns.
            grdResumenView.Columns("CampoSparkLine").ColVIndex = 4
        End If

        ' Groups by year, then family, then subfamily.
        objFunciones.CrearTRESGruposGRID(grdResumen, grdResumenView, "numAño", "strCodFamilia", "strCodSubFamilia", False, 2, 2, 2)

        grdResumenView.ExpandAllGroups()

        ' Set after the first full load, so it is True for every later call.
        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Supplies each sparkline cell with a List(Of Double) of numMes1 to numMes12 in calendar
    ''' order. Each value is converted implicitly to Double, so a DBNull month would fail here.
    ''' </summary>
    Private Sub grdResumenView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdResumenView.CustomUnboundColumnData
        If e.IsGetData = True Then
            Dim values As New List(Of Double)

            Dim view As DataRowView = CType(e.Row, DataRowView)

            values.Add(view.Item("numMes1"))
            values.Add(view.Item("numMes2"))
            values.Add(view.Item("numMes3"))
            values.Add(view.Item("numMes4"))
            values.Add(view.Item("numMes5"))
            values.Add(view.Item("numMes6"))
            values.Add(view.Item("numMes7"))
            values.Add(view.Item("numMes8"))
            values.Add(view.Item("numMes9"))
            values.Add(view.Item("numMes10"))
            values.Add(view.Item("numMes11"))
            values.Add(view.Item("numMes12"))

            e.Value = values
        End If
    End Sub

    Private Sub grdResumenView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdResumenView.RowCellClick
        Dim Sview As BandedGridView = TryCast(sender, BandedGridView)
        Dim sTabla As String
        Dim sCampo As String
        Dim cValor As String
        Dim sConAñoStr As String

        ' Only quantity and amount cells open details. For example, the column name "colnumMes7"
        ' becomes "7", which adds " AND Analisis_Alquiler_Docs.numMes=7". Total and annual amount
        ' cells add no month filter, so the whole year is listed, and any other column leaves
        ' without doing anything.
        Select Case e.Column.Name
            Case "colnumMes1", "colnumMes2", "colnumMes3", "colnumMes4", "colnumMes5", "colnumMes6", "colnumMes7", "colnumMes8", "colnumMes9", "colnumMes10", "colnumMes11", "colnumMes12"
                Dim sMes As Integer = Replace(e.Column.Name, "colnumMes", "")
                sConAñoStr = " AND Analisis_Alquiler_Docs.numMes=" & sMes
            Case "colnumTotal", "colnumImporteAnual"
                sConAñoStr = ""
            Case Else
                Exit Sub
        End Select

        ' The document type picks the header table and the field that holds its document number.
        Select Case Sview.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                sTabla = "PreClientes"
                sCampo = "strNumPresupuesto"
            Case "Pedidos"
                sTabla = "PedClientes"
                sCampo = "strNumPedido"
            Case "Alquilados"
                sTabla = "AlbClientes"
                sCampo = "strNumAlbaran"
            Case "Facturados"
                sTabla = "FacClientes"
                sCampo = "strNumFactura"
        End Select

        ' The LEFT OUTER JOIN keeps document lines that have no matching header. The query filters
        ' on year, the optional month, store, type and reference. Quotes in the text values are
        ' doubled, while the year and store numbers are appended as they are.
        cValor = "SELECT Analisis_Alquiler_Docs.strNumeroDoc, Analisis_Alquiler_Docs.nImporte, Analisis_Alquiler_Docs.numCdAlmacen, " & sTabla & ".strNomCliente, " & sTabla & ".strObserva, " & sTabla & ".memNotas, Analisis_Alquiler_Docs.sTipoDoc, " & sTabla & "." & sCampo & " FROM Analisis_Alquiler_Docs LEFT OUTER JOIN " & sTabla & " ON Analisis_Alquiler_Docs.strNumeroDoc = " & sTabla & "." & sCampo & " WHERE Analisis_Alquiler_Docs.numAño=" & Sview.GetRowCellValue(e.RowHandle, "numAño") & sConAñoStr & " AND Analisis_Alquiler_Docs.numCdAlmacen=" & Sview.GetRowCellValue(e.RowHandle, "numCdAlmacen") & " And Analisis_Alquiler_Docs.sTipoDoc='" & Replace(Convert.ToString(Sview.GetRowCellValue(e.RowHandle, "sTipoDoc")), "'", "''") & "' AND Analisis_Alquiler_Docs.strReferencia='" & Replace(Convert.ToString(Sview.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' ORDER BY " & sTabla & "." & sCampo

        ' Each type has its own loader and its own tab: 0 budgets, 1 orders, 2 delivery notes, 3
        ' invoices.
        Select Case Sview.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                Presupuestos(cValor)
                TabPane.SelectedPageIndex = 0
            Case "Pedidos"
                Pedidos(cValor)
                TabPane.SelectedPageIndex = 1
            Case "Alquilados"
                Albaranes(cValor)
                TabPane.SelectedPageIndex = 2
            Case "Facturados"
                Facturas(cValor)
                TabPane.SelectedPageIndex = 3
        End Select

        ' The detail panel and its close button stay visible until FocusedRowChanged hides them
        ' again.
        TabPane.Visible = True
        cmdSalirDetalles.Visible = True
    End Sub

    ''' <summary>
    ''' Points are copied into deletePoints before removal, because removing them while enumerating
    ''' Points would change the collection during the loop.
    ''' </summary>
    Private Sub grdResumenView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdResumenView.FocusedRowChanged
        Dim Sview As BandedGridView = TryCast(sender, BandedGridView)
        Dim deletePoints As New List(Of SeriesPoint)
        Dim i As Integer = 0
        Dim chartPoint As SeriesPoint

        For i = 0 To ChartComparativa.Series.Count - 1
            For Each chartPoint In ChartComparativa.Series(i).Points
                deletePoints.Add(chartPoint)
            Next
            For Each chartPoint In deletePoints
                ChartComparativa.Series(i).Points.Remove(chartPoint)
            Next
        Next

        ' Reloads the chart for the newly focused reference and closes any open detail panel.
        CargarGrafico(Sview.GetRowCellValue(Sview.FocusedRowHandle, "strReferencia"))

        cmdSalirDetalles.Visible = False
        TabPane.Visible = False
    End Sub

    ''' <summary>
    ''' Repeats the chart refresh on a click. Clicking the row that already has focus raises no
    ''' FocusedRowChanged, so this handler still refreshes the chart. Unlike focus changes, it
    ''' leaves the detail panel open.
    ''' </summary>
    Private Sub grdResumenView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdResumenView.RowClick
        Dim Sview As BandedGridView = TryCast(sender, BandedGridView)
        Dim deletePoints As New List(Of SeriesPoint)
        Dim i As Integer = 0
        Dim chartPoint As SeriesPoint

        For i = 0 To ChartComparativa.Series.Count - 1
            For Each chartPoint In ChartComparativa.Series(i).Points
                deletePoints.Add(chartPoint)
            Next
            For Each chartPoint In deletePoints
                ChartComparativa.Series(i).Points.Remove(chartPoint)
            Next
        Next

        CargarGrafico(Sview.GetRowCellValue(Sview.FocusedRowHandle, "strReferencia"))
    End Sub

    ''' <summary>
    ''' Draws the Presupuesto icon at the top-left corner of each non-zero month, total and annual
    ''' amount cell, which are the same cells RowCellClick responds to. The auto-filter row is
    ''' skipped. ToString = 0 converts the text to a number, so "0" and "0.00" both count as zero
    ''' and get no icon. DefaultDraw runs first, so the icon sits on top of the value, offset by one
    ''' pixel.
    ''' </summary>
    Private Sub grdResumenView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdResumenView.CustomDrawCell
        Dim i As Integer

        For i = 1 To 12
            If e.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.Column.FieldName = "numMes" & i AndAlso Not (e.CellValue.ToString = 0) Then
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        Next

        If e.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.Column.FieldName = "numImporteAnual" AndAlso Not (e.CellValue.ToString = 0) Then
            e.DefaultDraw()
            e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
        End If

        If e.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.Column.FieldName = "numTotal" AndAlso Not (e.CellValue.ToString = 0) Then
            e.DefaultDraw()
            e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' When the form closes, the shared helper releases the form's resources, and then the form
    ''' disposes itself.
    ''' </summary>
    Private Sub frmAnalisisAlquiler_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
