' Shows the customer invoices and supplier quotes linked to the current event (nIdEvento) in two
' grids, and lets the user unlink a document with the Delete key. It can also open the supplier
' quote or supplier order form with a new record filled in from the event. Both loaders build
' columns from a caption/field/width/type array. When chkIncluirDetalles is checked, they also
' load the document lines into a second DataTable, related by document number, so each master row
' expands into its lines. After an unlink, the Delete handlers reload pending documents, event
' documents and expense control, in that order.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGantt
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The Delete key unlinks the focused invoice from the event; the invoice row itself is not
    ''' deleted from FacClientes.
    ''' </summary>
    Private Sub GridViewFacV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewFacV.KeyDown
        Dim vbResp As MsgBoxResult
        Dim SQL As String
        Dim gv = TryCast(sender, BandedGridView)
        If e.KeyCode = Keys.Delete Then

            ' With no rows there is no focused invoice to read the event id or number from.
            If gv.RowCount = 0 Then Exit Sub

            vbResp = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & gv.GetFocusedRowCellValue("strNumFactura") & "?", , True)
            If vbResp = MsgBoxResult.Yes Then

                AbrirFrmEspere()

                ' The update matches both the event id and the invoice number, and it clears the
                ' other-customers flag as well as the event link. Single quotes in the number are
                ' doubled so the literal stays well formed, for example A'1 becomes 'A''1'.
                SQL = "UPDATE FacClientes SET numIdEvento=0, bNoCambiaCliDesdeCRM=0 WHERE numIdEvento=" & gv.GetFocusedRowCellValue("numIdEvento") & " AND strNumFactura='" & Convert.ToString(gv.GetFocusedRowCellValue("strNumFactura")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(SQL)

                ' The flag is read from the grid row, which still holds the value from before the
                ' update. False sends the invoice back to the customer's pending "Factura" list;
                ' true sends it to "Facturas Otros Clientes".
                If gv.GetFocusedRowCellValue("bNoCambiaCliDesdeCRM") = False Then
                    CargarDocPendientes("Factura", slueCliente.EditValue)
                Else
                    CargarDocPendientes("Facturas Otros Clientes", slueCliente.EditValue)
                End If

                ' The row is removed from the view instead of reloading the grid, and
                ' UpdateCurrentRow then commits that change to the view.
                gv.DeleteSelectedRows()
                gv.UpdateCurrentRow()

                ' Refresh the event document list and the expense totals, which may include this
                ' invoice.
                CargarDocumentosEvento()
                CargarControlGastos()
                CerrarFrmEspere()

            End If

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the invoice grid for nIdEvento, newest first. It always shows the invoice header,
    ''' plus the lines of every invoice when detail mode is checked, then reapplies footer sums,
    ''' hidden columns and tab visibility.
    ''' </summary>
    Public Sub CargarFacturasVEvento()

        Dim dsFacV As New DataSet
        Dim sDatosGrid As DiseñoGrid
        Dim Sql As String

        sDatosGrid = New DiseñoGrid
        ' The grid is unbound before its columns and source are built again.
        GridFacturas.DataSource = Nothing

        Sql = "SELECT strNomCliente, bNoCambiaCliDesdeCRM, numIdEvento, strNumFactura, fecFecha, numTotalImporte, strObserva, " &
            "numBIesp, numTotalFactura, bolUtilPREesp, memNotas FROM FacClientes WHERE numIdEvento=" & nIdEvento & " ORDER BY fecFecha DESC"

        ' Each row gives caption, field name, width and a type keyword, all as strings, and is
        ' passed to CrearColumnasGrid to build the visible columns.
        sDatosGrid.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "130", "Texto"},
                                                 {"Fecha", "fecFecha", "90", "Fecha"},
                                                 {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                                 {"Precio Especial", "numBIesp", "130", "Importe"},
                                                 {"Total Factura", "numTotalFactura", "130", "Importe"},
                                                 {"Utilizar P. Especial", "bolUtilPREesp", "115", "CheckBox"},
                                                 {"Notas", "memNotas", "500", "Texto"},
                                                 {"Cliente", "strNomCliente", "400", "Texto"},
                                                 {"Otros Clientes", "bNoCambiaCliDesdeCRM", "25", "CheckBox"}}

        ' In plain mode the table returned by CrearColumnasGrid is bound directly, with no detail
        ' level.
        If chkIncluirDetalles.Checked = False Then
            GridFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(GridFacturas, GridViewFacV, "Facturas Clientes", sDatosGrid.sDatosGridView, "FACTURAS", "FacClientes", Sql, , bPrimeraDocus)
        Else
            'Primera tabla del DataSet
            Using dtDatosFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridFacturas, GridViewFacV, "Facturas Clientes", sDatosGrid.sDatosGridView, "FACTURAS", "FacClientes", Sql, , bPrimeraDocus)

                ' The master table has to be in the DataSet before the relation below can
                ' reference its columns.
                dsFacV.Tables.Add(dtDatosFac)

                'Segunda tabla del DataSet (Detalles)
                'Si se utiliza el DataGrid, este Grid dentro de la Ficha y no es el npresupuesto
                sDatosGrid = MovimientosGrid("Factura", "strNumFactura", "numPrecio")
                ' The detail column layout comes from MovimientosGrid, keyed on strNumFactura and
                ' using numPrecio as the price field.
                objDesignerGridBand.CrearColumnasBandedGridView(GridFacturas, DetallesFacView, "Referencias", sDatosGrid.sDatosGridView, "ARTICULOS", "ConFacClientes")

                ' A single query pulls the lines of all of this event's invoices through the join.
                ' The relation then splits them per invoice by strNumFactura.
                Sql = "SELECT ConFacClientes.strNumFactura, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numDto, ConFacClientes.numCantidad, " &
                    "ConFacClientes.numServidas, ConFacClientes.numImporte, ConFacClientes.numPrecio, ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente, " &
                    "ConFacClientes.fecFechaInicio, ConFacClientes.fecFechaFin, ConFacClientes.strGrupoRef, ConFacClientes.strSubGrupoRef " &
                    "FROM ConFacClientes INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura WHERE FacClientes.numIdEvento=" & nIdEvento

                Using dtDatosConFacC As DataTable = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", Sql)

                    Sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    ' Attaches a warehouse lookup to the numCdAlmacen column of the detail view,
                    ' showing code and name from Almacenes.
                    objDesignerGridBand.LlenarSlueEnGrid(Sql, DetallesFacView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                    'Segunda tabla del DataSet 
                    dsFacV.Tables.Add(dtDatosConFacC)

                    'Referencia a las tablas del DataSet
                    dsFacV.Relations.Add("DetallesFac",
                                         dsFacV.Tables(dtDatosFac.TableName).Columns("strNumFactura"),
                                         dsFacV.Tables(dtDatosConFacC.TableName).Columns("strNumFactura"),
                                         False)

                End Using
                ' Binding the master table lets the grid find the DetallesFac relation through the
                ' table's DataSet and show lines under each invoice. Passing False to
                ' Relations.Add means no unique or foreign key constraints are created.
                GridFacturas.DataSource = dtDatosFac
                ' Opens the detail level of the first invoice so its lines are visible straight
                ' away.
                GridViewFacV.ExpandMasterRow(0, 0)

            End Using
        End If

        ' The summaries are cleared first so that repeated reloads do not stack duplicate sum
        ' items in the footer.
        GridViewFacV.Columns("numTotalImporte").Summary.Clear()
        GridViewFacV.Columns("numBIesp").Summary.Clear()
        GridViewFacV.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewFacV.Columns("numBIesp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBIesp", "{0:n2}")})
        ' These two columns are hidden but still loaded. The Delete handler reads
        ' bNoCambiaCliDesdeCRM from the focused row.
        GridViewFacV.Columns("bNoCambiaCliDesdeCRM").Visible = False
        GridViewFacV.Columns("bolUtilPREesp").Visible = False
        GridViewFacV.Columns("memNotas").OptionsColumn.AllowEdit = True
        GridViewFacV.OptionsView.ShowFooter = True
        GridViewFacV.OptionsView.ShowBands = False
        ' The invoices tab is shown only when the event has at least one invoice.
        TabFacturas.PageVisible = GridViewFacV.RowCount > 0

    End Sub
    ''' <summary>
    ''' Opens the supplier quote form with a new record filled from this event. If that form is
    ''' already open and not in "CONSULTAS" mode, it is focused instead and the user is told which
    ''' mode blocks it.
    ''' </summary>
    Private Sub bbPrePro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbPrePro.ItemClick

        Try
            ' Id 0 means no event is loaded, so there is nothing to link the quote to.
            If nIdEvento = 0 Then Exit Sub
            Dim bAbierto As Boolean

            bAbierto = GetOpenFormTitles("PRESUPUESTOS PROVEEDORES")
            If bAbierto = True Then
                If frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("No se puede Crear el Presupuesto de Proveedor",,,, "Hay una en MODO " & frmPresupuestosProve.CtlBarraMtoGestion1.ModoBarra)
                    frmPresupuestosProve.Focus()
                    Exit Sub
                End If
            End If
            ' The wait form is opened only after the checks. The Finally block closes it on every
            ' exit from the Try, including the early Exit Sub paths and errors.
            AbrirFrmEspereConBloqueo()
            frmPresupuestosProve.MdiParent = frmPrincipal
            frmPresupuestosProve.Show()
            frmPresupuestosProve.NavigationMAIN.SelectedPageIndex = 1  'Detalle
            ' The date, event and text fields below are set only after AutoAltas("", 0) has run.
            frmPresupuestosProve.AutoAltas("", 0)
            frmPresupuestosProve.dtFecha.EditValue = Now
            ' The quote's start and return dates are copied from the event's start and end dates.
            frmPresupuestosProve.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            frmPresupuestosProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
            frmPresupuestosProve.txtIdEvento.EditValue = nIdEvento
            ' The observations hold the event name and, on the next line, the selected space, or
            ' the event location when no space is chosen.
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                frmPresupuestosProve.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                frmPresupuestosProve.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If
            frmPresupuestosProve.memNotas.Text = memObservaciones.Text
            frmPresupuestosProve.slueEvento.EditValue = slueTipoEvento.EditValue
            Dim nColor As Integer
            ' The colour integer is looked up in Eventos by event type code. Color.FromArgb treats
            ' it as packed ARGB.
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue, NumTipoDato.Numerico)
            frmPresupuestosProve.lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
            ' The supplier selector is disabled and the series selector enabled on the new quote.
            frmPresupuestosProve.slueNombre.Enabled = False
            frmPresupuestosProve.slueSerie.Enabled = True

        Catch ex As Exception
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)
        Finally
            CerrarFrmEspereConBloqueo()
        End Try

    End Sub

    ''' <summary>
    ''' Builds the supplier quote grid for nIdEvento in the same way as the invoice grid. Status and
    ''' contract columns get combo editors, and notes can be edited.
    ''' </summary>
    Public Sub CargarPresupuestosCEvento()
        Dim ds As New DataSet
        Dim sDatosGrid As DiseñoGrid
        Dim Sql As String
        Dim editor As RepositoryItemComboBox
        Dim editor2 As RepositoryItemComboBox

        sDatosGrid = New DiseñoGrid
        GridPresupuestosP.DataSource = Nothing

        Sql = "SELECT PreProveedores.strNomProve, PreProveedores.numIdEvento, PreProveedores.numTotalPresupuesto, PreProveedores.strNumPresupuesto, " &
            "PreProveedores.fecFecha, PreProveedores.numTotalImporte, PreProveedores.strObserva, PreProveedores.memNotas, PreProveedores.strEstadoContrato, " &
            "PreProveedores.strEstado FROM PreProveedores " &
            "WHERE PreProveedores.numIdEvento=" & nIdEvento & " ORDER BY PreProveedores.fecFecha DESC"

        ' Same caption/field/width/type layout as the invoice grid, with the quote number as the
        ' key column.
        sDatosGrid.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "130", "Texto"},
                                                 {"Fecha", "fecFecha", "80", "Fecha"},
                                                 {"Estado", "strEstado", "120", "Texto"},
                                                 {"Contrato", "strEstadoContrato", "120", "Texto"},
                                                 {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                                 {"Proveedor", "strNomProve", "300", "Entero"},
                                                 {"Evento", "strObserva", "150", "Texto"},
                                                 {"Notas", "memNotas", "300", "Texto"},
                                                 {"Total Presupuesto", "numTotalPresupuesto", "140", "Importe"}}

        If chkIncluirDetalles.Checked = False Then
            GridPresupuestosP.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPresupuestosP, GridViewPreC, "Presupuestos Proveedores", sDatosGrid.sDatosGridView, "PRESUPUESTOS PROVEEDORES", "PreProveedores", Sql, , bPrimeraDocus)
        Else

            'Primera tabla del DataSet
            Using dtDatosPresupuestoP As DataTable = objDesignerGridBand.CrearColumnasGrid(GridPresupuestosP, GridViewPreC, "Presupuestos Proveedores", sDatosGrid.sDatosGridView, "PRESUPUESTOS PROVEEDORES", "PreProveedores", Sql, , bPrimeraDocus)

                ds.Tables.Add(dtDatosPresupuestoP)

                'Segunda tabla del DataSet (Detalles)
                'Si se utiliza el DataGrid, este Grid dentro de la Ficha y no es el npresupuesto
                sDatosGrid = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCoste")
                objDesignerGridBand.CrearColumnasBandedGridView(GridPresupuestosP, DetallesPrePView, "Referencias", sDatosGrid.sDatosGridView, "ARTICULOS", "ConPreProveedores")

                ' All lines of the event's quotes are loaded in one query; the DetallesPreP
                ' relation groups them per quote.
                Sql = "SELECT ConPreProveedores.strNumPresupuesto, ConPreProveedores.strReferencia, ConPreProveedores.strDescripcion, ConPreProveedores.numCdAlmacen, ConPreProveedores.numDto, ConPreProveedores.numCantidad, " &
                    "ConPreProveedores.numServidas, ConPreProveedores.numImporte, ConPreProveedores.numCoste, ConPreProveedores.numDiasAlq, ConPreProveedores.numCoeficiente, " &
                    "ConPreProveedores.fecFechaInicio, ConPreProveedores.fecFechaFin, ConPreProveedores.strGrupoRef, ConPreProveedores.strSubGrupoRef " &
                    "FROM ConPreProveedores INNER JOIN PreProveedores ON ConPreProveedores.strNumPresupuesto = PreProveedores.strNumPresupuesto " &
                    "WHERE PreProveedores.numIdEvento=" & nIdEvento

                Using dtDatosConPresupuestoP As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPreProveedores", Sql)

                    Sql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    objDesignerGridBand.LlenarSlueEnGrid(Sql, DetallesPrePView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                    'Segunda tabla del DataSet 
                    ds.Tables.Add(dtDatosConPresupuestoP)

                    'Referencia a las tablas del DataSet
                    ds.Relations.Add("DetallesPreP",
                                         ds.Tables(dtDatosPresupuestoP.TableName).Columns("strNumPresupuesto"),
                                         ds.Tables(dtDatosConPresupuestoP.TableName).Columns("strNumPresupuesto"),
                                         False)

                End Using
                ' Binding the master table after the relation exists lets the grid show lines
                ' under each quote. The first quote is expanded.
                GridPresupuestosP.DataSource = dtDatosPresupuestoP
                GridViewPreC.ExpandMasterRow(0, 0)

            End Using

        End If

        ' The sum is cleared before it is added, so reloading does not duplicate it.
        GridViewPreC.Columns("numTotalImporte").Summary.Clear()
        GridViewPreC.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewPreC.OptionsView.ShowFooter = True
        GridViewPreC.OptionsView.ShowBands = False

        ' The combo editors are created with no items in this code, so the dropdown lists start
        ' empty.
        editor = New RepositoryItemComboBox
        GridViewPreC.Columns("strEstado").ColumnEdit = editor

        editor2 = New RepositoryItemComboBox
        GridViewPreC.Columns("strEstadoContrato").ColumnEdit = editor2

        ' The view is made editable, then status, contract and notes are opened for editing.
        GridViewPreC.OptionsBehavior.Editable = True
        GridViewPreC.Columns("strEstado").OptionsColumn.AllowEdit = True
        GridViewPreC.Columns("strEstadoContrato").OptionsColumn.AllowEdit = True
        GridViewPreC.Columns("memNotas").OptionsColumn.AllowEdit = True

        'Antes se habilitaba la pestaña, pero no se pueden hacer otras operaciones, asiq ue de momento sólo el que tiene detalle
        TabPresupuestosP.PageVisible = GridViewPreC.RowCount > 0

    End Sub
    ''' <summary>
    ''' The Delete key unlinks the focused supplier quote from the event by setting its numIdEvento
    ''' to 0. Only PreProveedores is updated here.
    ''' </summary>
    Private Sub GridViewPreC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPreC.KeyDown
        Dim vbResp As MsgBoxResult
        Dim SQL As String
        Dim gv = TryCast(sender, BandedGridView)
        If e.KeyCode = Keys.Delete Then

            ' An empty grid has no focused quote.
            If gv.RowCount = 0 Then Exit Sub

            vbResp = objMsgBoxVoz.Show("¿Desea desvincular el presupuesto? " & "NOTA: Se desvincularán los pedidos, albaranes y facturas vinculados a este presupuesto.", , True,)
            If vbResp = MsgBoxResult.Yes Then

                AbrirFrmEspere()

                ' Matches on event id and quote number, with single quotes doubled inside the
                ' literal.
                SQL = "UPDATE PreProveedores SET numIdEvento=0 WHERE numIdEvento=" & gv.GetFocusedRowCellValue("numIdEvento") & " AND strNumPresupuesto='" & Convert.ToString(gv.GetFocusedRowCellValue("strNumPresupuesto")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(SQL)

                ' The row is dropped from the view locally instead of reloading it from the
                ' database.
                gv.DeleteSelectedRows()
                gv.UpdateCurrentRow()

                ' The unlinked quote goes back to the customer's pending "Presupuesto Proveedor"
                ' list; then the event documents and expenses are refreshed.
                CargarDocPendientes("Presupuesto Proveedor", slueCliente.EditValue)

                CargarDocumentosEvento()
                CargarControlGastos()
                CerrarFrmEspere()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the supplier quote button, targeting the supplier order form: check it is not
    ''' busy in another mode, open it, create a new record and fill in the event's dates, id, texts,
    ''' type and colour.
    ''' </summary>
    Private Sub bbPedPro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbPedPro.ItemClick

        Try
            ' No event loaded means there is nothing to link the order to.
            If nIdEvento = 0 Then Exit Sub
            Dim bAbierto As Boolean

            bAbierto = GetOpenFormTitles("PEDIDOS PROVEEDORES")
            If bAbierto = True Then
                ' Any mode other than "CONSULTAS" blocks creation, and the open form is focused
                ' instead.
                If frmPedidosProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("No se puede Crear el Pedido de Proveedor",,,, "Hay una en MODO " & frmPedidosProve.CtlBarraMtoGestion1.ModoBarra)
                    frmPedidosProve.Focus()
                    Exit Sub
                End If
            End If
            AbrirFrmEspereConBloqueo()
            frmPedidosProve.MdiParent = frmPrincipal
            frmPedidosProve.Show()
            frmPedidosProve.NavigationMAIN.SelectedPageIndex = 1  'Detalle
            frmPedidosProve.AutoAltas("", 0)
            frmPedidosProve.dtFecha.EditValue = Now
            frmPedidosProve.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            frmPedidosProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
            frmPedidosProve.txtIdEvento.EditValue = nIdEvento
            ' When no space is chosen, the event location is used on the second line of the
            ' observations.
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                frmPedidosProve.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                frmPedidosProve.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If
            frmPedidosProve.memNotas.Text = memObservaciones.Text
            frmPedidosProve.slueEvento.EditValue = slueTipoEvento.EditValue
            Dim nColor As Integer
            ' Event type colour from Eventos, applied to the order form's colour label.
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue, NumTipoDato.Numerico)
            frmPedidosProve.lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
            frmPedidosProve.slueSerie.Enabled = True
            frmPedidosProve.slueNombre.Enabled = False

        Catch ex As Exception
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)
        Finally
            CerrarFrmEspereConBloqueo()
        End Try

    End Sub

End Class
