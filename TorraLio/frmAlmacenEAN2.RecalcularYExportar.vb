' Recalculates per-article and per-barcode counters for the warehouse chosen in slueAlmacen, and
' exports whichever grid view is current to Excel. Actualizar calls ActualizarRef once per
' article, and each call zeroes the counters before rebuilding them from load orders, pending
' agenda returns and open repair orders. The available figure is computed last from those rebuilt
' counters. The export code keeps the shared field detailView pointing at the view
' btnExportarVista will export; expand and collapse handlers update it and ultimaVistaActiva, and
' grdArtiView or grdEanView is the fallback when no detail view is open.
Imports DevExpress.XtraEditors
Imports Funciones.clases

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports DevExpress.Utils.MVVM
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraPrinting

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recalcula los contadores de todas las referencias del almacén elegido en slueAlmacen,
    ''' una a una con ActualizarRef.
    ''' </summary>
    Public Sub Actualizar()
        ' The query has no WHERE clause, so every row of the table named by sTablaAlma is
        ' recalculated, one ActualizarRef call at a time.
        Dim dtRefs As DataTable = objFunciones.LlenarDataTable("SELECT IdArticulo FROM " & sTablaAlma, False, Nothing)
        For Each drRef As DataRow In dtRefs.Rows
            ActualizarRef(objFunciones.QuitarNulo(drRef("IdArticulo")))
        Next
    End Sub

    ''' <summary>
    ''' Rellena y devuelve dtEans (las columnas de grdEanView) con los códigos de barras del
    ''' almacén elegido. Alquilados, En Revisión y Evento salen de sus órdenes de carga aún fuera.
    ''' </summary>
    Private Function EANS() As DataTable
        ' The LEFT OUTER JOIN keeps barcodes with no load order out; their numSalidas,
        ' numEnRevision and strObserva come back as DBNull. The subquery adds up only order lines
        ' with numSalidas > 0 for this warehouse, one row per barcode; for example, two orders
        ' with 2 and 1 out give numSalidas 3.
        Dim strSql As String = "SELECT Articulos_Ean.*, OC.numSalidas, OC.numEnRevision, OC.strObserva FROM Articulos_Ean " &
                 "LEFT OUTER JOIN (SELECT OrdenesCargaEAN.strEan, SUM(OrdenesCargaEAN.numSalidas) AS numSalidas, SUM(OrdenesCargaEAN.numEnRevision) AS numEnRevision, MAX(PedClientes.strObserva) AS strObserva " &
                 "FROM OrdenesCargaEAN INNER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
                 "WHERE OrdenesCargaEAN.numSalidas > 0 AND OrdenesCargaEAN.numCdAlmacen = @numCdAlmacen GROUP BY OrdenesCargaEAN.strEan) OC ON Articulos_Ean.strEan = OC.strEan " &
                 "WHERE Articulos_Ean.numCdAlmacen = @numCdAlmacen ORDER BY Articulos_Ean.strReferencia, Articulos_Ean.strEan"
        Dim dtDatos As New DataTable()
        Using cmdEans As New SqlClient.SqlCommand(strSql, Conexion)
            cmdEans.Parameters.AddWithValue("@numCdAlmacen", objFunciones.QuitarNuloN(slueAlmacen.EditValue))
            Using daEans As New SqlClient.SqlDataAdapter(cmdEans)
                daEans.Fill(dtDatos)
            End Using
        End Using
        ' dtEans is cleared and refilled in place rather than replaced, so the function returns
        ' that same table instance.
        dtEans.Clear()
        For Each dRow As DataRow In dtDatos.Rows
            Dim drEan As DataRow = dtEans.NewRow()
            For Each dcEan As DataColumn In dtEans.Columns
                ' Only columns present in both tables are copied, and DBNull values are skipped,
                ' so those cells keep dtEans' column default.
                If dtDatos.Columns.Contains(dcEan.ColumnName) AndAlso Not IsDBNull(dRow(dcEan.ColumnName)) Then drEan(dcEan.ColumnName) = dRow(dcEan.ColumnName)
            Next
            dtEans.Rows.Add(drEan)
        Next
        Return dtEans
    End Function

    ''' <summary>
    ''' Rebuilds every counter for one article in this warehouse. Because the later steps add to the
    ''' counters, the zeroing at the start must run first; without it, each recalculation would add
    ''' to the previous totals.
    ''' </summary>
    Public Sub ActualizarRef(ByVal strRef As String)
        Dim strSql As String
        Dim datTable As DataTable
        Dim datRow As DataRow
        Dim bolConfirCantLaser As Boolean

        ' Quotes are doubled here, so strRef can go straight into the SQL literals below.
        strRef = Replace(strRef, "'", "''")

        strSql = "UPDATE " & sTablaAlma & " SET numStock=0, numAlquiladasVen=0, nDisponibleEans=0, " &
                 "nAgendaPend=0, nReparaciones=0, numEnRevision=0 " &
                 "WHERE IdArticulo='" & strRef & "'"
        objFunciones.ExecuteSql(strSql, False, Nothing)
        strSql = "UPDATE Articulos_Ean SET nAgendaPend=0, nReparaciones=0 WHERE numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' EANs are grouped by stock and laser-confirmation flag, so nEans is the number of
        ' barcodes in each group. For example, three unconfirmed barcodes with numStock 1 form one
        ' group with nEans 3.
        strSql = "SELECT DISTINCT strReferencia, COUNT(strEan) AS nEans, numStock, bolConfirCantLaser " &
                 "FROM Articulos_Ean WHERE numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "' " &
                 "GROUP BY strReferencia, numStock, bolConfirCantLaser "
        datTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If datTable.Rows.Count > 0 Then
            datRow = datTable.Rows(0)
            bolConfirCantLaser = datRow("bolConfirCantLaser")
            ' Each group's UPDATE writes numStock on the same article row, so when a reference has
            ' several groups, the last group processed sets the value.
            For Each datRow In datTable.Rows
                ' Unconfirmed barcodes count one unit each, so article stock becomes the barcode
                ' count. For confirmed groups, the stored per-barcode numStock is copied instead.
                If datRow("bolConfirCantLaser") = 0 Then
                    strSql = "UPDATE " & sTablaAlma & " SET numStock=" & objFunciones.PuntosXComas(datRow("nEans"), False) & " WHERE IdArticulo='" & TextoSql(datRow("strReferencia")) & "'"
                    ' Unconfirmed barcodes are set to numStock 0 here and back to 1 in the last
                    ' step. The grouping above therefore reads their values before this reset.
                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET bolConfirCantLaser=0, numStock=0 WHERE strReferencia='" & TextoSql(datRow("strReferencia")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue & " AND bolConfirCantLaser=0", False, Nothing)
                Else
                    strSql = "UPDATE " & sTablaAlma & " SET numStock=" & objFunciones.PuntosXComas(datRow("numStock"), False) & " WHERE IdArticulo='" & TextoSql(datRow("strReferencia")) & "'"
                End If
                objFunciones.ExecuteSql(strSql, False, Nothing)
            Next
        End If

        strSql = "SELECT  DISTINCT strReferencia, SUM(numSalidas) AS nAlq, SUM(numEnRevision) AS nRev " &
                 "FROM OrdenesCargaEAN " &
                 " WHERE numSalidas>0 AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "' " &
                 "GROUP BY strReferencia ORDER BY strReferencia"
        datTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If datTable.Rows.Count > 0 Then
            datRow = datTable.Rows(0)
            For Each datRow In datTable.Rows
                ' numEnRevision was zeroed at the start, so adding nRev leaves exactly the sum
                ' from the open orders. For example, orders with 2 and 3 out and 1 in revision
                ' give numAlquiladasVen 5 and numEnRevision 1.
                strSql = "UPDATE " & sTablaAlma & " SET numAlquiladasVen=" & objFunciones.PuntosXComas(datRow("nAlq"), False) & ", numEnRevision=numEnRevision+(" & objFunciones.PuntosXComas(datRow("nRev"), False) & ") " &
                         "WHERE IdArticulo='" & TextoSql(datRow("strReferencia")) & "'"
                objFunciones.ExecuteSql(strSql, False, Nothing)
            Next
        End If

        strSql = "SELECT AgendaPendienteDev.strReferencia, AgendaPendienteDev.strEan, AgendaPendienteDev.strDescripcion, AgendaPendienteDev.numCantidad " &
                 "FROM AgendaPendienteDev INNER JOIN Articulos_Ean ON AgendaPendienteDev.strEan = Articulos_Ean.strEan " &
                 "WHERE Articulos_Ean.numCdAlmacen=" & slueAlmacen.EditValue & " AND Articulos_Ean.strReferencia='" & strRef & "'"
        datTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If datTable.Rows.Count > 0 Then
            For Each datRow In datTable.Rows
                ' Each pending-return row adds its numCantidad to both the barcode and the
                ' article, so several rows for one barcode add up.
                strSql = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(" & datRow("numCantidad") & ") WHERE strReferencia='" &
                            TextoSql(datRow("strReferencia")) & "' AND strEan='" & TextoSql(datRow("strEan")) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                objFunciones.ExecuteSql(strSql, False, Nothing)
                strSql = "UPDATE " & sTablaAlma & " SET nAgendaPend=nAgendaPend+(" & datRow("numCantidad") & ") WHERE IdArticulo='" & TextoSql(datRow("strReferencia")) & "'"
                objFunciones.ExecuteSql(strSql, False, Nothing)
            Next
        End If

        strSql = "SELECT * FROM OrdenReparacion WHERE strEstado<>'Realizado' AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        datTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If datTable.Rows.Count > 0 Then
            For Each datRow In datTable.Rows
                ' Repair orders with no barcode are skipped, so they count toward neither the
                ' barcode nor the article.
                If Not IsDBNull(datRow("strEan")) Then
                    strSql = "UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & TextoSql(datRow("strReferencia")) & "' AND strEan='" & TextoSql(datRow("strEan")) & "' " &
                             "AND numCdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    ' Unlike the other article updates, this one also filters on numIdAlmacen.
                    strSql = "UPDATE " & sTablaAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & TextoSql(datRow("strReferencia")) & "' AND numIdAlmacen=" & slueAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                End If
            Next
        End If

        ' Only articles whose Articulos.bolCompraVenta is 0 get an available figure; for others,
        ' nDisponibleEans stays at the 0 set at the start.
        strSql = "SELECT " & sTablaAlma & ".IdArticulo FROM " & sTablaAlma & " INNER JOIN Articulos ON " & sTablaAlma & ".IdArticulo" & " = Articulos.strReferencia WHERE Articulos.bolCompraVenta = 0 AND IdArticulo='" & strRef & "'"
        datTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If datTable.Rows.Count > 0 Then
            datRow = datTable.Rows(0)
            For Each datRow In datTable.Rows
                ' The subtraction has no lower bound. For example, stock 10, 5 rented, 1 in
                ' repair, 2 pending and 1 in revision give 1, and larger commitments give a
                ' negative number.
                strSql = "UPDATE " & sTablaAlma & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & TextoSql(datRow("IdArticulo")) & "'"
                objFunciones.ExecuteSql(strSql, False, Nothing)
            Next
        End If
        strSql = "UPDATE Articulos_Ean SET numStock = 1 WHERE bolConfirCantLaser = 0 AND numCdAlmacen=" & slueAlmacen.EditValue & " AND strReferencia='" & strRef & "'"
        objFunciones.ExecuteSql(strSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Converts the value to text and doubles its single quotes for use inside a SQL literal;
    ''' Convert.ToString turns Nothing or DBNull.Value into an empty string.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    ''' <summary>
    ''' The wait form stays open through the full recalculation and the reload by
    ''' CargarEanReferencia.
    ''' </summary>
    Private Sub aceRecalcular_Click(sender As Object, e As EventArgs) Handles aceRecalcular.Click
        modInicio.AbrirFrmEspere()
        lblInfoRecalcular.Visible = False
        Actualizar()
        CargarEanReferencia(False)
        modInicio.CerrarFrmEspere()
    End Sub

    Private Sub slueEvento_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles slueEvento.CloseUp
        ' On accept, the focused row's nCdEvento becomes the value. On cancel, the selection is
        ' cleared and Integer.MinValue (the grid's invalid row handle) leaves no row focused. The
        ' reload runs in both cases.
        If e.AcceptValue Then
            slueEvento.EditValue = slueEventoView.GetFocusedRowCellValue("nCdEvento")
        Else
            slueEvento.EditValue = Nothing
            slueEventoView.ClearSelection()
            slueEventoView.FocusedRowHandle = Integer.MinValue
        End If
        modInicio.AbrirFrmEspere()
        CargarEanReferencia(False)
        modInicio.CerrarFrmEspere()
    End Sub

    Private Sub cmdActuListadoCB_Click(sender As Object, e As EventArgs) Handles cmdActuListadoCB.Click
        CargarListadoEan()
    End Sub

    Private Sub aceCrear_Click(sender As Object, e As EventArgs) Handles aceCrear.Click
        ' Minimizing the accordion gives the working area more room, and DoEvents repaints it
        ' before the handler returns.
        AccordionControl1.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Minimized
        Application.DoEvents()
    End Sub

    Private Sub aceImprimir_Click(sender As Object, e As EventArgs) Handles aceImprimir.Click
        AccordionControl1.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Minimized
        Application.DoEvents()
    End Sub

    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        ' This runs on a click on the pane rather than on a page change, and only page index 2
        ' loads Revisiones.
        If TabPane.SelectedPageIndex = 2 Then
            Revisiones()
        End If
    End Sub

    ''' <summary>
    ''' Inicializa el sistema de exportación dinámica a Excel
    ''' </summary>
    Private Sub InicializarExportadorDinamico()
        ' Detail views are created lazily when a master row expands, so this handler has to be
        ' attached before any expansion for those views to be tracked.
        AddHandler grdEan.ViewRegistered, AddressOf OnViewRegistered
    End Sub

    ''' <summary>
    ''' Se ejecuta cuando se registra una nueva vista (vistas detail)
    ''' </summary>
    Private Sub OnViewRegistered(sender As Object, e As ViewOperationEventArgs)
        ' Only GridView detail views get the handlers; other view types are ignored.
        Dim detailView As GridView = TryCast(e.View, GridView)
        If detailView IsNot Nothing Then
            AddHandler detailView.MasterRowExpanded, AddressOf OnCualquierVistaExpandida
            AddHandler detailView.MasterRowCollapsed, AddressOf OnVistaColapsada
        End If
    End Sub

    ''' <summary>
    ''' Se ejecuta cuando se expande una vista detail
    ''' </summary>
    Private Sub OnCualquierVistaExpandida(sender As Object, e As CustomMasterRowEventArgs)
        Dim parentView As GridView = TryCast(sender, GridView)
        Dim detailView As GridView = TryCast(parentView.GetDetailView(e.RowHandle, e.RelationIndex), GridView)

        If detailView IsNot Nothing Then
            ' Guardar la referencia a la vista detail expandida
            Me.detailView = detailView
            ' ultimaVistaActiva is set only here, not in grdArtiView_MasterRowExpanded, so the
            ' collapse fallback depends on the last detail view expanded through this handler.
            ultimaVistaActiva = detailView

            ' Mostrar el botón de exportar
            btnExportarVista.Visible = True

            ' Actualizar el texto del botón con el nombre real de la vista detail
            btnExportarVista.Text = "Exportar: " & detailView.LevelName
        End If
    End Sub

    Private Sub OnVistaColapsada(sender As Object, e As CustomMasterRowEventArgs)
        Me.detailView = Nothing

        Dim maingView As GridView = TryCast(grdEan.MainView, GridView)

        If maingView IsNot Nothing Then
            ' The scan checks only top-level rows and only relation index 0; the first open detail
            ' view found becomes the export target.
            For i As Integer = 0 To maingView.RowCount - 1
                Dim detailView As GridView = TryCast(maingView.GetDetailView(i, 0), GridView)
                If detailView IsNot Nothing Then
                    Me.detailView = detailView ' Establecemos esta detailView como la activa
                    btnExportarVista.Text = "Exportar: " & detailView.LevelName
                    Exit Sub
                End If
            Next
        End If

        ' With no detail view open, a last active level named "Eans" selects grdEanView and any
        ' other case selects grdArtiView.
        If ultimaVistaActiva IsNot Nothing AndAlso ultimaVistaActiva.LevelName = "Eans" Then
            Me.detailView = grdEanView
            btnExportarVista.Text = "Exportar: Códigos de Barras"
        Else
            Me.detailView = grdArtiView
            btnExportarVista.Text = "Exportar: Artículos"
        End If
    End Sub

    Private Sub btnExportarVista_Click(sender As Object, e As EventArgs) Handles btnExportarVista.Click
        ' Forzar que detailView apunte a grdArtiView si es la única vista válida
        If detailView Is Nothing OrElse detailView.GridControl Is Nothing Then
            Me.detailView = grdArtiView
            btnExportarVista.Text = "Exportar: Artículos"
        End If

        Dim vistaExportarNombre As String = detailView.LevelName
        ' Views with an empty level name are exported as "Artículos".
        If String.IsNullOrEmpty(vistaExportarNombre) Then vistaExportarNombre = "Artículos"

        ' The timestamp in yyyyMMdd_HHmmss format keeps repeated exports from overwriting each
        ' other, to the second.
        Dim fileName As String = vistaExportarNombre & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".xlsx"
        Dim rutaArchivoExportacion As String = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & fileName

        If detailView.IsDetailView Then
            ' Zooming shows the detail view as the only view before export. NormalView afterwards
            ' restores the master-detail layout.
            detailView.ZoomView()
        End If

        ' The export keeps grouping, total summaries and cell images, and names the sheet after
        ' the view.
        Dim options As New XlsxExportOptionsEx()
        options.AllowGrouping = DevExpress.Utils.DefaultBoolean.True
        options.ShowTotalSummaries = DevExpress.Utils.DefaultBoolean.True
        options.SheetName = vistaExportarNombre
        options.AllowCellImages = DevExpress.Utils.DefaultBoolean.True

        detailView.ExportToXlsx(rutaArchivoExportacion, options)
        ' Once the file is written, its path goes to objSuite.ArchivoHojaCalculoGPS.
        objSuite.ArchivoHojaCalculoGPS(rutaArchivoExportacion)

        If detailView.IsDetailView Then
            detailView.NormalView()
        End If
    End Sub


    Private Sub grdArtiView_MasterRowExpanded(sender As Object, e As CustomMasterRowEventArgs) Handles grdArtiView.MasterRowExpanded
        Dim parentView As GridView = TryCast(sender, GridView)
        Dim detailView As GridView = TryCast(parentView.GetDetailView(e.RowHandle, e.RelationIndex), GridView)

        If detailView IsNot Nothing Then
            ' This does the same as OnCualquierVistaExpandida for grdArtiView's own rows, except
            ' that it leaves ultimaVistaActiva unchanged.
            Me.detailView = detailView
            btnExportarVista.Visible = True

            btnExportarVista.Text = "Exportar: " & detailView.LevelName
        End If
    End Sub


    Private Sub grdArtiView_MasterRowCollapsed(sender As Object, e As CustomMasterRowEventArgs) Handles grdArtiView.MasterRowCollapsed
        Me.detailView = Nothing

        ' Buscar si quedan otras vistas detail expandidas en el GridControl principal
        Dim maingView As GridView = TryCast(grdEan.MainView, GridView) ' Obtenemos la vista principal

        ' Like OnVistaColapsada, this searches grdEan.MainView for another open detail view before
        ' falling back to grdEanView or grdArtiView.
        For i As Integer = 0 To maingView.RowCount - 1
            Dim detailView As GridView = TryCast(maingView.GetDetailView(i, 0), GridView)
            If detailView IsNot Nothing Then
                Me.detailView = detailView ' Establecemos esta detailView como la activa
                btnExportarVista.Text = "Exportar: " & detailView.LevelName
                Exit Sub
            End If
        Next

        ' Si no hay más detailView abiertos, determinamos cuál es la última vista activa
        If ultimaVistaActiva IsNot Nothing AndAlso ultimaVistaActiva.LevelName = "Eans" Then
            Me.detailView = grdEanView
            btnExportarVista.Text = "Exportar: Códigos de Barras"
        Else
            Me.detailView = grdArtiView
            btnExportarVista.Text = "Exportar: Artículos"
        End If
    End Sub

End Class
