Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region " CARGA REVISIONES "

    ''' <summary>
    ''' Writes each edited medical-revision cell straight back to Operarios_Revisiones, keyed by the
    ''' row's numID, with no separate save step. The SQL text is built from the column's .NET type,
    ''' so a new column is only written if its type falls into one of the cases below.
    ''' </summary>
    Private Sub grdRevMedicaView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRevMedicaView.CellValueChanged
        Dim viw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim dtTabla As DataTable, drFila As DataRow, sValor As Object
        Dim sSql As String, sConsulta As String, sTexto As String = ""
        ' When bCanceloCambio is True, this one change is neither read nor written and the flag is
        ' reset, so each time the flag is set only a single change is skipped.
        If bCanceloCambio = True Then bCanceloCambio = False : Exit Sub
        ' The stored value of the edited column is read for this numID before anything is written.
        ' sValor is assigned only when exactly one row comes back.
        sConsulta = "SELECT " & e.Column.FieldName & " FROM Operarios_Revisiones WHERE numID=" & viw.GetRowCellValue(e.RowHandle, "numID")
        dtTabla = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
        If dtTabla.Rows.Count = 1 Then
            drFila = dtTabla.Rows(0) : sValor = drFila.Item(e.Column.FieldName)
        End If
        ' numIdRevision is written as a bare number and the handler returns at once, so the type
        ' switch below never runs for this column, whatever its ColumnType.
        If e.Column.FieldName = "numIdRevision" Then
            sSql = "UPDATE Operarios_Revisiones SET numIdRevision=" & viw.GetRowCellValue(e.RowHandle, "numIdRevision") & " WHERE numID=" & viw.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sSql, False, Nothing)
            Exit Sub
        End If
        ' Strings and dates are quoted after passing through CaracterNoValido. Single, Decimal and
        ' Int32 go unquoted through PuntosXComas. Boolean becomes 0 or 1. For example, ticking a
        ' Boolean column bAvisar on the row with numID 7 builds "UPDATE Operarios_Revisiones SET
        ' bAvisar=1 WHERE numID =7".
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                sSql = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Boolean")
                sTexto = "0"
                ' e.Value is compared with True through late binding, so any value that does not
                ' compare equal to True, including an unticked box, writes 0.
                If e.Value = True Then sTexto = "1"
                sSql = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "=" & sTexto & " WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
        End Select
        ' Runs for every column except numIdRevision, which has already returned above.
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Fires while a cell is still being edited, before CellValueChanged. It records the focused
    ''' cell's display text in the shared field sAntiguoValor. The courses grid writes the same
    ''' field, so it holds whichever grid was edited last.
    ''' </summary>
    Private Sub grdRevMedicaView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRevMedicaView.CellValueChanging
        Dim viw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        sAntiguoValor = viw.GetFocusedDisplayText()
        ' No Tab is sent while the auto-filter row is shown. Otherwise date, Boolean and Int32
        ' cells get a Tab keystroke as soon as their value changes, which moves focus to the next
        ' cell. Cells of other types stay in their editor until the user leaves them.
        If viw.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean"), Type.GetType("System.Int32")
                    SendKeys.Send("{TAB}")
                Case Else
            End Select
        End If
    End Sub
#End Region
#Region " CARGA CURSOS "
    ''' <summary>
    ''' Same write-back as the revision grid, but against Operarios_Cursos. No column is handled
    ''' before the type switch, so every column goes through the Select Case.
    ''' </summary>
    Private Sub grdCursosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCursosView.CellValueChanged
        Dim viw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim dtTabla As DataTable, drFila As DataRow, sValor As Object
        Dim sSql As String, sConsulta As String, sTexto As String = ""
        If bCanceloCambio = True Then bCanceloCambio = False : Exit Sub
        sConsulta = "SELECT " & e.Column.FieldName & " FROM Operarios_Cursos WHERE numID=" & viw.GetRowCellValue(e.RowHandle, "numID")
        dtTabla = objFunciones.LlenarDataTable(sConsulta, False, Nothing)
        If dtTabla.Rows.Count = 1 Then
            drFila = dtTabla.Rows(0) : sValor = drFila.Item(e.Column.FieldName)
        End If
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                sSql = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Boolean")
                sTexto = "0"
                If e.Value = True Then sTexto = "1"
                sSql = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "=" & sTexto & " WHERE numID =" & viw.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Mirrors grdRevMedicaView_CellValueChanging for the courses grid and writes the same
    ''' sAntiguoValor field.
    ''' </summary>
    Private Sub grdCursosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCursosView.CellValueChanging
        Dim viw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        sAntiguoValor = viw.GetFocusedDisplayText()
        If viw.OptionsView.ShowAutoFilterRow = False Then
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean"), Type.GetType("System.Int32")
                    SendKeys.Send("{TAB}")
                Case Else
            End Select
        End If
    End Sub
