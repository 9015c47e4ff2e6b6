' Loads the customer orders and delivery notes linked to the current event (nIdEvento) into two
' grids, and opens the delivery-note and invoice forms prefilled from this event. Both loaders
' follow the same path: they build an SQL string filtered by nIdEvento and a column spec array,
' then pass both to objDesignerGridBand, which creates the grid columns and returns the DataTable
' to bind. When chkIncluirDetalles is checked, a second table of lines is joined in a DataSet
' through a relation on the document number, giving a master-detail grid. Loading orders also
' writes the event's strTienePedido flag. Pressing Delete in the delivery-note grid unlinks that
' note from the event and reloads the dependent views.
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the orders grid for nIdEvento, sets the footer sums, stores whether the event has
    ''' orders in CRM_Eventos, and shows the orders tab only when there is at least one row.
    ''' </summary>
    Public Sub CargarPedidosVEvento()
        Dim sdgPed As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        ' Unbinding first means rows from a previous event are gone before the columns are rebuilt
        ' for the new query.
        GridPedidos.DataSource = Nothing

        ' nIdEvento is concatenated as a number, and rows come newest first by fecFecha.
        ' numIdEvento and strObserva are selected but have no entry in the column spec below.
        Dim sSql As String = "SELECT PedClientes.bolUtilPREesp, PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, " &
            "PedClientes.numIdEvento, PedClientes.strNumPedido, PedClientes.fecFecha, PedClientes.numTotalImporte, PedClientes.numTotalPedido, " &
            "PedClientes.numCdCliente, PedClientes.strObserva, PedClientes.numBIesp, PedClientes.memNotas " &
            "FROM PedClientes WHERE PedClientes.numIdEvento=" & nIdEvento & " " &
            "ORDER BY PedClientes.fecFecha DESC "

        ' Each row gives a header caption, a field name, a size written as text, and a type
        ' keyword that CrearColumnasGrid reads.
        sdgPed.sDatosGridView = {
            {"Nº Pedido", "strNumPedido", "130", "Texto"},
            {" ", "imgImpresionRec", "25", "Object"},
            {"Fecha", "fecFecha", "80", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"B. Imponible", "numTotalImporte", "110", "Importe"},
            {"Precio Especial", "numBIesp", "130", "Importe"},
            {"Total Pedido", "numTotalPedido", "130", "Importe"},
            {"P. Especial", "bolUtilPREesp", "115", "CheckBox"},
            {"Código", "numCdCliente", "300", "Entero"},
            {"Notas", "memNotas", "500", "Texto"}
        }

        ' Without details, the table returned by CrearColumnasGrid is bound directly and the grid
        ' has a single level.
        If chkIncluirDetalles.Checked = False Then
            GridPedidos.DataSource =
                objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridViewPedV, "Pedidos Clientes", sdgPed.sDatosGridView, "PEDIDOS", "PedClientes", sSql, False, bPrimeraDocus)
        Else
            ' With details, both tables must be in one DataSet so a DataRelation can join them;
            ' the grid then lists each order's lines under it in DetallesPedView.
            Using ds As DataSet = New DataSet
                Using dt As DataTable = objDesignerGridBand.CrearColumnasGrid(GridPedidos, GridViewPedV, "Pedidos Clientes", sdgPed.sDatosGridView, "PEDIDOS", "PedClientes", sSql, False, bPrimeraDocus)
                    ds.Tables.Add(dt)

                    'Detalles Pedidos Clientes
                    sdgPed = MovimientosGrid("Pedido", "strNumPedido", "numPrecio")

                    ' MovimientosGrid supplies the line-column spec keyed on strNumPedido with
                    ' numPrecio as the price field, and the banded detail view gets its columns
                    ' from it.
                    objDesignerGridBand.CrearColumnasBandedGridView(GridPedidos, DetallesPedView, "Referencias", sdgPed.sDatosGridView, "ARTICULOS", "ConPedClientes")

                    'Creamos tabla
                    sSql = ("SELECT ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numDto, ConPedClientes.numCantidad, " &
                                            "ConPedClientes.numServidas, ConPedClientes.numImporte, ConPedClientes.numPrecio, ConPedClientes.numDiasAlq, ConPedClientes.numCoeficiente, " &
                                            "ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ConPedClientes.strGrupoRef, ConPedClientes.strSubGrupoRef " &
                                            "FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " &
                                            "WHERE PedClientes.numIdEvento=" & nIdEvento)

                    ' The inner join limits the lines to orders of this event, so the detail table
                    ' holds no rows for other events.
                    Using dt2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPedClientes", sSql)
                        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                        ' Puts a lookup editor on the numCdAlmacen column of the detail view,
                        ' listing warehouse code and name from Almacenes.
                        objDesignerGridBand.LlenarSlueEnGrid(sSql, DetallesPedView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                        ds.Tables.Add(dt2)
                        ' The relation links each order to its lines by strNumPedido; for example,
                        ' an order with three ConPedClientes rows shows three child rows. The
                        ' final False creates no unique or foreign-key constraints, so lines
                        ' without a matching order do not raise errors.
                        ds.Relations.Add("DetallesPed",
                                             ds.Tables(dt.TableName).Columns("strNumPedido"),
                                             ds.Tables(dt2.TableName).Columns("strNumPedido"), False)
                    End Using

                    ' Only the master table is bound; the grid finds child rows through the
                    ' relation held by that table's DataSet.
                    GridPedidos.DataSource = dt
                    ' Opens the first row's first relation so that order's lines are visible
                    ' straight away.
                    GridViewPedV.ExpandMasterRow(0, 0)
                End Using
            End Using
        End If

        ' Ocultamos columnas y habilitamos resúmenes
        GridViewPedV.Columns("numCdCliente").Visible = False
        ' The column stays in the data but is not shown.
        GridViewPedV.Columns("bolUtilPREesp").Visible = False
        ' Existing summaries are cleared first, so reloading does not stack a second Sum item on
        ' each column.
        GridViewPedV.Columns("numTotalImporte").Summary.Clear()
        GridViewPedV.Columns("numBIesp").Summary.Clear()
        ' The footer sums the column with the n2 format: two decimals with group separators, so
        ' 1000.5 and 250 show as 1,250.50 in an English culture.
        GridViewPedV.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewPedV.Columns("numBIesp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBIesp", "{0:n2}")})
        ' The footer must be visible for the sums to appear, and bands are hidden so the view
        ' looks like a plain grid.
        GridViewPedV.OptionsView.ShowFooter = True
        GridViewPedV.OptionsView.ShowBands = False

        GridViewPedV.Tag = ""

        ' Actualizamos el estado de los Eventos
        If GridViewPedV.RowCount = 0 Then
            ' The flag follows the number of rows the view shows right after loading: 'NO' for
            ' zero rows, 'SI' otherwise.
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='NO' WHERE numID=" & nIdEvento)
        Else
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numID=" & nIdEvento)
        End If

        ' The tab hides whenever the event has no orders.
        TabPedidos.PageVisible = GridViewPedV.RowCount > 0
    End Sub

    ''' <summary>
    ''' Opens the delivery-note form in add mode and copies the customer, dates, event id, texts,
    ''' event type colour and delivery address from this form.
    ''' </summary>
    Private Sub bbAlbCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbAlbCli.ItemClick
        Try
            ' With no event loaded there is nothing to link the new note to.
            If nIdEvento = 0 Then Exit Sub

            If String.IsNullOrEmpty(slueCliente.Text) = True Then
                objMsgBoxVoz.Show("Antes debe Seleccionar un Cliente")
                slueCliente.Focus()
                Exit Sub
            End If

            ' An open delivery-note form whose bar is in any mode other than CONSULTAS is already
            ' editing, so it is focused and left as it is.
            If GetOpenFormTitles("ALBARANES CLIENTES") = True Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("No se puede Crear el Albarán del Cliente", False, False, False, "Hay una en MODO " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra)
                    frmAlbaranesClientes.Focus()
                    Exit Sub
                End If
            End If

            ' The Finally block closes the wait form whether the copy succeeds or throws.
            AbrirFrmEspereConBloqueo()
            frmAlbaranesClientes.MdiParent = frmPrincipal
            frmAlbaranesClientes.Show()
            frmAlbaranesClientes.NavigationMAIN.SelectedPageIndex = 1

            ' The customer's text and key are passed first; the other fields are then copied from
            ' this form's controls.
            frmAlbaranesClientes.AutoAltas(slueCliente.Text, slueCliente.EditValue)
            ' The note date is the current time, and its start and return dates are the event's
            ' start and end dates.
            frmAlbaranesClientes.dtFecha.EditValue = Now
            frmAlbaranesClientes.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            frmAlbaranesClientes.dtFechaDevol.EditValue = dtFechaFin.EditValue
            frmAlbaranesClientes.txtIdEvento.EditValue = nIdEvento
            ' Observations are the event name, a line break, then the chosen space; if no space is
            ' chosen, the free-text place is used instead. For example, "Gala" with place "Teatro"
            ' gives "Gala" and "Teatro" on two lines.
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                frmAlbaranesClientes.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                frmAlbaranesClientes.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If
            ' This event's observations go into the note's memNotas, not into its
            ' memObservaciones.
            frmAlbaranesClientes.memNotas.Text = memObservaciones.Text
            frmAlbaranesClientes.txtSolicitadoPor.Text = txtSolicitadoPor.Text

            frmAlbaranesClientes.slueEvento.EditValue = slueTipoEvento.EditValue
            ' The colour is read from Eventos by the event type code as an integer, and
            ' Color.FromArgb treats it as a packed 32-bit ARGB value.
            Dim numColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue)
            frmAlbaranesClientes.lblColorTipoEvento.BackColor = Color.FromArgb(numColor)

            frmAlbaranesClientes.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue
            frmAlbaranesClientes.txtInfoDomicilio.Text = txtInfoDomicilio.Text

            ' The customer is fixed by the event, but the series can still be chosen.
            frmAlbaranesClientes.slueNombre.Enabled = False
            frmAlbaranesClientes.slueSerie.Enabled = True
        Catch ex As Exception
            ' Any exception is shown to the user rather than propagated.
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)
        Finally
            CerrarFrmEspereConBloqueo()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as CargarPedidosVEvento, but for AlbClientes and ConAlbClientes. It updates no
    ''' event flag, and it leaves the view editable so notes can be typed in.
    ''' </summary>
    Public Sub CargarAlbaranesVEvento()
        Dim ds As New DataSet

        Dim sdgAlb As Funciones.DiseñoGrid = New Funciones.DiseñoGrid
        GridAlbaranes.DataSource = Nothing

        Dim sSql As String = "SELECT AlbClientes.fecFechaEntrega, AlbClientes.fecFechaSolicitud, " &
                        "AlbClientes.numIdEvento, AlbClientes.strNumAlbaran, AlbClientes.fecFecha, AlbClientes.numTotalImporte, AlbClientes.strObserva, " &
                        "AlbClientes.numBIesp, AlbClientes.numTotalAlbaran, AlbClientes.bolUtilPREesp, AlbClientes.memNotas " &
                        "FROM AlbClientes WHERE AlbClientes.numIdEvento=" & nIdEvento & " " &
                        "ORDER BY AlbClientes.fecFecha DESC"

        sdgAlb.sDatosGridView = {
            {"Nº Albarán", "strNumAlbaran", "130", "Texto"},
            {"Fecha", "fecFecha", "80", "Fecha"},
            {"F. Inicio", "fecFechaSolicitud", "90", "Fecha"},
            {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
            {"B. Imponible", "numTotalImporte", "110", "Importe"},
            {"Precio Especial", "numBIesp", "130", "Importe"},
            {"Total Albarán", "numTotalAlbaran", "130", "Importe"},
            {"Código", "numCdCliente", "80", "Entero"},
            {"P. Especial", "bolUtilPREesp", "115", "CheckBox"},
            {"Notas", "memNotas", "300", "Texto"}
        }

        ' Without details, the grid has a single level bound to the returned table.
        If chkIncluirDetalles.Checked = False Then
            GridAlbaranes.DataSource =
                objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridViewAlbV, "Albaranes Clientes", sdgAlb.sDatosGridView, "ALBARANES", "AlbClientes", sSql, False, bPrimeraDocus)

        Else
            ' The master table goes into ds so the line table can be related to it.
            Using dt As DataTable = objDesignerGridBand.CrearColumnasGrid(GridAlbaranes, GridViewAlbV, "Albaranes Clientes", sdgAlb.sDatosGridView, "ALBARANES", "AlbClientes", sSql, False, bPrimeraDocus)
                ds.Tables.Add(dt)

                'Detalles Albaranes Clientes
                sdgAlb = MovimientosGrid("Albarán", "strNumAlbaran", "numPrecio")

                ' Line columns come from MovimientosGrid keyed on strNumAlbaran.
                objDesignerGridBand.CrearColumnasBandedGridView(GridAlbaranes, DetallesAlbView, "Referencias", sdgAlb.sDatosGridView, "ARTICULOS", "ConAlbClientes")

                'Creamos tabla
                sSql = ("SELECT ConAlbClientes.strNumAlbaran, ConAlbClientes.strReferencia, ConAlbClientes.strDescripcion, ConAlbClientes.numCdAlmacen, ConAlbClientes.numDto, ConAlbClientes.numCantidad, " &
                        "ConAlbClientes.numServidas, ConAlbClientes.numImporte, ConAlbClientes.numPrecio, ConAlbClientes.numDiasAlq, ConAlbClientes.numCoeficiente, " &
                        "ConAlbClientes.fecFechaInicio, ConAlbClientes.fecFechaFin, ConAlbClientes.strGrupoRef, ConAlbClientes.strSubGrupoRef " &
                        "FROM ConAlbClientes INNER JOIN AlbClientes ON ConAlbClientes.strNumAlbaran = AlbClientes.strNumAlbaran " &
                        "WHERE AlbClientes.numIdEvento=" & nIdEvento)

                ' The join restricts lines to delivery notes of this event, and the lookup adds
                ' warehouse names to the numCdAlmacen column.
                Using dt2 As DataTable = objDesignerGridBand.LlenarTablaGrid("ConAlbClientes", sSql)
                    sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
                    objDesignerGridBand.LlenarSlueEnGrid(sSql, DetallesAlbView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

                    ds.Tables.Add(dt2)
                    ' The relation joins notes to lines on strNumAlbaran without constraints, so
                    ' unmatched lines do not throw.
                    ds.Relations.Add("DetallesAlb",
                            ds.Tables(dt.TableName).Columns("strNumAlbaran"),
                            ds.Tables(dt2.TableName).Columns("strNumAlbaran"), False)
                End Using

                GridAlbaranes.DataSource = dt
                ' Expands the first note so its lines show immediately.
                GridViewAlbV.ExpandMasterRow(0, 0)
            End Using
        End If

        ' Ocultamos columnas y habilitamos resúmenes
        GridViewAlbV.Columns("numTotalImporte").Summary.Clear()
        ' Clearing before AddRange keeps each column to one Sum item across reloads.
        GridViewAlbV.Columns("numBIesp").Summary.Clear()
        GridViewAlbV.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
        GridViewAlbV.Columns("numBIesp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBIesp", "{0:n2}")})
        GridViewAlbV.Columns("numCdCliente").Visible = False
        GridViewAlbV.Columns("bolUtilPREesp").Visible = False

        ' The view is made editable, and memNotas is the only column whose AllowEdit is set here.
        GridViewAlbV.OptionsBehavior.Editable = True
        GridViewAlbV.Columns("memNotas").OptionsColumn.AllowEdit = True

        GridViewAlbV.OptionsView.ShowFooter = True
        GridViewAlbV.OptionsView.ShowBands = False

        ' The tab is visible only when the event has delivery notes.
        TabAlbaranes.PageVisible = GridViewAlbV.RowCount > 0
    End Sub

    ''' <summary>
    ''' The Delete key unlinks the focused delivery note from the event; the note itself stays in
    ''' AlbClientes.
    ''' </summary>
    Private Sub GridViewAlbV_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewAlbV.KeyDown
        Dim vwAlb As BandedGridView = TryCast(sender, BandedGridView)

        If e.KeyCode = Keys.Delete Then
            ' An empty grid has no focused note to unlink.
            If vwAlb.RowCount = 0 Then Exit Sub
            Dim rRet As MsgBoxResult = objMsgBoxVoz.Show("¿Desea desvincular el albarán? NOTA: Se desvincularán las facturas vinculadas a este albarán.", False, True)

            If rRet = MsgBoxResult.Yes Then
                AbrirFrmEspere()
                ' Setting numIdEvento to 0 detaches the note. Single quotes in the number are
                ' doubled so the literal stays valid, e.g. A'1 becomes 'A''1'.
                Dim sSql As String = "UPDATE AlbClientes SET numIdEvento=0 WHERE numIdEvento=" & vwAlb.GetFocusedRowCellValue("numIdEvento") & " AND strNumAlbaran='" & Convert.ToString(vwAlb.GetFocusedRowCellValue("strNumAlbaran")).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                ' The row is removed from the grid directly instead of requerying, and
                ' UpdateCurrentRow commits the view change.
                vwAlb.DeleteSelectedRows()
                vwAlb.UpdateCurrentRow()

                ' Pending customer documents, the event's documents and the expense control are
                ' reloaded so they reflect the unlinked note.
                CargarDocPendientes("Albarán", slueCliente.EditValue)
                CargarDocumentosEvento()
                CargarControlGastos()
                CerrarFrmEspere()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors bbAlbCli_ItemClick for invoices, except that the target fields live on
    ''' CtlFacturasEvento1 inside frmFacturasClientes. It also loads the customer data, and it
    ''' copies no txtInfoDomicilio.
    ''' </summary>
    Private Sub bbFacCli_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbFacCli.ItemClick
        Try
            If nIdEvento = 0 Then Exit Sub

            If String.IsNullOrEmpty(slueCliente.Text) = True Then
                objMsgBoxVoz.Show("Antes debe Seleccionar un Cliente")
                slueCliente.Focus()
                Exit Sub
            End If

            ' An invoice form already editing in a mode other than CONSULTAS blocks creating a new
            ' invoice.
            If GetOpenFormTitles("FACTURAS CLIENTES") = True Then
                If frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("No se puede Crear la Factura del Cliente", False, False, False, "Hay una en MODO " & frmFacturasClientes.CtlFacturasEvento1.CtlBarraMtoGestion1.ModoBarra)
                    frmFacturasClientes.Focus()
                    Exit Sub
                End If
            End If

            AbrirFrmEspereConBloqueo()
            frmFacturasClientes.MdiParent = frmPrincipal
            frmFacturasClientes.Show()
            frmFacturasClientes.CtlFacturasEvento1.NavigationMAIN.SelectedPageIndex = 1

            frmFacturasClientes.CtlFacturasEvento1.AutoAltas(slueCliente.Text, slueCliente.EditValue)
            ' The filter is built as a WHERE clause with the customer key concatenated as a
            ' number.
            frmFacturasClientes.CtlFacturasEvento1.MostrarDatosCliente(" WHERE numCdCliente =" & slueCliente.EditValue)
            frmFacturasClientes.CtlFacturasEvento1.dtFecha.EditValue = Now
            frmFacturasClientes.CtlFacturasEvento1.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            frmFacturasClientes.CtlFacturasEvento1.dtFechaDevol.EditValue = dtFechaFin.EditValue
            frmFacturasClientes.CtlFacturasEvento1.txtIdEvento.EditValue = nIdEvento
            ' Observations combine the event name with the space, or with the place when no space
            ' is chosen.
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                frmFacturasClientes.CtlFacturasEvento1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, txtLugar.Text)
            Else
                frmFacturasClientes.CtlFacturasEvento1.memObservaciones.Text = String.Format("{0}{1}{2}", txtNombreEvento.Text, vbCrLf, slueEspacio.Text)
            End If
            frmFacturasClientes.CtlFacturasEvento1.memNotas.Text = memObservaciones.Text
            frmFacturasClientes.CtlFacturasEvento1.txtSolicitadoPor.Text = txtSolicitadoPor.Text

            frmFacturasClientes.CtlFacturasEvento1.slueEvento.EditValue = slueTipoEvento.EditValue
            ' The event type colour is looked up as an ARGB integer and shown on the invoice
            ' label.
            Dim numColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue)
            frmFacturasClientes.CtlFacturasEvento1.lblColorTipoEvento.BackColor = Color.FromArgb(numColor)

            frmFacturasClientes.CtlFacturasEvento1.slueDomiEnvio.EditValue = slueDomiEnvio.EditValue

            ' The customer stays fixed to the event's customer, while the series remains
            ' selectable.
            frmFacturasClientes.CtlFacturasEvento1.slueNombre.Enabled = False
            frmFacturasClientes.CtlFacturasEvento1.slueSerie.Enabled = True
        Catch ex As Exception
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)
        Finally
            CerrarFrmEspereConBloqueo()
        End Try
    End Sub

End Class
