' Builds a per-user summary of event costs and income over a date range, shows it in a banded
' grid, and can fill in missing commission rates. The filter button runs this sequence:
' EjecutarConsulta builds the event query, then for each event ControlGastos loads its amounts
' into form-level fields, a row is inserted into CRM_ResumenGastosEventos, and
' CargarRejillaEventos reloads the grid from that table. Only the current user's rows are deleted
' before each run and only those rows are read back, so each user works on their own copy of the
' table. The archived checkbox and the commission button both end by re-running the filter, so the
' grid always reflects the latest data.
Imports System.Data.SqlClient
Imports Funciones
Imports Informes
Imports DevExpress.XtraEditors

Public Class frmResumenGastosEventos
    Dim dtCtl As DataTable
    Dim drCtl As DataRow
    ''' <summary>
    ''' Links the grid, its banded view and the scBuscar search box in the form's Load handler;
    ''' after each reload it also restores the saved column layout.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Working amounts for one event. ControlGastos writes them and btnFiltrar reads them straight
    ''' afterwards, so they hold the values of whichever event was processed last.
    ''' </summary>
    Dim nImporteCompras As Single, nImporteCobrado As Single, nImporteGastoOperarios As Single, nImporteGastoVarios As Single, nPendPago As Single

#Region "FORM"
    ''' <summary>
    ''' Sets up the search binding, the form and the grid colouring, then presets the date range to
    ''' the current calendar month. No data is loaded until the filter is run.
    ''' </summary>
    Private Sub frmResumenGastos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(Me.grdAuxiliar, Me.BandedGridView, Me.Name, scBuscar, True)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView, False)
        'PONER PRIMER Y ULTIMO FECHA DEL MESA EN EL CONTROLEDIT DE FECHA
        Dim dtfecha As Date
        Dim dtfechaNueva As Date
        ' Day 1 of this month plus one month minus one day gives the last day of this month; any
        ' day in March gives 1 March to 31 March, and in a leap-year February the end is the 29th.
        dtfecha = New DateTime(Date.Now.Year, Date.Now.Month, 1)
        dtfechaNueva = dtfecha.AddMonths(1).AddDays(-1)
        dtDeFecha.EditValue = dtfecha
        dtAFecha.EditValue = dtfechaNueva

    End Sub

    ''' <summary>
    ''' Returns the SELECT text for events and does not run it. The WHERE is assembled in order:
    ''' user scope, the archived flag, the date range, then strFiltro, which is appended as raw SQL
    ''' and so must begin with AND. A Date parameter left at its default (Nothing) disables the date
    ''' filter.
    ''' </summary>
    Private Function EjecutarConsulta(Optional ByVal strFiltro As String = "", Optional dtDeFecha As Date = Nothing, Optional dtAFecha As Date = Nothing) As String
        Dim strSQL As String
        Dim strWHERE As String
        Dim strWHERE1 As String
        Dim strWHERE2 As String

        '-----
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            'Sin filtrar por el usuario que accede
            strWHERE = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            'Solo visualizar las ofertas del Comercial en acceso
            strWHERE = String.Format(" WHERE CRM_Eventos.numIdUsuario={0}", objFunciones.UsuarioNum)
        End If

        ' When the box is checked, strWHERE1 stays Nothing, and the interpolation further down
        ' turns it into empty text, so archived events are included.
        If Me.bcArchivados.Checked = False Then
            strWHERE1 = " AND CRM_Eventos.bolArchivado=0 "
        End If

        '--Grupo Usuario---
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            ' A user group, when configured, replaces the user scope set above. The events of
            ' every member of the group are shown, whatever the multi-user setting.
            Dim sqlComando As String = $"SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"
            Dim USUARIOS As New List(Of Integer)

            Dim sqlCmd As New SqlCommand(sqlComando, Conexion)
            Dim dtReader2 As SqlDataReader = sqlCmd.ExecuteReader()

            ' Itera sobre los resultados
            While dtReader2.Read()
                USUARIOS.Add(CInt(dtReader2("numIdUsuario")))
            End While

            dtReader2.Close()
            ' Ids 3, 7 and 12 become "3,7,12" for the IN list. A group with no members gives empty
            ' text.
            Dim usuariosWhere As String = String.Join(",", USUARIOS) 'Transforma a lista

            ' Construye la consulta SQL
            If Not String.IsNullOrEmpty(usuariosWhere) Then
                strWHERE = $" WHERE CRM_Eventos.numIdUsuario IN ({usuariosWhere})"

            Else
                ' With no members, the scope narrows to events whose user id is 0 instead of
                ' producing an invalid empty IN ().
                strWHERE = " WHERE CRM_Eventos.numIdUsuario=0"
            End If

        End If

        '-----
        'WHERE Filtro Fechas
        strWHERE2 = ""
        ' Both bounds must be set. If either is the default Date, no date condition is added at
        ' all, rather than an open-ended one.
        If dtDeFecha <> Nothing AndAlso dtAFecha <> Nothing Then
            Dim strFechaInicio = Format(dtDeFecha, "dd/MM/yyyy")
            Dim strFechaFin = Format(dtAFecha.AddDays(1), "dd/MM/yyyy")
            ' Style 103 reads the text as dd/mm/yyyy whatever the server language is, so it must
            ' match the format used on the lines above. The end bound is midnight after the end day
            ' and is excluded, so an fFechaEvento at any time of the end day falls inside the range.
            strWHERE2 = $" AND CRM_Eventos.fFechaEvento >= CONVERT(datetime, '{strFechaInicio}', 103) AND CRM_Eventos.fFechaEvento < CONVERT(datetime, '{strFechaFin}', 103)"
        End If
        '-------------------------


        'Select SQL
        strSQL = "SELECT CRM_Eventos.numPorComision, CRM_Eventos.nCdCliente, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento"
        strSQL += ", CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar"
        strSQL += ", CRM_Eventos.numID, CRM_Espacios.strEspacio, CRM_Eventos.strDocumentoProveedor"
        strSQL += ", CRM_Eventos.bolBenePre, CRM_Eventos.bolBenePed, CRM_Eventos.bolBeneAlb, CRM_Eventos.bolBeneFac, CRM_Eventos.bolPEspecial"
        strSQL += ", CRM_Eventos.nCdEvento, Eventos.sNombreEvento, CRM.sNombreEtapa, CRM_Eventos.numIdUsuario "
        strSQL += "FROM CRM_Eventos "
        strSQL += "INNER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento "
        strSQL += "INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.ID "

        strSQL += "LEFT OUTER JOIN CRM_Espacios ON CRM_Eventos.numIdEspacio = CRM_Espacios.numIdEspacio "
        ' The pieces are joined with spaces, so strFiltro and strWHERE2 must each start with AND
        ' to follow strWHERE.
        strSQL += $"{strWHERE} {strWHERE1} {strWHERE2} {strFiltro} "
        strSQL += "ORDER BY CRM_Eventos.fFechaEvento"

        EjecutarConsulta = strSQL
    End Function

    ''' <summary>
    ''' Rebuilds this user's summary rows for the chosen dates and redisplays them. Both dates are
    ''' required, but, unlike the commission button, it does not check that the start date comes
    ''' before the end date.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        Dim strSQL As String
        Dim dtPresupuesto As DataTable
        Dim drPresupuesto As DataRow

        Dim strCampos As String, strDatos As String, strDocumento As String
        Dim nIdResumen As Long, nBeneficio As Single, nPorBeneficio As Single

        ' The checks exit before the wait form opens, so no wait form is left on screen after a
        ' validation message.
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        AbrirFrmEspere()

        'Borramos la tabla
        ' This DELETE clears only the stored rows of the current nIdUsuario. CargarRejillaEventos
        ' then reads back only the rows whose nIdUsuario is the current user.
        objFunciones.EjecutarSqlParam("DELETE FROM CRM_ResumenGastosEventos WHERE nIdUsuario=@p0", objFunciones.UsuarioNum)

        ' The same date range drives both the event query and, through the inserted rows,
        ' everything the grid shows.
        strSQL = EjecutarConsulta("", CDate(dtDeFecha.EditValue), CDate(dtAFecha.EditValue))
        dtPresupuesto = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtPresupuesto.Rows.Count > 0 Then
            drPresupuesto = dtPresupuesto.Rows(0)
            For Each drPresupuesto In dtPresupuesto.Rows
                strCampos = "numID"
                ' Each inserted summary row takes its numID from objFunciones.Contador, so one key
                ' value is drawn per event row.
                nIdResumen = objFunciones.Contador("CRM_ResumenGastosEventos", "A")
                strDatos = CStr(nIdResumen)
                strCampos += ",nIdUsuario"
                strDatos += "," & CStr(objFunciones.UsuarioNum)    'Pasamos Usuario de Acceso
                strCampos += ",nIdUsuarioEvento"
                strDatos = strDatos & "," & drPresupuesto("numIdUsuario")
                strCampos += ",nCdCliente"
                strDatos = strDatos & "," & drPresupuesto("nCdCliente")
                strCampos += ",numIDEvento"
                strDatos = strDatos & "," & drPresupuesto("numID")
                strCampos += ",strEvento"
                ' Single quotes are doubled so that a client name such as O'Neil stays inside the
                ' SQL string literal.
                strDatos = strDatos & ",'" & Convert.ToString(drPresupuesto("strNombreCliente")).Replace("'", "''") & "'"
                strCampos += ",fFecFechaInicio"
                ' The date is sent as yyyyMMdd text, which SQL Server reads the same whatever its
                ' date settings are.
                strDatos = strDatos & ",'" & FechaSQL(drPresupuesto("fFechaEvento")) & "'"
                strCampos += ",fFecFechaFin"
                strDatos = strDatos & ",'" & FechaSQL(drPresupuesto("fFechaEventoFin")) & "'"
                strCampos += ",strLugar"
                strDatos = strDatos & ",'" & Convert.ToString(drPresupuesto("sLugar")).Replace("'", "''") & "'"
                strCampos += ",strEspacio"
                strDatos = strDatos & ",'" & Convert.ToString(drPresupuesto("strEspacio")).Replace("'", "''") & "'"

                strDocumento = objFunciones.QuitarNulo(drPresupuesto("strDocumentoProveedor"))
                ' An empty supplier document type defaults to "Factura Proveedor", so supplier
                ' purchases are then taken from FacProveedores.
                If strDocumento = "" Then strDocumento = "Factura Proveedor"

                ' Must run before the amounts are appended below, because it resets and refills
                ' the shared fields for this event.
                ControlGastos(drPresupuesto("numID"), strDocumento, drPresupuesto("bolBenePre"), drPresupuesto("bolBenePed"), drPresupuesto("bolBeneAlb"), drPresupuesto("bolBeneFac"), drPresupuesto("bolPEspecial"))

                strCampos += ",numGastosPersonal"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteGastoOperarios, False)
                strCampos += ",numOtrosGastos"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteGastoVarios, False)

                strCampos += ",numCompras"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteCompras, False)

                strCampos += ",numImporteTotal"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteCobrado, False)
                strCampos += ",numBeneficio"
                ' Profit is income minus purchases, miscellaneous costs and staff costs. For
                ' example, 1000 − 400 − 100 − 200 = 300 is stored as numBeneficio.
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios, False)
                nBeneficio = (nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios)
                nPorBeneficio = 0
                ' Guards against dividing by zero income. With the numbers above, 300 / 1000 × 100
                ' = 30 is stored, while zero income or zero profit stores 0.
                If nBeneficio <> 0 Then
                    If nImporteCobrado <> 0 Then
                        nPorBeneficio = ((nBeneficio / nImporteCobrado) * 100)
                    End If
                End If
                strCampos += ",numPorBene"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nPorBeneficio, False)
                strCampos += ",nPendPago"
                ' The stored pending amount is income minus the summed numBI of the event's
                ' payments. For example, 1000 − 250 = 750.
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporteCobrado - nPendPago, False)
                strCampos &= ",strTipoEvento"
                strDatos = strDatos & ",'" & Convert.ToString(drPresupuesto("sNombreEvento")).Replace("'", "''") & "'"
                strCampos &= ",sNombreEtapa"
                strDatos = strDatos & ",'" & Convert.ToString(drPresupuesto("sNombreEtapa")).Replace("'", "''") & "'"
                strCampos &= ",numPorComision"
                strDatos = strDatos & "," & objFunciones.PuntosXComas(drPresupuesto("numPorComision"), False)

                ' The commission is charged on profit, so 300 at a rate of 5 gives 15. With a rate
                ' of 0 or less, numComision is left out of the INSERT and the column keeps its
                ' database default.
                If objFunciones.QuitarNuloN(drPresupuesto("numPorComision")) > 0 Then
                    strCampos += ",numComision"
                    strDatos = strDatos & "," & objFunciones.PuntosXComas(((nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios) * drPresupuesto("numPorComision")) / 100, False)
                End If

                ' The column list and the value list are built in step, so any field added above
                ' needs both its name and its value appended in the same order.
                strSQL = "INSERT INTO CRM_ResumenGastosEventos (" & strCampos & " ) VALUES (" & strDatos & ")"
                objFunciones.ExecuteSql(strSQL, False, Nothing)

            Next
        End If

        ' The grid is refreshed from the table once all events are inserted, not after each one.
        CargarRejillaEventos()

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Formats a value as yyyyMMdd HH:mm:ss text for the INSERT. Returns empty text for DBNull or
    ''' Nothing, so a missing end date still yields a quoted literal.
    ''' </summary>
    Private Function FechaSQL(ByVal vFecha As Object) As String
        If IsDBNull(vFecha) OrElse vFecha Is Nothing Then Return ""
        Return Format(CDate(vFecha), "yyyyMMdd HH:mm:ss")
    End Function

#End Region

#Region "CARGAR DATOS"

    ''' <summary>
    ''' Rebuilds the banded grid's columns, data source, lookups and totals from the current user's
    ''' stored summary rows. It runs after every filter, so each step here must cope with being
    ''' repeated on the same view.
    ''' </summary>
    Private Sub CargarRejillaEventos()
        Dim MATRIZCONT As New DiseñoGrid
        Dim sqlConsulta As String
        grdAuxiliar.DataSource = Nothing

        ' Each row of the column array gives a caption, a field name, a width in pixels and a
        ' format type. Field names must match the columns of CRM_ResumenGastosEventos.
        sqlConsulta = "SELECT * FROM CRM_ResumenGastosEventos WHERE nIdUsuario=" & objFunciones.UsuarioNum
        'DEFINICION DE BANDAS
        MATRIZCONT.sDatosGridView = {{"Evento", "strEvento", "225", "Texto"}, {"Comercial / Usuario", "nIdUsuarioEvento", "150", "Entero"},
                                   {"F. Inicio", "fFecFechaInicio", "90", "Fecha"}, {"F. Fin", "fFecFechaFin", "90", "Fecha"}, {"Lugar", "strLugar", "150", "Texto"},
                                   {"Espacio", "strEspacio", "150", "Texto"}, {"Tipo Evento", "strTipoEvento", "130", "Texto"}, {"Etapa", "sNombreEtapa", "100", "Texto"},
                                   {"Gastos Personal", "numGastosPersonal", "100", "Importe"}, {"Gastos Varios", "numOtrosGastos", "100", "Importe"},
                                   {"Compras", "numCompras", "100", "Importe"},
                                   {"Importe Evento", "numImporteTotal", "100", "Importe"},
                                   {"Beneficio", "numBeneficio", "100", "Importe"}, {"% Beneficio", "numPorBene", "100", "Porcentaje"},
                                   {"Pend. Pago", "nPendPago", "100", "Importe"},
                                   {"% Comisión", "numPorComision", "100", "Porcentaje"}, {"Imp. Comisión", "numComision", "100", "Importe"},
                                    {"Cliente", "nCdCliente", "150", "Entero"}, {"ID Evento", "numIDEvento", "80", "Entero"}}

        'Resumen empieza en la column
        objDesignerGridBand.CrearColumnasBandedGridView(grdAuxiliar, BandedGridView, "Resumen", MATRIZCONT.sDatosGridView, "RESUMEN EVENTOS", "ResumenGastosEventoTemp")

        ' The data source is cleared at the start and set again here, so rows from an earlier run
        ' never mix with the new query.
        grdAuxiliar.DataSource = objDesignerGridBand.LlenarTablaGrid("CRM_ResumenGastosEventos", sqlConsulta)

        'USUARIOS
        sqlConsulta = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Attaches lookups from ConfiguracionUsuarios and Clientes, keyed by code, to the
        ' nIdUsuarioEvento and nCdCliente grid fields, showing code and name columns of 80 and 150
        ' pixels.
        objDesignerGridBand.LlenarSlueEnGrid(sqlConsulta, BandedGridView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "nIdUsuarioEvento", False, False, False, "", "", 0, False, Nothing)

        'CLIENTES
        sqlConsulta = "SELECT numCdCliente, strNombre FROM Clientes"
        objDesignerGridBand.LlenarSlueEnGrid(sqlConsulta, BandedGridView, "numCdCliente", "Código", 80, "strNombre", "Nombre", 150, "nCdCliente", False, False, False, "", "", 0, False, Nothing)

        ' Group footers stay visible even when groups are collapsed. The Summary.Clear calls that
        ' follow remove footer items left by the previous load, so totals do not pile up across
        ' filters.
        BandedGridView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        '------------------
        'Resetear columnas para evitar acumulación
        BandedGridView.Columns("numGastosPersonal").Summary.Clear()
        BandedGridView.Columns("numOtrosGastos").Summary.Clear()
        BandedGridView.Columns("numImporteTotal").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numCompras").Summary.Clear()
        BandedGridView.Columns("numComision").Summary.Clear()


        ' Group sums are added for six amount columns; nPendPago is not among them and gets only
        ' the footer total below.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numGastosPersonal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numOtrosGastos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numImporteTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numBeneficio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numCompras", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, BandedGridView, "numComision", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        'Resetear para evitar acumulación
        BandedGridView.Columns("numGastosPersonal").Summary.Clear()
        ' Cleared again right before AddRange, so each of the seven columns ends up with exactly
        ' one footer Sum however many times the grid is reloaded.
        BandedGridView.Columns("numOtrosGastos").Summary.Clear()
        BandedGridView.Columns("numImporteTotal").Summary.Clear()
        BandedGridView.Columns("numBeneficio").Summary.Clear()
        BandedGridView.Columns("numCompras").Summary.Clear()
        BandedGridView.Columns("nPendPago").Summary.Clear()

        BandedGridView.Columns("numComision").Summary.Clear()

        'Usamos la propiedad SummaryFooter de la columna en Grouping
        BandedGridView.Columns("numGastosPersonal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastosPersonal", "{0:c2}")})

        BandedGridView.Columns("numOtrosGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numOtrosGastos", "{0:c2}")})

        BandedGridView.Columns("numImporteTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteTotal", "{0:c2}")})

        BandedGridView.Columns("numBeneficio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numBeneficio", "{0:c2}")})

        BandedGridView.Columns("numCompras").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numCompras", "{0:c2}")})

        BandedGridView.Columns("nPendPago").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nPendPago", "{0:c2}")})

        BandedGridView.Columns("numComision").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
        New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numComision", "{0:c2}")})
        ' Without ShowFooter, the column summaries added above would exist but never be drawn.
        BandedGridView.OptionsView.ShowFooter = True

        'OpciOnes de Rejilla
        BandedGridView.Columns("numIDEvento").Visible = False

        BandedGridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

        ' Runs after the columns are recreated, so the saved column configuration applies to the
        ' new columns.
        clsControlscBuscar.CargarConfiguracionColumnasGrid()

        BandedGridView.OptionsView.ShowViewCaption = True
        ' An empty result hides both the grid and the search box instead of showing an empty grid.
        If BandedGridView.RowCount = 0 Then
            grdAuxiliar.Visible = False
            scBuscar.Visible = False
        Else
            grdAuxiliar.Visible = True
            scBuscar.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Fills the shared amount fields for one event. It resets four of them to 0 first and then
    ''' adds purchases, pending supplier maturities, income, staff costs and miscellaneous costs
    ''' from separate SUM queries. Each SQL SUM returns a single row, which is NULL when nothing
    ''' matches, so every Rows.Count &gt; 0 check passes. With an event id of 0, all the queries are
    ''' skipped.
    ''' </summary>
    Private Sub ControlGastos(nIdEvento As Long, strDocumentoProveedor As String, bolBenePre As Boolean, bolBenePed As Boolean, bolBeneAlb As Boolean, bolBeneFac As Boolean, bolPEspecial As Boolean)
        'Recorre el Beneficio de cada Presupuesto y obtiene TBeneBIemp
        Dim strSQL As String, strTablaCliente As String, nImporteVehiculos As Single, ds As New DataSet
        Dim dtImportes As DataTable, drImportes As DataRow
        Dim MatrizGastos As New DiseñoGrid
        ' nPendPago is not in this reset; it changes only when the payments query below runs.
        nImporteCompras = 0
        nImporteCobrado = 0
        nImporteGastoOperarios = 0
        nImporteGastoVarios = 0

        ' Later flags override earlier ones, so the invoice table wins over the delivery-note
        ' table, which wins over orders and quotes. With no flag set, strTablaCliente is still
        ' Nothing, which compares equal to "" and falls back to PreClientes.
        If bolBenePre Then strTablaCliente = "PreClientes"
        If bolBenePed Then strTablaCliente = "PedClientes"
        If bolBeneAlb Then strTablaCliente = "AlbClientes"
        If bolBeneFac Then strTablaCliente = "FacClientes"
        If strTablaCliente = "" Then strTablaCliente = "PreClientes"

        '-------------------------
        'Importe Compras
        If nIdEvento <> 0 Then
            If strDocumentoProveedor = "" Then strDocumentoProveedor = "Factura Proveedor"

            ' The supplier document type chooses which supplier table supplies the purchase total
            ' for the event.
            Select Case strDocumentoProveedor
                Case "Presupuesto Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & nIdEvento
                Case "Pedido Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & nIdEvento
                Case "Albarán Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & nIdEvento
                Case "Factura Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & nIdEvento
            End Select
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)

            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nImporteCompras = objFunciones.QuitarNuloN(drImportes("nImporte"))
            End If

        End If

        '--------------------
        'Importe de las FACTURAS COMPRA PENDIENTES
        If nIdEvento <> 0 Then
            ' Supplier maturity amounts for the event are added on top of the document total, not
            ' used instead of it.
            strSQL = "SELECT SUM(numImporteVto) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & nIdEvento
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)

            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nImporteCompras = nImporteCompras + objFunciones.QuitarNuloN(drImportes("nImporte"))
            End If
        End If
        '...........................................
        'Importe de los Ingresos
        If nIdEvento <> 0 Then
            ' Only quotes exclude rows whose strEstado is 'Rechazado'; the other client tables are
            ' summed as they are. The nCoste column is selected but not read later.
            If strTablaCliente = "PreClientes" Then
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & strTablaCliente & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp FROM " & strTablaCliente & " WHERE numIdEvento =" & nIdEvento
            End If
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)

            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                ' When bolPEspecial is set, income is the summed numBIesp instead of
                ' numTotalImporte.
                If bolPEspecial = False Then
                    nImporteCobrado = objFunciones.QuitarNuloN(drImportes("nImporte"))
                Else
                    nImporteCobrado = objFunciones.QuitarNuloN(drImportes("nBIesp"))
                End If

            End If

        End If

        'Control de GASTOS
        If nIdEvento <> 0 Then
            ' Staff cost is expenses plus allowances plus numTotIrpfTc1, taken only from rows that
            ' have an operator (numCdOperario <> 0).
            strSQL = "SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numIdEvento =" & nIdEvento & " AND numCdOperario <> 0"
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)
            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nImporteGastoOperarios = nImporteGastoOperarios + objFunciones.QuitarNuloN(drImportes("nGastos")) + objFunciones.QuitarNuloN(drImportes("nDietas")) + objFunciones.QuitarNuloN(drImportes("nIrpfTc1"))
            End If

            ' Rows without an operator count as miscellaneous costs instead, so each
            ' CRM_GastosEvento row feeds exactly one of the two totals.
            strSQL = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento =" & nIdEvento
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)
            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nImporteGastoVarios = nImporteGastoVarios + objFunciones.QuitarNuloN(drImportes("nGastos"))
            End If

            'GASTOS DE EVENTO REFLEJADOS EN LAS HOJAS DE RUTA
            'OBTENEMOS IMPORTE DE VEHICULOS  (GASTOS EN OTROS GASTOS)
            strSQL = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & nIdEvento
            ' Vehicle amounts from route sheets are also added to miscellaneous costs.
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)
            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nImporteGastoVarios = nImporteGastoVarios + objFunciones.QuitarNuloN(drImportes("nImporteVehiculo"))
            End If
            '----------------------------------

            Dim nEventos As Single
            nEventos = nImporteVehiculos       '--GASTOS DE VEHICULOS DADOS DE ALTA EN CADA EVENTO

            'GASTOS PERSONAL (GASTOS EN OTROS GASTOS)
            strSQL = "SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento =" & nIdEvento
            ' The summed payment base feeds the pending figure that btnFiltrar stores as income
            ' minus this value.
            dtImportes = objFunciones.LlenarDataTable(strSQL, False, Nothing)
            If dtImportes.Rows.Count > 0 Then
                drImportes = dtImportes.Rows(0)
                nPendPago = objFunciones.QuitarNuloN(drImportes("numBI"))
            End If
            '-----------------
        End If

    End Sub
#End Region

#Region "INFORMES"

    ''' <summary>
    ''' Opens the reports registered under the name "Resumen Gastos Eventos".
    ''' </summary>
    Private Sub cmdInformes_Click(sender As Object, e As EventArgs) Handles cmdInformes.Click
        objInformes.MuestraInformes("Resumen Gastos Eventos")
    End Sub
