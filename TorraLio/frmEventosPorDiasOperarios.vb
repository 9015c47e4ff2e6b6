' Lists the daily expense and allowance rows of CRM events over a date range, grouped by operator,
' with footer and group totals. On load the form binds the search box to the grid, sets up row
' colouring and presets the range to the current month, but shows no data until the filter button
' is clicked. The click calls EventosCRM, which builds a WHERE clause from the dates and, when the
' user has a group, from that group's member ids. It then passes the query and a column layout to
' the grid builder and sets up hidden columns, sums and grouping. On close the form disposes its
' controls and itself.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.ComTypes
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraReports.Wizards.Templates
Imports DevExpress.DataAccess.Native.ConnectionPage

Public Class frmEventosPorDiasOperarios
    ''' <summary>
    ''' Search helper, tied to the grid and the scBuscar box on load and kept for the form's
    ''' lifetime.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts False and is set True only at the end of EventosCRM, so the grid builder can tell the
    ''' first load from later reloads.
    ''' </summary>
    Dim bPrimeraVezEvento As Boolean

    Private Sub frmEventosPorDiasOperarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(GridEventos, GridEventosView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        clsColorearRejillaGrid = New clsEventosGRIDVIEW(GridEventosView, True)

        Dim Fecha_Inicio As DateTime
        Dim Fecha_Fin As DateTime

        ' The range is the whole current month: for any day in February of a leap year, the start
        ' is the 1st, AddMonths(1) gives 1 March, and minus one day gives 29 February.
        Fecha_Inicio = New DateTime(Date.Now.Year, Date.Now.Month, 1)
        Fecha_Fin = Fecha_Inicio.AddMonths(1).AddDays(-1)

        dtDeFecha.EditValue = Fecha_Inicio
        dtAFecha.EditValue = Fecha_Fin
    End Sub
    Private Sub EventosCRM()
        Dim IntruccionSQL As String, sqlwhere As String

        Dim DisGrid As New Funciones.DiseñoGrid
        ' The numGastos column exists only after an earlier load, so its summary is cleared only
        ' when the grid already holds rows.
        If GridEventosView.RowCount > 0 Then
            GridEventosView.Columns("numGastos").Summary.Clear()
        End If
        ' The grid is emptied before validation, so an invalid range leaves it blank.
        GridEventos.DataSource = Nothing

        sqlwhere = ""
        ' Dates filter only when both editors hold a date; otherwise the date part of the WHERE is
        ' left out.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            Else
                ' Both bounds are inclusive and are written as day/month/year text literals.
                sqlwhere = " WHERE CRM_GastosEvento.fDiaEvento >= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CRM_GastosEvento.fDiaEvento <= '" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
            End If
        End If

        ' A group id of 0 means no restriction by user; otherwise only events owned by members of
        ' the user's group are shown.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim sqlQuery As String = $"SELECT numIdUsuario FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {objConfiguracion.struConfiUsuarios.nIdGrupoUsuario}"

            Dim usuarios As New List(Of Integer)
            Dim cmd As New SqlCommand(sqlQuery, Conexion)
            ' Runs on the shared Conexion, which must already be open, and the reader is closed
            ' before the main query runs.
            Dim objSqlDataReader As SqlDataReader = cmd.ExecuteReader

            While objSqlDataReader.Read()
                usuarios.Add(CInt(objSqlDataReader("numIdUsuario")))
            End While

            objSqlDataReader.Close()

            ' Member ids are joined with commas, so users 3, 7 and 12 give IN (3,7,12).
            Dim usuariosString = String.Join(",", usuarios)
            If usuarios.Count > 0 Then
                ' The user condition starts the WHERE when there is no date filter and is joined
                ' with AND when there is one.
                If String.IsNullOrEmpty(sqlwhere) Then
                    sqlwhere = $" WHERE CRM_Eventos.numIdUsuario IN ({usuariosString})"
                Else
                    sqlwhere &= $" AND CRM_Eventos.numIdUsuario IN ({usuariosString})"
                End If
            Else
                If String.IsNullOrEmpty(sqlwhere) Then
                    ' A group with no members filters on user id 0, so only events stored with
                    ' that id can appear.
                    sqlwhere = " WHERE CRM_Eventos.numIdUsuario = 0"
                Else
                    sqlwhere &= " AND CRM_Eventos.numIdUsuario = 0"
                End If
            End If
        End If

        ' The inner joins drop expense rows with no event or no route-sheet operator record; the
        ' left join keeps rows with no matching operator, whose combined name may then be null.
        IntruccionSQL = "SELECT " & _
                        "CRM_GastosEvento.numID, " & _
                        "CRM_GastosEvento.numIdEvento, " & _
                        "CRM_GastosEvento.strConcepto, " & _
                        "CRM_GastosEvento.numGastos, " & _
                        "CRM_GastosEvento.numDietas, " & _
                        "CRM_GastosEvento.bolPagadoDietas, " & _
                        "CRM_GastosEvento.fecFechaPagoDietas, " & _
                        "CRM_GastosEvento.bolPagado, " & _
                        "CRM_Eventos.bolDia, " & _
                        "CRM_Eventos.bolNoche, " & _
                        "CRM_GastosEvento.fecFechaPago, " & _
                        "CRM_GastosEvento.numCdOperario, " & _
                        "CRM_GastosEvento.strNotas, " & _
                        "CRM_GastosEvento.fDiaEvento, " & _
                        "CRM_Eventos.strNombreCliente, " & _
                        "CRM_Eventos.fFechaEvento, " & _
                        "CRM_Eventos.fFechaEventoFin, " & _
                        "CRM_Eventos.sLugar, " & _
                        "CRM_Eventos.nCdCliente, " & _
                        "CRM_Eventos.numIdUsuario, " & _
                        "CRM_GastosEvento.strNumHojaRuta, " & _
                        "CRM_GastosEvento.strCategoria, " & _
                        "CRM_GastosEvento.numIdHROperario, " & _
                        "Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombreOperario " & _
                        "FROM CRM_GastosEvento " & _
                        "INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " & _
                        "INNER JOIN CRM_HojasRuta_Operarios ON CRM_GastosEvento.numIdHROperario = CRM_HojasRuta_Operarios.numId " & _
                        "LEFT OUTER JOIN Operarios ON CRM_HojasRuta_Operarios.numCdOperario = Operarios.numCodigo " & _
                        "" & sqlwhere & " ORDER BY CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        ' Each entry gives caption, field, width and display type for one grid column.
        DisGrid.sDatosGridView = {{"Nombre", "sNombreOperario", "250", "Texto"},
                                {"Nombre", "strNombreCliente", "200", "Memo"},
                                {"F. Inicio", "fFechaEvento", "90", "FechaLetras"},
                                {"F. Fin", "fFechaEventoFin", "90", "FechaLetras"},
                                {"Lugar", "sLugar", "250", "Memo"},
                                {"id", "numID", "50", "Entero"},
                                {"id", "numIdHROperario", "50", "Entero"},
                                {"id Evento", "numIdEvento", "50", "Entero"},
                                {"Concepto del Pago", "strConcepto", "250", "Memo"},
                                {"Importe Día", "numGastos", "100", "Importe"},
                                {"Dietas", "numDietas", "80", "Importe"},
                                {"Notas", "strNotas", "400", "Memo"},
                                {"Evento del Usuario", "numIdUsuario", "150", "Entero"}}

        ' The builder runs the query and returns the grid's data source; the flag is False only on
        ' the first call.
        GridEventos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridEventos, GridEventosView, "Eventos Operarios ", DisGrid.sDatosGridView, "Eventos", "CRM_GastosEvento", IntruccionSQL, False, bPrimeraVezEvento, False, False, False, Nothing)

        GridEventosView.OptionsView.ShowViewCaption = False

        'Ocultar Columnas
        GridEventosView.Columns("numID").Visible = False
        ' The ids stay loaded but hidden.
        GridEventosView.Columns("numIdEvento").Visible = False
        'Ocultar Columnas

        IntruccionSQL = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"

        ' Shows the event's user as a lookup of ConfiguracionUsuarios names instead of a bare
        ' number.
        objDesignerGridBand.LlenarSlueEnGrid(IntruccionSQL, GridEventosView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        'Formateo los grupos del grid
        GridEventosView.Columns("numGastos").Summary.Clear()
        ' Footer totals for both amounts with two decimals; group totals are added just after in
        ' currency format.
        GridEventosView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                                                              New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
        GridEventosView.Columns("numDietas").Summary.Clear()
        GridEventosView.Columns("numDietas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                                                              New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDietas", "{0:n2}")})
        objFunciones.CrearSumatorioGrupoGRID(GridEventos, GridEventosView, "numDietas", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridEventos, GridEventosView, "numGastos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        GridEventosView.OptionsView.ShowFooter = True
        ' Rows are grouped by operator name, so each operator gets its own subtotal.
        objFunciones.CrearGrupoGRID(GridEventos, GridEventosView, "sNombreOperario", True, 1)

        GridEventosView.OptionsBehavior.Editable = True

        ' These columns are hidden only after grouping, so the operator name still shows in the
        ' group rows.
        GridEventosView.Columns("numIdHROperario").Visible = False
        GridEventosView.Columns("sNombreOperario").Visible = False

        ' Groups start open so every day row shows without extra clicks.
        GridEventosView.ExpandAllGroups()
        bPrimeraVezEvento = True
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        ' Each click rebuilds the grid from the current dates.
        EventosCRM()
    End Sub
    Private Sub frmEventosPorDiasOperarios_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Releases the form's controls before the form disposes itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
