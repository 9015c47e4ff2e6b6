' Lets the user mark clients in a master grid and permanently delete them together with their bank
' accounts, shipping addresses and contacts. On load the form links the search box and row
' colouring to the grid views and calls LlenaGrid. LlenaGrid reads Clientes plus the AlbClientes,
' PreClientes, PedClientes and FacClientes document tables into one DataSet, ties each non-empty
' document table to its client through numCdCliente, and binds the grid. nbEliminar_ElementClick
' deletes the marked clients in the database first, then removes the same rows from the view.
' Closing is refused while the main form reports an operation in progress.
Imports DevExpress.Utils.Diagnostics
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Public Class frmEliminarClientes

    ''' <summary>
    ''' Search helper that links scBuscar to the clients view; as a form field it stays referenced
    ''' after frmEliminarClientes_Load makes the link.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Links search and colouring before LlenaGrid runs, so those helpers are already attached to
    ''' the views that LlenaGrid fills.
    ''' </summary>
    Private Sub frmEliminarClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdClientesView, MyBase.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        ' The loop variable is typed as BandedGridView, so every view in
        ' grdAuxiliar.ViewCollection must be a banded view; any other view type raises an
        ' InvalidCastException here.
        For Each objView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection

            clsColorearRejilla = New clsEventosBANDEDGRID(objView, False)

        Next

        ' False means no wait form is shown during the initial load.
        LlenaGrid(False)

    End Sub

    ''' <summary>
    ''' Builds the master clients table and up to four detail tables, one per document type, and
    ''' relates them in one DataSet so each client row can expand into its documents. bMensaje only
    ''' controls the wait form.
    ''' </summary>
    Private Sub LlenaGrid(ByVal bMensaje As Boolean)

        Dim dts As New DataSet
        Dim dtsGridCol As New DiseñoGrid

        ' Paired with the CerrarFrmEspere call at the end, which runs under the same condition.
        If bMensaje = True Then AbrirFrmEspere()

        'Rellenamos columnas del Gridview de Clientes y obtenemos el DataTable del mismo  
        Dim sSQL As String = "SELECT numCdCliente, strNombre, strNomComercial, strContacto, strNif, strDomici, strCodPos, strPoblaci, strProvinc, strPais, strTelefo, strMovil, strEmail, numTarifa, numCdAlmacen, strNotas, strUltvisita, fecFechaAl, numCdFormaPago, numCdRepresentante, numCdZona FROM Clientes ORDER BY numCdCliente"

        ' Each row gives a column caption, the source field, a width and a type keyword; the same
        ' dtsGridCol object is reused for every table below.
        dtsGridCol.sDatosGridView = New String(,) {
            {"Código", "numCdCliente", "80", "Entero"},
            {"Nombre", "strNombre", "250", "Texto"},
            {"Domicilio", "strDomici", "95", "Texto"},
            {"C.P.", "strCodPos", "70", "Texto"},
            {"Población", "strPoblaci", "95", "Texto"},
            {"Provincia", "strProvinc", "95", "Texto"},
            {"Teléfono", "strTelefo", "90", "Texto"},
            {"Móvil", "strMovil", "90", "Texto"},
            {"E-mail", "strEmail", "95", "Texto"},
            {"Forma Pago", "numCdFormaPago", "150", "Entero"},
            {"Representante", "numCdRepresentante", "150", "Entero"},
            {"Zona", "numCdZona", "150", "Entero"},
            {"Nombre Comercial", "strNomComercial", "150", "Texto"},
            {"Contacto", "strContacto", "95", "Texto"},
            {"C.I.F.", "strNif", "95", "Texto"},
            {"Tarifa", "numTarifa", "70", "Entero"},
            {"País", "strPais", "100", "Texto"},
            {"Almacén", "numCdAlmacen", "150", "Entero"},
            {"F. Alta", "fecFechaAl", "95", "Fecha"}}

        ' The returned table is the master one; grdAuxiliar is bound to it after every relation
        ' has been added.
        Dim dtsClientes As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdClientesView, "Listado de Clientes", dtsGridCol.sDatosGridView, "Listado", "Clientes", sSQL, True, False, False, False, False, Nothing)

        ' Added first because each relation below looks this table up in dts by its TableName as
        ' the parent side.
        dts.Tables.Add(dtsClientes)

        'Rellenamos columnas del Gridview de Albaranes de Clientes y obtenemos el DataTable del mismo  
        sSQL = "SELECT strNumAlbaran, strNomCliente, numCdCliente, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalAlbaran, strObserva, fecFechaEntrega, memNotas FROM AlbClientes ORDER BY fecFecha DESC "

        dtsGridCol.sDatosGridView = New String(,) {
            {"Nº Albarán", "strNumAlbaran", "120", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
            {"Código", "numCdCliente", "70", "Entero"},
            {"Nombre", "strNomCliente", "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "95", "Importe"},
            {"Importe Total", "numTotalAlbaran", "100", "Importe"},
            {"Observaciones", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        Dim dtsAlbaV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaVView, "Listado de Albaranes", dtsGridCol.sDatosGridView, "Albaranes", "AlbClientes", sSQL, False, False, False, False, False, Nothing)

        ' Footer totals, the detail table and its relation are set up only when there are
        ' albaranes; with no rows, clients get no albarán detail. The sum uses the current
        ' culture's currency with two decimals, e.g. bases of 100.5 and 49.5 give a footer of
        ' 150.00 in that format.
        If dtsAlbaV.Rows.Count > 0 Then
            'Generamos los sumatorios

            grdAlbaVView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdAlbaVView.Columns("numTotalAlbaran").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalAlbaran", "{0:c2}")})
            grdAlbaVView.OptionsView.ShowFooter = True 'Activo el pie de totales
            grdAlbaVView.OptionsView.ShowViewCaption = False 'No Visualizamos el título del Gridview

            dts.Tables.Add(dtsAlbaV)
            ' The last argument False creates no constraints, so document rows whose numCdCliente
            ' has no match in Clientes load without raising an error.
            dts.Relations.Add("AlbaV", dts.Tables(dtsClientes.TableName).Columns("numCdCliente"), dts.Tables(dtsAlbaV.TableName).Columns("numCdCliente"), False)

        End If

        'Rellenamos columnas del Gridview de Presupuestos de Clientes y obtenemos el DataTable del mismo  
        sSQL = "SELECT strNumPresupuesto, strNomCliente, numCdCliente, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalPresupuesto, strObserva, fecFechaEntrega, memNotas FROM PreClientes ORDER BY fecFecha DESC "

        dtsGridCol.sDatosGridView = New String(,) {
            {"Nº Presupuesto", "strNumPresupuesto", "120", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
            {"Código", "numCdCliente", "70", "Entero"},
            {"Nombre", "strNomCliente", "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "95", "Importe"},
            {"Importe Total", "numTotalPresupuesto", "100", "Importe"},
            {"Observaciones", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        Dim dtsPresuV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPresuVView, "Listado de Presupuestos", dtsGridCol.sDatosGridView, "Presupuestos", "PreClientes", sSQL, False, False, False, False, False, Nothing)

        ' Same pattern as the albaranes block: totals, table and relation only when PreClientes
        ' returned rows.
        If dtsPresuV.Rows.Count > 0 Then
            'Generamos los sumatorios

            grdPresuVView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdPresuVView.Columns("numTotalPresupuesto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalPresupuesto", "{0:c2}")})
            grdPresuVView.OptionsView.ShowFooter = True 'Activo el pie de totales
            grdPresuVView.OptionsView.ShowViewCaption = False 'No Visualizamos el título del Gridview

            dts.Tables.Add(dtsPresuV)
            ' Relation names must be unique within dts; "PresuV" sits next to "AlbaV", "PedidoV"
            ' and "FactuV".
            dts.Relations.Add("PresuV", dts.Tables(dtsClientes.TableName).Columns("numCdCliente"), dts.Tables(dtsPresuV.TableName).Columns("numCdCliente"), False)

        End If

        'Rellenamos columnas del Gridview de Pedidos de Clientes y obtenemos el DataTable del mismo  
        sSQL = "SELECT strNumPedido, strNomCliente, numCdCliente, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalPedido, strObserva, fecFechaEntrega, memNotas FROM PedClientes ORDER BY fecFecha DESC "

        dtsGridCol.sDatosGridView = New String(,) {
            {"Nº Pedido", "strNumPedido", "120", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
            {"Código", "numCdCliente", "70", "Entero"},
            {"Nombre", "strNomCliente", "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "95", "Importe"},
            {"Importe Total", "numTotalPedido", "100", "Importe"},
            {"Observaciones", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        Dim dtsPedidoV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdPedidoVView, "Listado de Pedidos", dtsGridCol.sDatosGridView, "Pedidos", "PedClientes", sSQL, False, False, False, False, False, Nothing)

        ' Same pattern for PedClientes, with numTotalPedido as the total column.
        If dtsPedidoV.Rows.Count > 0 Then
            'Generamos los sumatorios

            grdPedidoVView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdPedidoVView.Columns("numTotalPedido").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalPedido", "{0:c2}")})
            grdPedidoVView.OptionsView.ShowFooter = True 'Activo el pie de totales
            grdPedidoVView.OptionsView.ShowViewCaption = False 'No Visualizamos el título del Gridview

            dts.Tables.Add(dtsPedidoV)
            dts.Relations.Add("PedidoV", dts.Tables(dtsClientes.TableName).Columns("numCdCliente"), dts.Tables(dtsPedidoV.TableName).Columns("numCdCliente"), False)

        End If

        'Rellenamos columnas del Gridview de Facturas de Clientes y obtenemos el DataTable del mismo  
        sSQL = "SELECT strNumFactura, strNomCliente, numCdCliente, fecFecha, fecFechaSolicitud, numTotalImporte, numTotalFactura, strObserva, fecFechaEntrega, memNotas FROM FacClientes ORDER BY fecFecha DESC "

        dtsGridCol.sDatosGridView = New String(,) {
            {"Nº Factura", "strNumFactura", "120", "Texto"},
            {"Fecha", "fecFecha", "90", "Fecha"},
            {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"},
            {"Código", "numCdCliente", "70", "Entero"},
            {"Nombre", "strNomCliente", "150", "Texto"},
            {"Base Imponible", "numTotalImporte", "95", "Importe"},
            {"Importe Total", "numTotalFactura", "100", "Importe"},
            {"Observaciones", "strObserva", "300", "Memo"},
            {"Notas", "memNotas", "400", "Memo"}}

        Dim dtsFactuV As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdFactuVView, "Listado de Facturas", dtsGridCol.sDatosGridView, "Facturas", "FacClientes", sSQL, False, False, False, False, False, Nothing)

        ' Same pattern for FacClientes, with numTotalFactura as the total column.
        If dtsFactuV.Rows.Count > 0 Then
            'Generamos los sumatorios

            grdFactuVView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdFactuVView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
            grdFactuVView.OptionsView.ShowFooter = True 'Activo el pie de totales
            grdFactuVView.OptionsView.ShowViewCaption = False 'No Visualizamos el título del Gridview

            dts.Tables.Add(dtsFactuV)
            dts.Relations.Add("FactuV", dts.Tables(dtsClientes.TableName).Columns("numCdCliente"), dts.Tables(dtsFactuV.TableName).Columns("numCdCliente"), False)

        End If

        ' Bound only after all relations exist, so the grid finds the detail levels when it reads
        ' the table.
        grdAuxiliar.DataSource = dtsClientes

        'Selector de Registros
        Dim checkMarks As New Funciones.GridCheckMarksSelection(grdClientesView)

        ' With no clients there is nothing to delete, so both the button and the grid are hidden.
        If grdClientesView.RowCount > 0 Then
            nbEliminar.Visible = True
            grdAuxiliar.Visible = True
        Else
            nbEliminar.Visible = False
            grdAuxiliar.Visible = False
        End If


        If bMensaje = True Then CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Closing goes through frmEliminarClientes_Closing, which can cancel it.
    ''' </summary>
    Private Sub nbCerrar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs in two passes: database deletes and audit entries for every marked row, then removal of
    ''' those rows from the view. Document tables (AlbClientes, PreClientes, PedClientes,
    ''' FacClientes) are not deleted here.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim sMensaje As String

        ' Only a Yes answer continues; any other result leaves data and grid untouched.
        Dim lResultado As MsgBoxResult = objMsgBoxVoz.Show("¿Desea eliminar los clientes seleccionados? ¡ATENCIÓN! Este proceso es irreversible. Se eliminarán todos los datos asociados a cada cliente: domicilios de envío, cuentas de banco y contactos.", False, True, False, "", "")

        If lResultado = MsgBoxResult.Yes Then
            AbrirFrmEspere()

            ' The grid is not modified during this pass, so row indexes stay matched to the same
            ' clients while the four deletes and the audit entry are issued for each marked row.
            Dim iFilas As Integer = grdClientesView.RowCount
            For i As Integer = 0 To iFilas

                If grdClientesView.GetRowCellValue(i, "bolSelected") = True Then

                    ' Single quotes in the code are doubled before it goes into the literal, e.g.
                    ' a value O'1 becomes 'O''1'.
                    objFunciones.ExecuteSql("DELETE FROM Clientes WHERE numCdCliente='" & Replace(Convert.ToString(grdClientesView.GetRowCellValue(i, "numCdCliente")), "'", "''") & "'", False, Nothing)
                    ' Bank accounts point to the client through numCPRTA rather than numCdCliente.
                    objFunciones.ExecuteSql("DELETE FROM BancosClientes WHERE numCPRTA='" & Replace(Convert.ToString(grdClientesView.GetRowCellValue(i, "numCdCliente")), "'", "''") & "'", False, Nothing)
                    ' Shipping addresses use numIdCliente as their client key.
                    objFunciones.ExecuteSql("DELETE FROM DomEnvioClien WHERE numIdCliente='" & Replace(Convert.ToString(grdClientesView.GetRowCellValue(i, "numCdCliente")), "'", "''") & "'", False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM ConCliente WHERE numCdCliente='" & Replace(Convert.ToString(grdClientesView.GetRowCellValue(i, "numCdCliente")), "'", "''") & "'", False, Nothing)

                    ' Example: client 12 named "Ana" produces "CLIENTE ELIMINADO", a new line,
                    ' then "12 Ana".
                    sMensaje = "CLIENTE ELIMINADO" & vbNewLine & grdClientesView.GetRowCellValue(i, "numCdCliente") & " " & grdClientesView.GetRowCellValue(i, "strNombre")
                    ' Records the deletion under the current user and the CLIENTES area, keyed by
                    ' the client code.
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", grdClientesView.GetRowCellValue(i, "numCdCliente"), sMensaje)

                End If

            Next

            ' Runs only after every database delete, so removing rows here cannot shift the
            ' indexes the first pass used.
            Dim iSelect As Integer = grdClientesView.RowCount
            For i As Integer = 0 To iSelect
                If grdClientesView.GetRowCellValue(i, "bolSelected") = True Then
                    grdClientesView.DeleteRow(i)
                    grdClientesView.UpdateCurrentRow()
                    ' Deleting row i moves the rows below it up one place, so the index steps back
                    ' and the same position is checked again. Example: with rows 0 to 3 and rows 1
                    ' and 2 marked, row 1 is deleted, i returns to 1 holding the old row 2, which
                    ' is deleted too, then 1 holds the old row 3 and is left.
                    i = i - 1
                End If
            Next

            ' Same visibility rule as in LlenaGrid, applied to what remains.
            If grdClientesView.RowCount > 0 Then
                nbEliminar.Visible = True
                grdAuxiliar.Visible = True
            Else
                nbEliminar.Visible = False
                grdAuxiliar.Visible = False
            End If


            CerrarFrmEspere()
        End If

    End Sub

    ''' <summary>
    ''' Cancels the close while frmPrincipal reports a running operation and tells the user to wait.
    ''' </summary>
    Private Sub frmEliminarClientes_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If frmPrincipal.IsOperationInProgress Then
            e.Cancel = True
            objMsgBoxVoz.Show("No se puede cerrar esta ventana, por favor espere a que termine el proceso", False, False, False, "", "")
        End If

    End Sub

    Private Sub frmEliminarClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through the shared helper before disposing the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
