' Runs a barcode inventory count for one warehouse. Scans typed into txtCodBarras go through
' BuscarCodigoBarras, which records each EAN in InventarioCodBar and stamps today's date on it
' there and in Articulos_Ean. The grid lists every Articulos_Ean row of the warehouse from the SQL
' that EjecutarConsulta builds, and colours each code's inventory-date cell by its state. A
' SqlDependency on Articulos_Ean.fFechaInventario calls back when any date changes, and
' RefrescaGrid then reloads the data and registers a new dependency. Context-menu actions open
' repair orders or loss-agenda entries and adjust the counters in the per-warehouse Almacen table,
' with nAlma shared by every query.
Imports System.Data.SqlClient
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports Funciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns

Public Class frmInvenCodBar
    ''' <summary>
    ''' Warehouse code used by every query and update in the form, and also the suffix of the
    ''' per-warehouse stock table ("Almacen" &amp; nAlma). It stays 1 until a warehouse is picked in
    ''' slueAlmacen.
    ''' </summary>
    Dim nAlma As Integer = 1
    ''' <summary>
    ''' Per-user setting read at load. When it is True, clicking a grid row copies that row's EAN
    ''' into the scan box.
    ''' </summary>
    Dim bCopiarEan As Boolean
    ''' <summary>
    ''' Links the search control scBuscar to the listing grid during Load.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Passed to CrearColumnasGrid. It is False only on the first CargarListadoEan call and True on
    ''' every reload after that.
    ''' </summary>
    Dim bPrimera As Boolean

    ''' <summary>
    ''' Win32 import that changes the Windows default printer by name. The label print action calls
    ''' it before printing.
    ''' </summary>
    Public Declare Ansi Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' SQL literal, so O'Neil
    ''' becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Takes the warehouse code from the focused lookup row and reloads the grid for it. The
    ''' dependency query covers all warehouses, so it does not need to be rebuilt here.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueAlmacen.Closed
        nAlma = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        CargarListadoEan()
    End Sub

    ''' <summary>
    ''' Focus returns to the search box every time the form is activated.
    ''' </summary>
    Private Sub frmInvenCodBar_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Binds search, initialises the form, fills the event and warehouse lookups, reads the user
    ''' setting and builds the label-format lookup. After that it loads the grid, and
    ''' CrearDependencia comes last so change notifications start only once the grid exists.
    ''' </summary>
    Private Sub frmInvenCodBar_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridListado, GridListadoView, Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

        Dim Diseño As DiseñoGrid
        Dim SqlHTML As String

        objSlueGrid.CargarEventos(slueEventoView, slueEvento)

        ' Reads the current user's bCopiarEan flag from ConfiguracionUsuarios, keyed by user
        ' number.
        bCopiarEan = objFunciones.Vinculo("ConfiguracionUsuarios", "bCopiarEan", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing)

        clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView, False)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        ' The label-format lookup lists the reports of group 'Etiquetas'. ReDim (1, 3) gives two
        ' rows of four cells each: caption, field, width and type.
        SqlHTML = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas'"
        ReDim Diseño.sDatosGridView(1, 3)
        Diseño.sDatosGridView(0, 0) = "Nombre" : Diseño.sDatosGridView(0, 1) = "sNombreReport" : Diseño.sDatosGridView(0, 2) = "200" : Diseño.sDatosGridView(0, 3) = "Texto"
        Diseño.sDatosGridView(1, 0) = "Descripción" : Diseño.sDatosGridView(1, 1) = "sDescripcion" : Diseño.sDatosGridView(1, 2) = "200" : Diseño.sDatosGridView(1, 3) = "Texto"

        objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueFormatosView, slueFormatos, SqlHTML, "InformesNew", "Diseños de Etiquetas", 600, 300, False, Nothing)

        ' The display and value members are the same report name, so slueFormatos.Text is the name
        ' passed to MuestraFormatos when printing.
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"

        ' The grid must be editable so that Notas and Stock edits reach CellValueChanged.
        GridListadoView.OptionsBehavior.Editable = True

        CargarListadoEan()

        CrearDependencia()
    End Sub

    ''' <summary>
    ''' An accepted pick filters by the chosen event code. A cancel clears the selection and moves
    ''' focus to Integer.MinValue so that no event row is focused, and EjecutarConsulta then reads
    ''' no event and adds no filter.
    ''' </summary>
    Private Sub slueEvento_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles slueEvento.CloseUp
        If e.AcceptValue Then
            slueEvento.EditValue = slueEventoView.GetFocusedRowCellValue("nCdEvento")
        Else
            slueEvento.EditValue = Nothing
            slueEventoView.ClearSelection()
            slueEventoView.FocusedRowHandle = Integer.MinValue
        End If

        ' The wait form stays up for the whole reload.
        AbrirFrmEspere()

        CargarListadoEan()
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Enter submits the scan. A code starting with "83" is treated as a grouping code: each EAN
    ''' listed for it in ArticulosAgrupacionEanDetail is written into the box and scanned in turn.
    ''' An unknown grouping code does nothing and its text stays in the box.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodBarras.KeyDown
        Dim SqlEan As String
        Dim tbEan As DataTable
        Dim rwEan As DataRow

        If e.KeyCode = Keys.Enter Then
            If Strings.Left(txtCodBarras.Text, 2) = "83" Then
                AbrirFrmEspere()

                SqlEan = "SELECT strEan, bolConfirCantLaser, nCantiAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion='" & EscaparSql(txtCodBarras.Text) & "'"
                tbEan = objFunciones.LlenarDataTable(SqlEan, False, Nothing)
                If tbEan.Rows.Count > 0 Then
                    ' The box is hidden while the loop rewrites its Text. BuscarCodigoBarras
                    ' clears it after each EAN.
                    txtCodBarras.Visible = False
                    For Each rwEan In tbEan.Rows
                        txtCodBarras.Text = rwEan("strEan")
                        BuscarCodigoBarras()
                    Next
                    txtCodBarras.Visible = True
                End If

                CerrarFrmEspere()
            Else
                BuscarCodigoBarras()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles one scan in three cases. A new EAN known in Articulos_Ean is inserted with today's
    ''' date and gets an OK sound. An unknown EAN gets an error sound. An already recorded EAN gets
    ''' an error sound if it already had a date and an OK sound if its date had been cleared, and
    ''' both tables get today's date again.
    ''' </summary>
    Private Sub BuscarCodigoBarras()
        Dim nId As Long
        Dim strPaso1 As String
        Dim strPaso2 As String
        Dim SqlEan As String
        Dim tbEan As DataTable
        Dim rwEan As DataRow = Nothing
        Dim strReferencia As String

        ' Looks for the EAN only in the current warehouse, and only the first matching row is
        ' used.
        SqlEan = "SELECT strEan, fFechaInventario FROM InventarioCodBar WHERE strEan='" & EscaparSql(txtCodBarras.Text) & "' AND numCdAlmacen=" & nAlma
        tbEan = objFunciones.LlenarDataTable(SqlEan, False, Nothing)
        If tbEan.Rows.Count > 0 Then
            rwEan = tbEan.Rows(0)
        End If

        If rwEan Is Nothing Then
            ' The reference is looked up by EAN alone, without the warehouse. An empty result
            ' means the code is unknown.
            strReferencia = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            If strReferencia <> "" Then
                ' The Contador value for "InventarioCodBar" in series "A" becomes numID of the new
                ' row.
                nId = objFunciones.Contador("InventarioCodBar", "A")

                strPaso1 = "numID, strEan, fFechaInventario, numCdAlmacen"
                ' Dates are written as dd/MM/yyyy text literals, the same format used by every
                ' date update in this form.
                strPaso2 = String.Format("{0}, '{1}', '{2}', {3}", nId, EscaparSql(txtCodBarras.Text), Format(Now, "dd/MM/yyyy"), nAlma)
                objFunciones.ExecuteSql(String.Format("INSERT INTO InventarioCodBar ({0}) VALUES ({1})", strPaso1, strPaso2), False, Nothing)
                objFunciones.ExecuteSql(String.Format("UPDATE Articulos_Ean SET fFechaInventario='{0}' WHERE strEan='{1}' AND numCdAlmacen={2}", Format(Now, "dd/MM/yyyy"), EscaparSql(txtCodBarras.Text), nAlma), False, Nothing)
                objFunciones.ExecuteSql(String.Format("UPDATE InventarioCodBar SET fFechaInventario='{0}' WHERE strEan='{1}' AND numCdAlmacen={2}", Format(Now, "dd/MM/yyyy"), EscaparSql(txtCodBarras.Text), nAlma), False, Nothing)
                objMsgBoxVoz.AlertaSonoraOK("")

                ' A new scan registers another dependency and expands the grid groups again.
                CrearDependencia()
            Else
                objMsgBoxVoz.AlertaSonoraError("")
            End If
        Else
            ' A stored date means this code was already scanned in this count, so it is a repeat.
            ' A null date, left after a Delete-key reset, counts as a fresh read.
            If Not IsDBNull(rwEan("fFechaInventario")) Then
                Dim fFechaInventario As Date = Convert.ToDateTime(rwEan("fFechaInventario"))
                objMsgBoxVoz.AlertaSonoraError("")
            Else
                objMsgBoxVoz.AlertaSonoraOK("")
            End If 'If Not IsDBNull(rwEan("fFechaInventario")) Then

            ' Both tables get today's date, so a code whose date was cleared counts as a repeat
            ' on its next scan.
            objFunciones.ExecuteSql(String.Format("UPDATE Articulos_Ean SET fFechaInventario='{0}' WHERE strEan='{1}' AND numCdAlmacen={2}", Format(Now, "dd/MM/yyyy"), EscaparSql(txtCodBarras.Text), nAlma), False, Nothing)
            objFunciones.EjecutarSqlParam("UPDATE InventarioCodBar SET fFechaInventario=@p0 WHERE strEan=@p1 AND numCdAlmacen=@p2", Today, txtCodBarras.Text, nAlma)
        End If 'If rwEan Is Nothing Then
        ' Clears the box and puts focus back for the next scan.
        txtCodBarras.Text = ""
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Builds the grid from the layout table below and the SQL from EjecutarConsulta. It then turns
    ''' the family, warehouse and subfamily code columns into lookups, groups the rows on three
    ''' levels and adds the footer and group summaries.
    ''' </summary>
    Private Sub CargarListadoEan()
        Dim strSql As String
        Dim DsDatoGrid As New DataSet
        Dim dtDatoslaser As DataTable
        Dim Diseño As DiseñoGrid

        ' Creamos las columnas del grid
        strSql = EjecutarConsulta()
        ' ReDim (16, 3) holds 17 columns, indices 0 to 16, each with caption, field name, width
        ' and type name. Every index is filled below.
        ReDim Diseño.sDatosGridView(16, 3)

        Diseño.sDatosGridView(0, 0) = "Referencia" : Diseño.sDatosGridView(0, 1) = "strReferencia" : Diseño.sDatosGridView(0, 2) = "130" : Diseño.sDatosGridView(0, 3) = "Texto"
        Diseño.sDatosGridView(1, 0) = "Descripción" : Diseño.sDatosGridView(1, 1) = "strDescripcion" : Diseño.sDatosGridView(1, 2) = "250" : Diseño.sDatosGridView(1, 3) = "Texto"
        Diseño.sDatosGridView(2, 0) = "EAN" : Diseño.sDatosGridView(2, 1) = "strEan" : Diseño.sDatosGridView(2, 2) = "120" : Diseño.sDatosGridView(2, 3) = "Texto"
        Diseño.sDatosGridView(3, 0) = "Nº Serie" : Diseño.sDatosGridView(3, 1) = "strNumSerie" : Diseño.sDatosGridView(3, 2) = "125" : Diseño.sDatosGridView(3, 3) = "Texto"
        Diseño.sDatosGridView(4, 0) = "Nº Fabricante" : Diseño.sDatosGridView(4, 1) = "strNumSerieFabrica" : Diseño.sDatosGridView(4, 2) = "125" : Diseño.sDatosGridView(4, 3) = "Texto"

        Diseño.sDatosGridView(5, 0) = "F. Ult. Registro" : Diseño.sDatosGridView(5, 1) = "fFechaUltLeida" : Diseño.sDatosGridView(5, 2) = "130" : Diseño.sDatosGridView(5, 3) = "Fecha"
        Diseño.sDatosGridView(6, 0) = "F. Inventario" : Diseño.sDatosGridView(6, 1) = "fFechaInventario" : Diseño.sDatosGridView(6, 2) = "120" : Diseño.sDatosGridView(6, 3) = "Fecha"
        Diseño.sDatosGridView(7, 0) = "Confirm. Cant." : Diseño.sDatosGridView(7, 1) = "bolConfirCantLaser" : Diseño.sDatosGridView(7, 2) = "130" : Diseño.sDatosGridView(7, 3) = "CheckBox"

        Diseño.sDatosGridView(8, 0) = "Stock" : Diseño.sDatosGridView(8, 1) = "numStock" : Diseño.sDatosGridView(8, 2) = "90" : Diseño.sDatosGridView(8, 3) = "Entero"
        Diseño.sDatosGridView(9, 0) = "S.AT." : Diseño.sDatosGridView(9, 1) = "nReparaciones" : Diseño.sDatosGridView(9, 2) = "90" : Diseño.sDatosGridView(9, 3) = "Entero"
        Diseño.sDatosGridView(10, 0) = "Perdido" : Diseño.sDatosGridView(10, 1) = "nAgendaPend" : Diseño.sDatosGridView(10, 2) = "90" : Diseño.sDatosGridView(10, 3) = "Entero"

        Diseño.sDatosGridView(11, 0) = "Notas" : Diseño.sDatosGridView(11, 1) = "strObservaciones" : Diseño.sDatosGridView(11, 2) = "300" : Diseño.sDatosGridView(11, 3) = "Texto"
        Diseño.sDatosGridView(12, 0) = "Familia" : Diseño.sDatosGridView(12, 1) = "strCodFamilia" : Diseño.sDatosGridView(12, 2) = "200" : Diseño.sDatosGridView(12, 3) = "Texto"
        Diseño.sDatosGridView(13, 0) = "Sub Familia" : Diseño.sDatosGridView(13, 1) = "strCodSubFamilia" : Diseño.sDatosGridView(13, 2) = "300" : Diseño.sDatosGridView(13, 3) = "Texto"
        Diseño.sDatosGridView(14, 0) = "Almacén" : Diseño.sDatosGridView(14, 1) = "numCdAlmacen" : Diseño.sDatosGridView(14, 2) = "90" : Diseño.sDatosGridView(14, 3) = "Entero"

        Diseño.sDatosGridView(15, 0) = "id" : Diseño.sDatosGridView(15, 1) = "numID" : Diseño.sDatosGridView(15, 2) = "90" : Diseño.sDatosGridView(15, 3) = "Entero"
        Diseño.sDatosGridView(16, 0) = "Añadido" : Diseño.sDatosGridView(16, 1) = "bAñadido" : Diseño.sDatosGridView(16, 2) = "90" : Diseño.sDatosGridView(16, 3) = "CheckBox"

        ' CrearColumnasGrid runs strSql and returns the table that becomes the grid's data source.
        dtDatoslaser = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN", Diseño.sDatosGridView, "LISTADO DE CODIGOS DE BARRAS", "Articulos_Ean", strSql, False, bPrimera, False, False, False, Nothing)
        GridListado.DataSource = dtDatoslaser
        bPrimera = True

        ' Hacemos los slueGRID
        strSql = "SELECT strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        ' Each LlenarSlueEnGridView call maps a grid field to a lookup query, here strCodFamilia
        ' to Familias.strCdFamilia, and shows the code and its description.
        objDesignerGridBand.LlenarSlueEnGridView(strSql, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, 0, 0)

        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(strSql, GridListadoView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        strSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(strSql, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, 0, 0)

        ' numID and bAñadido are loaded but hidden. CellValueChanged still reads bAñadido.
        GridListadoView.Columns("numID").Visible = False
        GridListadoView.Columns("bAñadido").Visible = False

        ' Groups by family, then subfamily, then description. Expanding all groups shows every
        ' code at once.
        objFunciones.CrearTRESGruposGRID(GridListado, GridListadoView, "strCodFamilia", "strCodSubFamilia", "strDescripcion", True, 2, 2, 2)
        GridListadoView.ExpandAllGroups()

        ' Clearing first means each reload leaves exactly one stock sum in the footer.
        GridListadoView.Columns("numStock").Summary.Clear()

        GridListadoView.OptionsView.ShowFooter = True

        GridListadoView.OptionsView.ShowViewCaption = True

        GridListadoView.Columns("numStock").Summary.AddRange({New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numStock", "{0:n0}")})

        ' Group sums for stock, repairs and losses, shown as whole numbers with thousands
        ' separators.
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "numStock", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "nReparaciones", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "nAgendaPend", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)

        ' Custom group summary, computed in CustomSummaryCalculate, that counts the rows with an
        ' inventory date. A group of 5 codes with 3 dated shows "Leídas: 3".
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "fFechaInventario", "Leídas: {0}", DevExpress.Data.SummaryItemType.Custom)

        Exit Sub
    End Sub

    ''' <summary>
    ''' Running count shared by the Start, Calculate and Finalize passes of the custom summary. It
    ''' is reset on each Start.
    ''' </summary>
    Dim TotalLeido As Double
    Private Sub GridListadoView_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridListadoView.CustomSummaryCalculate
        Dim View As GridView = TryCast(sender, GridView)
        Dim nGrid As Integer
        nGrid = Convert.ToInt32(TryCast(e.Item, GridSummaryItem).Tag)

        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
            TotalLeido = 0
        End If

        ' Each row whose inventory cell holds a date adds 1. Null cells are not counted.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            If IsDate(View.GetRowCellValue(e.RowHandle, "fFechaInventario")) Then
                TotalLeido += 1
            End If
        End If

        ' Finalize hands the count to the grid as the summary value.
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
            e.TotalValue = TotalLeido
        End If

    End Sub

    Dim sColListado As String
    Private Sub GridListadoView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridListadoView.RowCellClick
        sColListado = e.Column.Name

        Dim nRowIndex As Integer
        Dim strEan As String

        nRowIndex = GridListadoView.FocusedRowHandle
        strEan = objFunciones.QuitarNulo(GridListadoView.GetRowCellValue(nRowIndex, "strEan"))

        ' With bCopiarEan on, clicking a row loads its EAN into the scan box, so pressing Enter
        ' there scans it again.
        If bCopiarEan Then
            txtCodBarras.Text = strEan
        End If

    End Sub

    Private Sub chkTodos_CheckedChanged(sender As Object, e As System.EventArgs)
        CargarListadoEan()
    End Sub

    ''' <summary>
    ''' Colours only the inventory-date cell. With no date it is red whatever the counters are. With
    ''' a date it is green when both loss and repair counters are 0, orange when repairs are
    ''' nonzero, and yellow when only losses are nonzero. For example, a date with nAgendaPend 1 and
    ''' nReparaciones 0 gives yellow.
    ''' </summary>
    Private Sub GridListadoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridListadoView.RowCellStyle
        If e.Column.FieldName = "fFechaInventario" Then
            ' Any value that is not a date gives an empty Nullable, which selects the red branch.
            Dim fFechaInventario As Date? = If(Not IsDate(GridListadoView.GetRowCellValue(e.RowHandle, "fFechaInventario")), Nothing, GridListadoView.GetRowCellValue(e.RowHandle, "fFechaInventario"))
            Dim nAgendPend As Integer = Convert.ToInt32(GridListadoView.GetRowCellValue(e.RowHandle, "nAgendaPend"))
            Dim nReparacion As Integer = Convert.ToInt32(GridListadoView.GetRowCellValue(e.RowHandle, "nReparaciones"))

            If fFechaInventario.HasValue AndAlso nAgendPend = 0 AndAlso nReparacion = 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            ElseIf fFechaInventario.HasValue AndAlso nAgendPend = 0 Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            ElseIf fFechaInventario.HasValue AndAlso nReparacion = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            ElseIf fFechaInventario.HasValue Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If 'If fFechaInventario.HasValue Then
        End If 'If e.Column.FieldName = "fFechaInventario" Then
    End Sub

    ''' <summary>
    ''' Starting a new count needs the text in txtDesbloqueo to equal the user's
    ''' sClaveBlocSalidasAlma, followed by a Yes on the confirmation.
    ''' </summary>
    Private Sub btnNuevo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnNuevo.ElementClick
        Dim strClave As String
        Dim nResp As MsgBoxResult

        strClave = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)

        If strClave <> txtDesbloqueo.Text Then
            objMsgBoxVoz.Show("Introduzca la Contraseña", False, False, False, "", "")
            txtDesbloqueo.Focus()
            Exit Sub
        End If

        nResp = objMsgBoxVoz.Show("NUEVO INVENTARIO. NOTA: Se eliminarán todos los códigos de barras que tenga leídos. ¿Desea continuar?", False, True, False, "", "")

        If nResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Deletes every scan of this warehouse and clears its dates in Articulos_Ean, so all codes
        ' turn red and each next scan counts as new. The date change also fires the dependency.
        objFunciones.ExecuteSql("DELETE FROM InventarioCodBar WHERE numCdAlmacen=" & nAlma, False, Nothing)
        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaInventario=NULL WHERE numCdAlmacen=" & nAlma, False, Nothing)
        CargarListadoEan()
    End Sub

    Private Sub GridListadoView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridListadoView.CellValueChanged
        Dim strSql As String

        ' The Notas column shows Articulos_Ean.strObservaciones, so an edit is written back there.
        If e.Column.FieldName = "strObservaciones" Then
            objFunciones.EjecutarSqlParam("UPDATE Articulos_Ean SET strObservaciones=@p0 WHERE strEan=@p1 AND numCdAlmacen=@p2", objFunciones.QuitarNulo(GridListadoView.GetRowCellValue(e.RowHandle, "strObservaciones")), objFunciones.QuitarNulo(GridListadoView.GetRowCellValue(e.RowHandle, "strEan")), nAlma)
        End If

        ' Stock edits are refused on added codes. If a user types 4 on such a row, a message
        ' appears and the value is reset to 0, and that reset raises this handler again with 0,
        ' which exits at the next check.
        If e.Column.FieldName = "numStock" And True.Equals(GridListadoView.GetRowCellValue(e.RowHandle, "bAñadido")) Then
            If GridListadoView.GetRowCellValue(e.RowHandle, "numStock") = 0 Then
                Exit Sub
            End If

            objMsgBoxVoz.Show("No se puede Modificar el Stock de un Código Añadido", False, False, False, "", "")
            GridListadoView.SetRowCellValue(e.RowHandle, "numStock", 0)
            Exit Sub
        End If '  If e.Column.FieldName = "numStock" And True.Equals(GridListadoView.GetRowCellValue(e.RowHandle, "bAñadido")) Then

        ' Setting numStock back to 0 below raises CellValueChanged again. For unit codes the early
        ' exit on 0 stops that second pass from showing the message; a quantity-counted code
        ' saves a stock of 0.
        If e.Column.FieldName = "numStock" Then
            If GridListadoView.GetRowCellValue(e.RowHandle, "numStock") = 0 AndAlso Not True.Equals(GridListadoView.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) Then
                Exit Sub
            End If
            ' Only quantity-counted codes save stock. The Almacen table is updated by reference,
            ' and Articulos_Ean is updated by EAN and warehouse, which also sets
            ' bolConfirCantLaser to 1.
            If GridListadoView.GetRowCellValue(e.RowHandle, "bolConfirCantLaser") = True Then
                strSql = "UPDATE Almacen" & nAlma & " SET numStock=" & objFunciones.CaracterNoValido(Convert.ToDecimal(GridListadoView.GetRowCellValue(e.RowHandle, "numStock"))) & " WHERE IdArticulo='" & EscaparSql(GridListadoView.GetRowCellValue(e.RowHandle, "strReferencia")) & "'"
                objFunciones.ExecuteSql(strSql, False, Nothing)

                strSql = "UPDATE Articulos_Ean SET numStock=" & objFunciones.PuntosXComas(Convert.ToDecimal(GridListadoView.GetRowCellValue(e.RowHandle, "numStock")), False) & ",bolConfirCantLaser=1 WHERE strEan='" & EscaparSql(GridListadoView.GetRowCellValue(e.RowHandle, "strEan")) & "' AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(strSql, False, Nothing)
            Else
                ' Unit barcodes always count as one item, so the edit is undone by resetting it to
                ' 0.
                objMsgBoxVoz.Show("No se puede Modificar el Stock de un Código de Barras Unitario", False, False, False, "", "")
                GridListadoView.SetRowCellValue(e.RowHandle, "numStock", 0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete on an item row clears the inventory date of the focused EAN in both tables. The grid
    ''' then reloads through the SqlDependency on Articulos_Ean.fFechaInventario, not from this
    ''' handler.
    ''' </summary>
    Private Sub GridListadoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridListadoView.KeyDown
        Dim nResp As MsgBoxResult

        If e.KeyCode <> Keys.Delete OrElse GridListadoView.IsGroupRow(GridListadoView.FocusedRowHandle) Then Exit Sub

        nResp = objMsgBoxVoz.Show("Desea Reiniciar el código en el Inventario", False, True, False, "", "")

        If nResp <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Uses the row's own numCdAlmacen. The list only holds rows of nAlma, so it matches.
        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaInventario=NULL WHERE strEan='" & EscaparSql(GridListadoView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & GridListadoView.GetFocusedRowCellValue("numCdAlmacen"), False, Nothing)
        objFunciones.ExecuteSql("UPDATE InventarioCodBar SET fFechaInventario=NULL WHERE strEan='" & EscaparSql(GridListadoView.GetFocusedRowCellValue("strEan")) & "' AND numCdAlmacen=" & GridListadoView.GetFocusedRowCellValue("numCdAlmacen"), False, Nothing)
    End Sub

    ''' <summary>
    ''' Reloads the grid with the current warehouse and event filter.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        CargarListadoEan()
    End Sub

    ''' <summary>
    ''' Unhooking and clearing dep first means any later notification stops at its dep Is Nothing
    ''' check instead of touching the disposed form.
    ''' </summary>
    Private Sub frmInvenCodBar_Closed(sender As Object, e As System.EventArgs) Handles MyBase.Closed
        If dep IsNot Nothing Then RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = Nothing
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prints a label for the focused EAN. Without a chosen format it shows a message, lets the UI
    ''' process pending events, and opens the format lookup.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim Vista As GridView

        Vista = TryCast(GridListado.Views(0), DevExpress.XtraGrid.Views.Grid.GridView)

        If slueFormatos.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
            Application.DoEvents()
            slueFormatos.ShowPopup()
            Exit Sub
        End If

        ' Switches the Windows default printer to the user's configured label printer before the
        ' report runs. chkVistaPrevia decides whether a preview is shown.
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)
        objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & EscaparSql(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strEan")) & "'", chkVistaPrevia.Checked, "")
    End Sub

    ''' <summary>
    ''' Opens a repair order for the focused code. The bolConfirCantLaser flag comes from the
    ''' Articulos master record. Unit codes are refused if rented, in the loss agenda, already in
    ''' repair, or with a pending order, and quantity codes need an available count above 0.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim Vista As GridView
        Dim strSql As String
        Dim bolConfirCantLaser As Boolean
        Dim nStockDispoBD As Single
        Dim nRespuesta As Byte
        Dim strNumOrden, strCampos, strDatos As String

        Vista = TryCast(GridListado.Views(0), DevExpress.XtraGrid.Views.Grid.GridView)

        bolConfirCantLaser = objFunciones.Vinculo("Articulos",
                                                  "bolConfirCantLaser",
                                                  "strReferencia",
                                                  Vista.GetFocusedRowCellValue("strReferencia"),
                                                  NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        If Not bolConfirCantLaser Then
            ' numSalidas, like numEnRevision, is the OrdenesCargaEAN sum from EjecutarConsulta,
            ' and ISNULL makes it 0 when the code has no load order lines.
            If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "numSalidas")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras está alquilado. No se puede enviar al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If  'If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "numSalidas")) <> 0 Then

            If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "nAgendaPend")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras está registrado en la agenda de pérdidas. No se puede enviar al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If  'If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "nAgendaPend")) <> 0 Then

            If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "nReparaciones")) <> 0 Then
                objMsgBoxVoz.Show("Este código de barras ya se encuentra registrado en el S.A.T.", False, False, False, "", "")
                Exit Sub
            End If  'If objFunciones.QuitarNuloN(Vista.GetRowCellValue(Vista.FocusedRowHandle, "nReparaciones")) <> 0 Then

            ' Even with zero counters, a pending OrdenReparacion for the same reference and EAN
            ' blocks a second order and shows its number.
            strSql = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & EscaparSql(Vista.GetFocusedRowCellValue("strReferencia")) & "' AND strEan = '" & EscaparSql(Vista.GetFocusedRowCellValue("strEan")) & "' AND strEstado='Pendiente'"
            Dim tbReferencia As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

            If tbReferencia.Rows.Count > 0 Then
                Dim rwReferencia As DataRow = tbReferencia.Rows(0)

                objMsgBoxVoz.Show("Ya existe una Orden de Reparación para este Código de Barras" & vbCrLf & vbCrLf & "Orden de Reparación Nº " & rwReferencia("strNumOrden"), False, False, False, "", "")

                Exit Sub
            End If
        Else 'If bolConfirCantLaser = True Then
            ' The available count is read from the warehouse table named after nAlma, for example
            ' Almacen2 when it is 2.
            nStockDispoBD = objFunciones.Vinculo("Almacen" & nAlma, "nDisponibleEans", "IdArticulo", Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            ' Verificamos la Existencia con la Tienda
            If nStockDispoBD <= 0 Then
                objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If  'If nStockDispoBD <= 0 Then

        End If  'If bolConfirCantLaser = True Then

        nRespuesta = objMsgBoxVoz.Show("¿Desea Generar una Orden de Reparación?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.No Then

            Exit Sub
        End If
        ' Generación de Códigos Correlativos
        strNumOrden = objFunciones.Contador("ORDENREPARACION" & CStr(Year(Now)), "A")
        strNumOrden = objFunciones.ComponerNumeroDoc("A", Year(Now), strNumOrden)

        ' strCampos and strDatos grow in step, so each column name added must be paired with its
        ' value at the same position.
        strCampos = "strNumOrden"
        strDatos = "'" & strNumOrden & "'"

        strCampos = strCampos & ",strSerie"
        strDatos = strDatos & ",'" & "A" & "'"

        strCampos = strCampos & ",fecFecha"
        strDatos = strDatos & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        strCampos = strCampos & ",numCdAlmacen"
        ' The warehouse code is numeric and goes in unquoted. The text values are escaped and
        ' wrapped in quotes.
        strDatos = strDatos & "," & Vista.GetRowCellValue(Vista.FocusedRowHandle, "numCdAlmacen")

        strCampos = strCampos & ",strIdOperario"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.Usuario) & "'"

        strCampos = strCampos & ",strObservaciones"
        strDatos = strDatos & ",'" & "Reparación Enviada desde el Inventario" & "'"

        strCampos = strCampos & ",strReferencia"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"))) & "'"

        strCampos = strCampos & ",strDescripcion"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strDescripcion"))) & "'"

        strCampos = strCampos & ",strNumSerie"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strNumSerie"))) & "'"

        strCampos = strCampos & ",strEan"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strEan"))) & "'"

        strCampos = strCampos & ",strEstado"
        strDatos = strDatos & ",'" & "Pendiente" & "'"

        strSql = "INSERT INTO OrdenReparacion (" & strCampos & ") VALUES (" & strDatos & ")"

        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Adds 1 to the repair counters in the warehouse table and in Articulos_Ean. Stamping the
        ' date marks the code as counted, and with repairs nonzero and no losses its cell turns
        ' orange.
        objFunciones.ExecuteSql("UPDATE Almacen" & nAlma & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & EscaparSql(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia")) & "'", False, Nothing)

        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1, fFechaInventario='" & Format(Now, "dd/MM/yyyy") & "' WHERE strReferencia='" & EscaparSql(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia")) & "' AND strEan='" & EscaparSql(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strEan")) & "' AND numCdAlmacen=" & Vista.GetRowCellValue(Vista.FocusedRowHandle, "numCdAlmacen"), False, Nothing)

        ' Sets the grid cell to 1, not incremented, so the colour and the guards reflect the
        ' repair before the next reload.
        Vista.SetRowCellValue(Vista.FocusedRowHandle, Vista.Columns("nReparaciones").FieldName, 1)

        ' One available unit is taken off for both unit and quantity codes.
        objFunciones.ExecuteSql("UPDATE Almacen" & nAlma & " SET nDisponibleEans = nDisponibleEans - 1 WHERE IdArticulo='" & EscaparSql(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia")) & "'", False, Nothing)

    End Sub

    ''' <summary>
    ''' Sends the focused code to the loss agenda. Unit codes are refused if already in the agenda,
    ''' in repair, in revision or rented, and quantity codes need an available count above 0.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim Vista As GridView
        Dim strSql As String
        Dim nRespuesta As MsgBoxResult
        Dim nStockDispo As Single
        Dim nIdAgenda As Long
        Dim strCampos, strDatos As String
        Dim bolConfirCantLaser As Boolean

        Vista = TryCast(GridListado.Views(0), DevExpress.XtraGrid.Views.Grid.GridView)

        bolConfirCantLaser = objFunciones.Vinculo("Articulos",
                                                  "bolConfirCantLaser",
                                                  "strReferencia",
                                                  Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"),
                                                  NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        If bolConfirCantLaser = False Then
            ' These are late-bound Object comparisons with 0 on the grid values.
            If Vista.GetRowCellValue(Vista.FocusedRowHandle, "nAgendaPend") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras ya está en la Agenda de Pérdidas", False, False, False, "", "")
                Exit Sub
            End If  'If Vista.GetRowCellValue(Vista.FocusedRowHandle, "nAgendaPend") > 0 Then

            If Vista.GetRowCellValue(Vista.FocusedRowHandle, "nReparaciones") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras ya está en el S.A.T.", False, False, False, "", "")
                Exit Sub
            End If  'If Vista.GetRowCellValue(Vista.FocusedRowHandle, "nReparaciones") > 0 Then

            If Vista.GetRowCellValue(Vista.FocusedRowHandle, "numEnRevision") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras está en Revisión", False, False, False, "", "")
                Exit Sub
            End If  'If Vista.GetRowCellValue(Vista.FocusedRowHandle, "numEnRevision") > 0 Then

            If Vista.GetRowCellValue(Vista.FocusedRowHandle, "numSalidas") > 0 Then
                objMsgBoxVoz.Show("No se puede Enviar una Referencia Alquilada al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If

        Else 'If bolConfirCantLaser = False Then
            nStockDispo = objFunciones.Vinculo("Almacen" & nAlma,
                                               "nDisponibleEans",
                                               "IdArticulo",
                                               Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"),
                                               NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)

            If nStockDispo <= 0 Then
                objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar a la Agenda de Pérdidas", False, False, False, "", "")
                Exit Sub
            End If

        End If  'If bolConfirCantLaser = False Then

        nRespuesta = objMsgBoxVoz.Show("¿Desea Enviar este Código de Barras a la Agenda de Pérdidas?", False, True, False, "", "")
        If nRespuesta = MsgBoxResult.No Then
            Exit Sub
        End If
        ' The new Id comes from ContadorPorMaximo over AgendaPendienteDev.Id.
        nIdAgenda = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")

        ' An entry created from the inventory has no delivery note or customer, so those fields
        ' are empty and numCdCliente is 0. The quantity is always 1.
        strCampos = "Id"
        strDatos = nIdAgenda

        strCampos = strCampos & ",fecPrevistaDevo"
        strDatos = strDatos & ",'" & Format(Now, "dd/MM/yyyy") & "'"

        strCampos = strCampos & ",strNumAlbaran"
        strDatos = strDatos & ",''"

        strCampos = strCampos & ",numCdCliente"
        strDatos = strDatos & ",0"

        strCampos = strCampos & ",strNombre"
        strDatos = strDatos & ",''"

        strCampos = strCampos & ",strReferencia"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"))) & "'"

        strCampos = strCampos & ",strEan"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strEan"))) & "'"

        strCampos = strCampos & ",strDescripcion"
        strDatos = strDatos & ",'" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strDescripcion"))) & "'"

        strCampos = strCampos & ",numCantidad"
        strDatos = strDatos & "," & 1

        strCampos = strCampos & ",numCdAlmacen"
        strDatos = strDatos & "," & Vista.GetRowCellValue(Vista.FocusedRowHandle, "numCdAlmacen")

        strSql = String.Format("INSERT INTO AgendaPendienteDev ({0}) VALUES ({1})", strCampos, strDatos)
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Adds one loss and removes one available unit in a single statement on the warehouse
        ' table.
        strSql = "UPDATE Almacen" & nAlma & " SET nAgendaPend=nAgendaPend+(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"))) & "'"
        objFunciones.ExecuteSql(strSql, False, Nothing)

        ' Stamping the date with a nonzero loss count and no repairs makes the inventory cell
        ' yellow.
        strSql = "UPDATE Articulos_Ean " & "SET nAgendaPend=nAgendaPend+(1), fFechaInventario='" & Format(Now, "dd/MM/yyyy") & "' WHERE strReferencia='" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strReferencia"))) & "' AND strEan='" & EscaparSql(objFunciones.QuitarNulo(Vista.GetRowCellValue(Vista.FocusedRowHandle, "strEan"))) & "' AND numCdAlmacen=" & Vista.GetRowCellValue(Vista.FocusedRowHandle, "numCdAlmacen")
        objFunciones.ExecuteSql(strSql, False, Nothing)

        Vista.SetRowCellValue(Vista.FocusedRowHandle, Vista.Columns("nAgendaPend").FieldName, 1)

    End Sub

    ''' <summary>
    ''' Only for the hit-test kind given by that cast value, the default grid menu is suppressed and
    ''' PopupMenu1 opens at the click point, converted to screen coordinates.
    ''' </summary>
    Private Sub GridListadoView_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridListadoView.PopupMenuShowing
        ' Comprobamos que es el menú que se quiere mostrar 
        If (e.HitInfo.HitTest = CType(8, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest)) Then
            e.Allow = False
            ' Lugar en el que queremos mostrar el menu
            PopupMenu1.ShowPopup(GridListado.PointToScreen(e.Point))
        End If
    End Sub

    ''' <summary>
    ''' Switches the find panel's parser kind between the two enum values given by number, depending
    ''' on the checkbox.
    ''' </summary>
    Private Sub chkVariosItems_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkVariosItems.CheckedChanged
        If chkVariosItems.Checked Then
            GridListadoView.OptionsFind.ParserKind = CType(3, DevExpress.Data.Filtering.FindPanelParserKind)

        Else
            GridListadoView.OptionsFind.ParserKind = CType(2, DevExpress.Data.Filtering.FindPanelParserKind)
        End If
    End Sub

    Dim bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' Holds the table loaded by the latest RefrescaGrid. It is disposed before the next load
    ''' replaces it.
    ''' </summary>
    Private dt As DataTable
    ''' <summary>
    ''' The live SqlDependency. Nothing means no subscription, either after a notification was
    ''' handled or after the form closed.
    ''' </summary>
    Private dep As System.Data.SqlClient.SqlDependency = Nothing

    ''' <summary>
    ''' Runs on the UI thread after a change notification. It reloads the data with the same query,
    ''' registers a new dependency and restores the scroll and focus.
    ''' </summary>
    Private Sub RefrescaGrid()
        Dim nScroll, nRow As Integer
        Dim strSql As String
        ProgressPanel1.Visible = True
        ' DoEvents lets the progress panel paint before the blocking query.
        Application.DoEvents()

        ' Almacenamos el scroll del Grid
        nScroll = GridListadoView.TopRowIndex

        ' Almacenamos la posición de la fila seleccionada
        nRow = GridListadoView.FocusedRowHandle

        ' BeginUpdate holds repainting until the data is swapped and the position is restored.
        GridListado.BeginUpdate()
        bNoRefrescarGrid = True
        If Not dt Is Nothing Then
            dt.Dispose()
            dt = Nothing
        End If
        strSql = EjecutarConsulta()
        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)
        GridListado.DataSource = dt
        ' A SqlDependency fires only once, so each reload must register a new one or later changes
        ' would go unnoticed.
        CrearDependencia()

        ' Focus is restored by row handle, not by key, so if the row order changed it lands on
        ' whichever row now holds that handle.
        GridListadoView.FocusedRowHandle = nRow
        ' Ponemos el scroll en le sitio que estaba
        GridListadoView.TopRowIndex = nScroll
        GridListado.EndUpdate()
        ProgressPanel1.Visible = False
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ''' <summary>
    ''' Subscribes to changes of fFechaInventario in all Articulos_Ean rows, for every warehouse.
    ''' The query uses a two-part table name and an explicit column, as query notifications require.
    ''' </summary>
    Public Sub CrearDependencia()
        Dim strSql As String

        strSql = "SELECT  dbo.[Articulos_Ean].fFechaInventario FROM dbo.[Articulos_Ean]"
        dep = ExecuteSqlConSqlDependency(strSql)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        GridListadoView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Called on a background thread when the subscribed data changes. It queues RefrescaGrid on
    ''' the UI thread and then retires the dependency that fired.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As Data.SqlClient.SqlNotificationEventArgs)
        If dep Is Nothing Then Exit Sub
        If Me.InvokeRequired Then
            GridListado.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If
        ' No genere más eventos
        Dim depRecibida As SqlDependency = DirectCast(sender, SqlDependency)
        RemoveHandler depRecibida.OnChange, AddressOf EventoRecibeDependenciaSQL
        ' Clears dep only if it is still the dependency that fired. If RefrescaGrid has already
        ' registered a newer one, that one is kept.
        System.Threading.Interlocked.CompareExchange(dep, Nothing, depRecibida)
    End Sub

    ''' <summary>
    ''' Lists the EANs of warehouse nAlma. The LEFT JOIN keeps EANs with no Articulos row, but those
    ''' have no nCdTipoEvento and drop out when an event filter is set.
    ''' numSalidas (rented) and numEnRevision add up the code's load order lines of the warehouse, and
    ''' bAñadido comes from its inventory row.
    ''' </summary>
    Private Function EjecutarConsulta(Optional strFiltro As String = "") As String
        Dim strSql, strFiltroEvento As String

        ' The filter comes from the focused event row. With no focused row the value compares as 0
        ' and no filter is added.
        If slueEventoView.GetFocusedRowCellValue("nCdEvento") <> 0 Then
            strFiltroEvento = " AND Articulos.nCdTipoEvento=" & slueEventoView.GetFocusedRowCellValue("nCdEvento")
        Else
            strFiltroEvento = ""
        End If  'If slueEventoView.GetFocusedRowCellValue("nCdEvento") <> 0 Then

        ' The load-order subquery sums numSalidas and numEnRevision per EAN for this warehouse,
        ' and ISNULL turns a missing match into 0. Sorting by date descending lists the most
        ' recent scans first, and SQL Server puts undated codes last.
        strSql = "SELECT Articulos_Ean.strNumSerie, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.numID, Articulos_Ean.strReferencia, Articulos_Ean.strDescripcion, " &
                   "Articulos_Ean.strCodFamilia, Articulos_Ean.strCodSubFamilia, Articulos_Ean.bolConfirCantLaser, Articulos_Ean.numStock, Articulos_Ean.fFechaInventario, " &
                   "Articulos_Ean.fFechaUltLeida, Articulos_Ean.strEan, Articulos_Ean.numCdAlmacen, Articulos_Ean.nAgendaPend, Articulos_Ean.nReparaciones, " &
                   "Articulos_Ean.strObservaciones, Articulos.nCdTipoEvento, ISNULL(OC.numSalidas, 0) AS numSalidas, ISNULL(OC.numEnRevision, 0) AS numEnRevision, InventarioCodBar.bAñadido " &
            "FROM Articulos_Ean LEFT OUTER JOIN " &
                "Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia " &
            "LEFT OUTER JOIN (SELECT strEan, SUM(numSalidas) AS numSalidas, SUM(numEnRevision) AS numEnRevision FROM OrdenesCargaEAN WHERE numCdAlmacen=" & nAlma & " GROUP BY strEan) OC ON Articulos_Ean.strEan = OC.strEan " &
            "LEFT OUTER JOIN InventarioCodBar ON Articulos_Ean.strEan = InventarioCodBar.strEan AND InventarioCodBar.numCdAlmacen=" & nAlma & " " &
            "WHERE " &
                "Articulos_Ean.numCdAlmacen=" & nAlma & strFiltroEvento &
            " ORDER BY Articulos_Ean.fFechaInventario DESC"
        Return strSql
    End Function

End Class
