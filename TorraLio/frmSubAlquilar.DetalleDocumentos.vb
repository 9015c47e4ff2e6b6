' For one article reference and one day, the four detail routines fill a grid on its own TabPane
' page with the ControlDisponibles rows where that reference is committed by customer orders,
' customer delivery notes, supplier orders or supplier delivery notes. Each routine builds its SQL
' and a column layout, passes both to objDesignerGridBand.CrearColumnasGrid, and attaches
' warehouse lookups. It then hides helper columns, groups the rows by warehouse, and shows or
' hides its page depending on whether any rows came back. The CustomUnboundColumnData handlers
' draw the status icon column from the hidden sDispo value of each row.
Imports DevExpress.Utils
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraRichEdit.Model

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Detalle"

    ''' <summary>
    ''' Loads the customer-order rows for reference sRef on day dDia into GridPedidos, and shows
    ''' page 1 of TabPane only when there are rows.
    ''' </summary>
    Private Sub Pedidos(ByVal dDia As Date, ByVal sRef As String)
        Dim stSQL1 As String
        Dim VistaDisenoPred As New Funciones.DiseñoGrid
        ' dDia is turned into text by the current culture's Date-to-String conversion, so the
        ' database must accept that format inside the quotes. Doubling single quotes keeps a
        ' reference such as O'R inside the literal as O''R. Only rows with numPedidas above zero
        ' are kept, and the LEFT JOINs keep a row even when it has no matching order or event.
        stSQL1 = "SELECT PedClientes.fecFechaSolicitud, PedClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPedido, ControlDisponibles.numPedidas, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente,  PedClientes.strIdOperario, PedClientes.strNomCliente FROM ControlDisponibles LEFT OUTER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido LEFT OUTER JOIN CRM_Eventos ON PedClientes.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & dDia & "'  AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' Each layout row is caption, field name, width and type. imgNoDisponibles is not a field
        ' of the SELECT, so its value comes from GridPedidosView_CustomUnboundColumnData. Every
        ' other field name must match a column returned by stSQL1, because later lines look the
        ' columns up by these names.
        VistaDisenoPred.sDatosGridView = New String(,) {
        {" ", "imgNoDisponibles", "25", "Object"},
        {"Disponibles", "sDispo", "80", "Texto"},
        {"Cantidad", "numPedidas", "90", "Entero"},
        {"Evento", "strNombreCliente", "250", "Texto"},
        {"Lugar", "sLugar", "200", "Texto"},
        {"Almacén", "nIdAlmacen", "120", "Entero"},
        {"Referencia", "strReferencia", "100", "Texto"},
        {"Descripción", "strDescripcion", "90", "Texto"},
        {"Fecha", "fecFecha", "90", "Fecha"},
        {"Cliente", "strNomCliente", "250", "Texto"},
        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
        {"Usuario", "strIdOperario", "80", "Texto"},
        {"Nº Pedido", "strNumPedido", "120", "Texto"}
    }

        ' bPrimeraPed is passed before it is set, so the first call hands over whatever value the
        ' field held before, and every later call passes True.
        GridPedidos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridPedidosView, "Pedidos", VistaDisenoPred.sDatosGridView, "Pedidos", "ConPedClientes", stSQL1, False, bPrimeraPed, False, False, False, Nothing)

        ' From here on, every reload of this grid passes True to CrearColumnasGrid.
        bPrimeraPed = True

        ' stSQL1 is reused for the lookup queries once the grid has its data source.
        stSQL1 = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        modInicio.objDesignerGridBand.LlenarSlueEnGridView(stSQL1, GridPedidosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, 0, 0)

        stSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Adds a lookup on nIdAlmacen that takes its rows from the Almacenes table, with
        ' numCdAlmacen as the value and strNomAlmacen as the name.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(stSQL1, GridPedidosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Centres both the header and the cells of the quantity column. The UseTextOptions flags
        ' are needed, or the HAlignment values are ignored.
        With GridPedidosView.Columns("numPedidas")
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceHeader.Options.UseTextOptions = True
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceCell.Options.UseTextOptions = True
        End With

        ' These columns are only hidden, not removed. sDispo must stay in the data because the
        ' unbound icon handler reads it for each row.
        GridPedidosView.Columns("strReferencia").Visible = False
        GridPedidosView.Columns("strDescripcion").Visible = False
        GridPedidosView.Columns("fecFecha").Visible = False
        GridPedidosView.Columns("sDispo").Visible = False

        GridPedidosView.OptionsView.ShowViewCaption = False
        GridPedidosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        GridPedidos.UseEmbeddedNavigator = False
        ' With the horizontal scrollbar turned off, any columns wider than the grid are clipped
        ' instead of scrolled.
        GridPedidosView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups the rows by warehouse, then expands every group so the rows show without the user
        ' opening each group.
        objFunciones.CrearGrupoGRID(GridPedidos, GridPedidosView, "nIdAlmacen", False, 1)
        GridPedidosView.ExpandAllGroups()
        ' RowCount is read after grouping, so it counts what the view shows. An empty result hides
        ' the page but leaves TabPane's own visibility as it was.
        If GridPedidosView.RowCount = 0 Then
            TabPedidos.PageVisible = False
        Else
            TabPedidos.PageVisible = True
            TabPane.Visible = True
            ' If several detail routines run one after another, the last one that finds rows
            ' decides which page stays selected.
            TabPane.SelectedPageIndex = 1
        End If

    End Sub
    ''' <summary>
    ''' Same flow as Pedidos, but for customer delivery notes. It uses numAlquiladas as the
    ''' quantity, fills GridAlbaranes and selects page 2.
    ''' </summary>
    Private Sub Albaranes(ByVal dDia As Date, ByVal sRef As String)
        Dim stSQL1 As String
        Dim VistaDisenoPred As New Funciones.DiseñoGrid
        ' numDevoluciones is selected but has no entry in the layout below. The filter keeps only
        ' rows with numAlquiladas above zero, joined to AlbClientes through strNumAlbaran.
        stSQL1 = "SELECT AlbClientes.fecFechaSolicitud, AlbClientes.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumAlbaran, ControlDisponibles.numAlquiladas, ControlDisponibles.numDevoluciones, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente,  AlbClientes.strIdOperario, AlbClientes.strNomCliente FROM ControlDisponibles LEFT OUTER JOIN AlbClientes ON ControlDisponibles.strNumAlbaran = AlbClientes.strNumAlbaran LEFT OUTER JOIN CRM_Eventos ON AlbClientes.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & dDia & "'  AND ControlDisponibles.numAlquiladas > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        VistaDisenoPred.sDatosGridView = New String(,) {
        {" ", "imgNoDisponibles", "25", "Object"},
        {"Disponibles", "sDispo", "80", "Texto"},
        {"Cantidad", "numAlquiladas", "90", "Entero"},
        {"Evento", "strNombreCliente", "250", "Texto"},
        {"Lugar", "sLugar", "200", "Texto"},
        {"Almacén", "nIdAlmacen", "120", "Entero"},
        {"Referencia", "strReferencia", "100", "Texto"},
        {"Descripción", "strDescripcion", "90", "Texto"},
        {"Fecha", "fecFecha", "90", "Fecha"},
        {"Cliente", "strNomCliente", "250", "Texto"},
        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
        {"Usuario", "strIdOperario", "80", "Texto"},
        {"Nº Albarán", "strNumAlbaran", "120", "Texto"}
    }

        ' bPrimeraAlb follows the same rule as bPrimeraPed: the value held before the first call
        ' goes in first, and True on every later call.
        GridAlbaranes.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridAlbaranesView, "Albaranes", VistaDisenoPred.sDatosGridView, "Albaranes", "ConAlbClientes", stSQL1, False, bPrimeraAlb, False, False, False, Nothing)

        bPrimeraAlb = True

        stSQL1 = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Same user lookup as the customer-order grid, but attached to GridAlbaranesView.
        modInicio.objDesignerGridBand.LlenarSlueEnGridView(stSQL1, GridAlbaranesView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, 0, 0)

        stSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(stSQL1, GridAlbaranesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridAlbaranesView.Columns("numAlquiladas")
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceHeader.Options.UseTextOptions = True
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceCell.Options.UseTextOptions = True
        End With
        ' sDispo stays in the data after being hidden, because
        ' GridAlbaranesView_CustomUnboundColumnData reads it.
        GridAlbaranesView.Columns("strReferencia").Visible = False
        GridAlbaranesView.Columns("strDescripcion").Visible = False
        GridAlbaranesView.Columns("fecFecha").Visible = False
        GridAlbaranesView.Columns("sDispo").Visible = False

        GridAlbaranesView.OptionsView.ShowViewCaption = False
        GridAlbaranesView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        GridAlbaranes.UseEmbeddedNavigator = False
        GridAlbaranesView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups by warehouse and expands every group before the row count decides whether the
        ' page is shown.
        objFunciones.CrearGrupoGRID(GridAlbaranes, GridAlbaranesView, "nIdAlmacen", False, 1)
        GridAlbaranesView.ExpandAllGroups()

        ' No rows hides TabAlbaranes. Otherwise the pane is made visible and page 2 is selected.
        If GridAlbaranesView.RowCount = 0 Then
            TabAlbaranes.PageVisible = False
        Else
            TabAlbaranes.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 2
        End If

    End Sub
    ''' <summary>
    ''' Supplier-order version of the detail load. The quantity column is numPedidasProve, the join
    ''' is to PedProveedores, and page 3 is selected when rows exist.
    ''' </summary>
    Private Sub PedidosProve(ByVal dDia As Date, ByVal sRef As String)
        Dim stSQL1 As String
        Dim VistaDisenoPred As New Funciones.DiseñoGrid
        ' The ControlDisponibles column strNumPedidoProve is matched to
        ' PedProveedores.strNumPedido. The event name and place still come from CRM_Eventos
        ' through the order's numIdEvento.
        stSQL1 = "SELECT PedProveedores.fecFechaSolicitud, PedProveedores.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumPedidoProve, ControlDisponibles.numPedidasProve, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente,  PedProveedores.strIdOperario, PedProveedores.strNomProve FROM ControlDisponibles LEFT OUTER JOIN PedProveedores ON ControlDisponibles.strNumPedidoProve = PedProveedores.strNumPedido LEFT OUTER JOIN CRM_Eventos ON PedProveedores.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & dDia & "'  AND ControlDisponibles.numPedidasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        ' Here the name column shows the supplier (strNomProve) instead of the customer name.
        VistaDisenoPred.sDatosGridView = New String(,) {
        {" ", "imgNoDisponibles", "25", "Object"},
        {"Disponibles", "sDispo", "80", "Texto"},
        {"Cantidad", "numPedidasProve", "90", "Entero"},
        {"Evento", "strNombreCliente", "250", "Texto"},
        {"Lugar", "sLugar", "200", "Texto"},
        {"Almacén", "nIdAlmacen", "120", "Entero"},
        {"Referencia", "strReferencia", "100", "Texto"},
        {"Descripción", "strDescripcion", "90", "Texto"},
        {"Fecha", "fecFecha", "90", "Fecha"},
        {"Proveedor", "strNomProve", "250", "Texto"},
        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
        {"Usuario", "strIdOperario", "80", "Texto"},
        {"Nº Pedido", "strNumPedidoProve", "120", "Texto"}
    }
        ' bPrimeraPedProve follows the same first-call rule as the other grids.
        GridPedidosProve.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridPedidosProve, GridPedidosProveView, "Pedidos", VistaDisenoPred.sDatosGridView, "Pedidos", "PedProveedores", stSQL1, False, bPrimeraPedProve, False, False, False, Nothing)

        bPrimeraPedProve = True


        ' Only the warehouse lookup is attached here. Unlike the customer grids, no user lookup is
        ' added.
        stSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(stSQL1, GridPedidosProveView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridPedidosProveView.Columns("numPedidasProve")
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceHeader.Options.UseTextOptions = True
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceCell.Options.UseTextOptions = True
        End With
        ' sDispo is hidden but still needed in the data source for any unbound-column handler that
        ' fills imgNoDisponibles on this view.
        GridPedidosProveView.Columns("strReferencia").Visible = False
        GridPedidosProveView.Columns("strDescripcion").Visible = False
        GridPedidosProveView.Columns("fecFecha").Visible = False
        GridPedidosProveView.Columns("sDispo").Visible = False

        GridPedidosProveView.OptionsView.ShowViewCaption = False
        GridPedidosProveView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        GridPedidosProve.UseEmbeddedNavigator = False
        GridPedidosProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups by nIdAlmacen and expands every group, so RowCount below reflects the expanded
        ' view.
        objFunciones.CrearGrupoGRID(GridPedidosProve, GridPedidosProveView, "nIdAlmacen", False, 1)
        GridPedidosProveView.ExpandAllGroups()
        ' Shows TabPedidosP and selects page 3 only when at least one supplier-order row came
        ' back.
        If GridPedidosProveView.RowCount = 0 Then
            TabPedidosP.PageVisible = False
        Else
            TabPedidosP.PageVisible = True

            TabPane.Visible = True
            TabPane.SelectedPageIndex = 3
        End If

    End Sub
    ''' <summary>
    ''' Supplier delivery-note version. The quantity column is numAlquiladasProve, the join is to
    ''' AlbProveedores, and page 4 is selected when rows exist.
    ''' </summary>
    Private Sub AlbaranesProve(ByVal dDia As Date, ByVal sRef As String)
        Dim stSQL1 As String
        Dim VistaDisenoPred As New Funciones.DiseñoGrid
        ' strNumAlbaranProve is matched to AlbProveedores.strNumAlbaran, and only rows with
        ' numAlquiladasProve above zero are kept.
        stSQL1 = "SELECT AlbProveedores.fecFechaSolicitud, AlbProveedores.fecFechaEntrega, ControlDisponibles.sDispo, ControlDisponibles.nIdAlmacen, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.strNumAlbaranProve, ControlDisponibles.numAlquiladasProve, ControlDisponibles.fecFecha, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente,  AlbProveedores.strIdOperario, AlbProveedores.strNomProve FROM ControlDisponibles LEFT OUTER JOIN AlbProveedores ON ControlDisponibles.strNumAlbaranProve = AlbProveedores.strNumAlbaran LEFT OUTER JOIN CRM_Eventos ON AlbProveedores.numIdEvento = CRM_Eventos.numID WHERE ControlDisponibles.fecFecha = '" & dDia & "'  AND ControlDisponibles.numAlquiladasProve > 0 AND ControlDisponibles.strReferencia = '" & Replace(sRef, "'", "''") & "' ORDER BY ControlDisponibles.fecFecha"
        VistaDisenoPred.sDatosGridView = New String(,) {
        {" ", "imgNoDisponibles", "25", "Object"},
        {"Disponibles", "sDispo", "80", "Texto"},
        {"Cantidad", "numAlquiladasProve", "90", "Entero"},
        {"Evento", "strNombreCliente", "250", "Texto"},
        {"Lugar", "sLugar", "200", "Texto"},
        {"Almacén", "nIdAlmacen", "120", "Entero"},
        {"Referencia", "strReferencia", "100", "Texto"},
        {"Descripción", "strDescripcion", "90", "Texto"},
        {"Fecha", "fecFecha", "90", "Fecha"},
        {"Proveedor", "strNomProve", "250", "Texto"},
        {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
        {"F. Fin", "fecFechaEntrega", "74", "Fecha"},
        {"Usuario", "strIdOperario", "80", "Texto"},
        {"Nº Albarán", "strNumAlbaranProve", "120", "Texto"}
    }

        ' bPrimeraAlbProve is passed with its prior value on the first call and is True on every
        ' call after that.
        GridAlbaranesProve.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(GridAlbaranesProve, GridAlbaranesProveView, "Albaranes", VistaDisenoPred.sDatosGridView, "Albaranes", "AlbProveedores", stSQL1, False, bPrimeraAlbProve, False, False, False, Nothing)

        bPrimeraAlbProve = True
        stSQL1 = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' As in the supplier-order grid, only the warehouse lookup is attached.
        modInicio.objDesignerGridBand.LlenarSlueEnGrid(stSQL1, GridAlbaranesProveView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False, False, False, "", "", 0, False, Nothing)

        With GridAlbaranesProveView.Columns("numAlquiladasProve")
            .AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceHeader.Options.UseTextOptions = True
            .AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            .AppearanceCell.Options.UseTextOptions = True
        End With
        ' These columns are hidden from view but kept in the data, and sDispo is still read for
        ' the status icon.
        GridAlbaranesProveView.Columns("strReferencia").Visible = False
        GridAlbaranesProveView.Columns("strDescripcion").Visible = False
        GridAlbaranesProveView.Columns("fecFecha").Visible = False
        GridAlbaranesProveView.Columns("sDispo").Visible = False

        GridAlbaranesProveView.OptionsView.ShowViewCaption = False
        GridAlbaranesProveView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        GridAlbaranesProve.UseEmbeddedNavigator = False
        GridAlbaranesProveView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        ' Groups the rows by warehouse and expands all groups before the visibility check.
        objFunciones.CrearGrupoGRID(GridAlbaranesProve, GridAlbaranesProveView, "nIdAlmacen", False, 1)
        GridAlbaranesProveView.ExpandAllGroups()
        ' An empty result hides TabAlbaranesP. Otherwise the pane is shown on page 4.
        If GridAlbaranesProveView.RowCount = 0 Then
            TabAlbaranesP.PageVisible = False
        Else
            TabAlbaranesP.PageVisible = True
            TabPane.Visible = True
            TabPane.SelectedPageIndex = 4
        End If

    End Sub
#End Region

#Region "Grids"
    ''' <summary>
    ''' Fills the unbound imgNoDisponibles cell when the grid asks for a value, and does nothing
    ''' when a value is being set. "NO" in sDispo gives the NoDisponibles image as GIF bytes, and
    ''' "SI" gives the Completado resource object. Any other value leaves the cell empty.
    ''' </summary>
    Private Sub GridPresupuestosView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridPresupuestosView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.IsGetData Then
            Try

                ' Every other unbound column on this view is left untouched.
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' sDispo is read from the list-source row, not the visible row, so sorting and
                    ' grouping do not shift which row's status is used.
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        Dim _image As System.Drawing.Image = My.Resources.NoDisponibles
                        ' The NO image is handed over as a byte array, while the SI branch passes
                        ' the resource itself, so the column editor must accept both forms.
                        e.Value = ByteImageConverter.ToByteArray(_image, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same icon rule as the other handlers, attached to GridPedidosView. It depends on the sDispo
    ''' column that Pedidos hides but keeps in its query.
    ''' </summary>
    Private Sub GridPedidosView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridPedidosView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.IsGetData Then
            Try

                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' QuitarNulo is applied before the comparison, so a null sDispo is compared as
                    ' whatever QuitarNulo returns.
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        Dim _image As System.Drawing.Image = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(_image, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    ' The two checks are separate Ifs, but a value cannot equal both "NO" and
                    ' "SI", so at most one branch sets e.Value.
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same icon rule for GridAlbaranesView, reading the sDispo column that Albaranes selects and
    ''' hides.
    ''' </summary>
    Private Sub GridAlbaranesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridAlbaranesView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.IsGetData Then
            Try

                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' A "NO" status gives the NoDisponibles image converted to GIF bytes.
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                        Dim _image As System.Drawing.Image = My.Resources.NoDisponibles
                        e.Value = ByteImageConverter.ToByteArray(_image, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    ' A "SI" status gives the Completado resource. Any exception while reading the
                    ' row is caught and discarded, which leaves the cell without an icon.
                    If modInicio.objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub
#End Region

End Class
