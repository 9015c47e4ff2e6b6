' Lists the supplier orders, delivery notes and invoices linked to the event in nIdEvento in three
' grids, lets the user unlink one with the Delete key, and opens the supplier delivery-note or
' invoice form as a new document prefilled from the event. Each loader builds a header query and a
' column spec. When chkIncluirDetalles is checked, it also loads the line items into a DataSet,
' related to the headers by document number, so each header row can expand to show its lines.
' Unlinking sets numIdEvento to 0 in the database, removes the row from the grid and reloads the
' pending-documents, event-documents and cost-control views. All of it relies on nIdEvento already
' holding the event on screen.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering.Internal
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraCharts.ChartModelDataHelper
Imports Newtonsoft.Json
Imports DevExpress.Export.Xl
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.Office.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Serializing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Métodos Pedidos Proveedores"


    ''' <summary>
    ''' Rebuilds GridPedidosP for the event in nIdEvento and hides its tab when no order is linked.
    ''' The source is cleared first, so a repeat call simply reloads. An event id of 0 would match
    ''' the orders the Delete handler has unlinked, because that handler writes 0.
    ''' </summary>
    Public Sub CargarPedidosCEvento()

        Dim objDisenoGrid As New DiseñoGrid
        Dim dtPedidos As DataTable
        Dim dsDatos As DataSet
        Dim dcRelacion As DataColumn
        Dim dcRelacionPadre As DataColumn
        Dim Relacion As DataRelation
        Dim sSQL As String

        GridPedidosP.DataSource = Nothing

        'Filtro del grid Centro
        sSQL = "SELECT PedProveedores.strNomProve, PedProveedores.numIdEvento, PedProveedores.strNumPedido, PedProveedores.fecFecha, PedProveedores.numTotalImporte, PedProveedores.numTotalPedido, PedProveedores.strObserva, PedProveedores.memNotas " &
                      "FROM PedProveedores " &
                      "WHERE PedProveedores.numIdEvento=" & nIdEvento &
                      " ORDER BY PedProveedores.fecFecha DESC"

        ' Each row gives a caption, a field name, a width and a display type for
        ' CrearColumnasGrid. The field names must be columns of the SELECT above, and memNotas and
        ' numTotalImporte must stay in the list because both are addressed by name after the
        ' branch.
        objDisenoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "130", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                        {"Proveedor", "strNomProve", "300", "Entero"},
                                        {"Evento", "strObserva", "300", "Texto"},
                                        {"Notas", "memNotas", "300", "Texto"},
                                        {"Total + IVA", "numTotalPedido", "140", "Importe"}}

        ' Unchecked gives a flat grid bound straight to the header table. Checked puts the same
        ' header table and a line table into one DataSet, so each order row can be expanded.
        If chkIncluirDetalles.Checked = False Then

            GridPedidosP.DataSource = objDesignerGridBand.CrearColumnasGrid(GridPedidosP, GridViewPedC, "Pedidos Proveedores", objDisenoGrid.sDatosGridView, "PEDIDOS PROVEEDORES", "PedProveedores", sSQL, False, bPrimeraDocus)

        Else

            'Creamos el grid  
            dsDatos = New DataSet
            ' The header table is held in a variable because it has to be added to the DataSet and
            ' related to the lines before it is bound.
            dtPedidos = objDesignerGridBand.CrearColumnasGrid(GridPedidosP, GridViewPedC, "Pedidos Proveedores", objDisenoGrid.sDatosGridView, "PEDIDOS PROVEEDORES", "PedProveedores", sSQL, False, bPrimeraDocus)

            'Añadimos las tablas al dataset  
            dsDatos.Tables.Add(dtPedidos)

            'Creamos el grid de detalle
            objDisenoGrid = MovimientosGrid("Pedido", "strNumPedido", "numCoste")

            ' Sets up the banded detail view for the lines, using the column spec that
            ' MovimientosGrid returns.
            objDesignerGridBand.CrearColumnasBandedGridView(GridPedidosP, DetallesPedPView, "Referencias", objDisenoGrid.sDatosGridView, "ARTICULOS", "ConPedProveedores")

            'Extraemos las líneas de los pedidos
            sSQL = "SELECT ConPedProveedores.strNumPedido, ConPedProveedores.strReferencia, ConPedProveedores.strDescripcion, " &
                                    "ConPedProveedores.numCdAlmacen, ConPedProveedores.numDto, ConPedProveedores.numCantidad, ConPedProveedores.numServidas, " &
                                    "ConPedProveedores.numImporte, ConPedProveedores.numCoste, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente, " &
                                    "ConPedProveedores.fecFechaInicio, ConPedProveedores.fecFechaFin, ConPedProveedores.strGrupoRef, ConPedProveedores.strSubGrupoRef " &
                    "FROM ConPedProveedores INNER JOIN " &
                                    "PedProveedores ON ConPedProveedores.strNumPedido = PedProveedores.strNumPedido " &
                    "WHERE PedProveedores.numIdEvento=" & nIdEvento
            ' The lines pass through an inner join with the same numIdEvento filter as the
            ' headers, so every line's strNumPedido has a header row in dtPedidos. That keeps the
            ' foreign-key check satisfied when the relation is added.
            Dim dtLineasPedidos As DataTable = objDesignerGridBand.LlenarTablaGrid("ConPedProveedores", sSQL)

            'Extraemos el slue de almacén
            sSQL = "SELECT numCdAlmacen, strNomAlmacen " &
                   "FROM Almacenes"

            ' Gives the detail view's numCdAlmacen column the code and name pairs from Almacenes,
            ' with captions and widths for both.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, DetallesPedPView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            'Añadimos las tablas al dataset   
            dsDatos.Tables.Add(dtLineasPedidos)

            'Creamos la relación entre los datasets  
            dcRelacion = dsDatos.Tables(dtPedidos.TableName).Columns(("strNumPedido"))
            ' DataRelation takes the parent column first and the child column second, so here the
            ' line table is the child side.
            dcRelacionPadre = dsDatos.Tables(dtLineasPedidos.TableName).Columns("strNumPedido")

            ' With default constraints, Relations.Add requires strNumPedido to be unique among the
            ' headers; two headers with the same number would make it throw. XtraGrid matches
            ' detail levels to relations by name, so DetallesPedP ties these lines to their detail
            ' view.
            Relacion = New DataRelation("DetallesPedP", dcRelacion, dcRelacionPadre)

            dsDatos.Relations.Add(Relacion)

            ' Binding the header table rather than the DataSet is enough: the grid reaches the
            ' lines through the table's child relation.
            GridPedidosP.DataSource = dtPedidos

            ' Expands the first order so its lines are visible straight away.
            GridViewPedC.ExpandMasterRow(0, 0)

            dtPedidos.Dispose()

        End If

        'PERMITIR EDICION
        GridViewPedC.OptionsBehavior.Editable = True
        ' Editing is switched on for the view, but only memNotas is made editable here. Other
        ' columns keep the AllowEdit that CrearColumnasGrid gave them.
        GridViewPedC.Columns("memNotas").OptionsColumn.AllowEdit = True

        'Configurar propiedades que no se pueden desde el DLL
        GridViewPedC.Columns("numTotalImporte").Summary.Clear()
        ' Footer sum of the taxable base in n2 format. Bases of 1200.5 and 300 show as 1,500.50
        ' under a culture with a comma thousands separator.
        GridViewPedC.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        ' The footer must be on for the sum to show. Hiding the bands makes the banded view look
        ' like a plain grid.
        GridViewPedC.OptionsView.ShowFooter = True
        GridViewPedC.OptionsView.ShowBands = False

        'Ocultar si el grid esta vacío
        TabPedidosP.PageVisible = GridViewPedC.RowCount > 0

    End Sub

    ''' <summary>
    ''' Delete unlinks the focused order from the event rather than deleting it: the PedProveedores
    ''' row stays, and only its numIdEvento becomes 0.
    ''' </summary>
    Private Sub GridViewPedC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewPedC.KeyDown

        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim oResp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then

            'No existen registros en el grid Reservas
            If view.RowCount = 0 Then
                ' An empty grid has nothing to unlink, so no prompt is shown.
                Exit Sub
            End If

            'PREGUNTAR SI ESTA SEGURO DE ELIMINARLO
            oResp = objMsgBoxVoz.Show("¿Desea desvincular el pedido? NOTA: Se desvincularán los albaranes y facturas vinculados a este pedido.", , True)

            ' Any answer other than Yes leaves both the database and the grid as they were.
            If oResp = MsgBoxResult.Yes Then

                AbrirFrmEspere()

                Dim sUpdatePedido As String = ""

                ' Matches on the focused row's own event id and order number. Single quotes in the
                ' number are doubled, so A'1 is sent as 'A''1'.
                sUpdatePedido = "UPDATE PedProveedores " &
                                "SET numIdEvento=0 " &
                                "WHERE numIdEvento=" & view.GetFocusedRowCellValue("numIdEvento") &
                                " AND strNumPedido='" & Convert.ToString(view.GetFocusedRowCellValue("strNumPedido")).Replace("'", "''") & "'"

                objFunciones.ExecuteSql(sUpdatePedido)

                'Confirmamos que estamos borrado las lineas
                view.DeleteSelectedRows()
                ' The UPDATE has already run. DeleteSelectedRows removes the row from the bound
                ' data, and UpdateCurrentRow then commits the view's row state.
                view.UpdateCurrentRow()

                'cargamos los documentos pendientes
                CargarDocPendientes("Pedido Proveedor", CLng(slueCliente.EditValue))

                ' These reloads run after the UPDATE, so they read the new numIdEvento value.
                CargarDocumentosEvento()

                CargarControlGastos()

                CerrarFrmEspere()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the supplier delivery-note form as a new document filled in with this event's dates,
    ''' id, text, type and colour. It does nothing if that form is already open in a mode other than
    ''' CONSULTAS.
    ''' </summary>
    Private Sub bbAlbPro_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbAlbPro.ItemClick

        Try

            If nIdEvento = 0 Then
                ' With no event loaded there is nothing to link to. This Exit Sub, like the one
                ' below, is inside the Try, so the Finally block still calls
                ' CerrarFrmEspereConBloqueo even though the wait form was never opened.
                Exit Sub
            End If

            Dim bMostrado As Boolean

            bMostrado = GetOpenFormTitles("ALBARANES PROVEEDORES")

            If bMostrado = True Then
                ' An open form in CONSULTAS mode is reused. Any other mode stops here and brings
                ' that form to the front, leaving the document in progress there as it is.
                If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                    'mantener abierta la ventana anterior
                Else
                    objMsgBoxVoz.Show("No se puede Crear el Albarán de Proveedor", , , , "Hay una en MODO " & frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra)
                    frmAlbaranesProve.Focus()
                    Exit Sub
                End If
            End If

            AbrirFrmEspereConBloqueo()

            'Ahora esta mostrado
            frmAlbaranesProve.MdiParent = frmPrincipal
            ' On first display Show raises the form's Load before the lines below run, so Load
            ' cannot overwrite them. The prefills also come after AutoAltas, so any value that
            ' call puts in these editors is replaced by the event's data.
            frmAlbaranesProve.Show()

            'COGEMOS EL DOCUMENTO SELECCIONADO
            frmAlbaranesProve.NavigationMAIN.SelectedPageIndex = 1

            'Creamos un Nuevo cliente
            frmAlbaranesProve.AutoAltas("", 0)

            'Almacenar fecha hora sistema como fecha de pedido proveedores
            frmAlbaranesProve.dtFecha.EditValue = Now()
            'Almacenar fecha diferencia inicio del evento como fecha de pedido proveedores
            frmAlbaranesProve.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            'Almacenar fecha diferencia fin del evento como fecha de pedido proveedores
            frmAlbaranesProve.dtFechaDevol.EditValue = dtFechaFin.EditValue

            'vincular evento al proveedor
            frmAlbaranesProve.txtIdEvento.EditValue = nIdEvento

            'construir las observaciones con el nombre del evento y el lugar
            'CAMBIAR 30-07-2024 PARA QUE RELLENE VINCULACION DEL ESPACIO DE CELEBRACION SI ÉSTE ESTA DEFINIDO
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                ' With no celebration space chosen, the second line of the observations is
                ' txtLugar. Event name X and place Y give "X", CR LF, "Y".
                frmAlbaranesProve.memObservaciones.Text = $"{txtNombreEvento.Text}{vbCrLf}{txtLugar.Text}"
            Else
                ' Once a space is chosen, its display text takes the place of the place field.
                frmAlbaranesProve.memObservaciones.Text = $"{txtNombreEvento.Text}{vbCrLf}{slueEspacio.Text}"
            End If

            'Vinculamos el tipo de evento
            frmAlbaranesProve.slueEvento.EditValue = slueTipoEvento.EditValue

            'Color del tipo evento
            Dim nColor As Integer
            ' Reads nColorEvento from Eventos for the selected event type code. Color.FromArgb
            ' treats the integer as packed ARGB with alpha in the top byte, so &HFF00FF00 gives
            ' opaque green.
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue)
            frmAlbaranesProve.lblColorTipoEvento.BackColor = Color.FromArgb(nColor)

            ' On the new document the supplier name editor is locked and the series editor stays
            ' open.
            frmAlbaranesProve.slueNombre.Enabled = False
            frmAlbaranesProve.slueSerie.Enabled = True

        Catch ex As Exception

            ' Any failure while opening or filling the form is shown as a message. Fields already
            ' written keep their values.
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)

        Finally

            ' Runs on every exit path, including both early Exit Sub statements.
            CerrarFrmEspereConBloqueo()

        End Try

    End Sub