#End Region
#Region " MIS EVENTOS "

    ''' <summary>
    ''' Colours the payment cells of each event row. Red is set first for events dated before Now,
    ''' and green then overrides it once the matching flag is True. Example: for an event held
    ''' yesterday with bolPagado True, colbolPagado and colfecFechaPago turn red and then green,
    ''' ending green. If bolPagado is False, those two cells stay red.
    ''' </summary>
    Private Sub GridEventosView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridEventosView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If View.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White : e.Appearance.BackColor = Color.Red
            End If
        End If
        If View.GetRowCellValue(e.RowHandle, "bolPagado") = True Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White : e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If
        ' The Dietas pair of columns is judged on bolPagadoDietas alone, so a row can show green
        ' payment cells next to red Dietas cells.
        If View.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.ForeColor = Color.White : e.Appearance.BackColor = Color.Red
            End If
        End If
        If View.GetRowCellValue(e.RowHandle, "bolPagadoDietas") = True Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.ForeColor = Color.White : e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If
    End Sub

#End Region
#Region " MIS FICHEROS "
    ''' <summary>
    ''' Loads the worker list into the search control's grid. sFiltro must be empty or a full WHERE
    ''' clause with surrounding spaces, because it is spliced between the table name and ORDER BY.
    ''' CtlBusquedas1_EventoTipoOper builds such clauses.
    ''' </summary>
    Private Sub CargarFicheroOperarios(Optional sFiltro As String = "")
        Dim sSql As String, sColumnas As Funciones.DiseñoGrid
        sColumnas = New Funciones.DiseñoGrid
        CtlBusquedas1.sTabla = "Operarios" : CtlBusquedas1.sCampoCodigo = "numCodigo"
        sSql = "SELECT numCodigo, strNombre, strTel, strMovil, strCategoria, strApellidos, strNif, strDireccion, strPoblacion, strCodPos, strProvincia, strEmail, strApodo, numCdTecnico, numCdTecnico2, numRanting, numPrecioDia, bolGrua, bolCamara, bolElectrico, bolAudiovisual, bolIluminacion, bolSonido, bolRigging, bolConductor, bolMaquinista, bolTorista, bolRecPreventivo, bolFreelance, bolAutonomo, numCdAlmacen, strBanco FROM Operarios " & sFiltro & " ORDER BY strNombre"
        ' ReDim (28, 3) gives 29 rows of four entries each: caption, field name, width and a type
        ' word. Every row index below must stay within 0 to 28, so adding a grid column means
        ' raising this bound too.
        ReDim sColumnas.sDatosGridView(28, 3)
        sColumnas.sDatosGridView(0, 0) = "Código" : sColumnas.sDatosGridView(0, 1) = "numCodigo" : sColumnas.sDatosGridView(0, 2) = "90" : sColumnas.sDatosGridView(0, 3) = "Entero"
        sColumnas.sDatosGridView(1, 0) = "Profesión Principal" : sColumnas.sDatosGridView(1, 1) = "numCdTecnico" : sColumnas.sDatosGridView(1, 2) = "200" : sColumnas.sDatosGridView(1, 3) = "Texto"
        sColumnas.sDatosGridView(2, 0) = "Profesión Secundaria" : sColumnas.sDatosGridView(2, 1) = "numCdTecnico2" : sColumnas.sDatosGridView(2, 2) = "200" : sColumnas.sDatosGridView(2, 3) = "Texto"
        ' The caption is a single space, which leaves the rating column with a blank header. Its
        ' editor is replaced near the end of this method with a 10-item rating control.
        sColumnas.sDatosGridView(3, 0) = " " : sColumnas.sDatosGridView(3, 1) = "numRanting" : sColumnas.sDatosGridView(3, 2) = "240" : sColumnas.sDatosGridView(3, 3) = "Cantidad"
        sColumnas.sDatosGridView(4, 0) = "Nombre" : sColumnas.sDatosGridView(4, 1) = "strNombre" : sColumnas.sDatosGridView(4, 2) = "120" : sColumnas.sDatosGridView(4, 3) = "Texto"
        sColumnas.sDatosGridView(5, 0) = "Apellidos" : sColumnas.sDatosGridView(5, 1) = "strApellidos" : sColumnas.sDatosGridView(5, 2) = "170" : sColumnas.sDatosGridView(5, 3) = "Texto"
        sColumnas.sDatosGridView(6, 0) = "Población" : sColumnas.sDatosGridView(6, 1) = "strPoblacion" : sColumnas.sDatosGridView(6, 2) = "125" : sColumnas.sDatosGridView(6, 3) = "Texto"
        sColumnas.sDatosGridView(7, 0) = "Provincia" : sColumnas.sDatosGridView(7, 1) = "strProvincia" : sColumnas.sDatosGridView(7, 2) = "120" : sColumnas.sDatosGridView(7, 3) = "Texto"
        sColumnas.sDatosGridView(8, 0) = "Teléfono" : sColumnas.sDatosGridView(8, 1) = "strTel" : sColumnas.sDatosGridView(8, 2) = "100" : sColumnas.sDatosGridView(8, 3) = "Texto"
        sColumnas.sDatosGridView(9, 0) = "Móvil" : sColumnas.sDatosGridView(9, 1) = "strMovil" : sColumnas.sDatosGridView(9, 2) = "95" : sColumnas.sDatosGridView(9, 3) = "Texto"
        sColumnas.sDatosGridView(10, 0) = "N.I.F." : sColumnas.sDatosGridView(10, 1) = "strNif" : sColumnas.sDatosGridView(10, 2) = "90" : sColumnas.sDatosGridView(10, 3) = "Texto"
        sColumnas.sDatosGridView(11, 0) = "E-mail" : sColumnas.sDatosGridView(11, 1) = "strEmail" : sColumnas.sDatosGridView(11, 2) = "170" : sColumnas.sDatosGridView(11, 3) = "Texto"
        sColumnas.sDatosGridView(12, 0) = "Apodo" : sColumnas.sDatosGridView(12, 1) = "strApodo" : sColumnas.sDatosGridView(12, 2) = "120" : sColumnas.sDatosGridView(12, 3) = "Texto"
        sColumnas.sDatosGridView(13, 0) = "IBAN" : sColumnas.sDatosGridView(13, 1) = "strBanco" : sColumnas.sDatosGridView(13, 2) = "200" : sColumnas.sDatosGridView(13, 3) = "Texto"
        sColumnas.sDatosGridView(14, 0) = "Precio Día" : sColumnas.sDatosGridView(14, 1) = "numPrecioDia" : sColumnas.sDatosGridView(14, 2) = "120" : sColumnas.sDatosGridView(14, 3) = "Precio"
        sColumnas.sDatosGridView(15, 0) = "Delegación" : sColumnas.sDatosGridView(15, 1) = "numCdAlmacen" : sColumnas.sDatosGridView(15, 2) = "120" : sColumnas.sDatosGridView(15, 3) = "Entero"
        sColumnas.sDatosGridView(16, 0) = "Grua" : sColumnas.sDatosGridView(16, 1) = "bolGrua" : sColumnas.sDatosGridView(16, 2) = "120" : sColumnas.sDatosGridView(16, 3) = "CheckBox"
        sColumnas.sDatosGridView(17, 0) = "Cámara" : sColumnas.sDatosGridView(17, 1) = "bolCamara" : sColumnas.sDatosGridView(17, 2) = "120" : sColumnas.sDatosGridView(17, 3) = "CheckBox"
        sColumnas.sDatosGridView(18, 0) = "Eléctrico" : sColumnas.sDatosGridView(18, 1) = "bolElectrico" : sColumnas.sDatosGridView(18, 2) = "120" : sColumnas.sDatosGridView(18, 3) = "CheckBox"
        sColumnas.sDatosGridView(19, 0) = "Audiovisual" : sColumnas.sDatosGridView(19, 1) = "bolAudiovisual" : sColumnas.sDatosGridView(19, 2) = "120" : sColumnas.sDatosGridView(19, 3) = "CheckBox"
        sColumnas.sDatosGridView(20, 0) = "Iluminación" : sColumnas.sDatosGridView(20, 1) = "bolIluminacion" : sColumnas.sDatosGridView(20, 2) = "120" : sColumnas.sDatosGridView(20, 3) = "CheckBox"
        sColumnas.sDatosGridView(21, 0) = "Sonido" : sColumnas.sDatosGridView(21, 1) = "bolSonido" : sColumnas.sDatosGridView(21, 2) = "120" : sColumnas.sDatosGridView(21, 3) = "CheckBox"
        sColumnas.sDatosGridView(22, 0) = "Rigging" : sColumnas.sDatosGridView(22, 1) = "bolRigging" : sColumnas.sDatosGridView(22, 2) = "120" : sColumnas.sDatosGridView(22, 3) = "CheckBox"
        sColumnas.sDatosGridView(23, 0) = "Conductor" : sColumnas.sDatosGridView(23, 1) = "bolConductor" : sColumnas.sDatosGridView(23, 2) = "120" : sColumnas.sDatosGridView(23, 3) = "CheckBox"
        sColumnas.sDatosGridView(24, 0) = "Maquinista" : sColumnas.sDatosGridView(24, 1) = "bolMaquinista" : sColumnas.sDatosGridView(24, 2) = "120" : sColumnas.sDatosGridView(24, 3) = "CheckBox"
        sColumnas.sDatosGridView(25, 0) = "Torista" : sColumnas.sDatosGridView(25, 1) = "bolTorista" : sColumnas.sDatosGridView(25, 2) = "120" : sColumnas.sDatosGridView(25, 3) = "CheckBox"
        sColumnas.sDatosGridView(26, 0) = "Rec. Preventivo" : sColumnas.sDatosGridView(26, 1) = "bolRecPreventivo" : sColumnas.sDatosGridView(26, 2) = "120" : sColumnas.sDatosGridView(26, 3) = "CheckBox"
        sColumnas.sDatosGridView(27, 0) = "Freelance" : sColumnas.sDatosGridView(27, 1) = "bolFreelance" : sColumnas.sDatosGridView(27, 2) = "120" : sColumnas.sDatosGridView(27, 3) = "CheckBox"
        sColumnas.sDatosGridView(28, 0) = "Autónomo" : sColumnas.sDatosGridView(28, 1) = "bolAutonomo" : sColumnas.sDatosGridView(28, 2) = "120" : sColumnas.sDatosGridView(28, 3) = "CheckBox"

        ' bGridSoloconsulta is passed as it stands, and the saved column configuration is loaded
        ' only while it is False. Setting it True right after means later reloads, such as filter
        ' changes or EventoRecargarRejilla, pass True and skip that load.
        Me.CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.CtlBusquedas1.grdBuscar, Me.CtlBusquedas1.grdBuscarView, "Operarios", sColumnas.sDatosGridView, "LISTADO DE OPERARIOS", "Operarios", sSql, False, bGridSoloconsulta, False, False, False, Nothing)
        If bGridSoloconsulta = False Then
            clsControlGrdBuscar.CargarConfiguracionColumnasGrid()
        End If
        bGridSoloconsulta = True
        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "
        ' The Tecnicos lookup is attached twice with the same query. Only the ninth argument
        ' changes: it names the grid column being edited, numCdTecnico here and numCdTecnico2
        ' below. Both resolve the code against Tecnicos.numCdTecnico.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.CtlBusquedas1.grdBuscarView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico", False, False, False, "", "", 0, False, Nothing)
        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.CtlBusquedas1.grdBuscarView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico2", False, False, False, "", "", 0, False, Nothing)
        ' The numCdAlmacen column gets a lookup on Almacenes through LlenarSlueEnGridView, a
        ' different helper with a different argument list from the two calls above.
        objDesignerGridBand.LlenarSlueEnGridView("SELECT numCdAlmacen, strNomAlmacen FROM Almacenes", Me.CtlBusquedas1.grdBuscarView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)
        ' Runs after CrearColumnasGrid and depends on it having already created the numRanting
        ' column.
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numRanting").ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemRatingControl() With {.ItemCount = 10}
    End Sub
    ''' <summary>
    ''' Turns grid editing on or off, both for the whole view and column by column. numCodigo and
    ''' the other selected fields not listed here never have AllowEdit set, so a column added to the
    ''' query that should be editable must also be added here.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        Me.CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strNombre").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strApellidos").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numCdTecnico").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numCdTecnico2").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strTel").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numRanting").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strMovil").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strPoblacion").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strProvincia").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strEmail").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strNif").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numPrecioDia").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("strApodo").OptionsColumn.AllowEdit = bEditar

        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolGrua").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolCamara").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolElectrico").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolAudiovisual").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolIluminacion").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolSonido").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolRigging").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolConductor").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolMaquinista").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolTorista").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolRecPreventivo").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolFreelance").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("bolAutonomo").OptionsColumn.AllowEdit = bEditar
        Me.CtlBusquedas1.grdBuscarView.Columns.Item("numCdAlmacen").OptionsColumn.AllowEdit = bEditar
    End Sub

    ''' <summary>
    ''' The mode is chosen from the button caption. When it reads exactly "Activar Modo Edición
    ''' Rejilla", editing is enabled; any other text disables it.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    ''' <summary>
    ''' Reloads without arguments, so any filter chosen in cboTipo is dropped and all workers are
    ''' listed.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroOperarios()
    End Sub
    Private Sub CtlBusquedas1_EventoTipoOper() Handles CtlBusquedas1.EventoTipoOper
        Dim sFiltro As String
        Select Case Me.CtlBusquedas1.cboTipo.Text
            Case "TODOS"
                sFiltro = ""
            Case "Activo"
                sFiltro = " WHERE Operarios.bolActivo=1 "
            Case "Autónomo"
                sFiltro = " WHERE Operarios.bolAutonomo=1 "
            Case "Freelance"
                sFiltro = " WHERE Operarios.bolFreelance=1 "
            Case "En Plantilla"
                sFiltro = " WHERE Operarios.bolEnPlantilla=1 "
        End Select
        ' The list is rebuilt first, and CargarTileProfesiones runs after it.
        CargarFicheroOperarios(sFiltro) : CargarTileProfesiones()
    End Sub
    ''' <summary>
    ''' Opens the double-clicked worker on the record page. A focused code that comes back as 0
    ''' stops the handler here, so no document load is attempted for an empty selection.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNuloN(Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCodigo")) = 0 Then Exit Sub
        Me.NavigationMAIN.SelectedPageIndex = 1 'FOCO A DOCUMENTO
        Me.txtCodigo.EditValue = Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCodigo")
        CargarDocumento()
    End Sub
    ''' <summary>
    ''' Unlike the double-click handler, this one has no zero-code check, and it loads the record
    ''' before switching to page 1.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        Me.txtCodigo.EditValue = Me.CtlBusquedas1.grdBuscarView.GetFocusedRowCellValue("numCodigo")
        CargarDocumento()
        Me.NavigationMAIN.SelectedPageIndex = 1 'FOCO A DOCUMENTO
    End Sub
