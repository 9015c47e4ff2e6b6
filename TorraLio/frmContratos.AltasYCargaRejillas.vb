Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DECLARACIONES"

#End Region

#Region "LOAD"
    ''' <summary>
    ''' On load, links each of the three grids to its search control so that column settings are
    ''' saved under the grid's name. It then prepares the form, fills the client lookup from
    ''' Clientes keyed by numCdCliente, attaches a colouring handler to each grid view, makes two
    ''' grids read-only and loads CtlContratos1 with 0.
    ''' </summary>
    Private Sub frmContratos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscarC.VincularControlBuscar(grdContratos, grdContratosView, Me.Name, scBuscarC, True)            'Vincular el objeto y que guarde las columnas configuradas con el nombre de la rejilla asociada
        clsControlscBuscarP.VincularControlBuscar(grdPartidas, grdPartidasView, Me.Name, scBuscarP, True)            'Vincular el objeto y que guarde las columnas configuradas con el nombre de la rejilla asociada
        clsControlscBuscarF.VincularControlBuscar(grdFacturas, grdFacturasView, Me.Name, scBuscarF, True)            'Vincular el objeto y que guarde las columnas configuradas con el nombre de la rejilla asociada

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)
        ' The same field is reassigned for each view, so after these three lines it refers to the
        ' handler built for grdFacturasView.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdPartidasView, True)            'valor para colorear y bandear la rejilla
        clsColorearRejilla = New clsEventosBANDEDGRID(grdContratosView, True)            'valor para colorear y bandear la rejilla
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturasView, True)            'valor para colorear y bandear la rejilla

        ' Only the contracts and partidas grids start read-only; nbEditar1 later toggles this flag
        ' for the contracts grid alone.
        grdContratosView.OptionsBehavior.Editable = False
        grdPartidasView.OptionsBehavior.Editable = False

        CtlContratos1.CargarContratos(0)
    End Sub

    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Runs when the client lookup is about to close. It shows the contract search and entry
    ''' panels, reloads that client's contracts and the partidas, and hides the partida and invoice
    ''' panels until a contract row is clicked, which makes grdContratosView_RowClick show them
    ''' again.
    ''' </summary>
    Private Sub slueNombre_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueNombre.QueryCloseUp
        PanelBuscarContratos.Visible = True
        PanelAltasContratos.Visible = True
        ' The client is taken from the focused row of the lookup view, and the Object result is
        ' converted implicitly to the Long parameter.
        CargarContratosCliente(slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
        ' CargarPartidas builds its filter from the focused row of grdContratosView, so it has to
        ' run after CargarContratosCliente has reloaded that grid.
        CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))
        PanelAltasPartidas.Visible = False
        PanelBuscarPartidas.Visible = False
        PanelFacturas.Visible = False
    End Sub
#End Region

