' Part of the route-sheet summary control: it loads an event's sales orders and their lines into a
' master-detail grid, handles the technician grid's context menu, prepares the control on load and
' highlights the chosen navigation element. CargarDocumentosEvento reads the shared event id
' nIdEvento and the flag bPrimeraVezDocu, which it sets after its first run so later calls reuse
' the grid setup. A right-click on a technician grid column header opens PopupMenu1, whose two
' buttons act on the focused technician row. One button prints that day's route sheet; the other
' edits payment groups and writes the new total back to both the grid and the database.
Imports DevExpress.LookAndFeel
Imports Funciones

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Builds two tables through objDesignerGridBand, puts them in one DataSet and relates them by
    ''' strNumPedido, so each order row in grdDocumentosView expands to its lines in GridViewPedV.
    ''' Calling it again rebuilds the data; bPrimeraVezDocu tells the grid helper and the check-mark
    ''' setup whether this is the first call.
    ''' </summary>
    Public Sub CargarDocumentosEvento()
        'Llena el formato de Documentos del Evento
        'escoge los pedidos del Evento
        Dim DtsEvento As DataSet = New DataSet()
        Dim dtsPV As DataTable
        Dim dtsConPedC As DataTable
        Dim sSql As String
        Dim DisenoGrid As New DiseñoGrid()

        ' Only the orders of the current event are loaded, newest first by fecFecha.
        sSql = "SELECT PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, PedClientes.numIdEvento, " &
               "PedClientes.strNumPedido, PedClientes.fecFecha, PedClientes.numTotalImporte, PedClientes.numTotalPedido, " &
               "PedClientes.strObserva, PedClientes.memNotas, PedClientes.strInfo " &
               "FROM PedClientes " &
               "WHERE PedClientes.numIdEvento=" & nIdEvento & " " &
               "ORDER BY PedClientes.fecFecha DESC "

        ' Each row gives caption, source field, column width and format kind. The last two rows
        ' share the caption "Notas" but bind different fields.
        DisenoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "100", "Texto"},
                                         {"Fecha", "fecFecha", "70", "Fecha"},
                                         {"F. Inicio", "fecFechaSolicitud", "100", "Fecha"},
                                         {"F. Fin", "fecFechaEntrega", "90", "Fecha"},
                                         {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                         {"Total + IVA", "numTotalPedido", "110", "Importe"},
                                         {"Cliente", "strNomCliente", "300", "Texto"},
                                         {"Evento", "strObserva", "260", "Texto"},
                                         {"Notas", "memNotas", "250", "Texto"},
                                     {"Notas", "strInfo", "250", "Texto"}}

        ' bPrimeraVezDocu is still False on the first call and True afterwards, because it is only
        ' set further down.
        dtsPV = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Evento",
                                              DisenoGrid.sDatosGridView, "Evento", "CRM_Eventos", sSql,
                                              False, bPrimeraVezDocu, False, False, False, Nothing)
        DtsEvento.Tables.Add(dtsPV)


        ' This query is not filtered by event. Order lines are shown under an order only through
        ' the PedidoV relation built below.
        sSql = "SELECT ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, " &
               "ConPedClientes.numCantidad, ConPedClientes.numPrecio, ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte, " &
               "ConPedClientes.strSubGrupoRef, ConPedClientes.strGrupoRef " &
               "FROM ConPedClientes ORDER BY ConPedClientes.strReferencia "

        ' Entries with the "Object" kind and field names starting with img hold images rather than
        ' text.
        DisenoGrid.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                                         {" ", "imgEvolRef", "25", "Object"},
                                         {"Referencia", "strReferencia", "120", "Texto"},
                                         {"Descripción", "strDescripcion", "350", "Texto"},
                                         {"Cantidad", "numCantidad", "80", "Cantidad"},
                                         {" ", "imgImagen", "25", "Object"},
                                         {"Albaranadas", "numServidas", "100", "Cantidad"},
                                         {"Precio Venta", "numPrecio", "100", "Precio"},
                                         {"% Dto.", "numDto", "80", "Cantidad"},
                                         {"Importe", "numImporte", "95", "Importe"},
                                         {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                                         {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
                                          {"Almacen", "numCdAlmacen", "100", "Entero"}}

        dtsConPedC = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Incluídas",
                                              DisenoGrid.sDatosGridView, "Pedidos Ventas", "ConPedClientes", sSql,
                                              False, bPrimeraVezDocu, False, False, False, Nothing)

        ' Clearing before adding keeps repeated calls from stacking a second Sum item on the same
        ' column. The footer then shows the line amounts added up, e.g. 120.00 and 30.50 give
        ' 150.50.
        GridViewPedV.Columns("numImporte").Summary.Clear()
        GridViewPedV.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:n2}")})
        GridViewPedV.OptionsView.ShowFooter = True

        DtsEvento.Tables.Add(dtsConPedC)

        ' The last argument False creates no constraints, so the lines table may hold rows whose
        ' strNumPedido matches no loaded order; those rows just appear under no parent.
        DtsEvento.Relations.Add("PedidoV", DtsEvento.Tables(dtsPV.TableName).Columns("strNumPedido"),
                                            DtsEvento.Tables(dtsConPedC.TableName).Columns("strNumPedido"), False)


        sSql = "SELECT numCdAlmacen, strNomAlmacen " &
               "FROM   Almacenes"
        ' Attaches a lookup from the Almacenes table to the numCdAlmacen column, so the detail
        ' grid shows warehouse names while the column still holds the code.
        Call objDesignerGridBand.LlenarSlueEnGrid(sSql, GridViewPedV, "numCdAlmacen", "Almacen", 80,
                                                  "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False,
                                                  "", "", 0, False, Nothing)

        ' The check-mark selection is created only on the first call, so reloading does not add a
        ' second selection column to the order view.
        If bPrimeraVezDocu = False Then GridCheckGroup = New GridCheckMarksSelection(grdDocumentosView)
        GridViewPedV.DetailHeight = 300
        ' Must stay after both CrearColumnasGrid calls and the check above, or the first load
        ' would be treated as a repeat.
        bPrimeraVezDocu = True
        grdDocumentosView.OptionsView.ShowViewCaption = False
        grdDocumentos.Visible = True

        ' Binding the master table alone is enough, because the detail rows are reached through
        ' the DataSet relation.
        grdDocumentos.DataSource = dtsPV
    End Sub

    ''' <summary>
    ''' Reacts only when the hit is a column header. Other right-clicks keep the grid's default
    ''' behaviour.
    ''' </summary>
    Public Sub gridView1_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridTecnicoslView.PopupMenuShowing
        ' GridviewOperarios menu contextual
        If e.HitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Column Then
            ' Suppresses the grid's built-in column menu so that only PopupMenu1 appears. e.Point
            ' is relative to the grid and is converted to screen coordinates.
            e.Allow = False
            PopupMenu1.ShowPopup(GridTecnicos.PointToScreen(e.Point))
        End If
    End Sub

    ''' <summary>
    ''' Prints the route sheet for the focused technician's day by finding its number from the event
    ''' id and that row's date.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim sCriterio As String
        Dim dFecha As Date
        Dim sSql As String

        With GridTecnicoslView
            ' The focused row must hold a date in fecFechaDia. An empty value would make CDate
            ' fail before any lookup runs.
            dFecha = CDate(.GetRowCellValue(.FocusedRowHandle, "fecFechaDia"))
            ' Vinculo's result is used below as the route-sheet number. The date is added to the
            ' condition as a dd/MM/yyyy text literal.
            sSql = objFunciones.Vinculo("CRM_HojasRuta", "strNumHojaRuta", "nIdEvento", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto,
                                        " AND fecDiaEvento='" + Format(dFecha, "dd/MM/yyyy") + "'", False, Nothing)
        End With

        objInformes.struDatosEnvioEmail.nCodigoCliPro = txtCdCliente.EditValue
        objInformes.struDatosEnvioEmail.sNumDoc = sSql
        objInformes.struDatosEnvioEmail.sTablaDoc = "CRM_HojasRuta"
        ' Single quotes in the number are doubled so the literal stays intact, e.g. HR'7 becomes
        ' 'HR''7'.
        sCriterio = " WHERE CRM_HojasRuta.strNumHojaRuta='" & Replace(sSql, "'", "''") & "'"
        objInformes.MuestraFormatos("Hoja de Ruta CRM", "Hojas de Ruta CRM", sCriterio, False, "")
    End Sub

    ''' <summary>
    ''' Opens the payment-group dialog for the focused technician row, then recomputes that row's
    ''' other-payments total from the saved groups.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        Dim Frmn As frmGruposPagosOperHR
        Dim dTbl As DataTable
        Dim sSql As String
        Dim sApellidos As String

        Frmn = New frmGruposPagosOperHR()

        Frmn.txtNumHojaRuta.Text = GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")
        Frmn.txtEvento.Text = txtEvento.Text
        ' The surname comes from Operarios by operator code and is appended to the first name
        ' shown in the grid.
        sApellidos = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", GridTecnicoslView.GetFocusedRowCellValue("numCdOperario"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
        Frmn.txtOperario.Text = GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & " " & sApellidos
        Frmn.txtCdOperario.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numCdOperario")
        Frmn.dtDia.EditValue = GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")
        Frmn.txtIdHojaRuta.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numID")
        Frmn.txtIdEvento.EditValue = nIdEvento

        ' ShowDialog blocks until the form closes. The total below is recomputed however the
        ' dialog was closed.
        Frmn.ShowDialog()

        ' SUM returns one row even when the sheet has no payment groups, with a null total in that
        ' case, which goes through QuitarNuloN before use.
        sSql = "SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE numIdHojaRuta = " & GridTecnicoslView.GetFocusedRowCellValue("numID")
        dTbl = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dTbl.Rows.Count > 0 Then
            With dTbl.Rows(0)
                ' The grid cell and the CRM_HojasRuta_Operarios row get the same value, e.g.
                ' groups of 100.50 and 49.50 give 150 in both places.
                GridTecnicoslView.SetRowCellValue(GridTecnicoslView.FocusedRowHandle, "numOtrosPagos", objFunciones.QuitarNuloN(.Item("nTotal")))

                sSql = "UPDATE CRM_HojasRuta_Operarios SET numOtrosPagos=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(.Item("nTotal")), False) &
                       " WHERE numID=" & GridTecnicoslView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs once when the control loads and fills the vehicle, user and shift pickers before
    ''' anything is shown.
    ''' </summary>
    Private Sub ctlHojaRutaConResumen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler GridTecnicoslView.PopupMenuShowing, AddressOf gridView1_PopupMenuShowing

        objSlueGrid.CargarVehiculos(slueVehiculoView, slueVehiculo)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        ' The shift list gets four fixed entries.
        cboTurnos.Properties.Items.Add("Primero")
        cboTurnos.Properties.Items.Add("Segundo")
        cboTurnos.Properties.Items.Add("Tercero")
        cboTurnos.Properties.Items.Add("Cuarto")

        ' Only the two named SVG palettes change the navigation element colours: dark text for
        ' Calmness and light text for Sharpness. Any other palette keeps the designer colours.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.White
        End If

        ' Activar las lineas alternativas
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDocumentosView, True)

        ' Called last, after the lookups and grid styling are in place.
        LlenarFormatos()
    End Sub

    ''' <summary>
    ''' Shows page 1 of NavigationFrame1, then resets all three elements to the palette colours
    ''' before marking this one green.
    ''' </summary>
    Private Sub nbVehiculos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVehiculos.ElementClick
        NavigationFrame1.SelectedPageIndex = 1

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.Black
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.Black
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.White
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.White
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.White
        End If

        ' The highlight is set after the reset, so it wins. Under any other palette the reset is
        ' skipped and an element clicked earlier keeps its green colour.
        nbVehiculos.Appearance.BackColor = Color.LimeGreen
        nbVehiculos.Appearance.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Same pattern as the vehicles element, for page 2.
    ''' </summary>
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        NavigationFrame1.SelectedPageIndex = 2

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.Black
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.Black
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.White
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.White
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.White
        End If

        nbAdjuntos.Appearance.BackColor = Color.LimeGreen
        nbAdjuntos.Appearance.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Same pattern again, for page 0, which is the page shown by default.
    ''' </summary>
    Private Sub nbIncidencias_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIncidencias.ElementClick
        NavigationFrame1.SelectedPageIndex = 0

        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.Black
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.Black
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVehiculos.Appearance.BackColor = Color.Transparent
            nbVehiculos.Appearance.ForeColor = Color.White
            nbIncidencias.Appearance.BackColor = Color.Transparent
            nbIncidencias.Appearance.ForeColor = Color.White
            nbAdjuntos.Appearance.BackColor = Color.Transparent
            nbAdjuntos.Appearance.ForeColor = Color.White
        End If

        nbIncidencias.Appearance.BackColor = Color.LimeGreen
        nbIncidencias.Appearance.ForeColor = Color.White
    End Sub
End Class