#End Region
#Region " MIS FUNCIONES "
    ''' <summary>
    ''' Shows or hides the seven worker tab pages together. Altas, Eliminar and Cancelar hide them,
    ''' because a new or cleared record has no related rows. Editar and Validar show them.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)
        Me.TabRevisiones.PageVisible = bMostrar
        Me.TabNominas.PageVisible = bMostrar
        Me.TabHistoLaboral.PageVisible = bMostrar

        Me.TabCursos.PageVisible = bMostrar
        Me.TabCitasCalen.PageVisible = bMostrar
        Me.TabLlamamientos.PageVisible = bMostrar
        Me.TabMuestras.PageVisible = bMostrar
    End Sub
#End Region
    ''' <summary>
    ''' Raises the alert on the main form when any medical revision flagged bAvisar=1 is dated from
    ''' today's date to fifteen days ahead. Only the row count is used. When nothing qualifies,
    ''' bbiAvisos is left as it was, because this method never hides it.
    ''' </summary>
    Private Sub Revisiones()
        Dim sSql As String, dtRevisiones As DataTable

        ' Example: when run on the 1st, the window covers dates from the 1st through the 16th. A
        ' revision on the 17th, or one with bAvisar=0, does not raise the alert.
        sSql = "SELECT Operarios_Revisiones.fecFecha, Operarios.strNombre, Operarios_Revisiones.strNotas, " &
              "Operarios.strApellidos, Operarios_Revisiones.numIdRevision, Revisiones.strRevision, " &
              "Operarios_Revisiones.bAvisar FROM Operarios_Revisiones INNER JOIN " &
              "Operarios ON Operarios_Revisiones.numCdOperario = Operarios.numCodigo INNER JOIN " &
              "Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
              "WHERE Operarios_Revisiones.fecFecha >= CONVERT(date, GETDATE()) AND " &
              "Operarios_Revisiones.fecFecha <= " &
              "CONVERT(date, DATEADD(dd, 15, GETDATE())) AND Operarios_Revisiones.bAvisar=1"
        dtRevisiones = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtRevisiones.Rows.Count > 0 Then
            frmPrincipal.bbiAvisos.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            frmPrincipal.bbiAvisos.ItemAppearance.Normal.ForeColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Each click on the key field adds one to the counter n. Only on exactly the tenth click is
    ''' PasswordChar cleared, which shows the text. Nothing here resets n or restores the mask.
    ''' </summary>
    Private Sub txtClave_Click(sender As Object, e As EventArgs) Handles txtClave.Click
        n = n + 1
        If n = 10 Then txtClave.Properties.PasswordChar = Nothing
    End Sub
    ''' <summary>
    ''' Opens the focused event row in the CRM, using the row's numIdEvento.
    ''' </summary>
    Private Sub GridEventosView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridEventosView.DoubleClick
        AbrirCRM(Me.GridEventosView.GetRowCellValue(Me.GridEventosView.FocusedRowHandle, "numIdEvento"))
    End Sub

    ''' <summary>
    ''' Adds one wide tan tile, titled and named sNombre, to the search control's
    ''' TileBarGroupFamilia. ItemGrupo is reassigned on every call, so afterwards it refers only to
    ''' the last tile added. The earlier tiles stay reachable through the group's Items.
    ''' </summary>
    Private Sub CrearProfesiones(nIndex As String, sNombre As String)
        Me.ItemGrupo = New DevExpress.XtraBars.Navigation.TileBarItem
        Dim tileElement1 As New DevExpress.XtraEditors.TileItemElement()
        Me.ItemGrupo.AppearanceItem.Normal.FontSizeDelta = 1
        Me.ItemGrupo.AppearanceItem.Normal.BackColor = System.Drawing.Color.Tan
        Me.ItemGrupo.AppearanceItem.Normal.ForeColor = System.Drawing.Color.Black
        tileElement1.Text = sNombre
        Me.ItemGrupo.Name = sNombre
        Me.ItemGrupo.Elements.Add(tileElement1)
        Me.ItemGrupo.ItemSize = DevExpress.XtraBars.Navigation.TileBarItemSize.Wide
        Me.CtlBusquedas1.TileBarGroupFamilia.Items.Add(Me.ItemGrupo)
    End Sub

End Class
