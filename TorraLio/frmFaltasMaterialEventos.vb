''' <summary>
''' Lists material shortages for either customer orders or quotes in one grouped grid. Each loader
''' queries ControlDisponibles joined to the matching header table, keeping rows marked sDispo =
''' 'NO' with a quantity above zero. It then rebinds the grid, centres the quantity column and
''' groups the rows by event text. Activation and the two check boxes decide which loader runs, and
''' the boxes act as a pair: checking one unchecks the other. Clicking a dated row passes its
''' reference and date to CtlDispoInfoDocus1, which loads the related documents.
''' </summary>
Public Class frmFaltasMaterialEventos
    ''' <summary>
    ''' Search helper that Load links to GridDetalles and its view, so the search box filters
    ''' whichever data set is bound.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Load only prepares the search helper, the form and grid colouring; the data itself is loaded
    ''' by Activated or by the check boxes.
    ''' </summary>
    Private Sub frmFaltasMaterialEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(GridDetalles, GridDetallesView, Me.Name, scBuscar, True)

        objFunciones.InicializaForm(Me, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(GridDetallesView, False)
    End Sub
    ''' <summary>
    ''' Order mode: joins on strNumPedido and keeps lines whose numPedidas is greater than zero.
    ''' </summary>
    Private Sub CargarFaltasPedidos()

        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        Dim ds As New DataSet
        '------------------------------------------------------------------------------------------

        sSql = "SELECT ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.numPedidas, ControlDisponibles.strNumPedido, ControlDisponibles.sDispo, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, PedClientes.strObserva, ControlDisponibles.fecFecha FROM ControlDisponibles INNER JOIN PedClientes ON ControlDisponibles.strNumPedido = PedClientes.strNumPedido WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0"

        ' Each entry gives caption, field, width and editor type in that order. For example, the
        ' numPedidas entry shows as "Pedidas", 90 wide, as an integer.
        DiseñoGrid.sDatosGridView =
        {{" ", "imgImagenes", "25", "Object"},
        {"Fecha", "fecFecha", "80", "Fecha"},
        {"Referencia", "strReferencia", "100", "Texto"},
         {"Descripción", "strDescripcion", "300", "Memo"},
         {"Pedidas", "numPedidas", "90", "Entero"},
         {"Evento", "strObserva", "550", "Texto"},
         {"Cliente", "strNomCliente", "350", "Texto"},
         {"Nº Pedido", "strNumPedido", "100", "Texto"},
         {"Inicio", "fecFechaSolicitud", "80", "Fecha"},
         {"Fin", "fecFechaEntrega", "80", "Fecha"}
        }

        ' Runs sSql and returns the new data source, so each call rebuilds the columns and
        ' replaces whatever the grid showed before.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", DiseñoGrid.sDatosGridView, "", "ControlDisponibles", sSql, True, False, False, False, False, Nothing)

        If GridDetallesView.Columns("numPedidas") IsNot Nothing Then
            GridDetallesView.Columns("numPedidas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridDetallesView.Columns("numPedidas").AppearanceHeader.Options.UseTextOptions = True

            GridDetallesView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            GridDetallesView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True

        End If

        ' Groups the rows by strObserva (captioned "Evento"), so each event lists its short
        ' references beneath it. Expanding keeps every row visible after a reload.
        objFunciones.CrearGrupoGRID(GridDetalles, GridDetallesView, "strObserva", False, 1)
        GridDetallesView.ExpandAllGroups()

        lblInfo.Text = "FALTA DE MATERIAL (PEDIDOS)"
    End Sub

    ''' <summary>
    ''' Reloads every time the form gains focus unless bNoActivatedForm is set. When chkPedidos is
    ''' unchecked, quotes are loaded, including the case where neither box is checked.
    ''' </summary>
    Private Sub frmFaltasMaterialEventos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then Exit Sub

        If chkPedidos.Checked Then
            CargarFaltasPedidos()
        Else
            CargarFaltasPresupuestos()
        End If


    End Sub
    ''' <summary>
    ''' Hides the document panel, loads quotes and then clears chkPedidos. That clearing raises
    ''' chkPedidos_CheckedChanged, which does nothing because its box is now unchecked.
    ''' </summary>
    Private Sub chkPresupuestos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresupuestos.CheckedChanged
        If chkPresupuestos.Checked = True Then
            CtlDispoInfoDocus1.Visible = False
            CargarFaltasPresupuestos()
            chkPedidos.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Mirror of the quote handler: hides the panel, loads orders and clears chkPresupuestos.
    ''' </summary>
    Private Sub chkPedidos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedidos.CheckedChanged
        If chkPedidos.Checked = True Then
            CtlDispoInfoDocus1.Visible = False
            CargarFaltasPedidos()
            chkPresupuestos.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Quote mode: same flow as the order loader, but joins PreClientes on strNumPresupuesto and
    ''' filters on numPresupuestadas greater than zero.
    ''' </summary>
    Private Sub CargarFaltasPresupuestos()

        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        Dim ds As New DataSet
        '------------------------------------------------------------------------------------------

        sSql = "SELECT ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.numPresupuestadas, ControlDisponibles.strNumPresupuesto, ControlDisponibles.sDispo, PreClientes.fecFechaEntrega, PreClientes.fecFechaSolicitud, PreClientes.strNomCliente, PreClientes.strObserva, ControlDisponibles.fecFecha FROM ControlDisponibles INNER JOIN PreClientes ON ControlDisponibles.strNumPresupuesto = PreClientes.strNumPresupuesto WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPresupuestadas > 0"

        DiseñoGrid.sDatosGridView =
        {{" ", "imgImagenes", "25", "Object"},
        {"Fecha", "fecFecha", "80", "Fecha"},
        {"Referencia", "strReferencia", "100", "Texto"},
         {"Descripción", "strDescripcion", "300", "Memo"},
         {"Presupuestadas", "numPresupuestadas", "130", "Entero"},
         {"Evento", "strObserva", "550", "Texto"},
         {"Cliente", "strNomCliente", "350", "Texto"},
         {"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
         {"Inicio", "fecFechaSolicitud", "80", "Fecha"},
         {"Fin", "fecFechaEntrega", "80", "Fecha"}
        }

        ' Replaces the grid's binding and columns with the quote result set.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", DiseñoGrid.sDatosGridView, "", "ControlDisponibles", sSql, True, False, False, False, False, Nothing)


        GridDetallesView.Columns("numPresupuestadas").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridDetallesView.Columns("numPresupuestadas").AppearanceHeader.Options.UseTextOptions = True

        GridDetallesView.Columns("numPresupuestadas").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GridDetallesView.Columns("numPresupuestadas").AppearanceCell.Options.UseTextOptions = True

        ' Regroups by event and expands the groups, as in order mode.
        objFunciones.CrearGrupoGRID(GridDetalles, GridDetallesView, "strObserva", False, 1)
        GridDetallesView.ExpandAllGroups()

        lblInfo.Text = "FALTA DE MATERIAL (PRESUPUESTOS)"
    End Sub

    ''' <summary>
    ''' Returns early when the focused row's fecFecha is not a date, so nothing reaches the panel in
    ''' that case.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridDetallesView.RowClick
        '------------------------------------------------
        If Not IsDate(GridDetallesView.GetFocusedRowCellValue("fecFecha")) Then Exit Sub
        '-------------------------------------------------

        CtlDispoInfoDocus1.sRef = GridDetallesView.GetFocusedRowCellValue("strReferencia")
        ' fDia must be set together with sRef before CargarDocumentos, which uses both values.
        CtlDispoInfoDocus1.fDia = GridDetallesView.GetFocusedRowCellValue("fecFecha")

        CtlDispoInfoDocus1.CargarDocumentos()

        ' Brings GridDetalles back to the front after the panel has loaded.
        GridDetalles.BringToFront()

    End Sub


    ''' <summary>
    ''' Disposes the form's controls through objFunciones and then the form itself once it has
    ''' closed.
    ''' </summary>
    Private Sub frmFaltasMaterialEventos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Collapses every event group. The next reload expands them all again.
    ''' </summary>
    Private Sub cmdContraer_Click(sender As Object, e As EventArgs) Handles cmdContraer.Click

        GridDetallesView.CollapseAllGroups()

    End Sub
End Class
