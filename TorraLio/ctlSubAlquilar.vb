' Builds the rental screen that lists, for one event, the customer order lines still short of
' stock and turns them into rental purchase orders from suppliers. InicializaCtl fills a master
' grid of short lines (dtRef) and a detail grid of per-day availability (dtDispo); the two are
' linked by reference. The user presses a supplier tile, which stores nCdProve, then drops an
' article row to assign it. Deleting a row clears that assignment. cmdCrearPedidos_Click groups
' the selected lines by supplier and creates one purchase header per supplier and one detail line
' per row. It then recalculates customer availability and raises VolverClick.
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors.TableLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo

Public Class ctlSubAlquilar
    ''' <summary>
    ''' Raised once the purchase orders have been created, as the last step of
    ''' cmdCrearPedidos_Click.
    ''' </summary>
    Public Event VolverClick()
    ''' <summary>
    ''' False on the first call to CrearColumnasGridView in CargarReferencias, then set True once
    ''' the master grid columns exist.
    ''' </summary>
    Private bPrimera As Boolean
    ''' <summary>
    ''' Cleared by CargarGrid on each reload. The grids' tables and their relation live in a
    ''' separate DataSet local to CargarReferencias.
    ''' </summary>
    Private ds As New DataSet
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private GridCheckGroupGridview As Funciones.GridCheckMarksSelectionGridView
    ''' <summary>
    ''' Supplier code chosen by pressing a tile. It stays 0 until a tile is pressed, and
    ''' DDArticulo_DragDrop refuses drops while it is 0.
    ''' </summary>
    Private nCdProve As Long
    ''' <summary>
    ''' Number of the purchase order currently being filled. CrearCabecera sets it, and
    ''' AltasLineasDetalle plus the event update in cmdCrearPedidos_Click read it, so a header must
    ''' be created before its lines.
    ''' </summary>
    Private sNumPedido As String
    ''' <summary>
    ''' Event whose customer orders are listed. Set it before InicializaCtl, because the article
    ''' query filters on it.
    ''' </summary>
    Public nIdEvento As Long
    Public sNombreEvento As String
    Public nCdTipoEvento As Integer
    ''' <summary>
    ''' Master table of short lines (dtRef) and detail table of per-day availability (dtDispo). Both
    ''' are built once by CargarReferencias and then cleared and refilled in place.
    ''' </summary>
    Private dtDispo, dtRef As New DataTable
    ''' <summary>
    ''' Accumulates one "Pedido Nº" line per header created, for the final summary message. It is
    ''' emptied after the message is shown.
    ''' </summary>
    Private sInfoPedidos As String
    ''' <summary>
    ''' Read from ConfiguracionGeneral row Id 1. When True, budgeted units (nPre) are left out of
    ''' the availability formula, and availability queries ignore the sDispo filter.
    ''' </summary>
    Private bNoCalcuPresuDispoActual As Boolean
    ''' <summary>
    ''' Warehouse of the last reference analysed. AnalizarDisponibilidadReferencia overwrites it on
    ''' every call, and CargarRef passes it back in. Its starting value is 1.
    ''' </summary>
    Private nIdAlmacen As Integer = 1
    ''' <summary>
    ''' False until CargarRef has run once. Later runs clear dtDispo first and skip the lookup and
    ''' grouping setup.
    ''' </summary>
    Private bPrimeraVezview As Boolean

    ''' <summary>
    ''' Entry point. The order matters: the config flag must be loaded before the grids are filled,
    ''' and CargarReferencias must create dtRef/dtDispo before CargarGrid clears and refills them.
    ''' </summary>
    Public Sub InicializaCtl()
        LabelControl1.Visible = False
        ' Loaded first because AnalizarDisponibilidadReferencia, which runs during CargarGrid,
        ' reads this flag.
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1,
                                                        Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano)

        ' Both views get a helper assigned to the same variable. The second assignment replaces
        ' the reference to the first.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdArticulosView, False)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdDisponibilidadView, False)
        CargarProveedores()
        CargarReferencias()
        CargarGrid()

        'Si no hay nada que crear Ocultamos el control
        With grdArticulosView
            ' Shows the main panel as soon as any row needs at least one unit (PEDIR > 0).
            ' Otherwise it falls through to the empty-state label below.
            For i As Integer = 0 To .RowCount
                If .GetRowCellValue(i, "PEDIR") > 0 Then
                    PanelControlMAIN.Visible = True
                    LabelControl1.Visible = False
                    Exit Sub
                End If
            Next
        End With

        PanelControlMAIN.Visible = False
        LabelControl1.Visible = True

    End Sub
    ''' <summary>
    ''' Creates the column layout of both grids. Each design row is caption, field, width and type.
    ''' The returned tables take their column order from those rows, and LLenarRejillaArticulos and
    ''' AnalizarDisponibilidadReferencia add rows positionally in that same order.
    ''' </summary>
    Private Sub CargarReferencias()
        Dim ds As New DataSet
        Dim Diseño As New Funciones.DiseñoGrid
        Dim sSql As String

        sSql = "SELECT DISTINCT ConPedClientes.strNumPedido, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen, PedClientes.numIdEvento " &
               "FROM ControlDisponibles INNER JOIN " &
               "Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN " &
               "ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente INNER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido " &
               "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND PedClientes.numIdEvento=" & nIdEvento &
               " ORDER BY ControlDisponibles.strDescripcion "

        Diseño.sDatosGridView = {{"Nº Pedido", "strNumPedido", "130", "Texto"},
                               {"Inicio", "fecFechaInicio", "100", "Fecha"},
                               {"Fin", "fecFechaFin", "100", "Fecha"},
                               {"Referencia", "strReferencia", "100", "Texto"},
                               {"Descripción", "strDescripcion", "300", "Memo"},
                               {"nIdLinPedido", "nIdLinPedido", "90", "Entero"},
                               {"Proveedor", "nCdProveTmp", "250", "Entero"},
                               {"Pedidas", "numPedidas", "90", "Entero"},
                               {"PEDIR", "PEDIR", "90", "Entero"},
                               {"Almacén", "nIdAlmacen", "150", "Entero"}}

        ' PEDIR is not a database column. It is filled in by LLenarRejillaArticulos with the units
        ' to order.
        dtRef = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdArticulosView, Diseño.sDatosGridView, "ARTICULOS PARA SUBALQUILAR", "ConPedClientes", bPrimera)
        ds.Tables.Add(dtRef)

        ' Adds the selection column that cmdCrearPedidos_Click reads as bolSelected.
        GridCheckGroupGridview = New Funciones.GridCheckMarksSelectionGridView(grdArticulosView)

        ' Detail layout with one row per reference and day. The image column shows whether that
        ' day is covered, and FALTAN holds the unit difference.
        Diseño.sDatosGridView = {{"Ref.", "strReferencia", "100", "Texto"},
                                 {"Descripción", "strDescripcion", "200", "Texto"},
                                 {"Fecha", "fecFecha", "90", "Fecha"},
                               {"Stock", "nStock", "90", "Entero"},
                               {" ", "imgNoDisponibles", "25", "Object"},
                               {"FALTAN", "nDispo", "90", "Entero"},
                               {"Pre.", "nPre", "90", "Entero"},
                               {"Pedidas", "nPed", "90", "Entero"},
                               {"Alquiladas", "nAlq", "100", "Entero"},
                               {"Pedidas Proveedor", "nPediProve", "150", "Entero"},
                               {"Alquiladas Proveedor", "nAlquiProve", "160", "Entero"},
                               {"Almacén", "nIdAlmacen", "200", "Entero"}}

        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdDisponibilidadView, Diseño.sDatosGridView, "Disponibilidad", "ControlDisponibles")
        ds.Tables.Add(dtDispo)

        '---------------RELACIONES DE LAS TABLAS -----BEGIN
        ds.Relations.Add("Dispo", ds.Tables(dtRef.TableName).Columns("strReferencia"), ds.Tables(dtDispo.TableName).Columns("strReferencia"), False) 'Mediante paso de valores

        ' The "Dispo" relation just added joins master and detail on strReferencia without
        ' constraints, so a detail row needs no matching master. Every article row of the same
        ' reference expands to the same day rows.
        grdFaltas.DataSource = dtRef

        grdArticulosView.OptionsView.ShowViewCaption = True
        grdArticulosView.HorzScrollVisibility = ScrollVisibility.Auto
        grdArticulosView.VertScrollVisibility = ScrollVisibility.Auto

        bPrimera = True
    End Sub
    Private Sub CargarGrid()

        ' A full reload. Rows are cleared but columns stay, so the positional Rows.Add calls keep
        ' matching the layouts from CargarReferencias.
        ds.Clear()

        dtRef.Clear()
        dtDispo.Clear()

        ' Refilling dtRef also refills dtDispo, because each article analysed adds its day rows to
        ' the detail table.
        dtRef = LLenarRejillaArticulos()
        grdFaltas.DataSource = dtRef

        Dim sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns nIdAlmacen and nCdProveTmp into lookups that show the warehouse and supplier names
        ' instead of the codes.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdArticulosView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "")

        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdArticulosView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "nCdProveTmp", False, False, False, "", "")


        'Disponibilidad
        grdArticulosView.Columns("nIdLinPedido").Visible = False
        grdArticulosView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdArticulosView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True
        grdArticulosView.Columns("PEDIR").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdArticulosView.Columns("PEDIR").AppearanceCell.Options.UseTextOptions = True
        grdArticulosView.Columns("PEDIR").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        grdArticulosView.Columns("nIdAlmacen").Visible = False
        grdArticulosView.OptionsBehavior.Editable = True
        ' Only PEDIR is made editable here, so the user can change the quantity that
        ' AltasLineasDetalle will order.
        grdArticulosView.Columns("PEDIR").OptionsColumn.AllowEdit = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdDisponibilidadView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "")

        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never
        grdFaltas.UseEmbeddedNavigator = False
        grdDisponibilidadView.HorzScrollVisibility = ScrollVisibility.Never

        ' Description and budgeted columns are hidden in the detail because the master row already
        ' shows the description.
        grdDisponibilidadView.Columns("strDescripcion").Visible = False
        grdDisponibilidadView.Columns("nPre").Visible = False
        grdDisponibilidadView.Columns("nStock").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nStock").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nDispo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nDispo").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nPre").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nPre").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nPed").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nPed").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nAlq").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nAlq").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nPediProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nPediProve").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.Options.UseTextOptions = True
        grdDisponibilidadView.DetailHeight = 300

        ' Opens the detail of the first row so its availability is visible straight after loading.
        grdArticulosView.ExpandMasterRow(0, 0)
    End Sub
    ''' <summary>
    ''' Fills dtRef with the customer lines of this event marked sDispo='NO' that still have ordered
    ''' units. For each line, PEDIR is the largest daily difference from
    ''' AnalizarDisponibilidadReferencia. It returns the same dtRef object, not a new table.
    ''' </summary>
    Private Function LLenarRejillaArticulos() As DataTable
        Dim drVista As DataRow
        Dim nDispoRef As Integer
        Dim sSql As String
        Dim dtArticulos As DataTable

        sSql = "SELECT DISTINCT ConPedClientes.strNumPedido, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen, PedClientes.numIdEvento " &
    "FROM ControlDisponibles INNER JOIN " &
    "Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN " &
    "ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente INNER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido " &
    "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND PedClientes.numIdEvento=" & nIdEvento.ToString &
    " ORDER BY ControlDisponibles.strDescripcion "

        ' One row per distinct line, with the order dates, reference, supplier assigned so far
        ' (nCdProveTmp) and warehouse.
        dtArticulos = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtArticulos.Rows.Count > 0 Then
            drVista = dtArticulos.Rows(0)
            For Each drVista In dtArticulos.Rows
                ' nCanti is 0, so each day measures only the existing balance of the reference in
                ' the line's warehouse. Passing True also adds that day's rows to dtDispo.
                nDispoRef = AnalizarDisponibilidadReferencia(drVista.Item("strReferencia"), drVista.Item("strDescripcion"), Format(drVista.Item("fecFechaInicio"), "dd/MM/yyyy"),
                                                             Format(drVista.Item("fecFechaFin"), "dd/MM/yyyy"), 0, drVista.Item("nIdAlmacen"), True)
                If nDispoRef < 0 Then
                    nDispoRef = nDispoRef * (-1)
                End If
                ' The values follow the master layout order exactly, with PEDIR in the ninth
                ' position.
                dtRef.Rows.Add(drVista.Item("strNumPedido"),
                               Format(drVista.Item("fecFechaInicio"), "dd/MM/yyyy"),
                               Format(drVista.Item("fecFechaFin"), "dd/MM/yyyy"),
                               drVista.Item("strReferencia"),
                               drVista.Item("strDescripcion"),
                               drVista.Item("nIdLinPedido"),
                               drVista.Item("nCdProveTmp"),
                               drVista.Item("numPedidas"),
                               nDispoRef,
                               drVista.Item("nIdAlmacen"))
            Next
        End If

        Return dtRef
    End Function

    ''' <summary>
    ''' Loads all suppliers, ordered by name, into the tile view that the user presses before
    ''' dragging articles.
    ''' </summary>
    Public Sub CargarProveedores()
        Dim sel As String
        Dim Diseño As New Funciones.DiseñoGrid

        sel = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY strNombre"
        TileProveedores.DataSource = objFunciones.LlenarDataTable(sel, False, Nothing)
    End Sub

#Region "Proveedores"


    Private Sub DDProveedores_DragEnter(sender As Object, e As DragEnterEventArgs) Handles DDProveedores.DragEnter
        Dim hitInfoDragDest As TileViewHitInfo = TileViewProveedores.CalcHitInfo(TileProveedores.PointToClient(New System.Drawing.Point(e.Location.X, e.Location.Y)))
    End Sub

    ''' <summary>
    ''' Assigns the pressed supplier to the customer line under the drop point. The drop location is
    ''' converted from screen to grid coordinates to find the row.
    ''' </summary>
    Private Sub DDArticulo_DragDrop(ByVal sender As Object, ByVal e As DragDropEventArgs) Handles DDArticulo.DragDrop
        ' A supplier tile must be pressed first. Otherwise nCdProve is 0 and the drop is refused.
        If nCdProve = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Proveedor")
            Exit Sub
        End If
        Dim sSql As String

        Dim hitInfoDragDest As GridHitInfo = grdArticulosView.CalcHitInfo(grdFaltas.PointToClient(New System.Drawing.Point(e.Location.X, e.Location.Y)))
        ' A missing line id becomes 0, so the update below matches no row.
        Dim nIdLineaPedido As Long = objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(hitInfoDragDest.RowHandle, "nIdLinPedido"))
        ' Only the temporary supplier field of the customer line changes. No purchase document
        ' exists until cmdCrearPedidos_Click.
        sSql = "UPDATE ConPedClientes SET nCdProveTmp=" + nCdProve.ToString + " WHERE nIdConPedCliente=" + nIdLineaPedido.ToString
        objFunciones.ExecuteSql(sSql)
        ' Reloads so the new supplier shows, which also recalculates every availability row.
        CargarGrid()

    End Sub

#End Region

#Region "Artículos"

    ''' <summary>
    ''' Delete sets the focused line's supplier back to 0, which the rest of the code treats as "no
    ''' supplier".
    ''' </summary>
    Private Sub grdArticulosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdArticulosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            'Si borramos tenemos que quitar el color de relleno porque ya no tendrá Proveedor
            Dim sSql As String
            If grdArticulosView.RowCount = 0 Then
                Exit Sub
            End If
            ' With an empty grid the focused value would be missing, hence the RowCount check
            ' above.
            sSql = "UPDATE ConPedClientes SET nCdProveTmp=0 WHERE nIdConPedCliente=" & grdArticulosView.GetFocusedRowCellValue("nIdLinPedido")
            objFunciones.ExecuteSql(sSql)
            CargarGrid()
        End If
    End Sub
    Private Sub TileViewProveedores_ItemPress(ByVal sender As Object, ByVal e As TileViewItemClickEventArgs) Handles TileViewProveedores.ItemPress
        ' Remembered for the next article drop.
        nCdProve = TileViewProveedores.GetFocusedRowCellValue("numCdProveedor")
    End Sub

    ''' <summary>
    ''' Cells of the supplier column turn lime green when the line has no supplier (null or 0).
    ''' </summary>
    Private Sub grdArticulosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        If e.Column.FieldName = "nCdProveTmp" Then
            If objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(e.RowHandle, "nCdProveTmp")) = 0 Then
                e.Appearance.BackColor = Color.LimeGreen
            End If
        End If
    End Sub

