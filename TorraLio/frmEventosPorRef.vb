Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars

Imports DevExpress.XtraEditors

Imports DevExpress.Printing.Core
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' Lists, per day, the budget lines of events in a chosen date range, status and optionally stage,
''' shown in a grid that is grouped and searchable. Load fills the status and stage pickers, builds
''' the grid columns and the empty table behind them through CargarRejilla, and sets the date range
''' to the current month. btnFiltrar builds the WHERE clause into sFiltro, adding a representative
''' restriction when the user belongs to a group, then calls Cargar. Cargar runs the query and
''' writes one table row for each day a line spans within the range. CargarRejilla must run before
''' Cargar, because it creates the dtRegistros table that Cargar clears and fills.
''' </summary>
Public Class frmEventosPorRef

    ''' <summary>
    ''' Links scBuscar to the result grid so that typing in it searches grdAuxiliarView.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' WHERE clause written by btnFiltrar and appended to the SELECT in Cargar; while still Nothing
    ''' it adds no condition.
    ''' </summary>
    Dim sFiltro As String
    ''' <summary>
    ''' Table returned by CrearColumnasGridView in CargarRejilla; Cargar clears and refills it on
    ''' each filter.
    ''' </summary>
    Private dtRegistros As DataTable

    Private Sub frmEventosPorRef_Load(sender As Object, e As EventArgs) Handles Me.Load

        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdAuxiliarView, Name, scBuscar, False)

        objFunciones.InicializaForm(CType(Me, Form), "")

        cboEstado.Properties.Items.Add("Confirmado")
        cboEstado.Properties.Items.Add("Pendiente")
        cboEstado.Properties.Items.Add("Rechazado")
        cboEstado.Properties.Items.Add("Finalizado")
        ' Index 0 makes "Confirmado" the default status.
        cboEstado.SelectedIndex = 0

        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)

        ' Removes grouping on the stage name so the lookup lists it flat, ordered by the custom
        ' sort below.
        slueGruposView.Columns("sNombreEtapa").GroupIndex = -1
        slueGruposView.Columns("sNombreEtapa").SortMode = DevExpress.XtraGrid.ColumnSortMode.Custom
        AddHandler slueGruposView.CustomColumnSort, AddressOf OrdenarView
        slueGruposView.Columns("sNombreEtapa").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        slueGruposView.SortInfo.Add(New GridColumnSortInfo(slueGruposView.Columns("sNombreEtapa"), DevExpress.Data.ColumnSortOrder.Ascending))


        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdAuxiliarView, False)
        CargarRejilla()

        ' The default range is the first to the last day of this month; for a 30-day month, day 1
        ' plus one month minus one day gives day 30.
        Dim dtFechaIni As Date = New DateTime(Date.Now.Year, Date.Now.Month, 1)

        Dim dtFechaFinal As Date = dtFechaIni.AddMonths(1).AddDays(-1)

        dtFecha.EditValue = dtFechaIni

        dtFechaFin.EditValue = dtFechaFinal



    End Sub

    ''' <summary>
    ''' Sorts stage-name rows by their numeric IdEtapa, not alphabetically; for ids 2 and 10 the
    ''' result is -1, so stage 2 comes first, where a text order would put "10" first.
    ''' </summary>
    Private Sub OrdenarView(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs)
        Dim value1 As Integer = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex1, slueGruposView.Columns("IdEtapa")))
        Dim value2 As Integer = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex2, slueGruposView.Columns("IdEtapa")))

        If value1 < value2 Then
            e.Result = -1
        ElseIf value1 > value2 Then
            e.Result = 1
        Else
            e.Result = 0
        End If

        e.Handled = True
    End Sub

    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click

        ' An emptied status box falls back to "Confirmado", so the filter always compares against
        ' a status.
        If cboEstado.Text = "" Then cboEstado.Text = "Confirmado"

        ' Dates are written as yyyyMMdd and both ends are inclusive; only lines with an empty
        ' strLote are kept, and any quote in the status is doubled.
        sFiltro = " WHERE ConPreClientes.fecFechaInicio >= '" & Format$(dtFecha.EditValue, "yyyyMMdd") & "' " & "AND ConPreClientes.fecFechaInicio <= '" & Format$(dtFechaFin.EditValue, "yyyyMMdd") & "' AND ConPreClientes.strLote = '' AND strEstado = '" & cboEstado.Text.Replace("'", "''") & "' "

        ' A stage is only filtered when one has been picked; its EditValue is the IdEtapa.
        If slueGrupos.Text <> "" Then
            sFiltro += " AND CRM_Eventos.IdEtapa = " & slueGrupos.EditValue
        End If


        ' A nonzero user group limits the results to representatives who belong to that group.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
            Dim ids As New List(Of Integer)

            ' Consulta para obtener usuarios del grupo
            Dim sql As String = String.Format("SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {0}", objConfiguracion.struConfiUsuarios.nIdGrupoUsuario)

            Dim cmd As New SqlClient.SqlCommand(sql, Conexion)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()

            While reader.Read()
                ids.Add(reader("numIdComercial"))
            End While

            reader.Close()

            ' Generamos la parte de la cláusula WHERE
            Dim filtroAdicional As String = ""
            ' For members 3 and 7 this appends "IN (3,7)"; an empty list would make "IN ()", which
            ' SQL Server rejects, so a fixed "= 0" test is used instead.
            If ids.Count > 0 Then
                filtroAdicional = String.Format(" AND PreClientes.numCdRepresentante IN ({0})", String.Join(",", ids))
            Else
                filtroAdicional = " AND PreClientes.numCdRepresentante = 0" ' No hay resultados
            End If

            ' Unimos al filtro estándar
            sFiltro += filtroAdicional
        End If

        Cargar()

        ' The search box and grid are made visible once results are loaded.
        scBuscar.Visible = True
        grdAuxiliar.Visible = True

    End Sub

    Private Sub Cargar()

        dtRegistros.Clear()
        ' The data source is detached while the table is rebuilt and is reattached after the loop.
        grdAuxiliar.DataSource = Nothing

        Dim sSql As String = "SELECT ConPreClientes.nIdConPreCliente, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCantidad, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, PreClientes.strNumPresupuesto, PreClientes.strNomCliente, CRM_Eventos.sLugar, CRM_Eventos.strNombreCliente FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto LEFT OUTER JOIN CRM_Eventos ON PreClientes.numIdEvento = CRM_Eventos.numID " & sFiltro & " ORDER BY ConPreClientes.fecFechaInicio"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtDatos.Rows.Count > 0 Then
            Dim dr As DataRow = dtDatos.Rows(0)
            For Each dr In dtDatos.Rows

                ' Lines lacking a valid start or end date produce no rows.
                If IsDate(dr.Item("fecFechaInicio")) And IsDate(dr.Item("fecFechaFin")) Then


                    Dim startDate As Date = dr.Item("fecFechaInicio")
                    Dim endDate As Date = dr.Item("fecFechaFin")

                    ' Convertimos a ticks (una unidad de 100 nanosegundos desde 0001-01-01)
                    Dim startTicks As Long = startDate.Ticks
                    Dim endTicks As Long = startDate.AddDays(1).Ticks
                    ' The step is one day in ticks, 864,000,000,000, so the loop visits the start
                    ' time on each later day up to and including the end.
                    Dim increment As Long = endTicks - startTicks

                    ' Recorremos los días desde startTicks hasta endTicks usando un ciclo numérico
                    For ticks As Long = startDate.Ticks To endDate.Ticks Step increment
                        Dim currentDate As New Date(ticks)
                        ' Days outside the filter range are skipped; the bounds are reduced to
                        ' their date by formatting as dd/MM/yyyy and reparsing with CDate under
                        ' the current culture.
                        If currentDate > CDate(Format$(dtFechaFin.EditValue, "dd/MM/yyyy")) Then Continue For
                        If currentDate < CDate(Format$(dtFecha.EditValue, "dd/MM/yyyy")) Then Continue For

                        ' The nine values match the nine column rows of CargarRejilla in order;
                        ' the last, sNotas, holds the line's whole span as text.
                        dtRegistros.Rows.Add(dr("strNumPresupuesto"), dr("strReferencia"), dr("strDescripcion"), dr("numCantidad"), currentDate, dr("strNomCliente"), dr("strNombreCliente"), dr("sLugar"), "Desde el " & Format(dr("fecFechaInicio"), "dd/MM/yyyy") & " Hasta el " & Format(dr("fecFechaFin"), "dd/MM/yyyy"))


                    Next


                End If


            Next
        End If

        grdAuxiliar.DataSource = dtRegistros


        ' Passes fecFecha and strNombreCliente, the day and event columns defined in
        ' CargarRejilla.
        objFunciones.CrearDOSGruposGRIDview(grdAuxiliar, grdAuxiliarView, "fecFecha", "strNombreCliente", False, 1, 1)


        Me.grdAuxiliarView.ExpandAllGroups()

    End Sub

    Private Sub CargarRejilla()

        Dim DatosGridView As Funciones.DiseñoGrid = Nothing

        ' The array has 9 rows by 4 columns; each row gives a caption, a field name, a width in
        ' pixels and a data type.
        ReDim DatosGridView.sDatosGridView(8, 3)

        DatosGridView.sDatosGridView(0, 0) = "Nº Presupuesto" : DatosGridView.sDatosGridView(0, 1) = "strNumPresupuesto" : DatosGridView.sDatosGridView(0, 2) = "130" : DatosGridView.sDatosGridView(0, 3) = "Texto"
        DatosGridView.sDatosGridView(1, 0) = "Referencia" : DatosGridView.sDatosGridView(1, 1) = "strReferencia" : DatosGridView.sDatosGridView(1, 2) = "100" : DatosGridView.sDatosGridView(1, 3) = "Texto"
        DatosGridView.sDatosGridView(2, 0) = "Descripción" : DatosGridView.sDatosGridView(2, 1) = "strDescripcion" : DatosGridView.sDatosGridView(2, 2) = "350" : DatosGridView.sDatosGridView(2, 3) = "Texto"
        DatosGridView.sDatosGridView(3, 0) = "Cant." : DatosGridView.sDatosGridView(3, 1) = "numCantidad" : DatosGridView.sDatosGridView(3, 2) = "80" : DatosGridView.sDatosGridView(3, 3) = "Entero"
        DatosGridView.sDatosGridView(4, 0) = "Fecha" : DatosGridView.sDatosGridView(4, 1) = "fecFecha" : DatosGridView.sDatosGridView(4, 2) = "95" : DatosGridView.sDatosGridView(4, 3) = "Fecha"
        DatosGridView.sDatosGridView(5, 0) = "Cliente" : DatosGridView.sDatosGridView(5, 1) = "strNomCliente" : DatosGridView.sDatosGridView(5, 2) = "350" : DatosGridView.sDatosGridView(5, 3) = "Texto"
        DatosGridView.sDatosGridView(6, 0) = "Evento" : DatosGridView.sDatosGridView(6, 1) = "strNombreCliente" : DatosGridView.sDatosGridView(6, 2) = "300" : DatosGridView.sDatosGridView(6, 3) = "Texto"
        DatosGridView.sDatosGridView(7, 0) = "Lugar" : DatosGridView.sDatosGridView(7, 1) = "sLugar" : DatosGridView.sDatosGridView(7, 2) = "350" : DatosGridView.sDatosGridView(7, 3) = "Texto"
        DatosGridView.sDatosGridView(8, 0) = "Duración del Evento" : DatosGridView.sDatosGridView(8, 1) = "sNotas" : DatosGridView.sDatosGridView(8, 2) = "350" : DatosGridView.sDatosGridView(8, 3) = "Texto"

        ' The returned table has the columns described above and becomes dtRegistros, which Cargar
        ' later fills.
        dtRegistros = objDesignerGridBand.CrearColumnasGridView(grdAuxiliar, grdAuxiliarView, DatosGridView.sDatosGridView, "Eventos", "ConPreClientes", False, False, False)

        ' Centers both the header and the cells of the quantity column; UseTextOptions is needed
        ' for the alignment to apply.
        grdAuxiliarView.Columns("numCantidad").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
        grdAuxiliarView.Columns("numCantidad").AppearanceHeader.Options.UseTextOptions = True
        grdAuxiliarView.Columns("numCantidad").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
        grdAuxiliarView.Columns("numCantidad").AppearanceCell.Options.UseTextOptions = True

    End Sub

    ''' <summary>
    ''' Colors each stage row in the lookup with the background and text colors stored in CRM for
    ''' its IdEtapa, which takes two lookups per row painted.
    ''' </summary>
    Private Sub slueGruposView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles slueGruposView.RowStyle

        Dim View As GridView = TryCast(sender, GridView)

        Dim idEtapa As String = CStr(View.GetRowCellValue(e.RowHandle, "IdEtapa"))

        Dim iColor1 As Integer

        Dim iColor2 As Integer

        iColor1 = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", idEtapa, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        iColor2 = objFunciones.Vinculo("CRM", "nColorTexto", "IdEtapa", idEtapa, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        ' FromArgb reads the stored integer as ARGB including alpha, so -16777216 (0xFF000000)
        ' gives opaque black.
        e.Appearance.BackColor = Color.FromArgb(iColor1)

        e.Appearance.ForeColor = Color.FromArgb(iColor2)

    End Sub

    Private Sub frmEventosPorRef_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through the shared helper before disposing the form itself.
        objFunciones.DisposeAll(CType(Me, Form))
        MyBase.Dispose()
    End Sub
End Class
