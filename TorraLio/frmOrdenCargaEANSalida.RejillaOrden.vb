' Builds and maintains the order summary grid for the order number typed in txtNumPedido, and
' handles cell colouring and click linking for the grids around it. CrearColumnas must run first:
' it adds the columns to the shared dtTablas table in the exact order that LLenarGrid and
' ActualizarRejilla rely on when they add rows by position, and then binds GridOrden to the table
' that LLenarGrid fills. ActualizarRejilla later replaces one reference's rows in that same table
' with freshly summed ones, so the grid stays bound to dtTablas throughout. The RowCellStyle
' handlers colour counts and flags, RowClick links the summary grid to the detail grid, and the
' unbound-data handler supplies the image column of the detail grid.
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.Utils.Animation
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPdfViewer.Commands
Imports Font = System.Drawing.Font
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.Data
Imports DevExpress.Data.UnboundExpressionEditor
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraPrinting.DataNavigator
Imports DevExpress.DataAccess.ObjectBinding
Imports DevExpress.Data.XtraReports.DataAccess
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraRichEdit.Utils


Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos Ventana"
#Region "Funciones/Métodos"
    ''' <summary>
    ''' Each field is added both to dtTablas and to GridOrdenView under the same name. The dtTablas
    ''' order is bAñadido, bolConfirCantLaser, strReferencia, strDescripcion, numCantidad,
    ''' numLeidas, numSalidas, numDevueltas, bolRevision, strCodFamilia, strCodSubFamilia. Every
    ''' positional Rows.Add in LLenarGrid and ActualizarRejilla follows that order, so a column
    ''' inserted or moved here must be matched there. Running this twice on the same table makes
    ''' DataColumnCollection.Add throw, because the names already exist.
    ''' </summary>
    Private Sub CrearColumnas()

        ' Rows grow in height to fit wrapped text, and columns keep the fixed widths set below
        ' instead of being stretched to the grid width.
        GridOrdenView.OptionsView.RowAutoHeight = True
        GridOrdenView.OptionsView.ColumnAutoWidth = False
        GridOrdenView.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.False


        'Añadido
        dtTablas.Columns.Add("bAñadido", GetType(Boolean))
        ' Every block below follows one pattern: a table column, a visible grid column with the
        ' same FieldName, then a width and caption set by looking the column up by field name.
        Dim UnboundCol As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol = GridOrdenView.Columns.AddVisible("bAñadido")
        UnboundCol.UnboundType = UnboundColumnType.Boolean
        GridOrdenView.Columns("bAñadido").Width = 90
        GridOrdenView.Columns.Add(UnboundCol)
        GridOrdenView.Columns("bAñadido").Caption = "Añadido"

        'Confirmación de cantidad mediante Lasser
        dtTablas.Columns.Add("bolConfirCantLaser", GetType(Boolean))
        Dim UnboundCol3 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol3 = GridOrdenView.Columns.AddVisible("bolConfirCantLaser")
        UnboundCol3.UnboundType = UnboundColumnType.Boolean
        GridOrdenView.Columns("bolConfirCantLaser").Width = 130
        GridOrdenView.Columns.Add(UnboundCol3)
        GridOrdenView.Columns("bolConfirCantLaser").Caption = "Confirm. Cant."



        'Referencia
        dtTablas.Columns.Add("strReferencia", GetType(String))
        Dim UnboundCol6 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol6 = GridOrdenView.Columns.AddVisible("strReferencia")
        UnboundCol6.UnboundType = UnboundColumnType.String
        GridOrdenView.Columns("strReferencia").Width = 80
        GridOrdenView.Columns.Add(UnboundCol6)
        GridOrdenView.Columns("strReferencia").Caption = "Ref."

        'Descripcion
        dtTablas.Columns.Add("strDescripcion", GetType(String))
        Dim UnboundCol8 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol8 = GridOrdenView.Columns.AddVisible("strDescripcion")
        UnboundCol8.UnboundType = UnboundColumnType.String
        GridOrdenView.Columns("strDescripcion").Width = 155
        GridOrdenView.Columns.Add(UnboundCol8)
        GridOrdenView.Columns("strDescripcion").Caption = "Descripción"


        'Pendientes
        dtTablas.Columns.Add("numCantidad", GetType(Integer))
        ' Shown as Pendientes, this column holds the summed numCantidad of the order lines, which
        ' GridOrdenView_RowCellStyle compares with numLeidas.
        Dim UnboundCol14 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol14 = GridOrdenView.Columns.AddVisible("numCantidad")
        UnboundCol14.UnboundType = UnboundColumnType.Integer
        GridOrdenView.Columns("numCantidad").Width = 110
        GridOrdenView.Columns.Add(UnboundCol14)
        GridOrdenView.Columns("numCantidad").Caption = "Pendientes"

        'Leidas
        dtTablas.Columns.Add("numLeidas", GetType(Integer))
        Dim UnboundCol15 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol15 = GridOrdenView.Columns.AddVisible("numLeidas")
        UnboundCol15.UnboundType = UnboundColumnType.Integer
        GridOrdenView.Columns("numLeidas").Width = 90
        GridOrdenView.Columns.Add(UnboundCol15)
        GridOrdenView.Columns("numLeidas").Caption = "Leidas"

        'Salidas
        dtTablas.Columns.Add("numSalidas", GetType(Integer))
        ' Shown as Alquiladas, this column holds the summed numSalidas of the order lines.
        Dim UnboundCol16 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol16 = GridOrdenView.Columns.AddVisible("numSalidas")
        UnboundCol16.UnboundType = UnboundColumnType.Integer
        GridOrdenView.Columns("numSalidas").Width = 100
        GridOrdenView.Columns.Add(UnboundCol16)
        GridOrdenView.Columns("numSalidas").Caption = "Alquiladas"

        'Devuelta
        dtTablas.Columns.Add("numDevueltas", GetType(Integer))
        Dim UnboundCol17 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol17 = GridOrdenView.Columns.AddVisible("numDevueltas")
        UnboundCol17.UnboundType = UnboundColumnType.Integer
        GridOrdenView.Columns("numDevueltas").Width = 100
        GridOrdenView.Columns.Add(UnboundCol17)
        GridOrdenView.Columns("numDevueltas").Caption = "Devueltas"

        'Revisión
        dtTablas.Columns.Add("bolRevision", GetType(Boolean))
        Dim UnboundCol19 As DevExpress.XtraGrid.Columns.GridColumn
        UnboundCol19 = GridOrdenView.Columns.AddVisible("bolRevision")
        UnboundCol19.UnboundType = UnboundColumnType.Boolean
        GridOrdenView.Columns("bolRevision").Width = 90
        GridOrdenView.Columns.Add(UnboundCol19)
        GridOrdenView.Columns("bolRevision").Caption = "Revisión"


        'Codigo Familia
        dtTablas.Columns.Add("strCodFamilia", GetType(String))
        ' strCodFamilia and strCodSubFamilia receive the family and subfamily descriptions (the
        ' Familia and SubFamilia aliases of the queries), and they are the two grouping fields
        ' passed to CrearDOSGruposGRIDview below.
        Dim sColumn11 As DevExpress.XtraGrid.Columns.GridColumn
        sColumn11 = GridOrdenView.Columns.AddVisible("strCodFamilia")
        UnboundCol6.UnboundType = UnboundColumnType.String
        GridOrdenView.Columns("strCodFamilia").Width = 100
        GridOrdenView.Columns.Add(sColumn11)
        GridOrdenView.Columns("strCodFamilia").Caption = "Familia"

        'Codigo SubFamilia
        dtTablas.Columns.Add("strCodSubFamilia", GetType(String))
        Dim sColumn12 As DevExpress.XtraGrid.Columns.GridColumn
        sColumn12 = GridOrdenView.Columns.AddVisible("strCodSubFamilia")
        UnboundCol6.UnboundType = UnboundColumnType.String
        GridOrdenView.Columns("strCodSubFamilia").Width = 100
        GridOrdenView.Columns.Add(sColumn12)
        GridOrdenView.Columns("strCodSubFamilia").Caption = "SubFamilia"


        ' The data source is detached and the table emptied before refilling, so no earlier rows
        ' remain. LLenarGrid returns dtTablas itself, so the grid ends up bound to the shared
        ' table that ActualizarRejilla later edits.
        GridOrden.DataSource = Nothing
        dtTablas.Clear()
        GridOrden.DataSource = LLenarGrid()

        ' Column configuration and grouping are applied only after the grid is bound, so the
        ' columns exist when they are arranged; grouping is by family, then subfamily.
        clsControlscBuscar.CargarConfiguracionColumnasGrid()
        objFunciones.CrearDOSGruposGRIDview(GridOrden, GridOrdenView, "strCodFamilia", "strCodSubFamilia", False, 2, 2)

        'Titulo cabecera grid
        GridOrdenView.OptionsView.ShowViewCaption = True
        GridOrdenView.ViewCaption = "RESUMEN ORDEN DE CARGA"

        ' Both views are expanded so grouped rows are visible without the user opening each group.
        GridListadoView.ExpandAllGroups()
        GridOrdenView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Sums the quantities of every order line of the current order. It produces one result row for
    ''' each combination of reference, family, subfamily, description and the three flags, and
    ''' appends each row to dtTablas. For example, a reference with two lines of 4 and 6 units and
    ''' the same flags yields one row with numCantidad 10. The function returns dtTablas with any
    ''' rows it already held, which is why CrearColumnas clears it first.
    ''' </summary>
    Private Function LLenarGrid() As DataTable

        ' The order number is embedded with each single quote doubled, so it stays inside the SQL
        ' string literal. The INNER JOINs leave out order lines whose article, family or subfamily
        ' has no matching row.
        Dim strSql As String = "SELECT OrdenesCargaEAN.strReferencia, Familias.strDescripcion AS Familia, SubFamilias.strDescripcion AS SubFamilia, Articulos.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.bolRevision, SUM(OrdenesCargaEAN.numCantidad) As nCanti, " & _
                               "SUM(OrdenesCargaEAN.numLeidos) As nLeidas, SUM(OrdenesCargaEAN.numSalidas) As nSalidas, SUM(OrdenesCargaEAN.numDevueltas) As nDevueltas " & _
                               "FROM Familias INNER JOIN Articulos ON Familias.strCdFamilia = Articulos.strCodFamilia INNER JOIN SubFamilias ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia INNER JOIN OrdenesCargaEAN ON Articulos.strReferencia = OrdenesCargaEAN.strReferencia " & _
                               "WHERE OrdenesCargaEAN.strNumPedido = '" & txtNumPedido.Text.Replace("'", "''") & "' " & _
                               "GROUP BY OrdenesCargaEAN.strReferencia, Familias.strDescripcion, SubFamilias.strDescripcion, Articulos.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.bolRevision"

        Dim dtDatos As System.Data.DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' When the order has no lines, nothing is added and the table is returned unchanged.
        If dtDatos.Rows.Count > 0 Then
            For Each mRow As DataRow In dtDatos.Rows

                Dim numCanti As Integer = objFunciones.QuitarNuloN(mRow("nCanti"))
                Dim numLeidas As Integer = objFunciones.QuitarNuloN(mRow("nLeidas"))
                Dim numSalidas As Integer = objFunciones.QuitarNuloN(mRow("nSalidas"))
                Dim numDevueltas As Integer = objFunciones.QuitarNuloN(mRow("nDevueltas"))

                ' The arguments follow the column order set in CrearColumnas. The counts come from
                ' the nCanti, nLeidas, nSalidas and nDevueltas aliases after passing through
                ' QuitarNuloN.
                dtTablas.Rows.Add(mRow("bAñadido"), mRow("bolConfirCantLaser"), mRow("strReferencia"), mRow("strDescripcion"), numCanti, numLeidas, numSalidas, numDevueltas, mRow("bolRevision"), mRow("Familia"), mRow("SubFamilia"))
            Next
        End If

        ' Only the temporary query result is released; dtTablas stays alive because the grid is
        ' bound to it.
        dtDatos.Clear()
        dtDatos.Dispose()

        Return dtTablas

    End Function


    ''' <summary>
    ''' Refreshes one reference in the summary. It removes the reference's rows from the grid and
    ''' appends new ones built from the current totals in OrdenesCargaEAN for the order in
    ''' txtNumPedido. If the reference no longer has order lines, the first query returns nothing
    ''' and the reference simply drops out of the grid. Returns the shared dtTablas.
    ''' </summary>
    Private Function ActualizarRejilla(ByVal sReferencia As String) As DataTable

        'Quitamos la fila de la referencia para volver a añadirla con las cantidades actualizadas:
        Dim lRow As Integer
        ' LocateByValue finds only the first matching row, so it is repeated until every row of
        ' the reference is removed. If none is found (negative handle), nothing is deleted but
        ' fresh rows are still added below.
        lRow = GridOrdenView.LocateByValue("strReferencia", sReferencia)
        Do While lRow >= 0
            GridOrdenView.DeleteRow(lRow)
            ' DoEvents lets pending window messages, including the grid's handling of the
            ' deletion, run before the next search.
            Application.DoEvents()
            lRow = GridOrdenView.LocateByValue("strReferencia", sReferencia)
        Loop
        Application.DoEvents()

        ' This query is used only for the reference's descriptive fields; the quantity sums come
        ' from the second query below.
        Dim strSql As String = "SELECT DISTINCT OrdenesCargaEAN.strReferencia, Familias.strDescripcion AS Familia, SubFamilias.strDescripcion AS SubFamilia, Articulos.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, " & _
                               "                         OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.bolRevision FROM Familias INNER JOIN Articulos ON Familias.strCdFamilia = Articulos.strCodFamilia INNER JOIN SubFamilias ON Articulos.strCodSubFamilia = SubFamilias.strCdSubFamilia INNER JOIN OrdenesCargaEAN ON Articulos.strReferencia = OrdenesCargaEAN.strReferencia " & _
                               "WHERE OrdenesCargaEAN.strReferencia='" & sReferencia.Replace("'", "''") & "' AND OrdenesCargaEAN.strNumPedido = '" & txtNumPedido.Text.Replace("'", "''") & "' " & _
                               "GROUP BY OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strNumPedido, Familias.strDescripcion, SubFamilias.strDescripcion, Articulos.strDescripcion, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.bolRevision"

        Dim dtDatos As System.Data.DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If dtDatos.Rows.Count > 0 Then
            ' Only the first row is read, for the reference, article description, family and
            ' subfamily; its flag values are not used.
            Dim mRow As DataRow = dtDatos.Rows(0)

            ' The counters start at zero and are overwritten for each flag group before being
            ' added.
            Dim numCanti As Integer = 0
            Dim numLeidas As Integer = 0
            Dim numSalidas As Integer = 0
            Dim numDevueltas As Integer = 0

            Dim sRef As String = mRow("strReferencia")

            ' Groups by strReferencia and the three flags, as LLenarGrid does. For example, lines
            ' with bAñadido True (3 units) and False (2 units) give two rows of 3 and 2.
            strSql = "SELECT DISTINCT bAñadido, bolConfirCantLaser, bolRevision, SUM(numCantidad) As nCanti, SUM(numLeidos) As nLeidas, SUM(numSalidas) As nSalidas, SUM(numDevueltas) As nDevueltas " & _
              "FROM OrdenesCargaEAN " & _
              "WHERE (strNumPedido ='" & txtNumPedido.Text.Replace("'", "''") & "') AND strReferencia='" & sRef.Replace("'", "''") & "'  " & _
              "GROUP BY strReferencia, bAñadido, bolConfirCantLaser, bolRevision"

            Dim dtAjuste As System.Data.DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

            If dtAjuste.Rows.Count > 0 Then
                For Each mRowAjuste As DataRow In dtAjuste.Rows
                    numCanti = objFunciones.QuitarNuloN(mRowAjuste("nCanti"))
                    numLeidas = objFunciones.QuitarNuloN(mRowAjuste("nLeidas"))
                    numSalidas = objFunciones.QuitarNuloN(mRowAjuste("nSalidas"))
                    numDevueltas = objFunciones.QuitarNuloN(mRowAjuste("nDevueltas"))

                    ' Same positional order as in LLenarGrid. The flags and quantities come from
                    ' each flag group, the descriptions from the first row of the first query.
                    dtTablas.Rows.Add(mRowAjuste("bAñadido"), mRowAjuste("bolConfirCantLaser"), mRow("strReferencia"), mRow("strDescripcion"), numCanti, numLeidas, numSalidas, numDevueltas, mRowAjuste("bolRevision"), mRow("Familia"), mRow("SubFamilia"))
                Next
            End If

            dtAjuste.Clear()
            dtAjuste.Dispose()
        End If

        ' The descriptive result is released whether or not the reference was found.
        dtDatos.Clear()
        dtDatos.Dispose()
        Return dtTablas
    End Function

    ''' <summary>
    ''' Colours numLeidas green when it equals numCantidad and is not zero, and red otherwise. For
    ''' example, 5 pending and 5 read is green, 5 and 3 is red, and 0 and 0 is also red. numSalidas
    ''' turns green when it is not zero. numDevueltas turns green when it is greater than numSalidas
    ''' and not zero, for example 2 rented and 3 returned; 2 and 2 keeps the default look.
    ''' </summary>
    Private Sub GridOrdenView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridOrdenView.RowCellStyle

        ' The values are read through the view that raised the event, using the row handle of the
        ' cell being drawn.
        Dim View As GridView = TryCast(sender, GridView)
        If e.Column.FieldName = "numLeidas" Then
            If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numLeidas")) = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCantidad"))) Then
                If Not (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numLeidas")) = 0) Then
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                Else
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        If e.Column.FieldName = "numSalidas" Then
            If Not (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSalidas")) = 0) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        If e.Column.FieldName = "numDevueltas" Then
            If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numDevueltas")) > objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSalidas"))) Then
                If Not (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numDevueltas")) = 0) Then
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Regular
                End If
            End If
        End If

        ' Each flag colours only its own column, and only in rows where the flag is True: gold for
        ' bAñadido, turquoise for bolConfirCantLaser and orange for bolRevision.
        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bAñadido")) = True) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If

        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolRevision")) = True) Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If

        ' This numeric rule runs last, so it overrides the colours above. A zero gets its text
        ' colour set to its background, which hides it; a numLeidas cell with 0 read and 0 pending
        ' therefore shows as an empty red cell. Negative values get red text, and on the Sharpness
        ' skin palette also a white background.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)

                If e.Column.ColumnType <> GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select


    End Sub
    ''' <summary>
    ''' Applies the same flag colours and the same zero and negative number rules as
    ''' GridOrdenView_RowCellStyle to GridAlquiladoView, without the read, rented and returned
    ''' comparisons.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAlquiladoView.RowCellStyle

        Dim View As GridView = TryCast(sender, GridView)


        ' As in the summary grid, the True check is made per row, and the colour lands only on the
        ' flag's own column.
        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bAñadido")) = True) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If

        If (objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolRevision")) = True) Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If

        ' Zeros are hidden by matching text to background, and negatives turn red, after the flag
        ' colours have been applied.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)

                If e.Column.ColumnType <> GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Takes the reference of the focused summary row, focuses the first row with the same
    ''' reference in GridDetallesView, and selects it so it is highlighted.
    ''' </summary>
    Private Sub GridOrdenView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridOrdenView.RowClick
        Dim s_Id As String = GridOrdenView.GetFocusedRowCellValue("strReferencia")

        'Ponemos el foco en la fila de detalles
        GridDetallesView.FocusedRowHandle = GridDetallesView.LocateByValue("strReferencia", s_Id)

        'Coloreamos la fila seleccionándola
        GridDetallesView.SelectRow(GridDetallesView.FocusedRowHandle)

    End Sub
    ''' <summary>
    ''' Supplies the value of the unbound imgEliminarEan column of the detail grid. Every row gets
    ''' the same Cancel_32x32 resource image; other columns are not touched.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        Dim vistaBase As GridView = TryCast(sender, GridView)

        ' The grid raises this event for both reading and writing; only reads are answered,
        ' because the image is never stored.
        If e.IsGetData Then
            Try

                If e.Column.FieldName = "imgEliminarEan" Then
                    e.Value = My.Resources.Resources.Cancel_32x32  ' Asignar la imagen desde los recursos
                End If

            Catch ex As Exception
                ' An exception while fetching the image is reported to the user through
                ' objMsgBoxVoz.Alerta instead of leaving the grid event.
                objMsgBoxVoz.Alerta(ex.Message, Nothing)

            End Try
        End If
    End Sub

#End Region
#End Region

End Class
