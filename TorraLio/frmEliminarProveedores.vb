' Lists every supplier in a banded master grid with up to four detail views (quotes, orders,
' delivery notes and invoices) linked to each supplier by its code, and lets the user check
' suppliers and delete them. Load wires the search box and row colouring, then LlenaGrid builds
' one DataSet holding the master table, the detail tables that have rows, and the relations
' between them. The delete handler first removes each checked supplier and its bank accounts,
' pickup addresses and contacts from the database and logs each deletion, then removes the same
' rows from the grid. Closing is refused while the main form reports an operation in progress.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.ComponentModel
Imports Funciones

Public Class frmEliminarProveedores
    ''' <summary>
    ''' Search helper kept for the form's lifetime; Load binds it to the grid and the search box
    ''' before any data is loaded.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl

    Private Sub frmEliminarProveedores_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Connects the scBuscar search box to the supplier view of grdAuxiliar, so typed text
        ' filters that view.
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdProveedoresView, Name, scBuscar, False)

        'Inicializamos el nombre del formulario
        objFunciones.InicializaForm(Me, "")

        ' Every banded view in the grid control gets its own clsEventosBANDEDGRID, detail views
        ' included. The shared variable clsColorearRejilla ends up holding only the last one
        ' created.
        For Each grdView As BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(grdView, False)
        Next

        'Llenamos Grid
        LlenaGrid(False)
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid. When bMensaje is True, the wait window opened at the start is
    ''' closed at the end, so both calls stay paired.
    ''' </summary>
    Private sub LlenaGrid(bMensaje as Boolean)
        Dim dtsGrid As New DataSet
        Dim objDiseñoGrid As New DiseñoGrid
        Dim dtaProveedores As DataTable
        Dim dtaSqlGrid As DataTable
        Dim strSQL As String
        
        If bMensaje = True then AbrirFrmEspere

        'Datos del Grid Listado Proveedores
        strSQL = "SELECT numCdProveedor, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, " _
                        & "strTelefo, strMovil, strEmail, strNotas, numCdFormaPago " _
                        & "FROM Proveedores " _
                        & "ORDER BY numCdProveedor"
                                         

        ' Each entry is {caption, field name, width, type}. The same object is reassigned before
        ' each CrearColumnasGrid call, so every view is laid out from its own array.
        objDiseñoGrid.sDatosGridView = {{"Código", "numCdProveedor", "80", "Entero"}, {"Nombre", "strNombre", "250", "Texto"}, {"Domicilio", "strDomici", "95", "Texto"}, _
                                        {"C.P.", "strCodPos", "70", "Texto"}, {"Población", "strPoblaci", "95", "Texto"}, {"Provincia", "strProvinc", "95", "Texto"}, _
                                        {"Teléfono", "strTelefo", "70", "Texto"}, {"Móvil", "strMovil", "70", "Texto"}, {"E-mail", "strEmail", "95", "Texto"}, _
                                        {"Forma Pago", "numCdFormaPago", "150", "Entero"}, {"Contacto", "strContacto", "95", "Texto"}, {"C.I.F.", "strNif", "95", "Texto"}}
        

        ' The supplier table returned here is the parent of every relation below. The relations
        ' find it again through its TableName, so it must stay in dtsGrid.
        dtaProveedores = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdProveedoresView, "Listado de Proveedores", objDiseñoGrid.sDatosGridView, "Listado", "Proveedores", _
                                                                                    strSQL, True, False, False, False, False, Nothing)
        ' The master table goes in first so that the relations added later can reference it.
        dtsGrid.Tables.Add(dtaProveedores)

        'Datos del Grid Listado Presupuesto
        strSQL = "SELECT strNumPresupuesto, strNomProve, numCdProvedor, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalPresupuesto, strObserva, fecFechaEntrega, " _
                        & "memNotas FROM PreProveedores ORDER BY fecFecha DESC "


        objDiseñoGrid.sDatosGridView = {{"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                        {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"}, {"Código", "numCdProvedor", "70", "Entero"}, {"Nombre", "strNomProve", "150", "Texto"}, _
                                        {"Base Imponible", "numTotalImporte", "95", "Importe"}, {"Importe Total", "numTotalPresupuesto", "100", "Importe"}, _
                                        {"Observaciones", "strObserva", "300", "Memo"}, {"Notas", "memNotas", "400", "Memo"}}


        dtaSqlGrid = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPresuCView, "Listado de Presupuestos", objDiseñoGrid.sDatosGridView, "Presupuestos", "PreProveedores", strSQL, False, False, False, False, False, Nothing)
        ' A detail table is added only when its query returned rows. An empty list therefore gets
        ' no table, no relation and no footer totals.
        If dtaSqlGrid.Rows.Count > 0 Then
            ' Footer sums are formatted as currency with two decimals. For example, quotes of 100
            ' and 50.5 show a total of 150.50 in the local currency format.
            grdPresuCView.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdPresuCView.Columns("numTotalPresupuesto").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalPresupuesto", "{0:c2}")})
            grdPresuCView.OptionsView.ShowFooter = True
            grdPresuCView.OptionsView.ShowViewCaption = False

            dtsGrid.Tables.Add(dtaSqlGrid)

            'Añado la relación
            dtsGrid.Relations.Add("PresuC", dtsGrid.Tables(dtaProveedores.TableName).Columns("numCdProveedor"), _
                        dtsGrid.Tables(dtaSqlGrid.TableName).Columns("numCdProvedor"), False)
        End If

        'Datos del Grid Listado Pedidos
        strSQL = "SELECT strNumPedido, strNomProve, numCdProvedor, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalPedido, strObserva, fecFechaEntrega, " _
                        & "memNotas FROM PedProveedores ORDER BY fecFecha DESC "


        objDiseñoGrid.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                        {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"}, {"Código", "numCdProvedor", "70", "Entero"}, {"Nombre", "strNomProve", "150", "Texto"}, _
                                        {"Base Imponible", "numTotalImporte", "95", "Importe"}, {"Importe Total", "numTotalPedido", "100", "Importe"}, _
                                        {"Observaciones", "strObserva", "300", "Memo"}, {"Notas", "memNotas", "400", "Memo"}}


        dtaSqlGrid = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPedidoCView, "Listado de Pedidos", objDiseñoGrid.sDatosGridView, "Pedidos", "PedProveedores", strSQL, False, False, False, False, False, Nothing)
        If dtaSqlGrid.Rows.Count > 0 Then
            grdPedidoCView.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdPedidoCView.Columns("numTotalPedido").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalPedido", "{0:c2}")})
            grdPedidoCView.OptionsView.ShowFooter = True
            grdPedidoCView.OptionsView.ShowViewCaption = False

            dtsGrid.Tables.Add(dtaSqlGrid)

            'Añado la relación
            dtsGrid.Relations.Add("PedidoC", dtsGrid.Tables(dtaProveedores.TableName).Columns("numCdProveedor"), _
                        dtsGrid.Tables(dtaSqlGrid.TableName).Columns("numCdProvedor"), False)
        End If

        'Datos del Grid Listado Albaranes
        strSQL = "SELECT strNumAlbaran, strNomProve, numCdProvedor, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalAlbaran, strObserva, fecFechaEntrega, " _
                & "memNotas FROM AlbProveedores ORDER BY fecFecha DESC "


        objDiseñoGrid.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "120", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"}, {"Código", "numCdProvedor", "70", "Entero"}, {"Nombre", "strNomProve", "150", "Texto"}, _
                                {"Base Imponible", "numTotalImporte", "95", "Importe"}, {"Importe Total", "numTotalAlbaran", "100", "Importe"}, _
                                {"Observaciones", "strObserva", "300", "Memo"}, {"Notas", "memNotas", "400", "Memo"}}


        dtaSqlGrid = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaCView, "Listado de Albaranes", objDiseñoGrid.sDatosGridView, "Albaranes", "AlbProveedores", strSQL, False, False, False, False, False, Nothing)
        If dtaSqlGrid.Rows.Count > 0 Then
            grdAlbaCView.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdAlbaCView.Columns("numTotalAlbaran").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalAlbaran", "{0:c2}")})
            grdAlbaCView.OptionsView.ShowFooter = True
            grdAlbaCView.OptionsView.ShowViewCaption = False

            dtsGrid.Tables.Add(dtaSqlGrid)

            'Añado la relación
            dtsGrid.Relations.Add("AlbaC", dtsGrid.Tables(dtaProveedores.TableName).Columns("numCdProveedor"), _
                        dtsGrid.Tables(dtaSqlGrid.TableName).Columns("numCdProvedor"), False)
        End If

        'Datos del Grid Listado Facturas
        strSQL = "SELECT strNumFactura, strNomProve, numCdProvedor, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalFactura, strObserva, fecFechaEntrega, " _
                       & "memNotas FROM FacProveedores ORDER BY fecFecha DESC "


        objDiseñoGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"}, _
                                        {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"}, {"Código", "numCdProvedor", "70", "Entero"}, {"Nombre", "strNomProve", "150", "Texto"}, _
                                        {"Base Imponible", "numTotalImporte", "95", "Importe"}, {"Importe Total", "numTotalFactura", "100", "Importe"}, _
                                        {"Observaciones", "strObserva", "300", "Memo"}, {"Notas", "memNotas", "400", "Memo"}}


        dtaSqlGrid = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdFactuCView, "Listado de Facturas", objDiseñoGrid.sDatosGridView, "Facturas", "FacProveedores", strSQL, False, False, False, False, False, Nothing)
        If dtaSqlGrid.Rows.Count > 0 Then
            grdFactuCView.Columns("numTotalImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdFactuCView.Columns("numTotalFactura").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
            grdFactuCView.OptionsView.ShowFooter = True
            grdFactuCView.OptionsView.ShowViewCaption = False

            dtsGrid.Tables.Add(dtaSqlGrid)

            'Añado la relación
            dtsGrid.Relations.Add("FactuC", dtsGrid.Tables(dtaProveedores.TableName).Columns("numCdProveedor"), _
                        dtsGrid.Tables(dtaSqlGrid.TableName).Columns("numCdProvedor"), False)
        End If

        ' Binding the master table, which belongs to dtsGrid, keeps its relations reachable for
        ' the detail views.
        grdAuxiliar.DataSource = dtaProveedores

        'Creamos el objeto para controlar las casillas de verificación
        Dim chMarksSelection1 As GridCheckMarksSelection = New GridCheckMarksSelection(grdProveedoresView)

        ' With no suppliers, both the grid and the delete button are hidden, so deletion cannot be
        ' started on an empty list.
        If grdProveedoresView.RowCount > 0 Then
            nbEliminar.Visible = True
            grdAuxiliar.Visible = True
        Else
            nbEliminar.Visible = False
            grdAuxiliar.Visible = False
        End If

        ' Closes only the wait window opened at the top, under the same flag.
        If bMensaje = True then CerrarFrmEspere
    End Sub

    ''' <summary>
    ''' The handler asks for confirmation, deletes each checked supplier and its dependent rows,
    ''' records each deletion, then removes the checked rows from the grid and refreshes what is
    ''' visible.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim dRespuesta As MsgBoxResult
        Dim strMensaje As String
        Dim strCodigo As String

        dRespuesta = objMsgBoxVoz.Show("¿Desea eliminar los proveedores seleccionados? ¡ATENCIÓN! Este proceso es irreversible. Se eliminarán todos los datos asociados a cada proveedor: domicilios de envío, cuentas de banco y contactos.", False, True, False, "", "")
        ' Any answer other than Yes jumps to the end label. This skips CerrarFrmEspere as well,
        ' which is correct because the wait window was never opened.
        If dRespuesta <> vbYes Then GoTo SalirEliminarProveedor

        AbrirFrmEspere

        Dim iTotal As Integer = grdProveedoresView.RowCount
        For i As Integer = 0 To iTotal
            If grdProveedoresView.GetRowCellValue(i, "bolSelected") = True Then
                ' The code is turned into text and its single quotes are doubled before it goes
                ' inside the SQL literals. For example, O'B becomes O''B, so the quoted value
                ' stays intact.
                strCodigo = Replace(Convert.ToString(grdProveedoresView.GetRowCellValue(i, "numCdProveedor")), "'", "''")
                ' The four deletes run as separate statements using the same code. Each child
                ' table stores that code in a column with its own name.
                objFunciones.ExecuteSql("DELETE FROM Proveedores WHERE numCdProveedor='" & strCodigo & "'", False, Nothing)
                objFunciones.ExecuteSql("DELETE FROM BancosProveedores WHERE numCPRTA='" & strCodigo & "'", False, Nothing)
                objFunciones.ExecuteSql("DELETE FROM DomRecoProv WHERE numIdProve='" & strCodigo & "'", False, Nothing)
                objFunciones.ExecuteSql("DELETE FROM ConProve WHERE numCdProve='" & strCodigo & "'", False, Nothing)

                ' The log text reads the code and name from the grid row. This works only because
                ' the grid rows are removed later, in the second loop.
                strMensaje = "PROVEEDOR ELIMINADO" & ControlChars.NewLine & grdProveedoresView.GetRowCellValue(i, "numCdProveedor") & " " & grdProveedoresView.GetRowCellValue(i, "strNombre")
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PROVEEDORES", grdProveedoresView.GetRowCellValue(i, "numCdProveedor"), strMensaje)
            End If
        Next

        ' Grid rows are removed only after all database deletes are done. After DeleteRow the
        ' following rows shift up one position, so the index is stepped back to check the same
        ' position again. For example, with rows 1 and 2 checked: row 1 is deleted, the index
        ' returns to 0, Next moves it to 1, and the former row 2 is deleted.
        For iRowIndex As Integer = 0 To grdProveedoresView.RowCount
            If grdProveedoresView.GetRowCellValue(iRowIndex, "bolSelected") = True Then
                grdProveedoresView.DeleteRow(iRowIndex)
                ' Commits the view's current row after each removal.
                grdProveedoresView.UpdateCurrentRow()
                iRowIndex -= 1
            End If
        Next

        ' Applies the same visibility rule as LlenaGrid, so the grid and button disappear once the
        ' last supplier is deleted.
        If grdProveedoresView.RowCount > 0 Then
            nbEliminar.Visible = True
            grdAuxiliar.Visible = True
        Else
            nbEliminar.Visible = False
            grdAuxiliar.Visible = False
        End If

        CerrarFrmEspere
' Jump target for a cancelled confirmation. Nothing else runs after it.
SalirEliminarProveedor:
    End Sub
    ''' <summary>
    ''' While the main form reports an operation in progress, closing is cancelled and the user is
    ''' told to wait.
    ''' </summary>
    Private Sub frmEliminarProveedores_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If frmPrincipal.IsOperationInProgress Then
            e.Cancel = True
            objMsgBoxVoz.Show("No se puede cerrar esta Ventana, por favor espere a que termine el proceso", False, False, False, "", "")
            Exit Sub
        End If
    End Sub
    Private Sub frmEliminarProveedores_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's components through DisposeAll, then disposes the form itself once it
        ' has closed.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

End Class
