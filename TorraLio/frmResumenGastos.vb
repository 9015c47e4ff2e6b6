' Builds a per-user expense summary by copying budget line items into the scratch table
' ResumenGastosEventoTemp and showing them in a grouped banded grid with currency totals. On load,
' Cargar deletes the current user's scratch rows and queries the lines of every non-rejected
' budget of event nIdEvento. GuardarRegistros inserts those lines one at a time, and CargarRejilla
' builds the columns and binds the grid to the same user's rows. CargarPresupuesto runs the same
' delete, insert and rebind cycle for a single budget number. dtCtl and drCtl carry the query
' result from each loader to its insert routine.
Imports Funciones

Public Class frmResumenGastos
    ''' <summary>
    ''' Read by Cargar inside the Load handler, so the caller must set it before the form is shown.
    ''' If it is left at 0, the query filters on PreClientes.numIdEvento=0.
    ''' </summary>
    Public nIdEvento As Long
    Public sEvento As String
    ''' <summary>
    ''' Holds the result of the latest source query. Both insert routines loop over this table, so
    ''' each must run right after the loader that filled it.
    ''' </summary>
    Dim dtCtl As DataTable
    Dim drCtl As DataRow
    Private clsControlscBuscar As New clsBuscarGridSearchControl


    Private Sub frmResumenGastos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Connects the scBuscar search box to the banded view of grdAuxiliar, using the form name.
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, BandedGridView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        ' Created before Cargar, so the view's event handler exists when data is first bound.
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView, False)
        Cargar()
    End Sub
    ''' <summary>
    ''' Reads back only the rows tagged with the current user's number, so each user sees their own
    ''' scratch copy. Each row of the layout matrix gives caption, field name, width and format
    ''' type. ReDim (11, 3) makes 12 rows of 4 entries, indexed 0 to 11.
    ''' </summary>
    Private Sub CargarRejilla()
        Dim vDatosDefecto As New DiseñoGrid
        Dim sSql As String
        sSql = "SELECT * FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        ReDim vDatosDefecto.sDatosGridView(11, 3)
        vDatosDefecto.sDatosGridView(0, 0) = "Referencia" : vDatosDefecto.sDatosGridView(0, 1) = "strReferencia" : vDatosDefecto.sDatosGridView(0, 2) = "100" : vDatosDefecto.sDatosGridView(0, 3) = "Texto"
        vDatosDefecto.sDatosGridView(1, 0) = "Descripción" : vDatosDefecto.sDatosGridView(1, 1) = "strDescripcion" : vDatosDefecto.sDatosGridView(1, 2) = "500" : vDatosDefecto.sDatosGridView(1, 3) = "Texto"
        vDatosDefecto.sDatosGridView(2, 0) = "P.Venta" : vDatosDefecto.sDatosGridView(2, 1) = "numPrecio" : vDatosDefecto.sDatosGridView(2, 2) = "110" : vDatosDefecto.sDatosGridView(2, 3) = "Importe"
        vDatosDefecto.sDatosGridView(3, 0) = "Cantidad" : vDatosDefecto.sDatosGridView(3, 1) = "numCantidad" : vDatosDefecto.sDatosGridView(3, 2) = "110" : vDatosDefecto.sDatosGridView(3, 3) = "Entero"
        vDatosDefecto.sDatosGridView(4, 0) = "Dto." : vDatosDefecto.sDatosGridView(4, 1) = "numDto" : vDatosDefecto.sDatosGridView(4, 2) = "80" : vDatosDefecto.sDatosGridView(4, 3) = "Importe"
        vDatosDefecto.sDatosGridView(5, 0) = "Importe" : vDatosDefecto.sDatosGridView(5, 1) = "numImporte" : vDatosDefecto.sDatosGridView(5, 2) = "100" : vDatosDefecto.sDatosGridView(5, 3) = "Importe"
        vDatosDefecto.sDatosGridView(6, 0) = "Coste" : vDatosDefecto.sDatosGridView(6, 1) = "numSubTotal" : vDatosDefecto.sDatosGridView(6, 2) = "100" : vDatosDefecto.sDatosGridView(6, 3) = "Importe"
        vDatosDefecto.sDatosGridView(7, 0) = "Beneficio" : vDatosDefecto.sDatosGridView(7, 1) = "numBeneficio" : vDatosDefecto.sDatosGridView(7, 2) = "100" : vDatosDefecto.sDatosGridView(7, 3) = "Importe"
        vDatosDefecto.sDatosGridView(8, 0) = "Grupo" : vDatosDefecto.sDatosGridView(8, 1) = "strGrupoRef" : vDatosDefecto.sDatosGridView(8, 2) = "500" : vDatosDefecto.sDatosGridView(8, 3) = "Texto"
        vDatosDefecto.sDatosGridView(9, 0) = "Nº Presupuesto" : vDatosDefecto.sDatosGridView(9, 1) = "strNumPresupuesto" : vDatosDefecto.sDatosGridView(9, 2) = "140" : vDatosDefecto.sDatosGridView(9, 3) = "Texto"

        vDatosDefecto.sDatosGridView(10, 0) = "Evento" : vDatosDefecto.sDatosGridView(10, 1) = "strNombreCliente" : vDatosDefecto.sDatosGridView(10, 2) = "350" : vDatosDefecto.sDatosGridView(10, 3) = "Texto"
        vDatosDefecto.sDatosGridView(11, 0) = "ID Evento" : vDatosDefecto.sDatosGridView(11, 1) = "numIDEvento" : vDatosDefecto.sDatosGridView(11, 2) = "80" : vDatosDefecto.sDatosGridView(11, 3) = "Entero"
        ' Creates the band and its columns from the matrix. Row 6, for example, gives a 100-wide
        ' column captioned "Coste" bound to numSubTotal with the Importe format.
        objDesignerGridBand.CrearColumnasBandedGridView(grdAuxiliar, BandedGridView, "Resumen", vDatosDefecto.sDatosGridView, "RESUMEN DEL MATERIAL DE LOS PRESUPUESTOS", "ResumenGastosEventoTemp")
        grdAuxiliar.DataSource = objDesignerGridBand.LlenarTablaGrid("ResumenGastosEventoTemp", sSql)
        ' Groups the lines by strGrupoRef and expands every group, so all lines are visible at
        ' once.
        objFunciones.CrearGrupoGRIDView(grdAuxiliar, BandedGridView, "strGrupoRef", True, 1)
        BandedGridView.ExpandAllGroups()
        BandedGridView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        ' Clears the existing column summaries before the group sums are added.
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()

        ' {0:c2} formats each group sum as currency with two decimals in the current culture.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numBeneficio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numSubTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        ' Clearing and then adding leaves each of the three money columns with exactly one footer
        ' Sum, whatever the group helper attached to the column itself.
        BandedGridView.Columns("numImporte").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numSubTotal").Summary.Clear()
        BandedGridView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        BandedGridView.Columns("numBeneficio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBeneficio", "{0:c2}")})
        BandedGridView.Columns("numSubTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numSubTotal", "{0:c2}")})
        BandedGridView.OptionsView.ShowFooter = True
        BandedGridView.Columns("numCantidad").AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView.Columns("numCantidad").AppearanceHeader.Options.UseTextOptions = True
        BandedGridView.Columns("numCantidad").AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        BandedGridView.Columns("numCantidad").AppearanceCell.Options.UseTextOptions = True
        ' The event fields are kept in the data but hidden. strGrupoRef is hidden because its
        ' value already appears in the group rows.
        BandedGridView.Columns("strNombreCliente").Visible = False
        BandedGridView.Columns("numIDEvento").Visible = False
        BandedGridView.Columns("strGrupoRef").Visible = False

    End Sub
    ''' <summary>
    ''' Deleting the user's old rows first stops repeated loads from adding the same lines twice.
    ''' </summary>
    Private Sub Cargar()
        Dim sSql As String
        sSql = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Beneficio is calculated in SQL as numImporte minus numSubTotal, so an importe of 150
        ' with a subtotal of 100 gives 50. Budgets whose state is 'Rechazado' are left out.
        sSql = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCantidad, ConPreClientes.numPrecio, ConPreClientes.numDto, " &
               "ConPreClientes.numImporte, ConPreClientes.numSubTotal, ConPreClientes.numImporte - ConPreClientes.numSubTotal AS numBeneficio, CRM_Eventos.strNombreCliente, CRM_Eventos.numID, " &
               "ConPreClientes.strGrupoRef, PreClientes.strEstado FROM  ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto INNER JOIN " &
               "CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID WHERE PreClientes.strEstado<>'Rechazado' AND PreClientes.numIdEvento=" & nIdEvento
        dtCtl = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' With no matching lines nothing is inserted, but the grid is still rebuilt and shows an
        ' empty, already-cleared table.
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)
            GuardarRegistros()
        End If
        CargarRejilla()
    End Sub
    ''' <summary>
    ''' Builds the column list (sSql) and the value list (sValores) side by side. Every field must
    ''' be appended to both, in the same order, or the INSERT fails or puts values in the wrong
    ''' columns.
    ''' </summary>
    Private Sub GuardarRegistros()
        Dim nIdTemp As Long
        Dim sSql As String
        Dim sValores As String
        If dtCtl.Rows.Count > 0 Then
            ' Lets the UI process pending messages once before the insert loop starts.
            Application.DoEvents()
            drCtl = dtCtl.Rows(0)
            For Each drCtl In dtCtl.Rows
                ' The counter is requested again on every row, after the previous insert, so each
                ' inserted row gets its own numID.
                nIdTemp = objFunciones.ContadorPorMaximo("ResumenGastosEventoTemp", "numID")
                sSql = "numID"
                sValores = CStr(nIdTemp)
                sSql = sSql & ",strReferencia"
                ' Appending "" turns a DBNull value into an empty string. Doubling single quotes
                ' keeps the literal closed correctly, so d'Or is written as 'd''Or'.
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strReferencia") & ""), "'", "''") & "'"
                sSql = sSql & ",strDescripcion"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strDescripcion") & ""), "'", "''") & "'"
                sSql = sSql & ",numPrecio"
                ' Prices, discounts and amounts pass through PuntosXComas before being
                ' concatenated. numCantidad on the next pair of lines is appended unchanged.
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numPrecio"), False)
                sSql = sSql & ",numCantidad"
                sValores = sValores & "," & drCtl.Item("numCantidad")
                sSql = sSql & ",numDto"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numDto"), False)
                sSql = sSql & ",numImporte"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numImporte"), False)
                sSql = sSql & ",numSubTotal"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numSubTotal"), False)
                sSql = sSql & ",numBeneficio"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numBeneficio"), False)
                sSql = sSql & ",strGrupoRef"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strGrupoRef") & ""), "'", "''") & "'"
                sSql = sSql & ",strNumPresupuesto"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strNumPresupuesto") & ""), "'", "''") & "'"
                sSql = sSql & ",strNombreCliente"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strNombreCliente") & ""), "'", "''") & "'"
                sSql = sSql & ",numIDEvento"
                ' The event's own numID from CRM_Eventos is stored in the numIDEvento column.
                sValores = sValores & "," & drCtl.Item("numID")
                sSql = sSql & ",nIdUsuario"
                ' Tagging every row with the user's number is what scopes the DELETE and the
                ' SELECT to that user.
                sValores = sValores & "," & objFunciones.UsuarioNum

                objFunciones.ExecuteSql("INSERT INTO ResumenGastosEventoTemp (" & sSql & ") VALUES (" & sValores & ")", False, Nothing)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Public entry point that replaces the user's scratch rows with the lines of one budget and
    ''' rebuilds the grid. Unlike Cargar, it applies no state filter and does not join CRM_Eventos.
    ''' </summary>
    Public Sub CargarPresupuesto(sNumPresupuesto As String)
        Dim sSql As String
        sSql = "DELETE FROM ResumenGastosEventoTemp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)
        ' Single quotes in the budget number are doubled so they cannot end the string literal
        ' early.
        sSql = "SELECT ConPreClientes.strNumPresupuesto,  ConPreClientes.strReferencia,  ConPreClientes.strDescripcion,  ConPreClientes.numCantidad,  ConPreClientes.numPrecio,  ConPreClientes.numDto, 
        ConPreClientes.numImporte,  ConPreClientes.numSubTotal,  ConPreClientes.numImporte -  ConPreClientes.numSubTotal AS numBeneficio,  ConPreClientes.strGrupoRef,  PreClientes.strObserva, 
        PreClientes.numIdEvento FROM ConPreClientes INNER JOIN PreClientes ON  ConPreClientes.strNumPresupuesto =  PreClientes.strNumPresupuesto  WHERE PreClientes.strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'"
        dtCtl = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtCtl.Rows.Count > 0 Then
            drCtl = dtCtl.Rows(0)
            GuardarRegistrosPresu()
        End If
        ' Recreates the columns and rebinds the grid, replacing the layout built during Load.
        CargarRejilla()
    End Sub
    ''' <summary>
    ''' Same insert sequence as GuardarRegistros, except that strNombreCliente is filled from
    ''' PreClientes.strObserva and numIDEvento from PreClientes.numIdEvento. A column change made in
    ''' one routine has to be repeated in the other.
    ''' </summary>
    Private Sub GuardarRegistrosPresu()
        Dim nIdTemp As Long
        Dim sSql As String
        Dim sValores As String
        If dtCtl.Rows.Count > 0 Then
            Application.DoEvents()
            drCtl = dtCtl.Rows(0)
            For Each drCtl In dtCtl.Rows
                nIdTemp = objFunciones.ContadorPorMaximo("ResumenGastosEventoTemp", "numID")
                sSql = "numID"
                sValores = CStr(nIdTemp)
                sSql = sSql & ",strReferencia"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strReferencia") & ""), "'", "''") & "'"
                sSql = sSql & ",strDescripcion"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strDescripcion") & ""), "'", "''") & "'"
                sSql = sSql & ",numPrecio"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numPrecio"), False)
                sSql = sSql & ",numCantidad"
                sValores = sValores & "," & drCtl.Item("numCantidad")
                sSql = sSql & ",numDto"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numDto"), False)
                sSql = sSql & ",numImporte"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numImporte"), False)
                sSql = sSql & ",numSubTotal"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numSubTotal"), False)
                sSql = sSql & ",numBeneficio"
                sValores = sValores & "," & objFunciones.PuntosXComas(drCtl.Item("numBeneficio"), False)
                sSql = sSql & ",strGrupoRef"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strGrupoRef") & ""), "'", "''") & "'"
                sSql = sSql & ",strNumPresupuesto"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strNumPresupuesto") & ""), "'", "''") & "'"
                sSql = sSql & ",strNombreCliente"
                sValores = sValores & ",'" & Replace(CStr(drCtl.Item("strObserva") & ""), "'", "''") & "'"
                sSql = sSql & ",numIDEvento"
                sValores = sValores & "," & drCtl.Item("numIdEvento")
                sSql = sSql & ",nIdUsuario"
                sValores = sValores & "," & objFunciones.UsuarioNum

                objFunciones.ExecuteSql("INSERT INTO ResumenGastosEventoTemp (" & sSql & ") VALUES (" & sValores & ")", False, Nothing)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Releases the form's controls through DisposeAll and then disposes the form itself.
    ''' </summary>
    Private Sub frmResumenGastos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub
    Private Sub frmResumenGastos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs on every activation: it moves the form to 5 pixels from the top and puts the focus
        ' back in the search box.
        Top = 5
        scBuscar.Focus()
    End Sub
End Class