#End Region

#Region "Boton Creación de Pedidos"
    ''' <summary>
    ''' Creates the purchase orders. It checks first that every selected row has a supplier and that
    ''' at least one row is selected. It then walks the rows sorted by supplier so that each
    ''' supplier gets one header followed by its lines.
    ''' </summary>
    Private Sub cmdCrearPedidos_Click(sender As Object, e As EventArgs) Handles cmdCrearPedidos.Click
        Dim objAnswer As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Crear los Pedidos?", False, True)
        If objAnswer = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Starts at 0, so the first selected row always opens a header. Rows with supplier 0 were
        ' rejected earlier, so 0 never matches a real supplier.
        Dim nCdProveAnterior As Long
        ' Stops at the first selected row that has no supplier, naming it, before anything is
        ' written.
        For Ind = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(Ind, "bolSelected") = True And
               objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(Ind, "nCdProveTmp")) = 0 Then
                objMsgBoxVoz.Show("Debe Asignar un Proveedor a la Referencia:" & vbCrLf &
                                  grdArticulosView.GetRowCellValue(Ind, "strReferencia") & " " & grdArticulosView.GetRowCellValue(Ind, "strDescripcion"))
                Exit Sub
            End If
        Next

        Dim bHay As Boolean
        For I As Integer = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(I, "bolSelected") = True Then
                bHay = True
            End If
        Next
        If bHay = False Then
            objMsgBoxVoz.Show("Debe Seleccionar al menos una Referencia")
            Exit Sub
        End If
        ' The wait form stays open until every header and line is written.
        AbrirFrmEspere()

        ' Sorting by supplier makes rows of the same supplier adjacent. Because the loop reads
        ' cells by visible row index, a change of supplier then means a new order. Example:
        ' selected rows with suppliers 7, 5, 5 are read as 5, 5, 7, which gives two headers, one
        ' with two lines for 5 and one with one line for 7.
        grdArticulosView.Columns("nCdProveTmp").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        ' Lets the grid apply the new sort before the loop reads rows by index.
        Application.DoEvents()
        For Ind = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(Ind, "bolSelected") =
               True Then
                ' A new header is opened on the first selected row and whenever the supplier
                ' differs from the previous selected row.
                If nCdProveAnterior = Nothing Or
                   nCdProveAnterior <> grdArticulosView.GetRowCellValue(Ind, "nCdProveTmp") Then
                    CrearCabecera(grdArticulosView.GetRowCellValue(Ind, "nCdProveTmp"))
                    sInfoPedidos = sInfoPedidos & "Pedido Nº " & sNumPedido & vbCrLf
                    ' Links the new purchase order to this event, storing the event name (quotes
                    ' doubled) as its remarks and the event type.
                    objFunciones.ExecuteSql("UPDATE PedProveedores SET numIdEvento=" & nIdEvento & ", strObserva='" & Replace(sNombreEvento, "'", "''") & "', nCdTipoEvento=" & nCdTipoEvento &
                                            " WHERE strNumPedido='" & TextoSql(sNumPedido) & "'")
                End If
                ' Adds the row to the order in sNumPedido. The quantity is the PEDIR value,
                ' possibly edited by the user.
                AltasLineasDetalle(grdArticulosView.GetRowCellValue(Ind, "strReferencia"),
                                   grdArticulosView.GetRowCellValue(Ind, "strDescripcion"),
                                   grdArticulosView.GetRowCellValue(Ind, "PEDIR"),
                                   grdArticulosView.GetRowCellValue(Ind, "fecFechaInicio"),
                                   grdArticulosView.GetRowCellValue(Ind, "fecFechaFin"))
                nCdProveAnterior = grdArticulosView.GetRowCellValue(Ind, "nCdProveTmp")
                ' Recalculates availability of the customer order this row came from. It runs once
                ' per selected row, even when several rows share an order.
                ComprobarFaltas(grdArticulosView.GetRowCellValue(Ind, "strNumPedido"))
            End If
        Next

        CerrarFrmEspere()
        objMsgBoxVoz.Show("Se han Creado los siguientes Pedidos:" & vbCrLf & vbCrLf & sInfoPedidos & vbCrLf & vbCrLf &
                          "También se ha Recalculado la Disponibilidad del/los Pedido/s del Cliente")
        ' Reset so the next run's summary starts empty.
        sInfoPedidos = ""
        RaiseEvent VolverClick()
    End Sub

    ''' <summary>
    ''' For each line of the customer order still marked sDispo='NO', except '.' lines, rebuilds its
    ''' availability with "MODIFICAR". The quantity used is the pending amount, numCantidad minus
    ''' numServidas.
    ''' </summary>
    Private Sub ComprobarFaltas(ByVal txtNumeroDoc As String)
        Dim drVista As DataRow
        Dim sSql As String
        Dim dtDatos As DataTable

        sSql = "SELECT strReferencia, nIdConPedCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " &
               "FROM ConPedClientes " &
               "WHERE strReferencia<>'.' AND strNumPedido='" & TextoSql(txtNumeroDoc) & "' AND sDispo ='NO' "
        dtDatos = objFunciones.LlenarDataTable(sSql)

        If dtDatos.Rows.Count > 0 Then
            drVista = dtDatos.Rows(0)
            For Each drVista In dtDatos.Rows
                ' Formatting and converting back drops the time part, so the day loop below starts
                ' at midnight.
                Dim dtInicio As Date = Format(drVista.Item("fecFechaInicio"), "dd/MM/yyyy")
                Dim dtFin As Date = Format(drVista.Item("fecFechaFin"), "dd/MM/yyyy")

                Dim st = dtInicio
                Dim en = dtFin

                ' One day expressed in ticks, used as the loop step.
                Dim nTicksInicio As Long = dtInicio.Ticks
                Dim nTicksDiaSiguiente As Long = dtInicio.AddDays(1).Ticks
                Dim interval As Long = nTicksDiaSiguiente - nTicksInicio

                ' Runs once per day from start to end inclusive. For example, 01/03 to 03/03 gives
                ' three passes.
                For tick As Long = st.Ticks To en.Ticks Step interval
                    Dim actual = New Date(tick)
                    ' Each pass receives the line's whole date range and pending quantity.
                    objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc, drVista.Item("strReferencia"),
                                                          drVista.Item("nIdConPedCliente"),
                                                          drVista.Item("numCdAlmacen"), dtInicio, dtFin,
                                                          (drVista.Item("numCantidad") - drVista.Item("numServidas")),
                                                          "MODIFICAR", "")
                Next
            Next
        End If
    End Sub

    ''' <summary>
    ''' Inserts a rental purchase order header for the supplier and leaves its number in sNumPedido.
    ''' If the supplier has no row, nothing is inserted and sNumPedido keeps its previous value.
    ''' </summary>
    Private Sub CrearCabecera(ByVal nCodProveedor As Long)
        Dim sSql As String = "SELECT * FROM Proveedores WHERE numCdProveedor=" & nCodProveedor
        Dim dtProveedor As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drProveedor As DataRow

        If dtProveedor.Rows.Count > 0 Then
            drProveedor = dtProveedor.Rows(0)
        Else
            Exit Sub
        End If

        ' Draws the next counter value for this year and the supplier's order series.
        ' ComponerNumeroDoc then joins series, year and counter into the document number.
        sNumPedido = objFunciones.Contador("PEDIDOSCOMPRAS" & Year(Now), drProveedor.Item("strSeriePed"))
        sNumPedido = objFunciones.ComponerNumeroDoc(drProveedor.Item("strSeriePed"), Year(Now), sNumPedido) 'Nos compone el numero de la fact: serie + año + numero

        'CREAMOS LA CABECERA DEL PEDIDO DE COMPRAS
        Dim sCampos, sValores As String

        ' sCampos and sValores grow in parallel, so each field added must be followed by its value
        ' in the same position.
        sCampos = "strNumPedido"
        sValores = "'" & TextoSql(objFunciones.QuitarNulo(sNumPedido)) & "'"

        sCampos += ",fecFecha"
        sValores += ",'" & Format(Now, "dd/MM/yyyy") & "'"

        sCampos += ",fecFechaSolicitud"
        ' The request and delivery dates come from this control's date editors, not from the
        ' article lines.
        sValores += ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"

        sCampos += ",fecFechaEntrega"
        sValores += ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"

        sCampos += ",strSerie"
        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(drProveedor.Item("strSeriePed"))) & "'"

        sCampos += ",numCdProvedor"
        sValores += "," + nCodProveedor.ToString

        sCampos += ",numCdFormaPago"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drProveedor.Item("numCdFormaPago"))

        sCampos += ",numCdTransportista"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drProveedor.Item("numCdTransportista"))

        sCampos += ",strRegiIva"
        sValores += ",'" + TextoSql(objFunciones.QuitarNulo(drProveedor.Item("strRegiIva"))) + "'"

        sCampos += ",numTipoIva"
        sValores += "," + objFunciones.PuntosXComas((drProveedor.Item("numTipoIva")))

        ' Marks the purchase order as a rental.
        sCampos += ",bolAlquiler"
        sValores += ",1"

        sCampos += ",numCdCtaBancaria"
        sValores = sValores & "," & objFunciones.QuitarNuloN(drProveedor.Item("numCdCtaBancaria"))

        sCampos += ",strNomProve"
        sValores += ",'" + TextoSql(objFunciones.QuitarNulo(drProveedor.Item("strNombre"))) + "'"

        sCampos += ",numIdDomReco"
        sValores += "," & objFunciones.QuitarNuloN(drProveedor.Item("numCdDomiReco"))

        sCampos += ",Hora"
        sValores += ",'" + Format(Now, "HH:mm") + "'"

        sCampos += ",strNifCif"
        sValores += ",'" + TextoSql(objFunciones.QuitarNulo(drProveedor.Item("strNif"))) + "'"

        sCampos += ",strIdOperario"
        sValores += ",'" + TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) + "'"

        sCampos += ",strUsuario"
        sValores += ",'" + TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) + "'"

        sCampos += ",numPorIrpf"
        sValores += "," + objFunciones.PuntosXComas((drProveedor.Item("numIrpf")))

        sCampos += ",numPorRecFin"
        sValores += "," + objFunciones.PuntosXComas((drProveedor.Item("numPorRecFin")))

        ' All values are literals embedded in the text. Text values go through TextoSql so that
        ' embedded quotes are doubled.
        sSql = "INSERT INTO PedProveedores (" + sCampos + ") VALUES (" + sValores + ")"
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Adds one line to the purchase order in sNumPedido, so CrearCabecera must have run first. It
    ''' then registers availability, recalculates the statistical totals and logs the change.
    ''' </summary>
    Public Sub AltasLineasDetalle(ByVal sRef As String, ByVal sDescri As String, ByVal nCanti As Integer, ByVal fInicio As Date, ByVal fFin As Date)
        Dim sSql, sCampos, sValores, sRefFabri As String
        Dim nAlmacen, nIVAArticulo As Integer
        Dim nPorcentajeIVA As Single
        Dim nIdLin As Long

        nAlmacen = objFunciones.Vinculo("Articulos", "numCdAlmacen", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
        nIVAArticulo = objFunciones.Vinculo("Articulos", "numCdTipoIva", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
        ' The VAT percentage is looked up in two steps: the article's VAT type code first, then
        ' that type's rate.
        nPorcentajeIVA = objFunciones.Vinculo("TiposIva", "numTpcIva", "numCodigo", nIVAArticulo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico)

        'Insertar las lineas del documento
        nIdLin = objFunciones.Contador("ContadorLineasDocs", "A")

        ' nIdLin comes from the shared line counter and is used both as the line id and as the
        ' line number.
        sCampos = "nIdConPedProve"
        sValores = nIdLin.ToString
        sCampos += ",strNumPedido"
        sValores += ",'" & TextoSql(sNumPedido) & "'"
        sCampos += ",nNumLineaDocumento"
        sValores += "," & nIdLin.ToString
        sCampos += ",strReferencia"
        sValores += ",'" & TextoSql(sRef) & "'"
        sCampos += ",strRefFabricante"
        sRefFabri = objFunciones.Vinculo("Articulos", "strRefProve", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto)
        sValores += ",'" & TextoSql(objFunciones.QuitarNulo(sRefFabri)) & "'"
        sCampos += ",strDescripcion"
        sValores += ",'" & objFunciones.CaracterNoValido(sDescri) & "'"
        sCampos += ",numCdAlmacen"
        sValores += "," & nAlmacen
        sCampos += ",numCantidad"
        sValores += "," & objFunciones.PuntosXComas(nCanti)
        sCampos += ",numTipoIVA"
        sValores += "," & objFunciones.PuntosXComas(nPorcentajeIVA)
        sCampos += ",numDiasAlq"
        ' The rental days are counted inclusively. Because + binds tighter than &, the 1 is added
        ' to the number before concatenation: 01/03 to 03/03 gives 2 + 1 = 3.
        sValores += "," & DateDiff(DateInterval.Day, fInicio, fFin) + 1
        sCampos += ",numCoeficiente"
        sValores += ",1"

        sCampos += ",fecFechaInicio"
        ' The date is converted to text with the current culture and cut to its first 10
        ' characters, which keeps the date part of the result.
        sValores += ",'" & Strings.Left(fInicio, 10) & "'"
        sCampos += ",fecFechaFin"
        sValores += ",'" & Strings.Left(fFin, 10) & "'"

        sSql = "INSERT INTO ConPedProveedores (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)


        ' Availability is registered only when general configuration enables it, and never for '.'
        ' lines.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
            If sRef <> "." Then
                ' The new purchase line is registered as "PedidoCompra" with its own line id,
                ' warehouse, dates and quantity.
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", sNumPedido, sRef, nIdLin, nAlmacen, fInicio, fFin, nCanti, "CREAR", "")
            End If
        End If

        'RECALCULAR PARTIDAS ESTADISTICAS
        CalcularPartidasEstadisticas(sNumPedido)

        'Texto del Control de Cambios
        Dim sSQLCambios As String
        ' The current user is saved before the change log call and restored after it.
        Dim sUsu As String
        sSQLCambios = "Artículo Añadido DESDE SubAlquiler " + vbCrLf + sRef + " " + sDescri
        With objFunciones
            sUsu = .Usuario
            objControlcambios.IncidenciaDirecta(sUsu, "PEDIDOS COMPRAS", sNumPedido, sSQLCambios)
            .Usuario = sUsu
        End With

    End Sub

    ''' <summary>
    ''' Groups the lines of document sNumero in ConPedClientes by statistical partition, summing
    ''' amount, weight, watts, volume and pallets. It upserts one PartEstad_Docu row per partition,
    ''' then writes the rounded totals. Pallets per line are quantity × b / (b + 0.00001)², where b
    ''' is packages per pallet. For 20 units with b = 10 this gives about 2; with b = 0 it gives 0
    ''' instead of a division error.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        '------ Modificaciones para calcular las partidas estadísticas y que rellene las tablas de partidas y el valor del total de las partidas estadísticas
        Dim sSql, sCampos, sValores As String
        Dim dt, dtDoco As DataTable
        Dim pesoTPE, volumenTPE, palletsTPE, vatiosTPE As Single

        'Calcular el Total de las Partidas Estadísticas, si las hubiera
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConPedClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConPedClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConPedClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConPedClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConPedClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM (ConPedClientes INNER JOIN Articulos ON ConPedClientes.strReferencia = Articulos.strReferencia) INNER JOIN PartEstad ON Articulos.strCdPartEstad = PartEstad.strCdPartEstad WHERE ConPedClientes.strNumPedido='" & TextoSql(sNumero) & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"
        ' When the document has no line with a partition, nothing is written and the totals stay
        ' as they were.
        dtDoco = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDoco.Rows.Count > 0 Then

            For Each dr As DataRow In dtDoco.Rows

                ' Looks for an existing row for this document, type 'Ped Ven' and partition to
                ' decide between update and insert.
                sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & TextoSql(objFunciones.QuitarNulo(dr("strCdPartEstad"))) & "'"
                dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

                'Rellenar la tabla PartEstad_Docu si la partida no existe; si existe, modificarla
                If dt.Rows.Count > 0 Then
                    ' An existing partition row is overwritten with the new sums.
                    sCampos = "Importe = " & objFunciones.PuntosXComas(dr("Importe")) & ", Peso = " & objFunciones.PuntosXComas(dr("Peso")) &
                              ", Volumen = " & objFunciones.PuntosXComas(dr("Volumen")) & ", Pallets = " & objFunciones.PuntosXComas(dr("Pallets")) &
                              ", Vatios = " & objFunciones.PuntosXComas(dr("Vatios"))
                    sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven' AND strCdPartEstad='" & TextoSql(objFunciones.QuitarNulo(dr("strCdPartEstad"))) & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & TextoSql(sNumero) & "', 'Ped Ven', '" & TextoSql(objFunciones.QuitarNulo(dr("strCdPartEstad"))) & "', '" & TextoSql(objFunciones.QuitarNulo(dr("strDescripcion"))) & "', " & objFunciones.PuntosXComas(dr("Importe")) & ", " & objFunciones.PuntosXComas(dr("Peso")) & ", " & objFunciones.PuntosXComas(dr("Volumen")) & ", " & objFunciones.PuntosXComas(dr("Pallets")) & ", " & objFunciones.PuntosXComas(dr("Vatios"))
                    sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                ' The insert or update is run before the sums are added to the totals.
                objFunciones.ExecuteSql(sSql, False, Nothing)

                'Acumular valores del total de las partidas estadísticas
                vatiosTPE += objFunciones.QuitarNuloN(dr("Vatios"))
                ' Null sums count as 0. The amount is stored per partition but is not added into
                ' the totals.
                pesoTPE += objFunciones.QuitarNuloN(dr("Peso"))
                volumenTPE += objFunciones.QuitarNuloN(dr("Volumen"))
                palletsTPE += objFunciones.QuitarNuloN(dr("Pallets"))

            Next

            'Redondear los decimales de la DB
            pesoTPE = objFunciones.Redondear(pesoTPE, 2)
            ' All four totals are rounded to two decimals before being stored.
            vatiosTPE = objFunciones.Redondear(vatiosTPE, 2)
            volumenTPE = objFunciones.Redondear(volumenTPE, 2)
            palletsTPE = objFunciones.Redondear(palletsTPE, 2)

            'Modificar la tabla PartEstad_Total
            sSql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(pesoTPE) & ", Volumen = " & objFunciones.PuntosXComas(volumenTPE) & ", Pallets = " & objFunciones.PuntosXComas(palletsTPE) & ", Vatios = " & objFunciones.PuntosXComas(vatiosTPE) & " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Ped Ven'"
            ' Only an existing PartEstad_Total row is updated. If there is none, nothing changes.
            objFunciones.ExecuteSql(sSql, False, Nothing)

            '------ Fin modificaciones partes estadisticas
            sSql = "UPDATE PedClientes SET numVatios=" & objFunciones.PuntosXComas(vatiosTPE) & ", numPeso=" & objFunciones.PuntosXComas(pesoTPE) & ", numBultos=" & objFunciones.PuntosXComas(palletsTPE) & " WHERE strNumPedido='" & TextoSql(sNumero) & "'"
            ' The pallet total is stored as numBultos of the order.
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the text can sit inside a SQL string literal. For example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Shared Function TextoSql(ByVal sTexto As String) As String
        Return Replace(sTexto, "'", "''")
    End Function
    ''' <summary>
    ''' Recomputes the detail availability for every master row and binds the grid to dtDispo. On
    ''' the first run it adds the warehouse lookup and, when the config flag is set, groups by
    ''' reference with groups expanded.
    ''' </summary>
    Private Sub CargarRef()
        Dim sSql As String

        If bPrimeraVezview = True Then
            dtDispo.Clear()
        End If

        With grdArticulosView
            ' Every row uses nIdAlmacen, the warehouse left by the previous analysis, rather than
            ' the row's own warehouse column.
            For I As Integer = 0 To .RowCount - 1
                AnalizarDisponibilidadReferencia(.GetRowCellValue(I, "strReferencia"), .GetRowCellValue(I, "strDescripcion"),
                                                 .GetRowCellValue(I, "fecFechaInicio"), .GetRowCellValue(I, "fecFechaFin"),
                                                 0, nIdAlmacen, True)
            Next
        End With

        grdFaltas.DataSource = dtDispo

        If bPrimeraVezview = False Then

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSql, grdDisponibilidadView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False, "", "")

            If bNoCalcuPresuDispoActual = True Then
                objFunciones.CrearGrupoGRIDView(grdFaltas, grdDisponibilidadView, "strReferencia", False, 1)
                grdDisponibilidadView.ExpandAllGroups()
            End If
        End If

        ' Adds the selection column to the availability view.
        GridCheckGroupGridview = New Funciones.GridCheckMarksSelectionGridView(grdDisponibilidadView)

        bPrimeraVezview = True
    End Sub

    ''' <summary>
    ''' Returns the largest per-day unit difference, as an absolute value, for a reference over a
    ''' date range in one warehouse. With bUtilizarRejilla it also adds one dtDispo row per day. Per
    ''' day, balance = stock − repairs − pending agenda − budgeted − ordered − rented + ordered from
    ''' supplier + rented from supplier − nCanti. Example: 10 − 1 − 0 − 2 − 8 − 3 + 1 + 0 − 0 = −3,
    ''' which adds a "not available" row and makes 3 a candidate for the maximum.
    ''' </summary>
    Private Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sDescri As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, ByVal nAlma As Integer, ByVal bUtilizarRejilla As Boolean) As Integer
        'FUNCION QUE MIRA LA FALTA DE UNA REFERENCIA PARA UNAS FECHAS DETERMINADAS
        '0 - Existirá a tiempo de servir   >0 - DiferenciaUnidades  <0 - No hay, hay que dejar un presupuesto
        'Utilizaremos esta función en la pantalla para mirar las unidades que se faltan de esa referencia para ver cuánto hay que presupuestar.
        Dim dtDatos As DataTable
        Dim drDispo As DataRow
        Dim nDisponibles, nReparacion, nAgendaPend As Single
        Dim nDiferenciaUnidades, nNumMaxUni As Integer
        Dim sSql As String
        Dim bNOMirarDispo, bPerdida As Boolean

        ' References flagged to skip availability control return 0 at once and add no rows.
        bNOMirarDispo = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
        If bNOMirarDispo = True Then
            Return 0
        End If

        'FORMATO PARA LAS FECHAS
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        ' Formatting and converting back strips the time part, so the day loop runs on whole days.
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")

        ' Shared state: CargarRef reads this field.
        nIdAlmacen = nAlma

        ' Step of one day in ticks, so the loop covers every day from start to end inclusive.
        Dim tics As Long = sFechaInicio.Ticks
        Dim Timespan As Long = sFechaInicio.AddDays(1).Ticks
        Dim Intervalo As Long = Timespan - tics

        ' Each pass reads that single day's totals for the reference in the given warehouse.
        ' Grouping by warehouse and date gives at most one row.
        For tick As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step Intervalo
            Dim actual As New Date(tick)
            ' Query choice: with the flag off and BloquearPedDispo off, only rows marked
            ' sDispo='SI' are counted. In every other case all rows of that day are counted.
            If bNoCalcuPresuDispoActual = False Then
                If objConfiguracion.struConfiGeneral.BloquearPedDispo = False Then
                    sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, " &
                           "SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " &
                           "FROM ControlDisponibles " &
                           "WHERE fecFecha >='" & Format(actual, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(actual, "dd/MM/yyyy") & "' " &
                           "AND strReferencia='" & TextoSql(sRef) & "' AND sDispo='SI' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                Else
                    sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, " &
                           "SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " &
                           "FROM ControlDisponibles " &
                           "WHERE fecFecha >='" & Format(actual, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(actual, "dd/MM/yyyy") & "' " &
                           "AND strReferencia='" & TextoSql(sRef) & "' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                End If
            Else
                ' With the flag on, the sDispo filter is also dropped.
                sSql = "SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, " &
                       "SUM(numPedidasProve) AS nPediProve, SUM(numAlquiladasProve) AS nAlquiProve " &
                       "FROM ControlDisponibles " &
                       "WHERE fecFecha >='" & Format(actual, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(actual, "dd/MM/yyyy") & "' " &
                       "AND strReferencia='" & TextoSql(sRef) & "' AND nIdAlmacen=" & nAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
            End If

            ' No row means no movements that day. The else branch below then uses stock alone.
            dtDatos = objFunciones.LlenarDataTable(sSql, False, Nothing)

            If dtDatos.Rows.Count > 0 Then
                drDispo = dtDatos.Rows(0)

                'Mediante la fecha de la linea actual buscamos los datos en el Almacen de Faltas recalculando
                nDisponibles = objFunciones.Vinculo("Almacen" & drDispo.Item("nIdAlmacen"), "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
                ' Stock, repairs and pending agenda come from the table named "Almacen" followed
                ' by the warehouse number, matched on IdArticulo.
                nReparacion = objFunciones.Vinculo("Almacen" & drDispo.Item("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
                nAgendaPend = objFunciones.Vinculo("Almacen" & drDispo.Item("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico) 'OT0001463

                ' The flag decides whether budgeted units reduce the balance. With the example
                ' above and the flag on, nPre (2) is not subtracted and the balance is −1.
                If bNoCalcuPresuDispoActual = False Then
                    nDiferenciaUnidades = nDisponibles - nReparacion - nAgendaPend - drDispo.Item("nPre") - drDispo.Item("nPed") - drDispo.Item("nAlq") + drDispo.Item("nPediProve") + drDispo.Item("nAlquiProve") - nCanti 'OT0001463
                Else
                    nDiferenciaUnidades = nDisponibles - nReparacion - nAgendaPend - drDispo.Item("nPed") - drDispo.Item("nAlq") + drDispo.Item("nPediProve") + drDispo.Item("nAlquiProve") - nCanti 'OT0001463
                End If

                'Si hay stock
                If nDiferenciaUnidades >= 0 Then
                    ' A zero or positive balance gets the completed image. The column values
                    ' follow the detail layout order.
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(sRef, sDescri, drDispo.Item("fecFecha"), nDisponibles,
                                         My.Resources.Completado, nDiferenciaUnidades, drDispo.Item("nPre"),
                                         drDispo.Item("nPed"), drDispo.Item("nAlq"), drDispo.Item("nPediProve"),
                                         drDispo.Item("nAlquiProve"), drDispo.Item("nIdAlmacen"))
                    End If
                Else
                    ' A negative balance gets the not-available image, and the negative number is
                    ' stored in FALTAN.
                    If bUtilizarRejilla = True Then
                        dtDispo.Rows.Add(sRef, sDescri, drDispo.Item("fecFecha"), nDisponibles,
                                         My.Resources.NoDisponibles, nDiferenciaUnidades, drDispo.Item("nPre"),
                                         drDispo.Item("nPed"), drDispo.Item("nAlq"), drDispo.Item("nPediProve"),
                                         drDispo.Item("nAlquiProve"), drDispo.Item("nIdAlmacen"))
                    End If
                    bPerdida = True
                End If
            Else
                'Mediante la lista del Stock de Faltas recalculando
                nDisponibles = objFunciones.Vinculo("Almacen" & nAlma, "numStock", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
                nReparacion = objFunciones.Vinculo("Almacen" & nAlma, "nReparaciones", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico)
                nAgendaPend = objFunciones.Vinculo("Almacen" & nAlma, "nAgendaPend", "IdArticulo", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico) 'OT0001463
                nDiferenciaUnidades = nDisponibles - nReparacion - nAgendaPend - nCanti
                If bUtilizarRejilla = True Then
                    dtDispo.Rows.Add(sRef, sDescri, actual, nDisponibles, If(nDiferenciaUnidades >= 0, My.Resources.Completado, My.Resources.NoDisponibles), nDiferenciaUnidades, 0, 0, 0, 0, 0, nAlma)
                End If

                If nDiferenciaUnidades < 0 Then
                    bPerdida = True
                Else
                    bPerdida = False
                End If
            End If

            'Si es negativo lo ponemos positivo
            If nDiferenciaUnidades < 0 Then
                ' The sign is dropped before comparing, so a surplus day can also set the maximum.
                ' For example, days of −3 and +5 return 5.
                nDiferenciaUnidades = nDiferenciaUnidades * (-1)
            End If

            ' nNumMaxUni starts at 0, so the result is never negative, and an empty range returns
            ' 0.
            If nDiferenciaUnidades > nNumMaxUni Then
                nNumMaxUni = nDiferenciaUnidades
            End If
        Next

        Return nNumMaxUni 'Devolvemos el acumulado de malo

    End Function

#End Region

#Region "grdDisponibilidadView"
    ''' <summary>
    ''' Apart from the auto-filter row, only fecFechaDia cells are drawn here: default drawing plus
    ''' an image 1 pixel inside the cell. Other columns return before DefaultDraw and keep the
    ''' grid's own drawing.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdDisponibilidadView.CustomDrawCell
        If Not e.RowHandle = GridControl.AutoFilterRowHandle Then
            If Not e.Column.FieldName = "fecFechaDia" Then Return
            e.DefaultDraw()
            e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 1, e.Bounds.Y + 1)
        End If
    End Sub

    ''' <summary>
    ''' Clicking a day row loads into CtlDispoInfoDocus1 the documents behind that reference on that
    ''' day.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdDisponibilidadView.RowClick
        Dim view As GridView = TryCast(sender, GridView)
        If view.RowCount = 0 Then
            Exit Sub

        End If

        ' Rows without a date, such as group rows, are ignored.
        If Not IsDate(view.GetFocusedRowCellValue("fecFecha")) Then
            Exit Sub
        End If

        ' The info control is hidden before its reference and day are replaced and its documents
        ' reloaded.
        CtlDispoInfoDocus1.Visible = False

        CtlDispoInfoDocus1.sRef = view.GetFocusedRowCellValue("strReferencia")
        CtlDispoInfoDocus1.fDia = view.GetFocusedRowCellValue("fecFecha")
        CtlDispoInfoDocus1.CargarDocumentos()
    End Sub
#End Region

#Region "DISPOSED"
    ''' <summary>
    ''' Passes this control to DisposeAllCtl when the control is disposed.
    ''' </summary>
    Private Sub ctlSubAlquilar_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        objFunciones.DisposeAllCtl(Me)
    End Sub

#End Region

End Class
