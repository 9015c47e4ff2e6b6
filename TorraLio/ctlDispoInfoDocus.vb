' For one item reference and one day, this control lists the documents that hold or move that
' item: quotes, customer orders, supplier orders, customer delivery notes and supplier delivery
' notes, plus load-order lines still out. Callers set sRef and fDia and then call
' CargarDocumentos, which hides the tab pane and runs each loader in a fixed order. Each loader
' builds a query, passes it with a column spec to objDesignerGridBand.CrearColumnasGrid, adds
' lookups, hides helper columns, groups by warehouse, and shows its tab only when rows come back.
' The five CustomUnboundColumnData handlers turn each row's hidden sDispo text into the status
' image.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class ctlDispoInfoDocus
    ''' <summary>
    ''' Item reference that every query filters on. Single quotes in it are doubled before it goes
    ''' into SQL text, so a reference such as A'B is sent as 'A''B'.
    ''' </summary>
    Public sRef As String
    ''' <summary>
    ''' Day that the five document grids match against ControlDisponibles.fecFecha. The load-order
    ''' grid ignores it.
    ''' </summary>
    Public fDia As Date
    ''' <summary>
    ''' Each of these flags is False until its grid's first load. The loader passes it to
    ''' CrearColumnasGrid and only then sets it True, so the first load and every later load are
    ''' flagged differently.
    ''' </summary>
    Dim bPrimeraPre As Boolean 'Nueva para que no me machaque el diseño de la rejilla
    Dim bPrimeraPed As Boolean 'Nueva para que no me machaque el diseño de la rejilla
    Dim bPrimeraAlb As Boolean 'Nueva para que no me machaque el diseño de la rejilla
    Dim bPrimeraPedProve As Boolean 'Nueva para que no me machaque el diseño de la rejilla
    Dim bPrimeraAlbProve As Boolean 'Nueva para que no me machaque el diseño de la rejilla
    ''' <summary>
    ''' Same first-load flag, here for the load-order grid filled by CargarOrdenAlquilada.
    ''' </summary>
    Dim bPrimeraVezAlq As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Reloads every grid for the current sRef and fDia. The calls do not depend on each other's
    ''' data, but their order decides which tab ends up selected. Each document loader that finds
    ''' rows sets SelectedPageIndex, so the last non-empty one wins. For example, if only quotes
    ''' (index 0) and customer delivery notes (index 2) have rows, Albaranes runs after
    ''' Presupuestos, and index 2 stays selected.
    ''' </summary>
    Public Sub CargarDocumentos()
        If Not IsDate(fDia) Then Exit Sub
        ' The pane starts hidden and only a loader that finds rows shows it again. If every grid
        ' is empty the pane stays hidden, and Me.Visible is left as it was.
        TabPane.Visible = False
        Presupuestos(fDia)
        Pedidos(fDia)
        PedidosProve(fDia)
        Albaranes(fDia)
        AlbaranesProve(fDia)
        CargarOrdenAlquilada()
    End Sub
    ''' <summary>
    ''' Loads the quotes grid with ControlDisponibles rows for the day and reference where
    ''' numPresupuestadas is above zero. The other four document loaders follow the same steps with
    ''' a different quantity column, document table and tab.
    ''' </summary>
    Private Sub Presupuestos(ByVal sDia As Date)
        Dim sSQL As String
        Dim objDiseñogrid As New DiseñoGrid
        ' The LEFT OUTER JOINs keep every matching ControlDisponibles row even when no quote
        ' header or event matches; the joined columns then come back null. The day is written as a
        ' quoted dd/MM/yyyy text literal, so the match relies on the database reading that text in
        ' day-month-year order.
        sSQL = "SELECT PreClientes.strObserva, PreClientes.fecFechaSolicitud, PreClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPresupuesto, ControlDisponibles.numPresupuestadas, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
        & " PreClientes.strIdOperario, PreClientes.strNomCliente FROM ControlDisponibles LEFT OUTER JOIN PreClientes ON ControlDisponibles.strNumPresupuesto = PreClientes.strNumPresupuesto LEFT OUTER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & Format(CDate(sDia), "dd/MM/yyyy") _
        & "' AND ControlDisponibles.numPresupuestadas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' Each row gives the caption, the field name, the width and the editor type.
        ' imgNoDisponibles is not a query column; its value comes from
        ' GridPresupuestosView_CustomUnboundColumnData.
        objDiseñogrid.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                                        {"Disponibles", "sDispo", "80", "Texto"},
                                        {"Cantidad", "numPresupuestadas", "90", "Entero"},
                                        {"Evento", "strObserva", "250", "Texto"},
                                        {"Lugar", "sLugar", "200", "Texto"},
                                        {"Almacén", "nIdAlmacen", "120", "Entero"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "90", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"Cliente", "strNomCliente", "250", "Texto"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                        {"Usuario", "strIdOperario", "120", "Texto"},
                                        {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}}
        ' bPrimeraPre still holds the value from before this load when it is passed here. It is
        ' set True only afterwards.
        GridPresupuestos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridPresupuestos, GridPresupuestosView, "Presupuestos", objDiseñogrid.sDatosGridView, "Presupuestos", "ConPreClientes", sSQL, , bPrimeraPre, , , , )

        'Cargamos Slue
        bPrimeraPre = True
        sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Adds a user lookup to this view. Only the customer-document grids make this call; the
        ' supplier grids skip it.
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridPresupuestosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse lookup: numCdAlmacen is the code and strNomAlmacen the shown name, applied to
        ' the nIdAlmacen column so warehouse codes can be read as names.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridPresupuestosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen")

        ' Both the header and the cell alignment need UseTextOptions set to True, or the
        ' DevExpress appearance ignores the HAlignment value.
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceHeader.Options.UseTextOptions = True

        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPresupuestosView.Columns("numPresupuestadas").AppearanceCell.Options.UseTextOptions = True

        ' strReferencia and fecFecha equal the filter values in every row, so they are hidden.
        ' sDispo must stay in the data source even when hidden, because the image handler reads it
        ' by column.
        GridPresupuestosView.Columns("strReferencia").Visible = False
        GridPresupuestosView.Columns("strDescripcion").Visible = False
        GridPresupuestosView.Columns("fecFecha").Visible = False
        GridPresupuestosView.Columns("sDispo").Visible = False

        GridPresupuestosView.OptionsView.ShowViewCaption = False
        GridPresupuestosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridPresupuestos.UseEmbeddedNavigator = False
        GridPresupuestosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        ' Groups by warehouse, and ExpandAllGroups opens every group so rows show without a click.
        objFunciones.CrearGrupoGRID(GridPresupuestos, GridPresupuestosView, "nIdAlmacen", , 1)
        GridPresupuestosView.ExpandAllGroups()

        ' With no data rows there are no group rows either, so a RowCount of zero means the query
        ' returned nothing and the tab is hidden.
        If GridPresupuestosView.RowCount = 0 Then
            TabPresupuestos.PageVisible = False
        Else
            TabPresupuestos.PageVisible = True
            TabPane.Visible = True
            Me.Visible = True
            ' Quotes are page 0. A later non-empty loader replaces this selection.
            TabPane.SelectedPageIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Customer-order version of the quotes loader. It filters on numPedidas &gt; 0, joins
    ''' PedClientes by strNumPedido and shows its results on tab index 1.
    ''' </summary>
    Private Sub Pedidos(ByVal sDia As Date)
        Dim sSQL As String
        Dim objDiseñogrid As New DiseñoGrid
        ' The same join and filter shape as the quotes query. Rows without a matching PedClientes
        ' or event keep null header columns.
        sSQL = "SELECT PedClientes.strObserva, PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPedido, ControlDisponibles.numPedidas, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
        & " PedClientes.strIdOperario, PedClientes.strNomCliente FROM ControlDisponibles LEFT OUTER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & Format(CDate(sDia), "dd/MM/yyyy") _
        & "'  AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' The column layout matches the quotes grid except for the quantity and number fields, and
        ' the user column is 80 wide instead of 120.
        objDiseñogrid.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                                        {"Disponibles", "sDispo", "80", "Texto"},
                                        {"Cantidad", "numPedidas", "90", "Entero"},
                                        {"Evento", "strObserva", "250", "Texto"},
                                        {"Lugar", "sLugar", "200", "Texto"},
                                        {"Almacén", "nIdAlmacen", "120", "Entero"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "90", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"Cliente", "strNomCliente", "250", "Texto"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                        {"Usuario", "strIdOperario", "80", "Texto"},
                                        {"Nº Pedido", "strNumPedido", "120", "Texto"}}
        ' bPrimeraPed is read here before it is set True just below, so only the first call sees
        ' False.
        GridPedidos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView, "Pedidos", objDiseñogrid.sDatosGridView, "Pedidos", "ConPedClientes", sSQL, , bPrimeraPed, , , , )

        'Cargamos Slue
        bPrimeraPed = True
        sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridPedidosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The warehouse lookup targets nIdAlmacen, the same column that the grouping below uses.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridPedidosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen")

        GridPedidosView.Columns("numPedidas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPedidosView.Columns("numPedidas").AppearanceHeader.Options.UseTextOptions = True

        GridPedidosView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPedidosView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True

        ' sDispo stays loaded but hidden for GridPedidosView_CustomUnboundColumnData.
        GridPedidosView.Columns("strReferencia").Visible = False
        GridPedidosView.Columns("strDescripcion").Visible = False
        GridPedidosView.Columns("fecFecha").Visible = False
        GridPedidosView.Columns("sDispo").Visible = False

        GridPedidosView.OptionsView.ShowViewCaption = False
        GridPedidosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridPedidos.UseEmbeddedNavigator = False
        GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        objFunciones.CrearGrupoGRID(GridPedidos, GridPedidosView, "nIdAlmacen", , 1)
        GridPedidosView.ExpandAllGroups()

        ' An empty result hides the Pedidos page. Otherwise page 1 is selected, which PedidosProve
        ' and the later loaders can still replace.
        If GridPedidosView.RowCount = 0 Then
            TabPedidos.PageVisible = False
        Else
            TabPedidos.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 1
            Me.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Customer delivery-note version. It filters on numAlquiladas &gt; 0, joins AlbClientes by
    ''' strNumAlbaran and uses tab index 2.
    ''' </summary>
    Private Sub Albaranes(ByVal sDia As Date)
        Dim sSQL As String
        Dim objDiseñogrid As New DiseñoGrid
        ' Only rows with numAlquiladas above zero are kept. A row whose only quantity is in
        ' another column, such as numPedidas, never appears here.
        sSQL = "SELECT AlbClientes.strObserva, AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumAlbaran, ControlDisponibles.numAlquiladas, ControlDisponibles.numDevoluciones, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
        & " AlbClientes.strIdOperario, AlbClientes.strNomCliente FROM ControlDisponibles LEFT OUTER JOIN AlbClientes ON ControlDisponibles.strNumAlbaran = AlbClientes.strNumAlbaran LEFT OUTER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & Format(CDate(sDia), "dd/MM/yyyy") _
        & "'  AND ControlDisponibles.numAlquiladas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' The grid shows numAlquiladas as Cantidad. The other columns match the customer-order
        ' grid.
        objDiseñogrid.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                                        {"Disponibles", "sDispo", "80", "Texto"},
                                        {"Cantidad", "numAlquiladas", "90", "Entero"},
                                        {"Evento", "strObserva", "250", "Texto"},
                                        {"Lugar", "sLugar", "200", "Texto"},
                                        {"Almacén", "nIdAlmacen", "120", "Entero"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "90", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"Cliente", "strNomCliente", "250", "Texto"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                        {"Usuario", "strIdOperario", "80", "Texto"},
                                        {"Nº Albarán", "strNumAlbaran", "120", "Texto"}}

        ' bPrimeraAlb follows the same order as the other flags: it is passed first and set True
        ' afterwards.
        GridAlbaranes.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView, "Albaranes", objDiseñogrid.sDatosGridView, "Albaranes", "ConAlbClientes", sSQL, , bPrimeraAlb, , , , )
        'Cargamos Slue
        bPrimeraAlb = True
        sSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridAlbaranesView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario")

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Warehouse lookup on nIdAlmacen, as in the other document grids.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridAlbaranesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen")

        GridAlbaranesView.Columns("numAlquiladas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridAlbaranesView.Columns("numAlquiladas").AppearanceHeader.Options.UseTextOptions = True

        GridAlbaranesView.Columns("numAlquiladas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridAlbaranesView.Columns("numAlquiladas").AppearanceCell.Options.UseTextOptions = True

        ' sDispo stays in the data source so GridAlbaranesView_CustomUnboundColumnData can read
        ' it.
        GridAlbaranesView.Columns("strReferencia").Visible = False
        GridAlbaranesView.Columns("strDescripcion").Visible = False
        GridAlbaranesView.Columns("fecFecha").Visible = False
        GridAlbaranesView.Columns("sDispo").Visible = False

        GridAlbaranesView.OptionsView.ShowViewCaption = False
        GridAlbaranesView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridAlbaranes.UseEmbeddedNavigator = False
        GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        objFunciones.CrearGrupoGRID(GridAlbaranes, GridAlbaranesView, "nIdAlmacen", , 1)
        GridAlbaranesView.ExpandAllGroups()

        ' Albaranes runs after PedidosProve in CargarDocumentos, so if it has rows, page 2
        ' replaces a supplier-order selection of page 3.
        If GridAlbaranesView.RowCount = 0 Then
            TabAlbaranes.PageVisible = False
        Else
            TabAlbaranes.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 2
            Me.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Supplier-order version. It filters on numPedidasProve &gt; 0 and joins PedProveedores, whose
    ''' key strNumPedido is matched to ControlDisponibles.strNumPedidoProve, and it uses tab index
    ''' 3.
    ''' </summary>
    Private Sub PedidosProve(ByVal sDia As Date)
        Dim sSQL As String
        Dim objDiseñogrid As New DiseñoGrid
        ' The supplier name comes from PedProveedores.strNomProve, so the party column is
        ' captioned Proveedor instead of Cliente.
        sSQL = "SELECT PedProveedores.strObserva, PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPedidoProve, ControlDisponibles.numPedidasProve, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
        & " PedProveedores.strIdOperario, PedProveedores.strNomProve FROM ControlDisponibles LEFT OUTER JOIN PedProveedores ON ControlDisponibles.strNumPedidoProve = PedProveedores.strNumPedido LEFT OUTER JOIN CRM_Eventos ON PedProveedores.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & Format(CDate(sDia), "dd/MM/yyyy") _
        & "'  AND ControlDisponibles.numPedidasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' The same layout as the customer grids, with strNomProve in place of strNomCliente.
        objDiseñogrid.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                                        {"Disponibles", "sDispo", "80", "Texto"},
                                        {"Cantidad", "numPedidasProve", "90", "Entero"},
                                        {"Evento", "strObserva", "250", "Texto"},
                                        {"Lugar", "sLugar", "200", "Texto"},
                                        {"Almacén", "nIdAlmacen", "120", "Entero"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "90", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"Proveedor", "strNomProve", "250", "Texto"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                        {"Usuario", "strIdOperario", "80", "Texto"},
                                        {"Nº Pedido", "strNumPedidoProve", "120", "Texto"}}

        ' bPrimeraPedProve is the flag for this grid and is set True after its first load.
        GridPedidosProve.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridPedidosProve, GridPedidosProveView, "Pedidos", objDiseñogrid.sDatosGridView, "Pedidos", "PedProveedores", sSQL, , bPrimeraPedProve, , , , )
        'Cargamos Slue
        bPrimeraPedProve = True
        ' Only the warehouse lookup is added here; unlike the customer grids, no user lookup is
        ' loaded.
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridPedidosProveView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen")

        GridPedidosProveView.Columns("numPedidasProve").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPedidosProveView.Columns("numPedidasProve").AppearanceHeader.Options.UseTextOptions = True

        GridPedidosProveView.Columns("numPedidasProve").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridPedidosProveView.Columns("numPedidasProve").AppearanceCell.Options.UseTextOptions = True

        ' sDispo stays loaded for GridPedidosProveView_CustomUnboundColumnData.
        GridPedidosProveView.Columns("strReferencia").Visible = False
        GridPedidosProveView.Columns("strDescripcion").Visible = False
        GridPedidosProveView.Columns("fecFecha").Visible = False
        GridPedidosProveView.Columns("sDispo").Visible = False

        GridPedidosProveView.OptionsView.ShowViewCaption = False
        GridPedidosProveView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridPedidosProve.UseEmbeddedNavigator = False
        GridPedidosProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        objFunciones.CrearGrupoGRID(GridPedidosProve, GridPedidosProveView, "nIdAlmacen", , 1)
        GridPedidosProveView.ExpandAllGroups()

        ' Page index 3 is selected when there are rows. A later non-empty Albaranes or
        ' AlbaranesProve call replaces it.
        If GridPedidosProveView.RowCount = 0 Then
            TabPedidosP.PageVisible = False
        Else
            TabPedidosP.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 3
            Me.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Supplier delivery-note version. It filters on numAlquiladasProve &gt; 0 and joins
    ''' AlbProveedores by strNumAlbaran against strNumAlbaranProve, and it uses tab index 4.
    ''' </summary>
    Private Sub AlbaranesProve(ByVal sDia As Date)
        Dim sSQL As String
        Dim objDiseñogrid As New DiseñoGrid
        ' The day and reference filter, and the quote doubling in sRef, are the same as in the
        ' other four document queries.
        sSQL = "SELECT AlbProveedores.strObserva, AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumAlbaranProve, ControlDisponibles.numAlquiladasProve, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente, " _
        & " AlbProveedores.strIdOperario, AlbProveedores.strNomProve FROM ControlDisponibles LEFT OUTER JOIN AlbProveedores ON ControlDisponibles.strNumAlbaranProve = AlbProveedores.strNumAlbaran LEFT OUTER JOIN CRM_Eventos ON AlbProveedores.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & Format(CDate(sDia), "dd/MM/yyyy") _
        & "'  AND ControlDisponibles.numAlquiladasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' strNumAlbaranProve is shown as the document number, and strNomProve is shown as the
        ' supplier.
        objDiseñogrid.sDatosGridView = {{" ", "imgNoDisponibles", "25", "Object"},
                                        {"Disponibles", "sDispo", "80", "Texto"},
                                        {"Cantidad", "numAlquiladasProve", "90", "Entero"},
                                        {"Evento", "strObserva", "250", "Texto"},
                                        {"Lugar", "sLugar", "200", "Texto"},
                                        {"Almacén", "nIdAlmacen", "120", "Entero"},
                                        {"Referencia", "strReferencia", "100", "Texto"},
                                        {"Descripción", "strDescripcion", "90", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"Proveedor", "strNomProve", "250", "Texto"},
                                        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
                                        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
                                        {"Usuario", "strIdOperario", "80", "Texto"},
                                        {"Nº Albarán", "strNumAlbaranProve", "120", "Texto"}}

        ' bPrimeraAlbProve is passed with its value from before this load, then set True.
        GridAlbaranesProve.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridAlbaranesProve, GridAlbaranesProveView, "Albaranes", objDiseñogrid.sDatosGridView, "Albaranes", "AlbProveedores", sSQL, , bPrimeraAlbProve, , , , )
        'Cargamos Slue
        bPrimeraAlbProve = True
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' As in PedidosProve, only the warehouse lookup is added.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridAlbaranesProveView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen")

        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceHeader.Options.UseTextOptions = True

        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridAlbaranesProveView.Columns("numAlquiladasProve").AppearanceCell.Options.UseTextOptions = True

        ' sDispo stays loaded for GridAlbaranesProveView_CustomUnboundColumnData.
        GridAlbaranesProveView.Columns("strReferencia").Visible = False
        GridAlbaranesProveView.Columns("strDescripcion").Visible = False
        GridAlbaranesProveView.Columns("fecFecha").Visible = False
        GridAlbaranesProveView.Columns("sDispo").Visible = False

        GridAlbaranesProveView.OptionsView.ShowViewCaption = False
        GridAlbaranesProveView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        GridAlbaranesProve.UseEmbeddedNavigator = False
        GridAlbaranesProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        objFunciones.CrearGrupoGRID(GridAlbaranesProve, GridAlbaranesProveView, "nIdAlmacen", , 1)
        GridAlbaranesProveView.ExpandAllGroups()

        ' AlbaranesProve is the last document loader in CargarDocumentos, so if it has rows, page
        ' 4 is the final selection.
        If GridAlbaranesProveView.RowCount = 0 Then
            TabAlbaranesP.PageVisible = False
        Else
            TabAlbaranesP.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 4
            Me.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Fills the unbound imgNoDisponibles cell only when the grid asks for a value (IsGetData). It
    ''' reads sDispo from the list-source row, so it works whether that column is visible or hidden.
    ''' </summary>
    Private Sub GridPresupuestosView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridPresupuestosView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                ' Other unbound columns, if any, get no value from this handler.
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' "NO" gives the NoDisponibles image as GIF bytes. The Using block disposes
                    ' the Image after conversion, and the byte array stays valid.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As System.Drawing.Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                    End If
                    ' "SI" gives the Completado Image object itself instead of bytes. Any other
                    ' sDispo value leaves e.Value unset, so the cell is blank.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        Dim imagen As System.Drawing.Image
                        imagen = My.Resources.Completado
                        e.Value = imagen
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same rule as the quotes handler, but for the customer-order view: "NO" shows the
    ''' NoDisponibles GIF bytes, "SI" shows Completado, and anything else leaves the cell blank.
    ''' </summary>
    Private Sub GridPedidosView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridPedidosView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' The image is converted while the Using block still holds it, before it is
                    ' disposed.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As System.Drawing.Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                    End If
                    ' Any exception raised while reading the row is caught and ignored, so that
                    ' cell just stays empty.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        Dim imagen As System.Drawing.Image
                        imagen = My.Resources.Completado
                        e.Value = imagen
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Status image handler for the customer delivery-note view, with the same NO and SI mapping.
    ''' </summary>
    Private Sub GridAlbaranesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridAlbaranesView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' sDispo is read from the list-source row index, not the visible row handle,
                    ' so grouping does not change which row is used.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As System.Drawing.Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        Dim imagen As System.Drawing.Image
                        imagen = My.Resources.Completado
                        e.Value = imagen
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Status image handler for the supplier-order view, with the same NO and SI mapping.
    ''' </summary>
    Private Sub GridPedidosProveView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridPedidosProveView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' This relies on the sDispo column that PedidosProve keeps loaded but hidden.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As System.Drawing.Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        Dim imagen As System.Drawing.Image
                        imagen = My.Resources.Completado
                        e.Value = imagen
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Status image handler for the supplier delivery-note view, with the same NO and SI mapping.
    ''' </summary>
    Private Sub GridAlbaranesProveView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridAlbaranesProveView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' The sDispo column that AlbaranesProve hides is still read here.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As System.Drawing.Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        Dim imagen As System.Drawing.Image
                        imagen = My.Resources.Completado
                        e.Value = imagen
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Loads load-order lines for the reference that still have units out (numSalidas &gt; 0).
    ''' Unlike the document grids, it does not filter by fDia, so lines from any day appear. It
    ''' never changes SelectedPageIndex.
    ''' </summary>
    Private Sub CargarOrdenAlquilada()
        Dim objDiseñogrid As New DiseñoGrid
        ' Articulos_Ean adds the serial number for each barcode, and PedClientes adds the event
        ' and the customer. Lines without a match keep nulls there. Rows are sorted by order
        ' number and then by barcode, descending.
        Dim sSQL As String = "SELECT  OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, " _
                & "OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente, Articulos_Ean.strNumSerie " _
                & "FROM OrdenesCargaEAN LEFT OUTER JOIN " _
                & "Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan LEFT OUTER JOIN " _
                & "PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " _
                & "WHERE OrdenesCargaEAN.numSalidas>0 AND OrdenesCargaEAN.strReferencia='" & Replace(sRef, "'", "''") & "' " _
                & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"

        ' Column types here include Hora, CheckBox and Memo. numID and bolSubAlquiler are loaded
        ' and then hidden below.
        objDiseñogrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "95", "Texto"},
                                {"F. Carga", "fecFechaCarga", "85", "Fecha"},
                                {"Hora", "Hora", "80", "Hora"},
                                {"Usuario", "strIdOperario", "90", "Texto"},
                                {"Articulo SubAlquilado", "bolSubAlquiler", "80", "CheckBox"},
                                {"Referencia", "strReferencia", "95", "Texto"},
                                {"Descripción", "strDescripcion", "210", "Memo"},
                                {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
                                {"Código Barras", "strEan", "106", "Memo"},
                                {"Nº Serie", "strNumSerie", "120", "Memo"},
                                {"Alquiladas", "numSalidas", "100", "Entero"},
                                {"Evento", "strObserva", "187", "Texto"},
                                {"Cliente", "strNomCliente", "273", "Texto"},
                                {"Lote", "strLote", "80", "Texto"},
                                {"Almacén", "numCdAlmacen", "120", "Entero"},
                                {"ID", "numID", "80", "Entero"}}
        ' Unlike the document loaders, this call passes True as the argument after sSQL, and
        ' bPrimeraVezAlq as the one after that.
        GridAlquilado.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", objDiseñogrid.sDatosGridView, "", "OrdenesCargaEAN", sSQL, True, bPrimeraVezAlq)
        'Cargamos Slue
        bPrimeraVezAlq = True
        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' This warehouse lookup targets numCdAlmacen, the column name this query uses, instead of
        ' nIdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridAlquiladoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' numID stays in the data source but is not shown.
        GridAlquiladoView.Columns("numID").Visible = False

        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False
        ' This grid is not grouped, so RowCount is simply the number of load-order lines. Zero
        ' hides the TabDevolPend page.
        If GridAlquiladoView.RowCount = 0 Then
            TabDevolPend.PageVisible = False
        Else
            TabDevolPend.PageVisible = True
            TabPane.Visible = True
            Me.Visible = True
        End If

    End Sub

End Class