#End Region

    ''' <summary>
    ''' Opens the CRM record of the focused event. A missing or zero numIDEvento, as on group rows,
    ''' does nothing.
    ''' </summary>
    Private Sub BandedGridView_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView.DoubleClick
        If objFunciones.QuitarNuloN(BandedGridView.GetFocusedRowCellValue("numIDEvento")) = 0 Then Exit Sub

        'Abrir forms
        AbrirCRM(BandedGridView.GetFocusedRowCellValue("numIDEvento"))

    End Sub

    ''' <summary>
    ''' Both colours are SteelBlue when the total is 0, so zero-income events show a blank blue
    ''' cell; any other amount is shown as white on blue.
    ''' </summary>
    Private Sub BandedGridView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView.RowCellStyle
        If e.Column.FieldName = "numImporteTotal" Then
            If BandedGridView.GetRowCellValue(e.RowHandle, "numImporteTotal") = 0 Then
                e.Appearance.ForeColor = Color.SteelBlue
                e.Appearance.BackColor = Color.SteelBlue
            Else
                e.Appearance.BackColor = Color.SteelBlue
                e.Appearance.ForeColor = Color.White
            End If

        End If
    End Sub

    ''' <summary>
    ''' Custom-draws only the strEvento header: green border, gradient fill, caption, then inner
    ''' elements such as sort and filter glyphs. Any other column keeps the default drawing because
    ''' Handled stays False.
    ''' </summary>
    Private Sub BandedGridView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles BandedGridView.CustomDrawColumnHeader
        ' Cada vez que se dibuje la cabecera de una columna, este evento es llamada
        Dim r As Rectangle
        Dim br As Brush

        If e.Column Is Nothing Then Return
        Select Case e.Column.FieldName
            Case "strEvento"
                e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
                r = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                br = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                ' The fill is shrunk by one pixel on each side so that it does not paint over the
                ' border drawn just above.
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(br, r)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                For Each element As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                    If element.Visible Then
                        DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
                    End If
                Next
                ' Marks the header as drawn so the grid does not paint its default header over
                ' this one.
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Fills in a commission rate for events in the date range whose rate is 0, using the value
    ''' found in Representantes for the event's user, then re-runs the filter. Events that already
    ''' have a rate are left unchanged.
    ''' </summary>
    Private Sub cmdAsignaComision_Click(sender As Object, e As EventArgs) Handles cmdAsignaComision.Click
        Dim dtResumen As DataTable, drResumen As DataRow, strSQL As String, nPorComision As Single

        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If
        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            ' Only this button rejects a start date later than the end date; the filter button has
            ' no such check.
            If CDate(dtDeFecha.EditValue) > CDate(dtAFecha.EditValue) Then
                objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                Exit Sub
            End If
        End If

        ' These literals use CONVERT style 103, so SQL Server reads them as dd/mm/yyyy whatever the
        ' session's date format; the end bound is midnight after the end day. There is no user or archived filter here, so events of every user in the range
        ' are updated. Rows with a NULL rate do not match =0.
        strSQL = "SELECT CRM_Eventos.numIdUsuario, CRM_Eventos.numID, CRM_Eventos.numPorComision FROM CRM_Eventos WHERE CRM_Eventos.fFechaEvento>=CONVERT(datetime, '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "', 103) AND CRM_Eventos.fFechaEvento<CONVERT(datetime, '" & Format(CDate(dtAFecha.EditValue).AddDays(1), "dd/MM/yyyy") & "', 103) " &
                    " AND CRM_Eventos.numPorComision=0 "

        ' Each event is updated with its own UPDATE, so the representative's rate is looked up
        ' once per event row.
        dtResumen = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If dtResumen.Rows.Count > 0 Then
            drResumen = dtResumen.Rows(0)
            For Each drResumen In dtResumen.Rows
                ' objFunciones.Vinculo is asked for Representantes.numPorComision where
                ' numCdUsuario equals the event's user, with both sides numeric.
                nPorComision = objFunciones.Vinculo("Representantes", "numPorComision", "numCdUsuario", drResumen("numIdUsuario"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                strSQL = "UPDATE CRM_Eventos SET numPorComision=" & objFunciones.PuntosXComas(nPorComision, False) & " WHERE numID=" & drResumen("numID")
                objFunciones.ExecuteSql(strSQL, False, Nothing)
            Next

        End If
        ' Re-running the filter rebuilds the summary, so the commission columns show the new
        ' rates.
        btnFiltrar.PerformClick()
    End Sub

    ''' <summary>
    ''' Frees the form's controls and the form itself once it is closed.
    ''' </summary>
    Private Sub frmResumenGastosEventos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub frmResumenGastosEventos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form becomes active, it is moved back to 5 pixels from the top.
        Me.Top = 5
    End Sub

    Private Sub bcArchivados_CheckedChanged(sender As Object, e As EventArgs) Handles bcArchivados.CheckedChanged
        ' Changing the archived option re-runs the whole filter, which reads the checkbox in
        ' EjecutarConsulta and still requires both dates.
        btnFiltrar.PerformClick()
    End Sub

End Class