#End Region

#Region "Métodos Albaranes Proveedores"

    ''' <summary>
    ''' Same flow as CargarPedidosCEvento, for AlbProveedores and its ConAlbProveedores lines, keyed
    ''' by strNumAlbaran. It fills GridAlbaranesP and hides TabAlbaranesP when the event has no
    ''' linked delivery note.
    ''' </summary>
    Public Sub CargarAlbaranesCEvento()


        Dim objDisenoGrid As New DiseñoGrid
        Dim dtAlbaranes As DataTable
        Dim dsDatos As DataSet
        Dim dcRelacion As DataColumn
        Dim dcRelacionPadre As DataColumn
        Dim Relacion As DataRelation
        Dim sSQL As String

        dsDatos = New DataSet

        GridAlbaranesP.DataSource = Nothing

        'Filtro del grid Centro
        sSQL = "SELECT AlbProveedores.strNomProve, AlbProveedores.numIdEvento, AlbProveedores.strNumAlbaran, AlbProveedores.fecFecha, AlbProveedores.numTotalImporte, AlbProveedores.numTotalAlbaran, AlbProveedores.strObserva, AlbProveedores.memNotas " &
                      "FROM AlbProveedores " &
                      "WHERE AlbProveedores.numIdEvento=" & nIdEvento &
                      " ORDER BY AlbProveedores.fecFecha DESC"

        ' Caption, field, width and type per column. Here the last column is numTotalAlbaran, and
        ' numTotalImporte and memNotas must stay because they are configured by name below.
        objDisenoGrid.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "130", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                        {"Proveedor", "strNomProve", "300", "Entero"},
                                        {"Evento", "strObserva", "300", "Texto"},
                                        {"Notas", "memNotas", "300", "Texto"},
                                        {"Total Albarán", "numTotalAlbaran", "130", "Importe"}}

        ' Unchecked binds the flat header table. Checked builds the header-plus-lines DataSet.
        If chkIncluirDetalles.Checked = False Then

            'Creamos el grid    
            GridAlbaranesP.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlbaranesP, GridViewAlbC, "Albaranes Proveedores", objDisenoGrid.sDatosGridView, "ALBARANES PROVEEDORES", "AlbProveedores", sSQL, False, bPrimeraDocus)

        Else

            'Creamos el grid y las bandas  
            dtAlbaranes = objDesignerGridBand.CrearColumnasGrid(GridAlbaranesP, GridViewAlbC, "Albaranes Proveedores", objDisenoGrid.sDatosGridView, "ALBARANES PROVEEDORES", "AlbProveedores", sSQL, False, bPrimeraDocus)

            'Añadimos las tablas al dataset   
            dsDatos.Tables.Add(dtAlbaranes)

            'Creamos el grid de detalle  
            objDisenoGrid = MovimientosGrid("Albarán", "strNumAlbaran", "numCoste")

            ' Detail view for the delivery-note lines, with its columns taken from the spec
            ' MovimientosGrid returned.
            objDesignerGridBand.CrearColumnasBandedGridView(GridAlbaranesP, DetallesAlbPView, "Referencias", objDisenoGrid.sDatosGridView, "ARTICULOS", "ConAlbProveedores")

            'Extraemos las líneas de los albaranes
            sSQL = "SELECT ConAlbProveedores.strNumAlbaran, ConAlbProveedores.strReferencia, ConAlbProveedores.strDescripcion, " &
                           "ConAlbProveedores.numCdAlmacen, ConAlbProveedores.numDto, ConAlbProveedores.numCantidad, ConAlbProveedores.numServidas, " &
                           "ConAlbProveedores.numImporte, ConAlbProveedores.numCoste, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente, " &
                           "ConAlbProveedores.fecFechaInicio, ConAlbProveedores.fecFechaFin, ConAlbProveedores.strGrupoRef, ConAlbProveedores.strSubGrupoRef " &
                   "FROM ConAlbProveedores INNER JOIN " &
                           "AlbProveedores ON ConAlbProveedores.strNumAlbaran = AlbProveedores.strNumAlbaran " &
                    "WHERE AlbProveedores.numIdEvento=" & nIdEvento


            ' Same event filter through the inner join, so each line's strNumAlbaran exists among
            ' the loaded headers and the foreign-key check passes.
            Dim dtLineasAlbaranes As DataTable = objDesignerGridBand.LlenarTablaGrid("ConAlbProveedores", sSQL)

            'Extraemos el slue de almacén
            sSQL = "SELECT numCdAlmacen, strNomAlmacen " &
                           "FROM Almacenes"

            ' Code and name pairs from Almacenes for the detail view's numCdAlmacen column.
            objDesignerGridBand.LlenarSlueEnGrid(sSQL, DetallesAlbPView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            'Añadimos las tablas al dataset   
            dsDatos.Tables.Add(dtLineasAlbaranes)

            'Creamos la relación entre los datasets  
            dcRelacion = dsDatos.Tables(dtAlbaranes.TableName).Columns(("strNumAlbaran"))
            ' Second argument to DataRelation, so the lines are the child side.
            dcRelacionPadre = dsDatos.Tables(dtLineasAlbaranes.TableName).Columns("strNumAlbaran")

            ' Adding this relation needs unique strNumAlbaran values in the header table, or
            ' Relations.Add throws. DetallesAlbP is the name XtraGrid uses to find the matching
            ' detail level.
            Relacion = New DataRelation("DetallesAlbP", dcRelacion, dcRelacionPadre)

            dsDatos.Relations.Add(Relacion)

            ' The header table carries the child relation, so binding it alone still lets rows
            ' expand.
            GridAlbaranesP.DataSource = dtAlbaranes

            ' Opens the first delivery note's lines.
            GridViewAlbC.ExpandMasterRow(0, 0)

            dtAlbaranes.Dispose()

        End If


        'Configurar propiedades que no se pueden desde el DLL
        GridViewAlbC.Columns("numTotalImporte").Summary.Clear()
        ' Footer sum of numTotalImporte in n2 format; values of 99.999 and 0.001 display as
        ' 100.00.
        GridViewAlbC.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        ' The footer must be visible for the sum. With bands hidden, the view reads as a plain
        ' grid.
        GridViewAlbC.OptionsView.ShowFooter = True
        GridViewAlbC.OptionsView.ShowBands = False

        'PERMITIR EDICION
        GridViewAlbC.OptionsBehavior.Editable = True
        ' Only memNotas is switched to editable here; the other columns keep their settings from
        ' CrearColumnasGrid.
        GridViewAlbC.Columns("memNotas").OptionsColumn.AllowEdit = True

        'Ocultar si el grid esta vacío
        TabAlbaranesP.PageVisible = GridViewAlbC.RowCount > 0

    End Sub

    ''' <summary>
    ''' Delete on the delivery-note grid clears numIdEvento for the focused note instead of deleting
    ''' the AlbProveedores row.
    ''' </summary>
    Private Sub GridViewAlbC_KeyDown(sender As Object, e As KeyEventArgs) Handles GridViewAlbC.KeyDown

        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim oResp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            'No existen registros en el grid Reservas
            If view.RowCount = 0 Then
                ' No rows, so no prompt and no update.
                Exit Sub
            End If

            'PREGUNTAR SI ESTA SEGURO DE ELIMINARLO
            oResp = objMsgBoxVoz.Show("¿Desea desvincular el albarán? NOTA: Se desvincularán las facturas vinculadas a este albarán.", , True)

            ' Anything but Yes leaves both the database and the grid untouched.
            If oResp = MsgBoxResult.Yes Then

                AbrirFrmEspere()

                Dim sUpdateAlbaran As String = ""

                ' Filters on the focused row's event id and note number, with single quotes
                ' doubled so the literal stays well formed.
                sUpdateAlbaran = "UPDATE AlbProveedores " &
                                 "SET numIdEvento=0 " &
                                 "WHERE numIdEvento=" & view.GetFocusedRowCellValue("numIdEvento") &
                                 " AND strNumAlbaran='" & Convert.ToString(view.GetFocusedRowCellValue("strNumAlbaran")).Replace("'", "''") & "'"

                ' The database change happens before the grid change, so the row leaves the grid
                ' only after the UPDATE has been sent.
                objFunciones.ExecuteSql(sUpdateAlbaran)

                'Confirmamos que estamos borrado las lineas
                view.DeleteSelectedRows()
                ' Removes the row from the bound data and commits the view's row state.
                view.UpdateCurrentRow()

                'cargamos los documentos pendientes
                CargarDocPendientes("Albarán Proveedor", CLng(slueCliente.EditValue))

                ' Reloaded after the UPDATE so these views read the note's new numIdEvento.
                CargarDocumentosEvento()

                CargarControlGastos()

                CerrarFrmEspere()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same flow as bbAlbPro_ItemClick, applied to frmFacturasProve, for a new supplier invoice
    ''' linked to the current event.
    ''' </summary>
    Private Sub bbFacPro_ItemClick(sender As Object, e As ItemClickEventArgs) Handles bbFacPro.ItemClick

        Try

            If nIdEvento = 0 Then
                ' No event, no invoice. The Finally block still runs on this exit.
                Exit Sub
            End If

            Dim bMostrado As Boolean

            bMostrado = GetOpenFormTitles("FACTURAS PROVEEDORES")

            If bMostrado = True Then
                ' Reuses an open invoice form in CONSULTAS mode. Any other mode is refused, and
                ' the open form is brought to the front.
                If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                    'mantener abierta la ventana anterior
                Else
                    objMsgBoxVoz.Show("No se puede Crear la Factura de Proveedor", , , , "Hay una en MODO " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra)
                    frmFacturasProve.Focus()
                    Exit Sub
                End If
            End If

            AbrirFrmEspereConBloqueo()

            'Ahora esta mostrado
            frmFacturasProve.MdiParent = frmPrincipal
            ' Show comes first, so on first display the form's Load has run before AutoAltas and
            ' the prefills. The prefills follow AutoAltas, so they replace anything that call
            ' wrote to the same editors.
            frmFacturasProve.Show()


            'COGEMOS EL DOCUMENTO SELECCIONADO
            frmFacturasProve.NavigationMAIN.SelectedPageIndex = 1

            'Creamos un Nuevo cliente
            frmFacturasProve.AutoAltas("", 0)

            'Almacenar fecha hora sistema como fecha de pedido proveedores
            frmFacturasProve.dtFecha.EditValue = Now()
            'Almacenar fecha diferencia inicio del evento como fecha de pedido proveedores
            frmFacturasProve.dtFechaInicio.EditValue = dtFechaInicio.EditValue
            'Almacenar fecha diferencia fin del evento como fecha de pedido proveedores
            frmFacturasProve.dtFechaDevol.EditValue = dtFechaFin.EditValue

            'vincular evento al proveedor
            frmFacturasProve.txtIdEvento.EditValue = nIdEvento

            'construir las observaciones con el nombre del evento y el lugar
            'CAMBIAR 30-07-2024 PARA QUE RELLENE VINCULACION DEL ESPACIO DE CELEBRACION SI ÉSTE ESTA DEFINIDO
            If String.IsNullOrEmpty(slueEspacio.Text) Then
                ' Event name, CR LF, then txtLugar when no celebration space is chosen.
                frmFacturasProve.memObservaciones.Text = $"{txtNombreEvento.Text}{vbCrLf}{txtLugar.Text}"
            Else
                ' A chosen space replaces the place on the second line.
                frmFacturasProve.memObservaciones.Text = $"{txtNombreEvento.Text}{vbCrLf}{slueEspacio.Text}"
            End If


            'Vinculamos el tipo de evento
            frmFacturasProve.slueEvento.EditValue = slueTipoEvento.EditValue

            'Color del tipo evento
            Dim nColor As Integer
            ' The event type's stored colour is a packed ARGB integer; its top byte becomes the
            ' label's alpha.
            nColor = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueTipoEvento.EditValue)
            frmFacturasProve.lblColorTipoEvento.BackColor = Color.FromArgb(nColor)

            frmFacturasProve.slueNombre.Enabled = False
            ' Supplier name locked and series selectable, as on the delivery-note form.
            frmFacturasProve.slueSerie.Enabled = True


        Catch ex As Exception

            ' Errors while opening or filling the invoice form are reported. Fields set before the
            ' error keep their values.
            objMsgBoxVoz.Show("Ocurrió un error: " & ex.Message)

        Finally

            ' Runs on every path, including both early Exit Sub statements.
            CerrarFrmEspereConBloqueo()

        End Try

    End Sub

    ''' <summary>
    ''' Same flow as CargarPedidosCEvento, for FacProveedores and its ConFacProveedores lines, keyed
    ''' by strNumFactura. It fills GridFacturasP and hides TabFacturasP when the event has no linked
    ''' invoice.
    ''' </summary>
    Public Sub CargarFacturasCEvento()

        Dim objDisenoGrid As New DiseñoGrid
        Dim dtFacturas As DataTable
        Dim dsDatos As DataSet
        Dim dcRelacion As DataColumn
        Dim dcRelacionPadre As DataColumn
        Dim Relacion As DataRelation
        Dim sSQL As String

        dsDatos = New DataSet

        GridFacturasP.DataSource = Nothing

        'Filtro del grid Centro
        sSQL = "SELECT FacProveedores.strNomProve, FacProveedores.numIdEvento, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numTotalImporte, FacProveedores.numTotalFactura, FacProveedores.strObserva, FacProveedores.memNotas " &
                      "FROM FacProveedores " &
                      "WHERE FacProveedores.numIdEvento=" & nIdEvento &
                      " ORDER BY FacProveedores.fecFecha DESC"

        ' Caption, field, width and type per column. numTotalImporte and memNotas must remain
        ' because they are configured by name after the branch.
        objDisenoGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "130", "Texto"},
                                        {"Fecha", "fecFecha", "90", "Fecha"},
                                        {"B. Imponible", "numTotalImporte", "110", "Importe"},
                                        {"Proveedor", "strNomProve", "300", "Entero"},
                                        {"Evento", "strObserva", "300", "Texto"},
                                        {"Notas", "memNotas", "300", "Texto"},
                                        {"Total Factura", "numTotalFactura", "140", "Importe"}}

        ' Flat header grid when unchecked; a header-plus-lines DataSet when checked.
        If chkIncluirDetalles.Checked = False Then

            'Creamos el grid      
            GridFacturasP.DataSource = objDesignerGridBand.CrearColumnasGrid(GridFacturasP, GridViewFacC, "Facturas Proveedores", objDisenoGrid.sDatosGridView, "FACTURAS PROVEEDORES", "FacProveedores", sSQL, False, bPrimeraDocus)

        Else

            'Creamos el grid y las bandas     
            dtFacturas = objDesignerGridBand.CrearColumnasGrid(GridFacturasP, GridViewFacC, "Facturas Proveedores", objDisenoGrid.sDatosGridView, "FACTURAS PROVEEDORES", "FacProveedores", sSQL, False, bPrimeraDocus)

            'Añadimos las tablas al dataset   
            dsDatos.Tables.Add(dtFacturas)

            'Creamos el grid de detalle  
            objDisenoGrid = MovimientosGrid("Factura", "strNumFactura", "numCoste")

            ' Detail view for the invoice lines, built from the spec MovimientosGrid returned.
            objDesignerGridBand.CrearColumnasBandedGridView(GridFacturasP, DetallesFacPView, "Referencias", objDisenoGrid.sDatosGridView, "ARTICULOS", "ConFacProveedores")

            'Extraemos las líneas de las facturas
            sSQL = "SELECT ConFacProveedores.strNumFactura, ConFacProveedores.strReferencia, ConFacProveedores.strDescripcion, " &
                           "ConFacProveedores.numCdAlmacen, ConFacProveedores.numDto, ConFacProveedores.numCantidad, ConFacProveedores.numServidas, " &
                           "ConFacProveedores.numImporte, ConFacProveedores.numCoste, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente, " &
                           "ConFacProveedores.fecFechaInicio, ConFacProveedores.fecFechaFin, ConFacProveedores.strGrupoRef, ConFacProveedores.strSubGrupoRef " &
                   "FROM ConFacProveedores INNER JOIN " &
                           "FacProveedores ON ConFacProveedores.strNumFactura = FacProveedores.strNumFactura " &
                    "WHERE FacProveedores.numIdEvento=" & nIdEvento


            ' The inner join on the same event filter keeps every line's strNumFactura among the
            ' loaded headers, so the relation's foreign-key check passes.
            Dim dtLineasFacturas As DataTable = objDesignerGridBand.LlenarTablaGrid("ConFacProveedores", sSQL)

            'Extraemos el slue de almacén
            sSQL = "SELECT numCdAlmacen, strNomAlmacen " &
                           "FROM Almacenes"

            objDesignerGridBand.LlenarSlueEnGrid(sSQL, DetallesFacPView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

            'Añadimos las tablas al dataset  
            dsDatos.Tables.Add(dtLineasFacturas)

            'Creamos la relación entre los datasets
            dcRelacion = dsDatos.Tables(dtFacturas.TableName).Columns(("strNumFactura"))
            ' DataRelation's second column is the child, so the invoice lines are the child table.
            dcRelacionPadre = dsDatos.Tables(dtLineasFacturas.TableName).Columns("strNumFactura")

            ' Unique strNumFactura values among the headers are required, or Relations.Add throws.
            ' DetallesFacP is the name the grid matches to its detail level.
            Relacion = New DataRelation("DetallesFacP", dcRelacion, dcRelacionPadre)

            dsDatos.Relations.Add(Relacion)

            ' The grid reaches the invoice lines through the header table's child relation.
            GridFacturasP.DataSource = dtFacturas

            ' Expands the first invoice so its lines show at once.
            GridViewFacC.ExpandMasterRow(0, 0)

            dtFacturas.Dispose()

        End If

        'Configurar propiedades que no se pueden desde el DLL
        GridViewFacC.Columns("numTotalImporte").Summary.Clear()
        ' Totals the taxable base in the footer with two decimals and culture-specific grouping.
        GridViewFacC.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})

        GridViewFacC.OptionsView.ShowFooter = True
        GridViewFacC.OptionsView.ShowBands = False

        'PERMITIR EDICION
        GridViewFacC.OptionsBehavior.Editable = True
        ' memNotas is the only column set editable here, while the view itself accepts edits.
        GridViewFacC.Columns("memNotas").OptionsColumn.AllowEdit = True

        'Ocultar si el grid esta vacío
        TabFacturasP.PageVisible = GridViewFacC.RowCount > 0

    End Sub


#End Region

End Class
