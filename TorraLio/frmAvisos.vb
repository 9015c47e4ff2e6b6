' Builds a list of upcoming deadlines for vehicles, articles and operators from several database
' queries and shows it in a grid that is grouped and coloured by deadline type. Loading the form
' sets up the grid columns once, then Avisos fills the shared dtDispo table. Avisos runs again
' when the Accept button is clicked or Enter is pressed in the days box. Every refresh clears and
' refills the same table, which stays bound to the grid. The cell-style handler reads the sTipo
' text that Avisos writes into each row, so the two must use the same type strings.
Imports System.Data.SqlClient
Imports Funciones
Public Class frmAvisos

#Region "Variables"
    ''' <summary>
    ''' Links the search box to the grid so that typing filters the visible notice rows.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Holds every notice row shown in the grid; its columns are set up once by CrearColumnnas and
    ''' it is refilled in place on each refresh.
    ''' </summary>
    Dim dtDispo As DataTable = New DataTable
#End Region

    Private Sub frmAvisos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'BUSCAR EN TABLA
        clsControlscBuscar.VincularControlBuscar(Me.gridAvisos, Me.GridAvisosView, Name, Me.scBuscar, False)
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.GridAvisosView, False)
        ' Columns must exist before Avisos runs, because Avisos adds rows by column position.
        CrearColumnnas()
        Avisos()
        ' The article-revision label is shown only when the configuration flag for barcode use is
        ' on.
        If objConfiguracion.struConfiGeneral.UtilEan = True Then lblRevisionMaterial.Visible = True
    End Sub
    Private Sub CrearColumnnas()
        Dim dsDispo As New DataSet
        Dim sDatosDispo(,) As String

        ' Each row of the spec is caption, field name, width and data type, and the row order
        ' fixes the column order that Avisos relies on.
        Dim data As New DiseñoGrid
        sDatosDispo = {{"Fecha", "fecFecha", "100", "Fecha"},
                {"Días que Faltan", "nDias", "120", "Entero"},
                {"Aviso", "sAviso", "1500", "Memo"},
                {" ", "sTipo", "100", "Texto"}}
        data.sDatosGridView = sDatosDispo
        ' The returned table becomes dtDispo, so any column added or moved here must also change
        ' every Rows.Add call in Avisos.
        dtDispo = objDesignerGridBand.CrearColumnasGridView(Me.gridAvisos, Me.GridAvisosView, data.sDatosGridView, "Avisos", "ControlDisponibles", False, True, False)
        dsDispo.Tables.Add(dtDispo)
    End Sub
    Private Sub Avisos()
        dtDispo.Clear()
        ' A days value of zero is replaced by 30, so the default window is thirty days ahead.
        If txtDias.EditValue = 0 Then txtDias.EditValue = 30
        Dim nDias As Integer = 0
        ' If the value cannot be parsed, nDias stays 0 and only items dated today fall in the
        ' window.
        Integer.TryParse(Convert.ToString(txtDias.EditValue), nDias)
        ' The window includes both ends: with nDias = 30 it covers today up to today plus 30 days,
        ' and past dates are never listed. DISTINCT collapses rows that share date, brand, type
        ' and plate into one notice.
        Dim sSql = "SELECT DISTINCT fecFechaHasSeg, strMarca, strTipoCV, strMatricula " &
            "FROM ControlVehiculos WHERE (fecFechaHasSeg >= CONVERT(date, GETDATE())) " &
            "AND (fecFechaHasSeg <= CONVERT(date, DATEADD(dd, " & nDias & ", GETDATE())))"
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim dif As Integer
        Dim sAviso As String
        Dim drVehiculos As DataRow
        If dt.Rows.Count > 0 Then
            drVehiculos = dt.Rows(0)
            For Each drVehiculos In dt.Rows
                ' Today carries no time of day and the stored date is compared against it. The +1
                ' makes a date due today show 1 day left rather than 0.
                dif = DateDiff(DateInterval.Day, Today, CType(drVehiculos.Item("fecFechaHasSeg"), Date)) + 1
                sAviso = "Finaliza el Seguro del Vehículo: " & drVehiculos.Item("strTipoCV") & " " &
                         "Marca: " & drVehiculos.Item("strMarca") & " " &
                         "Matrícula: " & UCase(drVehiculos.Item("strMatricula")) & "      " &
                         "FALTAN: " & dif & " Días"
                ' Values go in column order: date, days left, notice text, and the type label used
                ' for grouping and colouring.
                dtDispo.Rows.Add(drVehiculos.Item("fecFechaHasSeg"), dif, sAviso, "SEGURO VEHÍCULO")
            Next
        End If

        sSql = "SELECT DISTINCT fecProximaRev, strMarca, strTipoCV, strMatricula " &
            "FROM ControlVehiculos WHERE (fecProximaRev >= CONVERT(date, GETDATE())) " &
            "AND (fecProximaRev <= CONVERT(date, DATEADD(dd, " & nDias & ", GETDATE())))"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            drVehiculos = dt.Rows(0)
            For Each drVehiculos In dt.Rows
                ' Same day count as the insurance loop: a revision date ten days from today shows
                ' 11 days left.
                dif = DateDiff(DateInterval.Day, Today, CType(drVehiculos.Item("fecProximaRev"), Date)) + 1
                sAviso = "Próxima Fecha Revisión del Vehículo: " & drVehiculos.Item("strTipoCV") & " " &
                         "Marca: " & drVehiculos.Item("strMarca") & " " &
                         "Matrícula: " & UCase(drVehiculos.Item("strMatricula")) & "      " &
                         "FALTAN: " & dif & " Días"
                dtDispo.Rows.Add(drVehiculos.Item("fecProximaRev"), dif, sAviso, "REVISIÓN VEHÍCULO")
            Next
        End If

        sSql = "SELECT DISTINCT fecFechaITV, strMarca, strTipoCV, strMatricula " &
            "FROM ControlVehiculos WHERE (fecFechaITV >= CONVERT(date, GETDATE())) " &
            "AND (fecFechaITV <= CONVERT(date, DATEADD(dd, " & nDias & ", GETDATE())))"

        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            drVehiculos = dt.Rows(0)
            For Each drVehiculos In dt.Rows
                dif = DateDiff(DateInterval.Day, Today, CType(drVehiculos.Item("fecFechaITV"), Date)) + 1
                sAviso = "Próxima Fecha I.T.V. del Vehículo: " & drVehiculos.Item("strTipoCV") & " " &
                         "Marca: " & drVehiculos.Item("strMarca") & " " &
                         "Matrícula: " & UCase(drVehiculos.Item("strMatricula")) & "      " &
                         "FALTAN: " & dif & " Días"
                dtDispo.Rows.Add(drVehiculos.Item("fecFechaITV"), dif, sAviso, "CONTROL I.T.V.")
            Next
        End If

        ' Article revisions come from a different table and are keyed by reference and barcode
        ' instead of by vehicle.
        sSql = "SELECT DISTINCT strReferencia, strDescripcion, strEan, fecFechaRevision " &
            "FROM Articulos_Ean WHERE (fecFechaRevision >= CONVERT(date, GETDATE())) " &
            "AND (fecFechaRevision <= CONVERT(date, DATEADD(dd, " & nDias & ", GETDATE())))"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim drArticulos As DataRow
        If dt.Rows.Count > 0 Then
            drArticulos = dt.Rows(0)
            For Each drArticulos In dt.Rows
                dif = DateDiff(DateInterval.Day, Today, CType(drArticulos.Item("fecFechaRevision"), Date)) + 1
                sAviso = "Próxima Revisión del Articulo: " & drArticulos.Item("strReferencia") & " " & drArticulos.Item("strDescripcion") & " - Código de Barras: " & drArticulos.Item("strEan") & "      " &
                         "FALTAN: " & dif & " Días"
                dtDispo.Rows.Add(drArticulos.Item("fecFechaRevision"), dif, sAviso, "REVISIÓN ARTÍCULOS")
            Next
        End If

        ' Operator revisions are joined to the operator for the name and to the revision catalogue
        ' for its description, and only rows flagged to notify are kept.
        sSql = "SELECT Operarios_Revisiones.fecFecha, Operarios.strNombre, Operarios_Revisiones.strNotas, Operarios.strApellidos, Operarios_Revisiones.numIdRevision, " &
                "Revisiones.strRevision, Operarios_Revisiones.bAvisar " &
                "FROM Operarios_Revisiones INNER JOIN " &
                "Operarios ON Operarios_Revisiones.numCdOperario = Operarios.numCodigo INNER JOIN " &
                "Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
                "WHERE Operarios_Revisiones.fecFecha >= CONVERT(date, GETDATE()) " &
                "AND Operarios_Revisiones.fecFecha <= CONVERT(date, DATEADD(dd, " & nDias & ", GETDATE())) " &
                "AND Operarios_Revisiones.bAvisar=1"
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim drOperarios As DataRow
        If dt.Rows.Count > 0 Then
            drOperarios = dt.Rows(0)
            For Each drOperarios In dt.Rows
                dif = DateDiff(DateInterval.Day, Today, CType(drOperarios.Item("fecFecha"), Date)) + 1
                ' The date is turned into text with the default Date-to-string conversion, so its
                ' format follows the current culture.
                sAviso = drOperarios.Item("strNombre") & drOperarios.Item("strApellidos") & " Aviso: " & drOperarios.Item("strRevision") & " " & drOperarios.Item("fecFecha") & " " & drOperarios.Item("strNotas") & "      " &
            "FALTAN: " & dif & " Días"
                dtDispo.Rows.Add(drOperarios.Item("fecFecha"), dif, sAviso, "REVISIÓN OPERARIOS")
            Next
        End If

        ' Setting the same table again after Clear keeps the grid pointing at the refreshed rows.
        Me.gridAvisos.DataSource = dtDispo

        ' Rows are grouped by the type column, and expanding all groups shows every notice without
        ' extra clicks.
        objFunciones.CrearGrupoGRIDView(gridAvisos, GridAvisosView, "sTipo", False, 1)
        GridAvisosView.ExpandAllGroups()
        ' Focus goes back to the days box so another value can be typed and sent with Enter right
        ' away.
        txtDias.Focus()
    End Sub

    Private Sub GridAvisosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAvisosView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' The matched strings must be exactly the type labels written in Avisos; any other value
        ' keeps the default appearance.
        Select Case View.GetRowCellValue(e.RowHandle, "sTipo")

            Case "CONTROL I.T.V."
                e.Appearance.ForeColor = Color.Black
                e.Appearance.BackColor = Color.Gold

            Case "REVISIÓN ARTÍCULOS"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen

            Case "SEGURO VEHÍCULO"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Tomato

            Case "REVISIÓN VEHÍCULO"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.CornflowerBlue

            Case "REVISIÓN OPERARIOS"
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.DarkKhaki
        End Select
    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        ' Reloads all notices using the number of days currently in the box.
        Avisos()
    End Sub
    Private Sub txtDias_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDias.KeyDown
        If e.KeyCode = Keys.Enter Then
            Avisos()
        End If
    End Sub
    Private Sub frmAvisos_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form is activated, the search box gets focus, even though Avisos last put
        ' focus on the days box.
        Me.scBuscar.Focus()
    End Sub
    Private Sub frmAvisos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Frees the form's child objects through the shared helper before the form itself is
        ' disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