#Region "FUNCIONES COMPARTIDAS"
    ''' <summary>
    ''' Checks the contract entry fields in a fixed order and stops at the first failure, showing a
    ''' message and moving the user to that editor. When every check passes, it builds and runs an
    ''' INSERT into Contratos, refreshes the contracts grid and CtlContratos1, and clears the entry
    ''' fields for the next contract.
    ''' </summary>
    Private Sub nbAceptarContrato_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptarContrato.ElementClick
        ' An empty lookup text means no client has been picked, so the lookup popup is opened to
        ' let the user choose one.
        If slueNombre.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre.ShowPopup() : Exit Sub
        End If
        If txtContrato.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un contrato", False, False, False, "", "")
            txtContrato.Focus() : Exit Sub
        End If

        If Not IsDate(dtFechaInicio.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
            dtFechaInicio.ShowPopup() : Exit Sub
        End If
        If Not IsDate(dtFechaFin.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha Final", False, False, False, "", "")
            dtFechaFin.ShowPopup() : Exit Sub
        End If
        ' CDate here depends on both IsDate checks above having passed. Equal dates are accepted,
        ' and only a start date later than the end date is rejected.
        If CDate(dtFechaInicio.EditValue) > CDate(dtFechaFin.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Final", False, False, False, "", "")
            dtFechaInicio.ShowPopup() : Exit Sub
        End If
        ' A zero in any of the three amounts blocks the save. The editor value is compared as an
        ' Object and converted implicitly.
        If txtBaseImp.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible", False, False, False, "", "")
            txtBaseImp.Focus() : Exit Sub
        End If
        If txtIva.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el IVA", False, False, False, "", "")
            txtIva.Focus() : Exit Sub
        End If
        If txtTotal.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe total", False, False, False, "", "")
            txtTotal.Focus() : Exit Sub
        End If

        ' The column list and the value list grow in step, each ",name" paired with a ",value", so
        ' the Nth column matches the Nth value. A new column must be appended to both lists in the
        ' same statement.
        Dim sValores, sCampos, sSql As String
        ' The new numID comes from the shared counter helper called with "Contratos" and "A". It
        ' is converted to Long and then to text.
        sCampos = "numID" : sValores = CLng(objFunciones.Contador("Contratos", "A"))
        ' The client code is read from the lookup's focused row and concatenated without quotes,
        ' as a number.
        sCampos = sCampos & ",numCdCliente" : sValores = sValores & "," & slueViewNombre.GetFocusedRowCellValue("numCdCliente")
        ' Text values go through CaracterNoValido and are wrapped in single quotes.
        sCampos = sCampos & ",strNomCliente" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
        sCampos = sCampos & ",strContrato" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtContrato.Text) & "'"
        ' After the validation above this test is always true, so both date columns are always
        ' written. They are sent as day-first text in dd/MM/yyyy form, so the stored value depends
        ' on the database reading that order.
        If IsDate(dtFechaInicio.EditValue) Then
            sCampos = sCampos & ",fecFechaInicio" : sValores = sValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaFin.EditValue) Then
            sCampos = sCampos & ",fecFechaFin" : sValores = sValores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' Each amount is turned into text by PuntosXComas and placed in the statement without
        ' quotes.
        sCampos = sCampos & ",numBaseImp" : sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImp.EditValue, False)
        sCampos = sCampos & ",numIva" : sValores = sValores & "," & objFunciones.PuntosXComas(txtIva.EditValue, False)
        sCampos = sCampos & ",numTotal" : sValores = sValores & "," & objFunciones.PuntosXComas(txtTotal.EditValue, False)

        ' The result has the form INSERT INTO Contratos
        ' (numID,numCdCliente,strNomCliente,strContrato,fecFechaInicio,fecFechaFin,numBaseImp,numIva,numTotal)
        ' VALUES (...).
        sSql = "INSERT INTO Contratos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The reload uses the same focused client, so the new contract shows up in the grid
        ' ordered by start date.
        PanelAltasPartidas.Visible = False
        CargarContratosCliente((slueViewNombre.GetFocusedRowCellValue("numCdCliente")))
        CtlContratos1.CargarContratos(0)

        ' The dates are reset to an empty string and the amounts to 0, so the zero checks force
        ' new amounts to be entered on the next save.
        txtContrato.Text = "" : dtFechaInicio.EditValue = "" : dtFechaFin.EditValue = "" : txtBaseImp.EditValue = 0 : txtIva.EditValue = 0 : txtTotal.EditValue = 0
        txtContrato.Focus()
    End Sub


    ''' <summary>
    ''' Loads one client's contracts along with the total already invoiced against each one. The
    ''' LEFT OUTER JOIN keeps contracts that have no invoices, and for those numTot comes back NULL.
    ''' Grouping by every contract column yields one row per contract, sorted by start date.
    ''' </summary>
    Private Sub CargarContratosCliente(nCdCliente As Long)
        Dim sSql As String : Dim Dg As New Funciones.DiseñoGrid

        sSql = "SELECT DISTINCT SUM(FacClientes.numTotalFactura) AS numTot, Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal FROM Contratos LEFT OUTER JOIN FacClientes ON dbo.Contratos.numID = FacClientes.numCdContrato" & vbCrLf &
                " WHERE Contratos.numCdCliente=" & nCdCliente & " GROUP BY Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal ORDER BY fecFechaInicio  "

        ' Each entry gives the caption, field name, width and display kind of one column, in
        ' display order.
        Dg.sDatosGridView = {{"ID", "numID", "50", "Entero"}, {"Contrato", "strContrato", "240", "Texto"}, {"Fecha Inicio", "fecFechaInicio", "80", "Fecha"}, {"Fecha Fin", "fecFechaFin", "80", "Fecha"}, {"B. Imponible", "numBaseImp", "100", "Importe"},
            {"IVA", "numIva", "80", "Importe"}, {"Importe Total", "numTotal", "80", "Importe"}, {"Total Facturado", "numTot", "100", "Importe"}}

        ' bPrimera is set to True right after this call, so every load after the first passes True
        ' to CrearColumnasGrid.
        grdContratos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdContratos, grdContratosView, "Contratos del Cliente : " & slueNombre.Text, Dg.sDatosGridView, "Contratos del Cliente : " & slueNombre.Text, "Contratos", sSql, False, bPrimera, False, False, False, Nothing)
        ' numID is hidden but stays in the row data, because RowClick and CargarPartidas read it
        ' from the focused row.
        grdContratosView.Columns.Item("numID").Visible = False
        bPrimera = True
    End Sub

    ''' <summary>
    ''' Clicking a contract shows the partida and invoice panels. It then loads that contract's
    ''' partidas, which are filtered by this same focused row, and its invoices.
    ''' </summary>
    Private Sub grdContratosView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdContratosView.RowClick
        PanelAltasPartidas.Visible = True
        PanelBuscarPartidas.Visible = True
        PanelFacturas.Visible = True
        CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))
        CargarFacturas(grdContratosView.GetFocusedRowCellValue("numID"))
    End Sub


    ''' <summary>
    ''' Loads the FacClientes invoices of one contract. The contract and partida id columns are
    ''' displayed through lookup editors, rows are grouped by contract and then by partida, and both
    ''' amount columns carry sums in the footer and in each group.
    ''' </summary>
    Private Sub CargarFacturas(nIdContrato As Long)
        Dim sSql As String : Dim Dg As New Funciones.DiseñoGrid
        sSql = "SELECT strObserva, memNotas, strNumFactura, numCdCliente, strNomCliente, fecFecha, fecFechaSolicitud, fecFechaEntrega, numTotalImporte, numTotalFactura, numCdPartida, numCdContrato FROM FacClientes WHERE numCdContrato=" & nIdContrato
        Dg.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"}, {"Contrato", "numCdContrato", "200", "Texto"}, {"Partida / Lote", "numCdPartida", "190", "Texto"}, {"Fecha Factura", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "90", "Fecha"}, {"Fecha Fin", "fecFechaEntrega", "90", "Fecha"},
                             {"B. Imponible", "numTotalImporte", "100", "Importe"}, {"Importe Total", "numTotalFactura", "80", "Importe"}, {"Evento", "strObserva", "300", "Memo"}, {"Notas", "memNotas", "400", "Memo"}}

        grdFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, "Facturas del Cliente : " & slueNombre.Text, Dg.sDatosGridView, "Facturas del Cliente : " & slueNombre.Text, "FacClientes", sSql, False, bPrimeraF, False, False, False, Nothing)

        ' The saved column layout is restored only on the first load, before bPrimeraF turns True,
        ' so later reloads keep the layout the user has at that moment.
        If Not bPrimeraF Then
            clsControlscBuscarF.CargarConfiguracionColumnasGrid()            'carga la configuracion previamente guardada para dicha columna
        End If
        bPrimeraF = True

        ' These lookups turn numCdContrato and numCdPartida into names. Their lists are read from
        ' every contract and every partida, not only those of this client.
        sSql = "SELECT numID, strContrato FROM Contratos"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numID", "ID", 60, "strContrato", "Contrato", 150, "numCdContrato", False, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT numID, strPartida FROM Contratos_Partidas"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numID", "ID", 60, "strPartida", "Partida / Lote", 150, "numCdPartida", False, False, False, "", "", 0, False, Nothing)

        ' Existing summaries are cleared before adding new ones, so repeated loads do not stack
        ' duplicate sum items. The format c2 shows currency with two decimals.
        grdFacturasView.Columns.Item("numTotalImporte").Summary.Clear() : grdFacturasView.Columns.Item("numTotalFactura").Summary.Clear()
        grdFacturasView.Columns.Item("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdFacturasView.Columns.Item("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})

        ' Groups the rows by contract and then by partida, adds group sums for both amounts and
        ' expands every group so the invoice rows are visible without clicking.
        objFunciones.CrearDOSGruposGRID(grdFacturas, grdFacturasView, "numCdContrato", "numCdPartida", True, 2, 2)
        objFunciones.CrearSumatorioGrupoGRID(grdFacturas, grdFacturasView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdFacturas, grdFacturasView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        grdFacturasView.OptionsView.ShowFooter = True
        grdFacturasView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Follows the same validation order as the contract save, applied to the partida fields. It
    ''' inserts into Contratos_Partidas linked to the contract row that has focus in
    ''' grdContratosView, then refreshes the partidas grid and CtlContratos1.
    ''' </summary>
    Private Sub nbAceptarPartida_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptarPartida.ElementClick
        If txtPartida.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Partida / Lote", False, False, False, "", "")
            txtPartida.Focus() : Exit Sub
        End If

        If Not IsDate(dtFechaInicioP.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
            dtFechaInicioP.ShowPopup() : Exit Sub
        End If
        If Not IsDate(dtFechaFinP.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha Final", False, False, False, "", "")
            dtFechaFinP.ShowPopup() : Exit Sub
        End If
        If CDate(dtFechaInicioP.EditValue) > CDate(dtFechaFinP.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Final", False, False, False, "", "")
            dtFechaInicioP.ShowPopup() : Exit Sub
        End If
        If txtBaseImpP.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Base Imponible", False, False, False, "", "")
            txtBaseImpP.Focus() : Exit Sub
        End If
        If txtIvaP.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el IVA", False, False, False, "", "")
            txtIvaP.Focus() : Exit Sub
        End If
        If txtTotalP.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe total", False, False, False, "", "")
            txtTotalP.Focus() : Exit Sub
        End If

        Dim sValores, sCampos, sSql As String
        ' numID is drawn from the same "Contratos" counter used for contracts, so contracts and
        ' partidas take their ids from one sequence.
        sCampos = "numID" : sValores = CLng(objFunciones.Contador("Contratos", "A"))
        ' The partida belongs to whichever contract row has focus, which is normally the one last
        ' clicked in grdContratosView_RowClick.
        sCampos = sCampos & ",numIDContrato" : sValores = sValores & "," & grdContratosView.GetFocusedRowCellValue("numID")
        sCampos = sCampos & ",strPartida" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPartida.Text) & "'"
        If IsDate(dtFechaInicioP.EditValue) Then
            sCampos = sCampos & ",fecFechaInicio" : sValores = sValores & ",'" & Format(dtFechaInicioP.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaFinP.EditValue) Then
            sCampos = sCampos & ",fecFechaFin" : sValores = sValores & ",'" & Format(dtFechaFinP.EditValue, "dd/MM/yyyy") & "'"
        End If
        sCampos = sCampos & ",numBaseImp" : sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImpP.EditValue, False)
        sCampos = sCampos & ",numIva" : sValores = sValores & "," & objFunciones.PuntosXComas(txtIvaP.EditValue, False)
        sCampos = sCampos & ",numTotal" : sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalP.EditValue, False)

        sSql = "INSERT INTO Contratos_Partidas (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Because the reload filters by the focused contract row, the new partida appears in the
        ' list right away.
        CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))
        CtlContratos1.CargarContratos(0)


        txtPartida.Text = "" : dtFechaInicioP.EditValue = "" : dtFechaFinP.EditValue = "" : txtBaseImpP.EditValue = 0 : txtIvaP.EditValue = 0 : txtTotalP.EditValue = 0
        txtPartida.Focus()
    End Sub

    ''' <summary>
    ''' Lists the partidas of the focused contract, each with the total invoiced against it. The
    ''' WHERE value is read from grdContratosView through QuitarNuloN, so callers must have the
    ''' intended contract row focused. The LEFT OUTER JOIN keeps partidas without invoices, whose
    ''' numTot is then NULL.
    ''' </summary>
    Private Sub CargarPartidas(nCdCliente As Long)
        Dim sSql As String : Dim Dg As New Funciones.DiseñoGrid

        sSql = "SELECT Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal, SUM(FacClientes.numTotalFactura) " &
            "AS numTot FROM Contratos_Partidas LEFT OUTER JOIN FacClientes ON Contratos_Partidas.numID = FacClientes.numCdPartida WHERE Contratos_Partidas.numIDContrato =" & objFunciones.QuitarNuloN(grdContratosView.GetFocusedRowCellValue("numID")) &
                " GROUP BY Contratos_Partidas.numID, Contratos_Partidas.strPartida, Contratos_Partidas.fecFechaInicio, Contratos_Partidas.fecFechaFin, Contratos_Partidas.numBaseImp, Contratos_Partidas.numIva, Contratos_Partidas.numTotal ORDER BY Contratos_Partidas.fecFechaInicio  "

        Dg.sDatosGridView = {{"ID", "numID", "50", "Entero"}, {"Contrato", "strPartida", "240", "Texto"}, {"Fecha Inicio", "fecFechaInicio", "80", "Fecha"}, {"Fecha Fin", "fecFechaFin", "80", "Fecha"}, {"B. Imponible", "numBaseImp", "100", "Importe"},
            {"IVA", "numIva", "80", "Importe"}, {"Importe Total", "numTotal", "80", "Importe"}, {"Total Facturado", "numTot", "100", "Importe"}}

        ' bPrimera1 acts as a first-load flag for this grid only, kept separate from the contracts
        ' and invoices flags.
        grdPartidas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPartidas, grdPartidasView, "Partidas / Lote del Cliente : " & slueNombre.Text, Dg.sDatosGridView, "Partidas / Lote del Cliente : " & slueNombre.Text, "Contratos_Partidas", sSql, False, bPrimera1, False, False, False, Nothing)
        grdPartidasView.Columns.Item("numID").Visible = False
        bPrimera1 = True

        ' The footer sums the base, IVA and total amounts with n2 number format, not currency.
        ' numTot gets no summary.
        grdPartidasView.Columns.Item("numBaseImp").Summary.Clear() : grdPartidasView.Columns.Item("numIva").Summary.Clear() : grdPartidasView.Columns.Item("numTotal").Summary.Clear()
        grdPartidasView.Columns.Item("numBaseImp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBaseImp", "{0:n2}")})
        grdPartidasView.Columns.Item("numIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numIva", "{0:n2}")})
        grdPartidasView.Columns.Item("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:n2}")})
        grdPartidasView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' Toggles the contracts grid between read-only and editable, and the button caption follows
    ''' the state. Enabling grants edit rights on five columns. Cancelling clears only the
    ''' view-level Editable flag, so the column AllowEdit settings stay True but have no effect
    ''' while the view is read-only.
    ''' </summary>
    Private Sub nbEditar1_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditar1.ElementClick
        If Not grdContratosView.OptionsBehavior.Editable Then
            grdContratosView.OptionsBehavior.Editable = True
            grdContratosView.Columns.Item("strContrato").OptionsColumn.AllowEdit = True
            grdContratosView.Columns.Item("fecFechaInicio").OptionsColumn.AllowEdit = True
            grdContratosView.Columns.Item("fecFechaFin").OptionsColumn.AllowEdit = True
            grdContratosView.Columns.Item("numBaseImp").OptionsColumn.AllowEdit = True
            grdContratosView.Columns.Item("numTotal").OptionsColumn.AllowEdit = True
            nbEditar1.Caption = "Cancelar Edición"
        Else            'sino lo pongo como sólo lectura
            grdContratosView.OptionsBehavior.Editable = False
            nbEditar1.Caption = "Editar Rejilla"
        End If
    End Sub

#End Region

End Class
