Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Dietas de los operarios en los eventos del CRM (CRM_GastosEvento.numDietas) del mes nMes de
''' seAño: una fila por operario con el importe de cada día; debajo, sus líneas de dietas.
''' MarcarCeldasPagadas colorea los días ya pagados (bolPagadoDietas).
''' </summary>
Public Class ctlNominaServAlqCRM

    ''' <summary>
    ''' seAño and nMes must be set before CargarRejilla, which filters fDiaEvento by this year and
    ''' month; nMes also feeds MonthName for the caption, so it must be 1 to 12.
    ''' </summary>
    Public seAño As Integer
    Public nMes As Integer

    ''' <summary>
    ''' dsNomina holds both tables and the relation that links each operator row to its dieta lines
    ''' by numCdOperario.
    ''' </summary>
    Private dsNomina As New DataSet
    Private dtNomina As DataTable
    Private dtDetalles As DataTable
    ''' <summary>
    ''' Each key is the operator code, a bar and a day column name. Operator 7 on the 3rd gives
    ''' "7|numDia3", the same text grdNominaView_RowCellStyle builds to look a cell up.
    ''' </summary>
    Private hsPagados As New HashSet(Of String)

    ''' <summary>
    ''' This must run before CargarRejilla and MarcarCeldasPagadas, because both use the dtNomina
    ''' and dtDetalles tables it creates.
    ''' </summary>
    Public Sub CrearColumnas()
        Dim oDiseñoGrid As Funciones.DiseñoGrid
        ' There are 34 rows: code, name, 31 day columns and the total. Day i goes in row i+1, so
        ' day 1 is row 2 and day 31 is row 32, leaving row 33 for the total.
        ReDim oDiseñoGrid.sDatosGridView(33, 3)
        oDiseñoGrid.sDatosGridView(0, 0) = "Código" : oDiseñoGrid.sDatosGridView(0, 1) = "numCdOperario" : oDiseñoGrid.sDatosGridView(0, 2) = "75" : oDiseñoGrid.sDatosGridView(0, 3) = "Entero"
        oDiseñoGrid.sDatosGridView(1, 0) = "Operario" : oDiseñoGrid.sDatosGridView(1, 1) = "sNombre" : oDiseñoGrid.sDatosGridView(1, 2) = "160" : oDiseñoGrid.sDatosGridView(1, 3) = "Texto"
        For i As Integer = 1 To 31
            oDiseñoGrid.sDatosGridView(i + 1, 0) = CStr(i) : oDiseñoGrid.sDatosGridView(i + 1, 1) = "numDia" & i : oDiseñoGrid.sDatosGridView(i + 1, 2) = "55" : oDiseñoGrid.sDatosGridView(i + 1, 3) = "Importe"
        Next
        oDiseñoGrid.sDatosGridView(33, 0) = "Total" : oDiseñoGrid.sDatosGridView(33, 1) = "numTotal" : oDiseñoGrid.sDatosGridView(33, 2) = "90" : oDiseñoGrid.sDatosGridView(33, 3) = "Importe"
        dtNomina = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdNominaView, oDiseñoGrid.sDatosGridView, "DIETAS DE OPERARIOS", "Nomina", False, True)

        oDiseñoGrid.sDatosGridView = New String(,) {{"Id", "numID", "50", "Entero"}, {"Evento", "numIdEvento", "70", "Entero"}, {"Cliente", "strNombreCliente", "250", "Texto"},
            {"Día", "fDiaEvento", "95", "Fecha"}, {"Concepto", "strConcepto", "250", "Texto"}, {"Dietas", "numDietas", "90", "Importe"},
            {"Pagado", "bolPagadoDietas", "70", "CheckBox"}, {"Fecha Pago", "fecFechaPagoDietas", "95", "Fecha"}, {"Operario", "numCdOperario", "70", "Entero"}}
        dtDetalles = objDesignerGridBand.CrearColumnasGridView(grdNomina, grdHojasView, oDiseñoGrid.sDatosGridView, "", "Dietas", False, True)
        grdHojasView.Columns("numID").Visible = False
        grdHojasView.Columns("numCdOperario").Visible = False

        ' The key on numCdOperario is what lets Rows.Find in CargarRejilla reuse an operator's
        ' summary row.
        dtNomina.PrimaryKey = New DataColumn() {dtNomina.Columns("numCdOperario")}
        dsNomina.Tables.Add(dtNomina)
        dsNomina.Tables.Add(dtDetalles)
        ' The relation name matches the "Dietas" level passed when the detail view is built. False
        ' creates no constraints, so a detail row does not need a matching parent row.
        dsNomina.Relations.Add("Dietas", dtNomina.Columns("numCdOperario"), dtDetalles.Columns("numCdOperario"), False)

        grdNominaView.Columns("numTotal").Summary.Clear()
        grdNominaView.Columns("numTotal").Summary.Add(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c0}")
    End Sub

    Public Sub CargarRejilla()
        Dim dtDietas As New DataTable
        Dim drOperario As DataRow

        ' Zero dietas are excluded. Ordering by operator and then by day keeps each operator's
        ' lines in date order.
        Using da As New SqlClient.SqlDataAdapter("SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_Eventos.strNombreCliente, CRM_GastosEvento.fDiaEvento, " &
                "CRM_GastosEvento.strConcepto, CRM_GastosEvento.numDietas, CRM_GastosEvento.bolPagadoDietas, CRM_GastosEvento.fecFechaPagoDietas, CRM_GastosEvento.numCdOperario, " &
                "Operarios.strNombre + ' ' + Operarios.strApellidos AS sNombre FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID " &
                "INNER JOIN Operarios ON CRM_GastosEvento.numCdOperario = Operarios.numCodigo WHERE CRM_GastosEvento.numDietas<>0 AND " &
                "DATEPART(yyyy, CRM_GastosEvento.fDiaEvento)=@p0 AND DATEPART(mm, CRM_GastosEvento.fDiaEvento)=@p1 ORDER BY CRM_GastosEvento.numCdOperario, CRM_GastosEvento.fDiaEvento", Conexion)
            da.SelectCommand.Parameters.AddWithValue("@p0", seAño)
            da.SelectCommand.Parameters.AddWithValue("@p1", nMes)
            da.Fill(dtDietas)
        End Using

        ' The grid is unbound while both tables are cleared and refilled, and it is bound again
        ' once every row is in.
        grdNomina.DataSource = Nothing
        dtDetalles.Clear()
        dtNomina.Clear()
        For Each drDieta As DataRow In dtDietas.Rows
            ' The first dieta of an operator creates the summary row with a total of 0, and later
            ' dietas add to that same row.
            drOperario = dtNomina.Rows.Find(drDieta("numCdOperario"))
            If drOperario Is Nothing Then
                drOperario = dtNomina.NewRow()
                drOperario("numCdOperario") = drDieta("numCdOperario")
                drOperario("sNombre") = drDieta("sNombre")
                drOperario("numTotal") = 0
                dtNomina.Rows.Add(drOperario)
            End If
            ' Dietas on the same day add up in one cell: 20 and 15 on the 5th give numDia5 = 35,
            ' and both amounts also go into numTotal.
            Dim sDia As String = "numDia" & CDate(drDieta("fDiaEvento")).Day
            drOperario(sDia) = objFunciones.QuitarNuloN(drOperario(sDia)) + objFunciones.QuitarNuloN(drDieta("numDietas"))
            drOperario("numTotal") = objFunciones.QuitarNuloN(drOperario("numTotal")) + objFunciones.QuitarNuloN(drDieta("numDietas"))
            ' The values follow the column order of the detail layout built in CrearColumnas.
            dtDetalles.Rows.Add(drDieta("numID"), drDieta("numIdEvento"), drDieta("strNombreCliente"), drDieta("fDiaEvento"), drDieta("strConcepto"),
                                drDieta("numDietas"), drDieta("bolPagadoDietas"), drDieta("fecFechaPagoDietas"), drDieta("numCdOperario"))
        Next
        grdNomina.DataSource = dtNomina
        grdNominaView.ViewCaption = "DIETAS DE OPERARIOS  " & UCase(MonthName(nMes)) & " " & seAño
    End Sub

    ''' <summary>
    ''' Un día queda pagado cuando todas sus dietas tienen bolPagadoDietas.
    ''' </summary>
    Public Sub MarcarCeldasPagadas()
        ' The set is rebuilt from dtDetalles on each call, so it must be called again after
        ' CargarRejilla or after any bolPagadoDietas change.
        hsPagados.Clear()
        ' The first pass adds every day that has at least one paid line.
        For Each drDieta As DataRow In dtDetalles.Rows
            Dim sClave As String = drDieta("numCdOperario") & "|numDia" & CDate(drDieta("fDiaEvento")).Day
            If CBool(objFunciones.QuitarNuloN(drDieta("bolPagadoDietas"))) Then
                hsPagados.Add(sClave)
            End If
        Next
        ' The second pass must come after the first: it removes any day with an unpaid line. A day
        ' with one paid and one unpaid dieta ends up unmarked.
        For Each drDieta As DataRow In dtDetalles.Rows
            If Not CBool(objFunciones.QuitarNuloN(drDieta("bolPagadoDietas"))) Then hsPagados.Remove(drDieta("numCdOperario") & "|numDia" & CDate(drDieta("fDiaEvento")).Day)
        Next
        ' Refreshing raises RowCellStyle again, so the cells are repainted from the new set.
        grdNominaView.RefreshData()
    End Sub

    Private Sub grdNominaView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdNominaView.RowCellStyle
        ' Only the day columns are coloured; code, name and total keep their normal style.
        If Not e.Column.FieldName.StartsWith("numDia") Then Exit Sub
        If hsPagados.Contains(grdNominaView.GetRowCellValue(e.RowHandle, "numCdOperario") & "|" & e.Column.FieldName) Then
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.MediumSeaGreen
        End If
    End Sub

End Class
