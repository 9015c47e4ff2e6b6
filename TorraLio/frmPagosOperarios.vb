Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports vb = Microsoft.VisualBasic
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

''' <summary>
''' Form that keeps the master table dtNomina and the detail table dtDetalles inside one DataSet so
''' that grdNomina can show each operator's route-sheet expenses under that operator's monthly row.
''' Every query and every write in the form reads the month from cboMes and the year from seAño.
''' </summary>
Public Class frmPagosOperarios

    ''' <summary>
    ''' Master table with one row per operator for the selected month. CrearColumnas gives it its
    ''' schema, LLenarRejilla fills it and CargarRejilla clears it before each reload.
    ''' </summary>
    Dim dtNomina As New DataTable
    ''' <summary>
    ''' Detail table of CRM_GastosEvento rows. Its schema comes from the second layout in
    ''' CrearColumnas and LLenarDetalles fills it. It is the child side of the "Hojas" relation in
    ''' ds.
    ''' </summary>
    Dim dtDetalles As New DataTable
    ''' <summary>
    ''' Holds dtNomina, dtDetalles and the "Hojas" relation between them. It is built once in
    ''' CrearColumnas, and CargarRejilla empties only its rows, so the tables and the relation
    ''' survive reloads.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Helper that links the scBuscar search box to grdNomina and grdNominaView. The link is made
    ''' once, when the form loads.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim dtDiasHojaRuta As New DataTable
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Shared by both CellValueChanged handlers. grdHojasView_CellValueChanged sets it after
    ''' writing a boolean. The next CellValueChanged in either grid finds it set, clears it and
    ''' returns without writing to the database.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False

    ''' <summary>
    ''' Load order matters. The month list and the year and month defaults must exist before
    ''' CrearColumnas, CargarRejilla and MarcarCeldasPagadas run, because all of their queries read
    ''' seAño and cboMes.SelectedIndex.
    ''' </summary>
    Private Sub frmNominaServAlq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Vincular los controles
        clsControlscBuscar.VincularControlBuscar(grdNomina, grdNominaView, MyBase.Name, scBuscar, False)

        objFunciones.InicializaForm(Me)

        ' The months are added in calendar order, with or without translation, so SelectedIndex +
        ' 1 is always the month number used in the SQL filters. For example, index 0 gives month
        ' 1.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Enero", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Febrero", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Marzo", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Abril", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Mayo", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Junio", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Julio", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Agosto", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Septiembre", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Octubre", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Noviembre", False))
            cboMes.Properties.Items.Add(objFunciones.TraducirTexto("Diciembre", False))
        Else
            Me.cboMes.Properties.Items.Add("Enero")
            Me.cboMes.Properties.Items.Add("Febrero")
            Me.cboMes.Properties.Items.Add("Marzo")
            Me.cboMes.Properties.Items.Add("Abril")
            Me.cboMes.Properties.Items.Add("Mayo")
            Me.cboMes.Properties.Items.Add("Junio")
            Me.cboMes.Properties.Items.Add("Julio")
            Me.cboMes.Properties.Items.Add("Agosto")
            Me.cboMes.Properties.Items.Add("Septiembre")
            Me.cboMes.Properties.Items.Add("Octubre")
            Me.cboMes.Properties.Items.Add("Noviembre")
            Me.cboMes.Properties.Items.Add("Diciembre")
        End If

        ' Defaults the year editor to the current year. LLenarRejilla filters operators by this
        ' value.
        seAño.EditValue = Year(Now)
        ' Month(Now) is 1 to 12 and the list index is 0 to 11, hence the minus one. In March,
        ' Month gives 3 and the index becomes 2.
        cboMes.SelectedIndex = Month(Now) - 1

        ' Attaches the shared row-colouring helper to the master view and then to the detail view.
        ' The same field is assigned twice, so after these lines it refers to the helper built for
        ' grdHojasView.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdNominaView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdHojasView, True)
        ' CrearColumnas must run before CargarRejilla. It creates the grid columns, the two tables
        ' and the relation, and CargarRejilla then clears and refills those tables.
        CrearColumnas()

        ' The master rows must exist before MarcarCeldasPagadas runs, because that method finds
        ' each operator's row with LocateByValue on numCdOperario.
        Call CargarRejilla()
        MarcarCeldasPagadas()

        ' Actualizar contro. Controles con datos
        CtlNominaServAlqCRM1.seAño = Year(Now)
        CtlNominaServAlqCRM1.nMes = Month(Now)

        ' Hooks the same colouring helper onto the embedded control's master view and detail view,
        ' and then builds, loads and marks that control in the same order used for this form's own
        ' grid.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(CtlNominaServAlqCRM1.grdNominaView, True)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(CtlNominaServAlqCRM1.grdHojasView, True)

        CtlNominaServAlqCRM1.CrearColumnas()
        CtlNominaServAlqCRM1.CargarRejilla()
        CtlNominaServAlqCRM1.MarcarCeldasPagadas()

        ' The second panel of the splitter is shown only when the embedded control has rows, and
        ' the nbDietas caption is set to match. nbActualizar_ElementClick repeats this logic and
        ' nbDietas_ElementClick toggles it.
        If CtlNominaServAlqCRM1.grdNominaView.RowCount > 0 Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Ocultar Dietas", False)
            Else
                nbDietas.Caption = "Ocultar Dietas"
            End If
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Mostrar Dietas", False)
            Else
                nbDietas.Caption = "Mostrar Dietas"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turns each paid CRM_GastosEvento record of the selected month into a status on the matching
    ''' master cell. It finds the operator's row, builds the column name bolPagadoN from the day of
    ''' fDiaEvento, then writes "parcial" if any record for that operator and day is still unpaid,
    ''' or "pagado" if none is. The focused row of grdNominaView is moved as a side effect. It ends
    ''' by refreshing the totals with InfoImportes.
    ''' </summary>
    Private Sub MarcarCeldasPagadas()

        Dim dtRegistro As DataTable
        Dim drRegistro As DataRow
        Dim dtComprobarPagado As DataTable
        Dim drComprobarPagado As DataRow
        Dim sSql As String

        ' Selects every expense line of the selected year and month that has a route-sheet number,
        ' joined to its event. The rows are ordered by operator.
        sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, " &
                         "CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, " &
                         "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON " &
                         "CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND " &
                         "DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 &
                         "  AND CRM_GastosEvento.strNumHojaRuta<>'' " &
                         "ORDER BY CRM_GastosEvento.numCdOperario"

        dtRegistro = objFunciones.LlenarDataTable(sSql)

        ' With no expense rows the grid keeps the "sinpa" values that LLenarRejilla put into every
        ' bolPagadoN column, but InfoImportes still runs.
        If dtRegistro.Rows.Count > 0 Then

            drRegistro = dtRegistro.Rows(0)

            For Each drRegistro In dtRegistro.Rows

                ' Only paid rows change a cell. An unpaid record on its own never writes
                ' "parcial", because a day becomes "parcial" only when a paid record on that day
                ' triggers the check.
                If drRegistro("bolPagado") = True Then

                    Dim fechaDiaEvento As Date
                    Dim diaEvento As Integer
                    Dim nombreColumnaCheck As String

                    ' Obtener la fecha de
                    fechaDiaEvento = CDate(drRegistro("fDiaEvento"))

                    ' Obtenemos el día de la
                    diaEvento = fechaDiaEvento.Day

                    ' Obtenemos el nombre de la columna 
                    nombreColumnaCheck = "bolPagado" & diaEvento

                    ' Poner en primer el registro ini
                    Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(drRegistro("numCdOperario")))

                    ' Looks for any unpaid record of the same operator on the same event day. For
                    ' example, if an operator has two expenses on day 9 and only one is paid, this
                    ' query returns the other one and the cell becomes "parcial".
                    sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=0 AND fDiaEvento = '" & drRegistro("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drRegistro("numCdOperario")

                    dtComprobarPagado = objFunciones.LlenarDataTable(sSql)

                    If dtComprobarPagado.Rows.Count > 0 Then
                        drComprobarPagado = dtComprobarPagado.Rows(0)
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, nombreColumnaCheck, "parcial")
                    Else
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, nombreColumnaCheck, "pagado")
                    End If

                End If

            Next

        End If
        InfoImportes()
    End Sub
    ''' <summary>
    ''' Rebuilds the master rows for the selected year and month, then configures the view. The
    ''' lookup column, grouping, custom month sort, hidden helper columns, footer sum and caption
    ''' are reapplied on every call, and all groups end expanded.
    ''' </summary>
    Private Sub CargarRejilla()
        '*******************************************************************
        'Creado: 
        'Modificado:    04/01/2011
        'Descripción:   Estructura de la rejilla y valores de inicio
        'Parámetros:    
        '*******************************************************************
        '
        ds.Clear()
        dtNomina.Clear()
        dtDetalles.Clear()

        ' LLenarRejilla fills the same dtNomina instance and returns it, so this assignment leaves
        ' the table that belongs to ds in place.
        dtNomina = LLenarRejilla()

        ' Sets up numCdAlmacen as a lookup column. The query pairs each warehouse code with its
        ' name, so the cell can show the name for the stored code.
        objDesignerGridBand.LlenarSlueEnGridView("SELECT numCdAlmacen, strNomAlmacen FROM Almacenes", grdNominaView, "numCdAlmacen", "Almacén", 60,
                                                  "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False)

        grdNomina.Visible = True

        grdNominaView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        ' strNombreMes holds a month name, which would sort alphabetically. The custom sort mode
        ' sends the comparison to grdNominaView_CustomColumnSort, which orders rows by numMes
        ' instead.
        grdNominaView.Columns.Item("strNombreMes").GroupIndex = -1
        grdNominaView.Columns.Item("strNombreMes").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        grdNominaView.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.True
        AddHandler grdNominaView.CustomColumnSort, AddressOf grdNominaView_CustomColumnSort
        grdNominaView.Columns.Item("strNombreMes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        ' Adds an explicit ascending sort entry for the month column so that the custom comparison
        ' is applied to the current rows.
        Dim sort As DevExpress.XtraGrid.Columns.GridColumnSortInfo
        sort = New DevExpress.XtraGrid.Columns.GridColumnSortInfo(grdNominaView.Columns.Item("strNombreMes"), DevExpress.Data.ColumnSortOrder.Ascending) ' Ascending Descending
        grdNominaView.SortInfo.Add(sort)
        ' Groups the master rows by month name. Because only one month is loaded, a reload
        ' normally yields a single group.
        objFunciones.CrearGrupoGRIDView(grdNomina, grdNominaView, "strNombreMes", True, 1) 'Si no se selecciona ninguna columna para el groupBand el programa lo selecciona por defecto.

        ' numMes, numAño and numCdOperario are still needed as data: numMes drives sorting and
        ' e-mail, numAño drives cmdEliminar_Click, and numCdOperario drives the relation and row
        ' lookups. They are only hidden from view.
        grdNominaView.Columns.Item("numMes").Visible = False
        grdNominaView.Columns.Item("numAño").Visible = False
        grdNominaView.Columns.Item("numCdOperario").Visible = False

        ' Adds the group sum of numTotal, then replaces the column's footer summary with a single
        ' sum. The format "{0:c0}" shows currency with no decimals, so 1234.6 appears as 1,235
        ' with the culture's currency symbol.
        objFunciones.CrearSumatorioGrupoGRIDView(grdNomina, grdNominaView, "numTotal", "{0:c0}", DevExpress.Data.SummaryItemType.Sum)

        grdNominaView.Columns("numTotal").Summary.Clear()
        grdNominaView.Columns("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c0}")})

        grdHojasView.OptionsView.ShowViewCaption = False

        ' Hides the key columns of the detail view. numID and numIdEvento stay in the data because
        ' the edit handlers and the double-click handler read them.
        grdHojasView.Columns.Item("numID").Visible = False
        grdHojasView.Columns.Item("numIdEvento").Visible = False
        grdHojasView.Columns.Item("numCdOperario").Visible = False

        ' bolPagado1 to bolPagado31 hold the status text ("sinpa", "parcial" or "pagado") that
        ' only drives the colour of numDia1 to numDia31, so they are never shown.
        For i = 1 To 31
            grdNominaView.Columns.Item("bolPagado" & i).Visible = False
        Next

        grdNominaView.OptionsView.ShowFooter = True ' Mostrar la Linea de total

        grdNominaView.OptionsView.ShowViewCaption = True

        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            grdNominaView.ViewCaption = objFunciones.TraducirTexto("PAGOS A OPERARIOS", False)
        Else
            grdNominaView.ViewCaption = "PAGOS A OPERARIOS"
        End If

        ' Expands every month group so that the operator rows are visible right after a reload.
        grdNominaView.ExpandAllGroups()

    End Sub
    ''' <summary>
    ''' Copies each row of the given query into dtDetalles, skipping rows whose numGastos is 0. The
    ''' 15 values are passed by position, so their order must match the second column layout in
    ''' CrearColumnas.
    ''' </summary>
    Private Function LLenarDetalles(lSql As String) As DataTable
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
        Dim dr As DataRow

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                ' A zero amount is left out of the detail grid, even though the same record still
                ' counts in the InfoImportes sums, where it adds nothing.
                If dr("numGastos") <> 0 Then
                    dtDetalles.Rows.Add(dr("numID"), dr("numIdEvento"), dr("strNombreCliente"), dr("fFechaEvento"), dr("fFechaEventoFin"),
                                        dr("sLugar"), dr("numGastos"), dr("strConcepto"), dr("numCdOperario"), dr("bolPagado"),
                                        dr("fecFechaPago"), dr("fDiaEvento"), dr("strNotas"), dr("strCategoria"), dr("strNumHojaRuta"))
                End If
            Next
        End If

    End Function

    ''' <summary>
    ''' Colours a day cell from its status text: "sinpa" gives white on red and "pagado" gives white
    ''' on green. Any other value, including "parcial", empty or Nothing, leaves the appearance
    ''' unchanged.
    ''' </summary>
    Private Sub colorearCelda(e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs, sEstado As String)

        Select Case sEstado
            Case "sinpa"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            Case "pagado"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
        End Select

        Exit Sub

    End Sub
    ''' <summary>
    ''' Describes both grids as arrays of four strings per column (caption, field name, width, type)
    ''' and passes each array to CrearColumnasGridView, which returns a matching DataTable. The two
    ''' tables are then put into ds and linked through numCdOperario.
    ''' </summary>
    Private Sub CrearColumnas()
        Dim z As Funciones.DiseñoGrid

        ' *************************************************************************************************************
        '   Configurar las columnas del fichero que estoy consultando 
        ' *************************************************************************************************************
        ReDim z.sDatosGridView(69, 4 - 1)

        ' The image column that grdNominaView_DoubleClick uses as its only active target for
        ' sending the monthly summary e-mail.
        z.sDatosGridView(0, 0) = " " : z.sDatosGridView(0, 1) = "imgEmail"
        z.sDatosGridView(0, 2) = "25" : z.sDatosGridView(0, 3) = "Object" ' Tipo no buscable

        z.sDatosGridView(1, 0) = "mes" : z.sDatosGridView(1, 1) = "numMes"
        z.sDatosGridView(1, 2) = "80" : z.sDatosGridView(1, 3) = "Entero" ' Tipo no buscable

        z.sDatosGridView(2, 0) = "Código" : z.sDatosGridView(2, 1) = "numCdOperario"
        z.sDatosGridView(2, 2) = "75" : z.sDatosGridView(2, 3) = "Entero" ' Tipo no buscable

        z.sDatosGridView(3, 0) = "Operario" : z.sDatosGridView(3, 1) = "strNomOperario"
        z.sDatosGridView(3, 2) = "160" : z.sDatosGridView(3, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(4, 0) = "Año" : z.sDatosGridView(4, 1) = "numAño"
        z.sDatosGridView(4, 2) = "80" : z.sDatosGridView(4, 3) = "Entero" ' Tipo no buscable

        z.sDatosGridView(5, 0) = "Mes" : z.sDatosGridView(5, 1) = "strNombreMes"
        z.sDatosGridView(5, 2) = "100" : z.sDatosGridView(5, 3) = "Texto" ' Tipo no buscable


        ' The numDiaN / bolPagadoN order is mirrored exactly by the Rows.Add call in
        ' LLenarRejilla. Inserting or moving a column here shifts every value that follows it.
        z.sDatosGridView(6, 0) = "1" : z.sDatosGridView(6, 1) = "numDia1"
        z.sDatosGridView(6, 2) = "55" : z.sDatosGridView(6, 3) = "Entero" ' Tipo no buscable
        ' The status columns are typed as text because they hold "sinpa", "parcial" or "pagado",
        ' not a boolean.
        z.sDatosGridView(7, 0) = "P" : z.sDatosGridView(7, 1) = "bolPagado1"
        z.sDatosGridView(7, 2) = "80" : z.sDatosGridView(7, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(8, 0) = "2" : z.sDatosGridView(8, 1) = "numDia2"
        z.sDatosGridView(8, 2) = "55" : z.sDatosGridView(8, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(9, 0) = "P" : z.sDatosGridView(9, 1) = "bolPagado2"
        z.sDatosGridView(9, 2) = "80" : z.sDatosGridView(9, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(10, 0) = "3" : z.sDatosGridView(10, 1) = "numDia3"
        z.sDatosGridView(10, 2) = "55" : z.sDatosGridView(10, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(11, 0) = "P" : z.sDatosGridView(11, 1) = "bolPagado3"
        z.sDatosGridView(11, 2) = "80" : z.sDatosGridView(11, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(12, 0) = "4" : z.sDatosGridView(12, 1) = "numDia4"
        z.sDatosGridView(12, 2) = "55" : z.sDatosGridView(12, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(13, 0) = "P" : z.sDatosGridView(13, 1) = "bolPagado4"
        z.sDatosGridView(13, 2) = "80" : z.sDatosGridView(13, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(14, 0) = "5" : z.sDatosGridView(14, 1) = "numDia5"
        z.sDatosGridView(14, 2) = "55" : z.sDatosGridView(14, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(15, 0) = "P" : z.sDatosGridView(15, 1) = "bolPagado5"
        z.sDatosGridView(15, 2) = "80" : z.sDatosGridView(15, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(16, 0) = "6" : z.sDatosGridView(16, 1) = "numDia6"
        z.sDatosGridView(16, 2) = "55" : z.sDatosGridView(16, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(17, 0) = "P" : z.sDatosGridView(17, 1) = "bolPagado6"
        z.sDatosGridView(17, 2) = "80" : z.sDatosGridView(17, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(18, 0) = "7" : z.sDatosGridView(18, 1) = "numDia7"
        z.sDatosGridView(18, 2) = "55" : z.sDatosGridView(18, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(19, 0) = "P" : z.sDatosGridView(19, 1) = "bolPagado7"
        z.sDatosGridView(19, 2) = "80" : z.sDatosGridView(19, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(20, 0) = "8" : z.sDatosGridView(20, 1) = "numDia8"
        z.sDatosGridView(20, 2) = "55" : z.sDatosGridView(20, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(21, 0) = "P" : z.sDatosGridView(21, 1) = "bolPagado8"
        z.sDatosGridView(21, 2) = "80" : z.sDatosGridView(21, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(22, 0) = "9" : z.sDatosGridView(22, 1) = "numDia9"
        z.sDatosGridView(22, 2) = "55" : z.sDatosGridView(22, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(23, 0) = "P" : z.sDatosGridView(23, 1) = "bolPagado9"
        z.sDatosGridView(23, 2) = "80" : z.sDatosGridView(23, 3) = "Texto" ' Tipo no buscable

        ' Days 10 to 31 get 65 pixels instead of 55, one step wider than the single-digit days.
        z.sDatosGridView(24, 0) = "10" : z.sDatosGridView(24, 1) = "numDia10"
        z.sDatosGridView(24, 2) = "65" : z.sDatosGridView(24, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(25, 0) = "P" : z.sDatosGridView(25, 1) = "bolPagado10"
        z.sDatosGridView(25, 2) = "80" : z.sDatosGridView(25, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(26, 0) = "11" : z.sDatosGridView(26, 1) = "numDia11"
        z.sDatosGridView(26, 2) = "65" : z.sDatosGridView(26, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(27, 0) = "P" : z.sDatosGridView(27, 1) = "bolPagado11"
        z.sDatosGridView(27, 2) = "80" : z.sDatosGridView(27, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(28, 0) = "12" : z.sDatosGridView(28, 1) = "numDia12"
        z.sDatosGridView(28, 2) = "65" : z.sDatosGridView(28, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(29, 0) = "P" : z.sDatosGridView(29, 1) = "bolPagado12"
        z.sDatosGridView(29, 2) = "80" : z.sDatosGridView(29, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(30, 0) = "13" : z.sDatosGridView(30, 1) = "numDia13"
        z.sDatosGridView(30, 2) = "65" : z.sDatosGridView(30, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(31, 0) = "P" : z.sDatosGridView(31, 1) = "bolPagado13"
        z.sDatosGridView(31, 2) = "80" : z.sDatosGridView(31, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(32, 0) = "14" : z.sDatosGridView(32, 1) = "numDia14"
        z.sDatosGridView(32, 2) = "65" : z.sDatosGridView(32, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(33, 0) = "P" : z.sDatosGridView(33, 1) = "bolPagado14"
        z.sDatosGridView(33, 2) = "80" : z.sDatosGridView(33, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(34, 0) = "15" : z.sDatosGridView(34, 1) = "numDia15"
        z.sDatosGridView(34, 2) = "65" : z.sDatosGridView(34, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(35, 0) = "P" : z.sDatosGridView(35, 1) = "bolPagado15"
        z.sDatosGridView(35, 2) = "80" : z.sDatosGridView(35, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(36, 0) = "16" : z.sDatosGridView(36, 1) = "numDia16"
        z.sDatosGridView(36, 2) = "65" : z.sDatosGridView(36, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(37, 0) = "P" : z.sDatosGridView(37, 1) = "bolPagado16"
        z.sDatosGridView(37, 2) = "80" : z.sDatosGridView(37, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(38, 0) = "17" : z.sDatosGridView(38, 1) = "numDia17"
        z.sDatosGridView(38, 2) = "65" : z.sDatosGridView(38, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(39, 0) = "P" : z.sDatosGridView(39, 1) = "bolPagado17"
        z.sDatosGridView(39, 2) = "80" : z.sDatosGridView(39, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(40, 0) = "18" : z.sDatosGridView(40, 1) = "numDia18"
        z.sDatosGridView(40, 2) = "65" : z.sDatosGridView(40, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(41, 0) = "P" : z.sDatosGridView(41, 1) = "bolPagado18"
        z.sDatosGridView(41, 2) = "80" : z.sDatosGridView(41, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(42, 0) = "19" : z.sDatosGridView(42, 1) = "numDia19"
        z.sDatosGridView(42, 2) = "65" : z.sDatosGridView(42, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(43, 0) = "P" : z.sDatosGridView(43, 1) = "bolPagado19"
        z.sDatosGridView(43, 2) = "80" : z.sDatosGridView(43, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(44, 0) = "20" : z.sDatosGridView(44, 1) = "numDia20"
        z.sDatosGridView(44, 2) = "65" : z.sDatosGridView(44, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(45, 0) = "P" : z.sDatosGridView(45, 1) = "bolPagado20"
        z.sDatosGridView(45, 2) = "80" : z.sDatosGridView(45, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(46, 0) = "21" : z.sDatosGridView(46, 1) = "numDia21"
        z.sDatosGridView(46, 2) = "65" : z.sDatosGridView(46, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(47, 0) = "P" : z.sDatosGridView(47, 1) = "bolPagado21"
        z.sDatosGridView(47, 2) = "80" : z.sDatosGridView(47, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(48, 0) = "22" : z.sDatosGridView(48, 1) = "numDia22"
        z.sDatosGridView(48, 2) = "65" : z.sDatosGridView(48, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(49, 0) = "P" : z.sDatosGridView(49, 1) = "bolPagado22"
        z.sDatosGridView(49, 2) = "80" : z.sDatosGridView(49, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(50, 0) = "23" : z.sDatosGridView(50, 1) = "numDia23"
        z.sDatosGridView(50, 2) = "65" : z.sDatosGridView(50, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(51, 0) = "P" : z.sDatosGridView(51, 1) = "bolPagado23"
        z.sDatosGridView(51, 2) = "80" : z.sDatosGridView(51, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(52, 0) = "24" : z.sDatosGridView(52, 1) = "numDia24"
        z.sDatosGridView(52, 2) = "65" : z.sDatosGridView(52, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(53, 0) = "P" : z.sDatosGridView(53, 1) = "bolPagado24"
        z.sDatosGridView(53, 2) = "80" : z.sDatosGridView(53, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(54, 0) = "25" : z.sDatosGridView(54, 1) = "numDia25"
        z.sDatosGridView(54, 2) = "65" : z.sDatosGridView(54, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(55, 0) = "P" : z.sDatosGridView(55, 1) = "bolPagado25"
        z.sDatosGridView(55, 2) = "80" : z.sDatosGridView(55, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(56, 0) = "26" : z.sDatosGridView(56, 1) = "numDia26"
        z.sDatosGridView(56, 2) = "65" : z.sDatosGridView(56, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(57, 0) = "P" : z.sDatosGridView(57, 1) = "bolPagado26"
        z.sDatosGridView(57, 2) = "80" : z.sDatosGridView(57, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(58, 0) = "27" : z.sDatosGridView(58, 1) = "numDia27"
        z.sDatosGridView(58, 2) = "65" : z.sDatosGridView(58, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(59, 0) = "P" : z.sDatosGridView(59, 1) = "bolPagado27"
        z.sDatosGridView(59, 2) = "80" : z.sDatosGridView(59, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(60, 0) = "28" : z.sDatosGridView(60, 1) = "numDia28"
        z.sDatosGridView(60, 2) = "65" : z.sDatosGridView(60, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(61, 0) = "P" : z.sDatosGridView(61, 1) = "bolPagado28"
        z.sDatosGridView(61, 2) = "80" : z.sDatosGridView(61, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(62, 0) = "29" : z.sDatosGridView(62, 1) = "numDia29"
        z.sDatosGridView(62, 2) = "65" : z.sDatosGridView(62, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(63, 0) = "P" : z.sDatosGridView(63, 1) = "bolPagado29"
        z.sDatosGridView(63, 2) = "80" : z.sDatosGridView(63, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(64, 0) = "30" : z.sDatosGridView(64, 1) = "numDia30"
        z.sDatosGridView(64, 2) = "65" : z.sDatosGridView(64, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(65, 0) = "P" : z.sDatosGridView(65, 1) = "bolPagado30"
        z.sDatosGridView(65, 2) = "80" : z.sDatosGridView(65, 3) = "Texto" ' Tipo no buscable

        z.sDatosGridView(66, 0) = "31" : z.sDatosGridView(66, 1) = "numDia31"
        z.sDatosGridView(66, 2) = "65" : z.sDatosGridView(66, 3) = "Entero" ' Tipo no buscable
        z.sDatosGridView(67, 0) = "P" : z.sDatosGridView(67, 1) = "bolPagado31"
        z.sDatosGridView(67, 2) = "80" : z.sDatosGridView(67, 3) = "Texto" ' Tipo no buscable

        ' Index 68 receives T32, the month total. The numTotal field name is what the footer and
        ' group summaries in CargarRejilla refer to.
        z.sDatosGridView(68, 0) = "Total" : z.sDatosGridView(68, 1) = "numTotal"
        z.sDatosGridView(68, 2) = "100" : z.sDatosGridView(68, 3) = "Entero" ' Tipo no buscable

        ' Last column, filled from the operator's numCdAlmacen. CargarRejilla turns it into a
        ' lookup of warehouse names.
        z.sDatosGridView(69, 0) = "Delegación" : z.sDatosGridView(69, 1) = "numCdAlmacen"
        z.sDatosGridView(69, 2) = "150" : z.sDatosGridView(69, 3) = "Entero" ' Tipo no buscable

        dtNomina = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdNominaView, z.sDatosGridView, "Nómina", "CRM_HojasRuta_Operarios")

        ' ******************************************************************************************************************
        '   Rejilla Hojas de Ruta
        ' ******************************************************************************************************************
        ReDim z.sDatosGridView(14, 4 - 1)

        z.sDatosGridView(0, 0) = "id" : z.sDatosGridView(0, 1) = "numID"
        z.sDatosGridView(0, 2) = "50" : z.sDatosGridView(0, 3) = "Entero"
        z.sDatosGridView(1, 0) = "id Evento" : z.sDatosGridView(1, 1) = "numIdEvento"
        z.sDatosGridView(1, 2) = "50" : z.sDatosGridView(1, 3) = "Entero"
        z.sDatosGridView(2, 0) = "Evento" : z.sDatosGridView(2, 1) = "strNombreCliente"
        z.sDatosGridView(2, 2) = "190" : z.sDatosGridView(2, 3) = "Memo"
        z.sDatosGridView(3, 0) = "Inicio" : z.sDatosGridView(3, 1) = "fFechaEvento"
        z.sDatosGridView(3, 2) = "90" : z.sDatosGridView(3, 3) = "Fecha" ' Tipo no buscable
        z.sDatosGridView(4, 0) = "Fin" : z.sDatosGridView(4, 1) = "fFechaEventoFin"
        z.sDatosGridView(4, 2) = "90" : z.sDatosGridView(4, 3) = "Fecha" ' Tipo no buscable
        z.sDatosGridView(5, 0) = "Lugar" : z.sDatosGridView(5, 1) = "sLugar"
        z.sDatosGridView(5, 2) = "300" : z.sDatosGridView(5, 3) = "Memo"
        z.sDatosGridView(6, 0) = "Importe" : z.sDatosGridView(6, 1) = "numGastos"
        z.sDatosGridView(6, 2) = "80" : z.sDatosGridView(6, 3) = "Importe" ' Tipo no buscable
        z.sDatosGridView(7, 0) = "En Calidad de..." : z.sDatosGridView(7, 1) = "strConcepto"
        z.sDatosGridView(7, 2) = "150" : z.sDatosGridView(7, 3) = "Memo"
        z.sDatosGridView(8, 0) = "Operario" : z.sDatosGridView(8, 1) = "numCdOperario"
        z.sDatosGridView(8, 2) = "100" : z.sDatosGridView(8, 3) = "Entero" ' Tipo no buscable
        ' The only checkbox column in the detail view. grdHojasView_ShowingEditor locks it once it
        ' is true, and the Delete key in grdHojasView_KeyDown is what clears it.
        z.sDatosGridView(9, 0) = "Pago Realizado" : z.sDatosGridView(9, 1) = "bolPagado"
        z.sDatosGridView(9, 2) = "150" : z.sDatosGridView(9, 3) = "CheckBox"
        z.sDatosGridView(10, 0) = "Pago" : z.sDatosGridView(10, 1) = "fecFechaPago"
        z.sDatosGridView(10, 2) = "90" : z.sDatosGridView(10, 3) = "Fecha" ' Tipo no buscable
        z.sDatosGridView(11, 0) = "Día Evento" : z.sDatosGridView(11, 1) = "fDiaEvento"
        z.sDatosGridView(11, 2) = "130" : z.sDatosGridView(11, 3) = "Fecha" ' Tipo no buscable
        z.sDatosGridView(12, 0) = "Notas" : z.sDatosGridView(12, 1) = "strNotas"
        z.sDatosGridView(12, 2) = "400" : z.sDatosGridView(12, 3) = "Memo"
        z.sDatosGridView(13, 0) = "Categoría" : z.sDatosGridView(13, 1) = "strCategoria"
        z.sDatosGridView(13, 2) = "120" : z.sDatosGridView(13, 3) = "Texto"
        z.sDatosGridView(14, 0) = "Hoja Ruta" : z.sDatosGridView(14, 1) = "strNumHojaRuta"
        z.sDatosGridView(14, 2) = "130" : z.sDatosGridView(14, 3) = "Texto"

        ' The detail view is built on the same grdNomina control, with its own table and
        ' CRM_GastosEvento as the source name.
        dtDetalles = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdHojasView, z.sDatosGridView, "Eventos", "CRM_GastosEvento")

        ' Both tables must belong to the same DataSet before the relation can be created.
        ds.Tables.Add(dtNomina)
        ds.Tables.Add(dtDetalles)

        ' Parent and child are linked on operator code alone. The final False means no constraints
        ' are created, so detail rows without a matching master row, or repeated codes, are not
        ' rejected.
        ds.Relations.Add("Hojas", ds.Tables(dtNomina.TableName).Columns("numCdOperario"), ds.Tables(dtDetalles.TableName).Columns("numCdOperario"), False)

        ' Allows edits in the master view. Whether an edit is saved depends on
        ' grdNominaView_CellValueChanged.
        grdNominaView.OptionsBehavior.Editable = True

    End Sub
    ''' <summary>
    ''' Builds the master rows. It lists every operator with route-sheet lines in the selected year,
    ''' sums that operator's amounts per calendar day of the selected month, and adds one row when
    ''' the month total is positive. For each such operator it also loads the detail expenses into
    ''' dtDetalles. It returns dtNomina.
    ''' </summary>
    Private Function LLenarRejilla() As DataTable

        Dim dtTEMP As DataTable
        Dim drTEMP As DataRow
        Dim dtRegistros As DataTable
        Dim drRegistro As DataRow
        Dim x As Integer

        ' Detaches the grid while rows are added. If no operator yields a row, the grid stays
        ' unbound after this call.
        grdNomina.DataSource = Nothing
        ' Obtener los registros de las hojas de ruta donde el operario es el calidad 
        Dim lSql As String = "SELECT DISTINCT CRM_HojasRuta_Operarios.numCdOperario, Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre, " &
                         "Operarios.numCdAlmacen FROM CRM_HojasRuta_Operarios INNER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo WHERE " &
                         "DATEPART(yyyy, fecFechaDia) = '" & seAño.EditValue & "' AND numCdOperario<>0 ORDER BY CRM_HojasRuta_Operarios.numCdOperario"

        dtTEMP = objFunciones.LlenarDataTable(lSql)

        If dtTEMP.Rows.Count > 0 Then

            drTEMP = dtTEMP.Rows(0)

            For Each drTEMP In dtTEMP.Rows

                ' Start and end are both the selected month, so this loop body runs exactly once,
                ' with x set to the month number.
                For x = cboMes.SelectedIndex + 1 To cboMes.SelectedIndex + 1

                    ' Groups by date and by numImporteDia, so one day can return several rows.
                    ' They are added together below: a day with rows totalling 40 and 25 ends with
                    ' T3 = 65 if that day is the 3rd.
                    lSql = "SELECT DISTINCT DATEPART(dd, CRM_HojasRuta_Operarios.fecFechaDia) AS Dia, SUM(CRM_HojasRuta_Operarios.numImporteDia) AS nTOTALDIA, " &
                        " CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, CRM_HojasRuta_Operarios.numImporteDia, " &
                        "CRM_HojasRuta_Operarios.fecFechaDia, DATENAME(month, CRM_HojasRuta_Operarios.fecFechaDia) AS NombreMes, Operarios.strNombre + ' ' + " &
                        "Operarios.strApellidos AS sNombre FROM CRM_HojasRuta_Operarios INNER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo " &
                        "WHERE DATEPART(yyyy, fecFechaDia) = '" & seAño.EditValue & "' AND DATEPART(mm, fecFechaDia) = " & x & " AND numCdOperario = " & drTEMP("numCdOperario") &
                        " GROUP BY CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, CRM_HojasRuta_Operarios.numImporteDia, " &
                        "CRM_HojasRuta_Operarios.fecFechaDia, Operarios.strApellidos, " & vbCrLf &
                        "                         Operarios.strNombre ORDER BY numCdOperario"

                    dtRegistros = objFunciones.LlenarDataTable(lSql)

                    ' Single-precision accumulators for days 1 to 31, plus T32 for the month. A
                    ' Dim without an initializer inside a loop keeps its value between iterations
                    ' in VB, which is why they are zeroed by hand after each operator.
                    Dim T1, T2, T3, T4, T5, T6, T7, T8, T9, T10, T11, T12, T13, T14, T15, T16, T17, T18, T19, T20 As Single
                    Dim T21, T22, T23, T24, T25, T26, T27, T28, T29, T30, T31 As Single
                    Dim T32 As Single

                    If dtRegistros.Rows.Count > 0 Then

                        drRegistro = dtRegistros.Rows(0)

                        For Each drRegistro In dtRegistros.Rows

                            ' The day number from DATEPART(dd) selects the accumulator. Values
                            ' outside 1 to 31 cannot occur for a date, so no Case Else is needed.
                            Select Case drRegistro("Dia")
                                Case 1
                                    T1 += drRegistro("nTOTALDIA")
                                Case 2
                                    T2 += drRegistro("nTOTALDIA")
                                Case 3
                                    T3 += drRegistro("nTOTALDIA")
                                Case 4
                                    T4 += drRegistro("nTOTALDIA")
                                Case 5
                                    T5 += drRegistro("nTOTALDIA")
                                Case 6
                                    T6 += drRegistro("nTOTALDIA")
                                Case 7
                                    T7 += drRegistro("nTOTALDIA")
                                Case 8
                                    T8 += drRegistro("nTOTALDIA")
                                Case 9
                                    T9 += drRegistro("nTOTALDIA")
                                Case 10
                                    T10 += drRegistro("nTOTALDIA")
                                Case 11
                                    T11 += drRegistro("nTOTALDIA")
                                Case 12
                                    T12 += drRegistro("nTOTALDIA")
                                Case 13
                                    T13 += drRegistro("nTOTALDIA")
                                Case 14
                                    T14 += drRegistro("nTOTALDIA")
                                Case 15
                                    T15 += drRegistro("nTOTALDIA")
                                Case 16
                                    T16 += drRegistro("nTOTALDIA")
                                Case 17
                                    T17 += drRegistro("nTOTALDIA")
                                Case 18
                                    T18 += drRegistro("nTOTALDIA")
                                Case 19
                                    T19 += drRegistro("nTOTALDIA")
                                Case 20
                                    T20 += drRegistro("nTOTALDIA")
                                Case 21
                                    T21 += drRegistro("nTOTALDIA")
                                Case 22
                                    T22 += drRegistro("nTOTALDIA")
                                Case 23
                                    T23 += drRegistro("nTOTALDIA")
                                Case 24
                                    T24 += drRegistro("nTOTALDIA")
                                Case 25
                                    T25 += drRegistro("nTOTALDIA")
                                Case 26
                                    T26 += drRegistro("nTOTALDIA")
                                Case 27
                                    T27 += drRegistro("nTOTALDIA")
                                Case 28
                                    T28 += drRegistro("nTOTALDIA")
                                Case 29
                                    T29 += drRegistro("nTOTALDIA")
                                Case 30
                                    T30 += drRegistro("nTOTALDIA")
                                Case 31
                                    T31 += drRegistro("nTOTALDIA")
                            End Select

                        Next

                        ' CALCULAR total
                        T32 = T1 + T2 + T3 + T4 + T5 + T6 + T7 + T8 + T9 + T10 + T11 + T12 + T13 + T14 + T15 + T16 + T17 + T18 + T19 + T20 + T21 + T22 +
                                  T23 + T24 + T25 + T26 + T27 + T28 + T29 + T30 + T31

                        ' Only positive totals create a row. A month whose amounts cancel out to
                        ' 0, or sum below 0, leaves the operator off the grid and skips the detail
                        ' load.
                        If T32 > 0 Then
                            ' Values are passed by position and follow the CrearColumnas layout.
                            ' After the loop, drRegistro is the last row read, but every row here
                            ' shares the same operator, name and month, so any of them would do.
                            ' Each status starts as "sinpa" until MarcarCeldasPagadas upgrades it.
                            dtNomina.Rows.Add(My.Resources.Mail_16x16, x, drRegistro("numCdOperario"), drRegistro("sNombre"), seAño.EditValue, drRegistro("NombreMes"), T1, "sinpa", T2, "sinpa", T3, "sinpa",
                                              T4, "sinpa", T5, "sinpa", T6, "sinpa",
                                              T7, "sinpa", T8, "sinpa", T9, "sinpa",
                                              T10, "sinpa", T11, "sinpa", T12, "sinpa",
                                              T13, "sinpa", T14, "sinpa", T15, "sinpa",
                                              T16, "sinpa", T17, "sinpa", T18, "sinpa",
                                              T19, "sinpa", T20, "sinpa", T21, "sinpa",
                                              T22, "sinpa", T23, "sinpa", T24, "sinpa",
                                              T25, "sinpa", T26, "sinpa", T27, "sinpa",
                                              T28, "sinpa", T29, "sinpa", T30, "sinpa", T31, "sinpa", T32, drTEMP("numCdAlmacen"))
                        End If

                        ' Resets the day sums so that the next operator starts from zero. T32 is
                        ' kept until after the detail decision below.
                        T1 = 0 : T2 = 0 : T3 = 0 : T4 = 0 : T5 = 0 : T6 = 0 : T7 = 0 : T8 = 0 : T9 = 0 : T10 = 0 : T11 = 0 : T12 = 0 : T13 = 0 : T14 = 0 : T15 = 0 : T16 = 0 : T17 = 0 : T18 = 0 : T19 = 0 : T20 = 0 : T21 = 0 : T22 = 0
                        T23 = 0 : T24 = 0 : T25 = 0 : T26 = 0 : T27 = 0 : T28 = 0 : T29 = 0 : T30 = 0 : T31 = 0

                        ' Rebinding on every pass is harmless because it is always the same table.
                        grdNomina.DataSource = dtNomina ' asignamos la rejilla

                        If T32 > 0 Then

                            ' Loads that operator's route-sheet expenses for the month, ordered by
                            ' event day, into dtDetalles. This is the child data shown under the
                            ' master row.
                            lSql = "SELECT DISTINCT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, " &
                           "CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, " &
                           "CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, " &
                           "CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, " &
                           "CRM_GastosEvento.strCategoria FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
                         "WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND DATEPART(mm, fDiaEvento) = " & x & " AND numCdOperario = " & drTEMP("numCdOperario") &
                         " AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"

                            LLenarDetalles(lSql)

                        End If

                        ' Zeroed only now, because the detail check above still needed the total.
                        T32 = 0

                    End If

                Next x

            Next

        End If

        ' Returns the module-level table itself, not a copy.
        LLenarRejilla = dtNomina

    End Function

    ''' <summary>
    ''' Orders master rows by the hidden numMes of the underlying list rows instead of by the
    ''' displayed month name. For example, month 2 against month 11 gives -1. Setting Handled tells
    ''' the grid to use this result.
    ''' </summary>
    Private Sub grdNominaView_CustomColumnSort(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles grdNominaView.CustomColumnSort

        ' Get the original monthNumber column values for the current rows.
        Dim monthNumber1 As Integer = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex1, grdNominaView.Columns("numMes")))
        Dim monthNumber2 As Integer = Convert.ToInt32(grdNominaView.GetListSourceRowCellValue(e.ListSourceRowIndex2, grdNominaView.Columns("numMes")))

        ' Sort the current rows by the monthNumber column values.
        If monthNumber1 < monthNumber2 Then
            e.Result = -1
        Else
            If monthNumber1 > monthNumber2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Reloads with the current year and month while a wait form is open. The column layout from
    ''' load is kept. The embedded control receives the editor values, is refreshed, and then drives
    ''' the splitter and caption.
    ''' </summary>
    Private Sub nbActualizar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbActualizar.ElementClick
        Call AbrirFrmEspere()
        Call CargarRejilla()
        MarcarCeldasPagadas()

        ' Controles
        CtlNominaServAlqCRM1.seAño = seAño.EditValue
        CtlNominaServAlqCRM1.nMes = cboMes.SelectedIndex + 1
        CtlNominaServAlqCRM1.CargarRejilla()
        CtlNominaServAlqCRM1.MarcarCeldasPagadas()


        If CtlNominaServAlqCRM1.grdNominaView.RowCount > 0 Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Ocultar Dietas", False)
            Else
                nbDietas.Caption = "Ocultar Dietas"
            End If
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Mostrar Dietas", False)
            Else
                nbDietas.Caption = "Mostrar Dietas"
            End If
        End If

        Call CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Saves an edited detail cell to CRM_GastosEvento by numID, writing the SQL literal in the
    ''' form the column type needs. Checking bolPagado also stores today as the payment date.
    ''' Afterwards it recomputes the master day status for that record in the same way as
    ''' MarcarCeldasPagadas and refreshes the totals.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHojasView.CellValueChanged
        '*******************************************************************
        'Modificado:   
        'Descripción:           
        '                       
        '*******************************************************************
        Dim view As GridView = TryCast(sender, GridView)
        Dim sSql As String
        Dim sValor As String = ""
        Dim campo As Object

        ' Consumes the flag left by an earlier boolean save. The first change event that arrives
        ' after it is not written back.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' Reads the stored value of the edited field for this record.
        sSql = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
        Dim dtDatosCampo As DataTable = _
            objFunciones.LlenarDataTable(sSql)

        Dim drDatosCampo As DataRow

        If dtDatosCampo.Rows.Count = 1 Then
            drDatosCampo = dtDatosCampo.Rows(0)
            campo = drDatosCampo(e.Column.FieldName)
        End If
        ' Dates: an empty value becomes SQL NULL, otherwise the value is quoted after passing
        ' through CaracterNoValido.
        If e.Column.ColumnType = System.Type.GetType("System.DateTime") Then
            If objFunciones.QuitarNulo(e.Value) = "" Then
                sValor = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=NULL WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            Else
                sValor = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            End If
            objFunciones.ExecuteSql(sValor)
        ElseIf e.Column.ColumnType = System.Type.GetType("System.String") Then
            sValor = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sValor)
        ElseIf e.Column.ColumnType = System.Type.GetType("System.Single") OrElse e.Column.ColumnType = System.Type.GetType("System.Decimal") OrElse e.Column.ColumnType = System.Type.GetType("System.Int32") Then

            sValor = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sValor)
        ElseIf e.Column.ColumnType = System.Type.GetType("System.Boolean") Then
            ' Booleans are stored as 1 or 0. Only a 1 stamps fecFechaPago with today as
            ' dd/MM/yyyy, in the database and in the grid. A 0 clears the grid cell only, and the
            ' stored date is not touched on this path.
            Dim nValor As String = "0"
            If e.Value = True Then
                nValor = "1"
            End If
            sValor = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & nValor & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sValor)
            If nValor = 1 Then
                sValor = "UPDATE CRM_GastosEvento SET fecFechaPago='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sValor)
                view.SetFocusedRowCellValue("fecFechaPago", Format(Now, "dd/MM/yyyy"))
            Else
                view.SetFocusedRowCellValue("fecFechaPago", Nothing)
            End If
            ' Set after the boolean save so that the next CellValueChanged in either grid returns
            ' without writing.
            bCanceloCambio = True
        End If

        ' Re-reads only the edited record, and only when its event day falls in the selected year
        ' and month and it has a route-sheet number. Otherwise the master grid is not changed.
        sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, " &
                               "CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, " &
                               "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON " &
                               "CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND " &
                               "DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 &
                                "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetRowCellValue(e.RowHandle, "numID")

        Dim dtRegistro As DataTable

        dtRegistro = objFunciones.LlenarDataTable(sSql)

        Dim drRegistro As DataRow
        Dim dtComprobarPagado As DataTable
        Dim drComprobarPagado As DataRow

        If dtRegistro.Rows.Count > 0 Then

            drRegistro = dtRegistro.Rows(0)

            For Each drRegistro In dtRegistro.Rows

                ' Only a paid record updates the master cell, to "parcial" or "pagado". Unchecking
                ' is handled by the Delete key path in grdHojasView_KeyDown.
                If drRegistro("bolPagado") = True Then

                    Dim fechaDiaEvento As Date
                    Dim diaEvento As Integer
                    Dim nombreColumnaCheck As String

                    ' Obtener la fecha de
                    fechaDiaEvento = CDate(drRegistro("fDiaEvento"))

                    ' Obtenemos el día de la
                    diaEvento = fechaDiaEvento.Day

                    ' Obtenemos el nombre de la columna 
                    nombreColumnaCheck = "bolPagado" & diaEvento

                    ' Poner en primer el registro ini
                    Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(drRegistro("numCdOperario")))

                    sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=0 AND fDiaEvento = '" & drRegistro("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drRegistro("numCdOperario")

                    dtComprobarPagado = objFunciones.LlenarDataTable(sSql)

                    If dtComprobarPagado.Rows.Count > 0 Then
                        drComprobarPagado = dtComprobarPagado.Rows(0)
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, nombreColumnaCheck, "parcial")
                    Else
                        grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, nombreColumnaCheck, "pagado")
                    End If

                End If

            Next

        End If
        InfoImportes()

    End Sub
    ''' <summary>
    ''' When the auto-filter row is hidden, a change in a boolean column sends TAB. This moves focus
    ''' out of the checkbox editor so that the new value is posted and CellValueChanged runs at
    ''' once.
    ''' </summary>
    Private Sub grdHojasView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdHojasView.CellValueChanging
        If grdHojasView.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case System.Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' A double-click on the route-sheet number opens the related event through AbrirCRM, using the
    ''' row's numIdEvento. Other columns do nothing.
    ''' </summary>
    Private Sub grdHojasView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdHojasView.DoubleClick

        Dim view As GridView = TryCast(sender, GridView)

        If view.FocusedColumn.FieldName = "strNumHojaRuta" Then
            AbrirCRM(view.GetFocusedRowCellValue("numIdEvento"))
        End If

    End Sub

    ''' <summary>
    ''' Colours only the payment columns. A paid row turns green, and then any row whose event start
    ''' is before now turns gold with black text. Because the date check runs second, a paid past
    ''' event shows gold, not green.
    ''' </summary>
    Private Sub grdHojasView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdHojasView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)

        If view.GetRowCellValue(e.RowHandle, "bolPagado") = True Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If
        If view.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns true when the row's bolPagado converts to true. If the conversion throws, for
    ''' example on DBNull, it returns false, so the cell stays editable.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As GridView, ByVal row As Integer) As Boolean

        Try
            BloquearCeldaKit = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagado"))
        Catch ex As Exception
            BloquearCeldaKit = False
        End Try

    End Function
    ''' <summary>
    ''' Blocks the checkbox editor on rows that are already paid, so a payment can only be undone
    ''' through the Delete key.
    ''' </summary>
    Private Sub grdHojasView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles grdHojasView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "bolPagado" AndAlso BloquearCeldaKit(view, view.FocusedRowHandle) Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Delete asks for confirmation, sets bolPagado to 0 for the focused record, then re-reads it.
    ''' If it is unpaid in the selected month, the operator's day cell becomes "sinpa" whenever an
    ''' unpaid record remains for that day, and that always includes the record just reset. The grid
    ''' checkbox is cleared and the totals are refreshed.
    ''' </summary>
    Private Sub grdHojasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHojasView.KeyDown
        Dim view As GridView = TryCast(sender, GridView)
        Dim iValor As MsgBoxResult
        Dim sSql As String
        Dim dtRegistro As DataTable
        Dim drRegistro As DataRow
        Dim dtComprobarPagado As DataTable
        Dim drComprobarPagado As DataRow

        If e.KeyCode = Keys.Delete Then

            iValor = objMsgBoxVoz.Show("¿Desea Anular el Pago?", False, True)

            ' Any answer other than No goes on to void the payment.
            If iValor = vbNo Then
                Exit Sub
            End If

            ' Only bolPagado is reset. The stored fecFechaPago is left as it was.
            objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagado=0 WHERE numID =" & view.GetFocusedRowCellValue("numID"))

            sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, CRM_GastosEvento.fecFechaPago, " &
                               "CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, " &
                               "CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento INNER JOIN  CRM_Eventos ON " &
                               "CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' AND " &
                               "DATEPART(mm, fDiaEvento) = " & cboMes.SelectedIndex + 1 &
                                "  AND CRM_GastosEvento.strNumHojaRuta<>'' AND CRM_GastosEvento.numID=" & view.GetFocusedRowCellValue("numID")


            dtRegistro = objFunciones.LlenarDataTable(sSql)

            If dtRegistro.Rows.Count > 0 Then

                drRegistro = dtRegistro.Rows(0)

                For Each drRegistro In dtRegistro.Rows

                    If drRegistro("bolPagado") = False Then

                        Dim fechaDiaEvento As Date
                        Dim diaEvento As Integer
                        Dim nombreColumnaCheck As String

                        ' Obtener la fecha de
                        fechaDiaEvento = CDate(drRegistro("fDiaEvento"))

                        ' Obtenemos el día de la
                        diaEvento = fechaDiaEvento.Day

                        ' Obtenemos el nombre de la columna 
                        nombreColumnaCheck = "bolPagado" & diaEvento

                        ' Poner en primer el registro ini
                        Me.grdNominaView.FocusedRowHandle = Me.grdNominaView.LocateByValue("numCdOperario", CInt(drRegistro("numCdOperario")))

                        sSql = "SELECT * FROM  CRM_GastosEvento WHERE bolPagado=0 AND fDiaEvento = '" & drRegistro("fDiaEvento") & "' AND CRM_GastosEvento.strNumHojaRuta<>''  AND numCdOperario=" & drRegistro("numCdOperario")

                        dtComprobarPagado = objFunciones.LlenarDataTable(sSql)

                        If dtComprobarPagado.Rows.Count > 0 Then
                            drComprobarPagado = dtComprobarPagado.Rows(0)
                            grdNominaView.SetRowCellValue(grdNominaView.FocusedRowHandle, nombreColumnaCheck, "sinpa")
                            view.SetFocusedRowCellValue("bolPagado", False)
                        End If

                    End If

                Next

            End If
            InfoImportes()
        End If
    End Sub
    ''' <summary>
    ''' Only the imgEmail column reacts. After confirmation, it looks up the operator's address,
    ''' lists each route-sheet expense of the row's month with day, event, concept and amount,
    ''' appends the total and sends the text. A missing address or a failed send shows an alert.
    ''' </summary>
    Private Sub grdNominaView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdNominaView.DoubleClick
        Dim view As GridView = TryCast(sender, GridView)
        Dim iRespuesta As Byte
        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow

        ' These columns end the handler early. For any other column except imgEmail, the final
        ' Else also ends it.
        If view.FocusedColumn.Name = "colnumCdOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNomOperario" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpNomina" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImporteMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPendiente" Then Exit Sub
        If view.FocusedColumn.Name = "colnumImpPagado" Then Exit Sub
        If view.FocusedColumn.Name = "colnumMes" Then Exit Sub
        If view.FocusedColumn.Name = "colnumAño" Then Exit Sub
        If view.FocusedColumn.Name = "colstrNombreMes" Then Exit Sub

        If view.FocusedColumn.Name = "colimgEmail" Then

            iRespuesta = objMsgBoxVoz.Show("¿Desea Enviar el Resumen de Eventos?", False, True)

            If iRespuesta = MsgBoxResult.Yes Then

                Dim strBody As String
                Dim sNombre As String = ""
                ' An empty address stops the send and shows an alert instead.
                Dim sEmail As String = objFunciones.Vinculo("Operarios", "strEmail", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"))
                Dim strNombreCliente, strFechaEvento, strConcepto As String
                Dim nTotal, nImporte As Single
                Dim iMes As Integer
                Dim iCdOperario As Integer
                Dim sAsuntoTraducido As String

                ' DAtos 
                If sEmail = "" Then
                    objMsgBoxVoz.Alerta("El operario no tiene cuenta de e-mail. Vaya a la ficha y asígnele una.")
                Else
                    ' The subject text comes from the current user's configuration row and is used
                    ' both as the body heading and as the e-mail subject.
                    sAsuntoTraducido = objFunciones.Vinculo("ConfiguracionUsuarios", "strResumenEventos", "numIdUsuario", objFunciones.UsuarioNum)

                    ' ********************************************************************************************
                    ' Seleccionar los registros de ese mes 
                    ' ********************************************************************************************

                    iMes = view.GetRowCellValue(view.FocusedRowHandle, "numMes")
                    iCdOperario = view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario")

                    sSql = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, " &
                               "CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.numCdOperario, CRM_GastosEvento.strNotas, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.fDiaEvento, " &
                               "CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar FROM CRM_GastosEvento " &
                               "INNER JOIN  CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID WHERE DATEPART(yyyy, fDiaEvento) = '" & seAño.EditValue & "' " &
                               "AND DATEPART(mm, fDiaEvento) = " & iMes & " AND numCdOperario = " & iCdOperario & " " &
                               "AND CRM_GastosEvento.strNumHojaRuta<>'' ORDER BY CRM_GastosEvento.fDiaEvento"

                    dt = objFunciones.LlenarDataTable(sSql)

                    If dt.Rows.Count > 0 Then

                        dr = dt.Rows(0)

                        strBody = sNombre & vbCrLf
                        strBody += sAsuntoTraducido & ": " & seAño.EditValue & "/" & cboMes.Text & vbCrLf & vbCrLf
                        sNombre = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", view.GetRowCellValue(view.FocusedRowHandle, "numCdOperario"))
                        For Each dr In dt.Rows
                            strNombreCliente = dr("strNombreCliente")
                            ' The event day is kept as text. Strings.Left with length 10 keeps the
                            ' first ten characters, which drops any time part when the text starts
                            ' with a ten-character date.
                            strFechaEvento = dr("fDiaEvento")
                            nImporte = dr("numGastos")
                            strConcepto = dr("strConcepto")
                            ' Running total of all listed amounts. For example, 50 and 30 give
                            ' "TOTAL: 80 €". With no rows, the body holds only the heading and a
                            ' total of 0.
                            nTotal += dr("numGastos")
                            ' Concepto, Día - Evento - Importe
                            strBody += "     Día " & Strings.Left(strFechaEvento, 10) & " · " & strNombreCliente & " · En calidad de " & strConcepto & " · Importe " & nImporte & " €" & vbCrLf

                            strBody += vbCrLf
                        Next

                    End If

                    strBody += "     TOTAL: " & nTotal & " €" & vbCrLf

                    ' Success simply ends the handler. A failure names the address in the alert.
                    If objEnviarEmails.EnvioEmails(sEmail, sAsuntoTraducido & ":" & seAño.EditValue & "/" & cboMes.Text, strBody) Then
                        Exit Sub
                    Else
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail)
                        Exit Sub
                    End If

                End If

            Else

                Exit Sub

            End If

        Else

            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Same commit-by-TAB step as in the detail view, applied to both date and boolean columns when
    ''' the auto-filter row is hidden.
    ''' </summary>
    Private Sub grdNominaView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdNominaView.CellValueChanging
        Dim view As GridView = TryCast(sender, GridView)
        If view.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean")
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns the named column's value as a boolean. It returns false when the conversion throws.
    ''' </summary>
    Private Function BloquearCeldaPagado(ByVal view As GridView, ByVal row As Integer, sColName As String) As Boolean

        Try
            BloquearCeldaPagado = Convert.ToBoolean(view.GetRowCellValue(row, sColName))
        Catch ex As Exception
            BloquearCeldaPagado = False
        End Try

    End Function
    ''' <summary>
    ''' Prevents editing bPagadoMes once it is true, so the Delete key path in grdNominaView_KeyDown
    ''' is the way to clear it.
    ''' </summary>
    Private Sub grdNominaView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles grdNominaView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        If view.FocusedColumn.FieldName = "bPagadoMes" AndAlso BloquearCeldaPagado(view, view.FocusedRowHandle, "bPagadoMes") Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Delete maps the selected month to its bPagado column in CRM_Nomina_Operarios, asks for
    ''' confirmation, zeroes that column for the focused operator and reloads the grid. For example,
    ''' SelectedIndex 2 gives month 3 and the column bPagadoMar.
    ''' </summary>
    Private Sub grdNominaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdNominaView.KeyDown
        Dim view As GridView = TryCast(sender, GridView)
        Dim iValor As MsgBoxResult
        Dim sMes As String

        If e.KeyCode = Keys.Delete Then

            Select Case cboMes.SelectedIndex + 1
                Case 1
                    sMes = "bPagadoEne"
                Case 2
                    sMes = "bPagadoFeb"
                Case 3
                    sMes = "bPagadoMar"
                Case 4
                    sMes = "bPagadoAbr"
                Case 5
                    sMes = "bPagadoMay"
                Case 6
                    sMes = "bPagadoJun"
                Case 7
                    sMes = "bPagadoJul"
                Case 8
                    sMes = "bPagadoAgo"
                Case 9
                    sMes = "bPagadoSep"
                Case 10
                    sMes = "bPagadoOct"
                Case 11
                    sMes = "bPagadoNov"
                Case 12
                    sMes = "bPagadoDic"
            End Select

            iValor = objMsgBoxVoz.Show("¿Desea Anular el Pago de " & cboMes.Text & "?", False, True)

            If iValor = vbNo Then
                Exit Sub
            End If

            ' Only the flag of the selected month is cleared, for every CRM_Nomina_Operarios row
            ' of this operator.
            objFunciones.ExecuteSql("UPDATE CRM_Nomina_Operarios SET " & sMes & "=0 WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario"))

            Call CargarRejilla()

        End If
    End Sub
    ''' <summary>
    ''' Saves a master edit to CRM_Nomina_Operarios for the focused operator. The target field
    ''' depends only on the selected month and the edited column's type, not on which column was
    ''' edited. In May, for example, any numeric edit writes nMayo, any boolean writes bPagadoMay
    ''' and any date writes fFechaPagoMay.
    ''' </summary>
    Private Sub grdNominaView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdNominaView.CellValueChanged
        '*******************************************************************
        'Modificado:   
        'Descripción:           
        '                       
        '*******************************************************************
        Dim view As GridView = TryCast(sender, GridView)
        Dim sValor As String = ""
        Dim sPagado As String
        Dim sCampo As String
        Dim sFechaPago As String

        ' Consumes the shared flag, possibly set by a detail-grid save, and skips this write.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        Select Case cboMes.SelectedIndex + 1
            Case 1
                sCampo = "nEnero"
                sPagado = "bPagadoEne"
                sFechaPago = "fFechaPagoEne"
            Case 2
                sCampo = "nFebrero"
                sPagado = "bPagadoFeb"
                sFechaPago = "fFechaPagoFeb"
            Case 3
                sCampo = "nMarzo"
                sPagado = "bPagadoMar"
                sFechaPago = "fFechaPagoMar"
            Case 4
                sCampo = "nAbril"
                sPagado = "bPagadoAbr"
                sFechaPago = "fFechaPagoAbr"
            Case 5
                sCampo = "nMayo"
                sPagado = "bPagadoMay"
                sFechaPago = "fFechaPagoMay"
            Case 6
                sCampo = "nJunio"
                sPagado = "bPagadoJun"
                sFechaPago = "fFechaPagoJun"
            Case 7
                sCampo = "nJulio"
                sPagado = "bPagadoJul"
                sFechaPago = "fFechaPagoJul"
            Case 8
                sCampo = "nAgosto"
                sPagado = "bPagadoAgo"
                sFechaPago = "fFechaPagoAgo"
            Case 9
                sCampo = "nSeptiembre"
                sPagado = "bPagadoSep"
                sFechaPago = "fFechaPagoSep"
            Case 10
                sCampo = "nOctubre"
                sPagado = "bPagadoOct"
                sFechaPago = "fFechaPagoOct"
            Case 11
                sCampo = "nNoviembre"
                sPagado = "bPagadoNov"
                sFechaPago = "fFechaPagoNov"
            Case 12
                sCampo = "nDiciembre"
                sPagado = "bPagadoDic"
                sFechaPago = "fFechaPagoDic"
        End Select

        ' The date value goes through QuitarNulo and is always quoted, even when it is empty.
        If e.Column.ColumnType = System.Type.GetType("System.DateTime") Then

            sValor = "UPDATE CRM_Nomina_Operarios SET " & sFechaPago & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")

        ElseIf e.Column.ColumnType = System.Type.GetType("System.Single") OrElse e.Column.ColumnType = System.Type.GetType("System.Decimal") OrElse e.Column.ColumnType = System.Type.GetType("System.Int32") Then

            sValor = "UPDATE CRM_Nomina_Operarios SET " & sCampo & "=" & objFunciones.PuntosXComas(e.Value) & " WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")

        ElseIf e.Column.ColumnType = System.Type.GetType("System.Boolean") Then
            ' A boolean is stored as 1 or 0 in the month's paid flag.
            Dim nValor As String = "0"
            If e.Value = True Then
                nValor = "1"
            End If
            sValor = "UPDATE CRM_Nomina_Operarios SET " & sPagado & "=" & nValor & " WHERE numCdOperario =" & view.GetFocusedRowCellValue("numCdOperario")

        Else

            ' Text columns, such as the status and name columns, are never written back.
            Exit Sub

        End If

        If sValor = "" Then
            Exit Sub
        Else
            objFunciones.ExecuteSql(sValor)
        End If

    End Sub
    ''' <summary>
    ''' Shows the sum of paid and of pending route-sheet expenses for the selected month on two
    ''' navigation labels. Each label is shown with the amount rounded to two decimals when its sum
    ''' is nonzero, and hidden otherwise.
    ''' </summary>
    Private Sub InfoImportes()

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim nImporte As Double

        ' Fecha, Evento, Calidad, Importe
        sSql = "SELECT SUM(CRM_GastosEvento.numGastos) AS nPagado FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño.EditValue & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & cboMes.SelectedIndex + 1 & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagado = 1)"
        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' The result goes through QuitarNuloN before the zero test, because SUM over no rows
            ' gives NULL.
            nImporte = objFunciones.QuitarNuloN(dr("nPagado"))

            If nImporte <> 0 Then
                nbPagado.Visible = True
                If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                    nbPagado.Caption = objFunciones.TraducirTexto("Importe Pagado", False) & " :" & objFunciones.Redondear(nImporte, 2) & " €"
                Else
                    nbPagado.Caption = "Importe Pagado: " & objFunciones.Redondear(nImporte, 2) & " €"
                End If

            Else
                nbPagado.Visible = False
            End If
        End If

        sSql = "SELECT SUM(CRM_GastosEvento.numGastos) AS nPend FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID
        WHERE (DATEPART(yyyy, CRM_GastosEvento.fDiaEvento) = '" & seAño.EditValue & "') AND (DATEPART(mm, CRM_GastosEvento.fDiaEvento) = " & cboMes.SelectedIndex + 1 & ") AND (CRM_GastosEvento.strNumHojaRuta <> '') AND (CRM_GastosEvento.bolPagado = 0)"
        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            nImporte = objFunciones.QuitarNuloN(dr("nPend"))

            If nImporte <> 0 Then
                nbPendiente.Visible = True
                If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                    nbPendiente.Caption = objFunciones.TraducirTexto("Importe Pendiente", False) & " :" & objFunciones.Redondear(nImporte, 2) & " €"
                Else
                    nbPendiente.Caption = "Importe Pendiente: " & objFunciones.Redondear(nImporte, 2) & " €"
                End If
            Else
                nbPendiente.Visible = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Closes any open detail rows whenever focus moves to another master row.
    ''' </summary>
    Private Sub grdNominaView_FocusedRowObjectChanged(sender As Object, e As FocusedRowObjectChangedEventArgs) Handles grdNominaView.FocusedRowObjectChanged
        grdHojasView.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Toggles the splitter between showing only the first panel and showing both, and sets the
    ''' caption to the action that the next click will perform.
    ''' </summary>
    Private Sub nbDietas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDietas.ElementClick
        If Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1 Then
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Ocultar Dietas", False)
            Else
                nbDietas.Caption = "Ocultar Dietas"
            End If
        Else
            Me.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
            If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
                nbDietas.Caption = objFunciones.TraducirTexto("Mostrar Dietas", False)
            Else
                nbDietas.Caption = "Mostrar Dietas"
            End If
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, reads the focused operator's route-sheet lines for that row's month and
    ''' year and inserts one CRM_GastosEvento record per line. Amounts are copied from numImporteDia
    ''' and numDietas, and the concept comes from the Tecnicos description. The grid is not reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub cmdEliminar_Click(sender As Object, e As EventArgs) Handles cmdEliminar.Click

        Dim iRespuesta As Integer
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sSql, sCampos, sValores As String
        Dim nNumID As Long

        iRespuesta = objMsgBoxVoz.Show("¿Eliminar Registro?", False, True)

        If iRespuesta = vbNo Then
            Exit Sub
        Else

            ' The month and year come from the focused master row, not from the editors.
            sSql = "SELECT  * FROM  CRM_HojasRuta_Operarios WHERE numCdOperario = " & grdNominaView.GetFocusedRowCellValue("numCdOperario") & " AND DATEPART(mm, fecFechaDia) =" & grdNominaView.GetFocusedRowCellValue("numMes") & " AND DATEPART(yyyy, fecFechaDia) = '" & grdNominaView.GetFocusedRowCellValue("numAño") & "'"

            dt = objFunciones.LlenarDataTable(sSql)

            If dt.Rows.Count > 0 Then

                dr = dt.Rows(0)

                For Each dr In dt.Rows

                    sCampos = "numID"
                    ' A fresh numID is taken for each inserted line from ContadorPorMaximo on
                    ' CRM_GastosEvento.
                    nNumID = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                    sValores = nNumID


                    sCampos += ",numIdEvento"
                    sValores += "," & dr("numIdEvento")

                    sCampos += ",numGastos"
                    sValores += "," & objFunciones.PuntosXComas(dr("numImporteDia"))

                    sCampos += ",numDietas"
                    sValores += "," & objFunciones.PuntosXComas(dr("numDietas"))

                    sCampos += ",numCdOperario"
                    sValores += "," & grdNominaView.GetFocusedRowCellValue("numCdOperario")

                    sCampos += ",strConcepto"

                    ' Resolves the line's numCdCalidad to its Tecnicos description, which becomes
                    ' the inserted strConcepto.
                    Dim strConcepto = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", dr("numCdCalidad"))

                    sValores += ",'" & TextoSql(strConcepto) & "'"

                    sCampos += ",strNotas"
                    sValores += ",''"

                    sCampos += ", strNumHojaRuta"
                    ' Text values pass through TextoSql so that embedded quotes cannot end the SQL
                    ' literal early.
                    sValores += ",'" & TextoSql(dr("strNumHojaRuta")) & "'"

                    sCampos += ",fDiaEvento"
                    sValores += ",'" & dr("fecFechaDia") & "'"

                    ' Stores the source route-sheet line's numId, passed through QuitarNuloN.
                    sCampos += ",numIdHROperario"
                    sValores += "," & objFunciones.QuitarNuloN(dr("numId"))


                    sSql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"


                    objFunciones.ExecuteSql(sSql)
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Doubles every single quote for a SQL string literal, so l'agua becomes l''agua.
    ''' Convert.ToString turns Nothing and DBNull into an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' First colours each day cell from its matching bolPagadoN status, then paints zero-valued
    ''' numeric cells in one solid colour under the "Calmness" or "Sharpness" palettes, and finally
    ''' marks the bPagadoMes and fFechaPago columns green. Because the zero rule runs second, a day
    ''' with 0 and "sinpa" under "Calmness" ends white on white, not red.
    ''' </summary>
    Private Sub grdNominaView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdNominaView.RowCellStyle

        Dim view As GridView = TryCast(sender, GridView)

        ' The cell named colnumDia14, for example, reads bolPagado14. The loop stops at the first
        ' match.
        For i = 1 To 31
            If e.Column.Name = "colnumDia" & i Then
                colorearCelda(e, view.GetRowCellValue(e.RowHandle, "bolPagado" & i))
                Exit For
            End If
        Next


        ' Formatear si es cero
        If e.Column.ColumnType = System.Type.GetType("System.Single") OrElse e.Column.ColumnType = System.Type.GetType("System.Decimal") OrElse e.Column.ColumnType = System.Type.GetType("System.Int32") Then
            If e.Column.ColumnType <> System.Type.GetType("System.String") Then
                If Not IsDBNull(e.CellValue) Then
                    ' Under "Calmness" the zero is drawn white on white, and under "Sharpness" dim
                    ' gray on dim gray, so the digit blends into its background. Other palettes
                    ' show zeros normally.
                    If e.CellValue = 0 Then
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.BackColor = Color.White
                        End If
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.ForeColor = Color.DimGray
                            e.Appearance.BackColor = Color.DimGray
                        End If
                    End If
                End If

            End If
        End If

        ' These two columns are always painted white on green, whatever their value.
        If e.Column.Name = "colbPagadoMes" Or e.Column.Name = "colfFechaPago" Then
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.MediumSeaGreen
        Else
            If e.Column.Name = "colbPagadoMes" Or e.Column.Name = "colfFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            End If
        End If

    End Sub

    ''' <summary>
    ''' Makes the detail grid editable for notes, payment date and paid flag only, then hides the
    ''' button. Editing stays enabled until the form is closed.
    ''' </summary>
    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEditarRejilla.ElementClick

        grdHojasView.OptionsBehavior.Editable = True
        grdHojasView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdHojasView.Columns("fecFechaPago").OptionsColumn.AllowEdit = True
        grdHojasView.Columns("bolPagado").OptionsColumn.AllowEdit = True

        nbEditarRejilla.Visible = False

    End Sub
    ''' <summary>
    ''' Frees the form's resources through DisposeAll, then disposes the form itself.
    ''' </summary>
    Private Sub frmNominaServAlqCRM_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        objFunciones.DisposeAll(Me)

        ' Liberar recursos
        Me.Dispose()

    End Sub

End Class
