''' <summary>
''' Checks how many units of one article are available each day across a date range in one
''' warehouse, and shows the result in a DevExpress grid. CrearColumnnasDisponibilidadReferencia
''' must run first: it reads the flag for whether budgeted quantities count and builds dtDispo,
''' whose column order the Rows.Add calls in AnalizarDisponibilidadReferencia must follow.
''' AnalizarDisponibilidadReferencia then fills dtDispo from the daily sums in ControlDisponibles
''' and the per-warehouse stock table, binds and groups the grid, and returns True when any day
''' comes out negative. Grid events colour the cells and supply the status image, and editing either
''' date box reruns the analysis once a first analysis has finished.
''' </summary>
Public Class ctlDisponibilidad
    ''' <summary>
    ''' Built by CrearColumnnasDisponibilidadReferencia and cleared and refilled on each analysis.
    ''' Its columns are in the order of the list in that Sub, which every Rows.Add call must follow.
    ''' </summary>
    Dim dtDispo As New DataTable
    ''' <summary>
    ''' When True, budgeted quantities (nPre) are left out of the availability figure, and the nPre
    ''' column is painted gold so the user can see it was not subtracted.
    ''' </summary>
    Dim bNoCalcuPresuDispoActual As Boolean
    ''' <summary>
    ''' Holds the last analysed reference so the date-box handlers can rerun the analysis without
    ''' being given it again.
    ''' </summary>
    Dim sReferencia As String
    Dim sDescripcion As String
    Dim nCantidad As Single
    Dim sTablaDoc As String
    ''' <summary>
    ''' Stays False until the first analysis completes, which keeps the date TextChanged handlers
    ''' from analysing while the dates are still being set up.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' When True, the grid is left ungrouped instead of being grouped by the nIdAlmacen column.
    ''' </summary>
    Public bNoagruparAlma As Boolean
    ''' <summary>
    ''' When True, the requested quantity is added to the daily figure instead of subtracted from
    ''' it.
    ''' </summary>
    Public bDocumentoProveedor As Boolean
    ''' <summary>
    ''' Set to the warehouse being analysed; its number is appended to "Almacen" to name the stock
    ''' table queried for each day.
    ''' </summary>
    Dim nIdAlmacen As Integer = 1

    ''' <summary>
    ''' Returns True only if some day with movements comes out negative. An early Exit Function
    ''' leaves the default False.
    ''' </summary>
    Public Function AnalizarDisponibilidadReferencia(ByVal sRef As String, ByVal sFechaInicio As Date, ByVal sFechaFin As Date, ByVal nCanti As Single, Optional ByVal nCdAlmacen As Integer = 1) As Boolean
        ' With availability control switched off, nothing is cleared or shown and the result is
        ' False.
        If Not objConfiguracion.struConfiGeneral.ControlDisponibilidad Then Exit Function
        sFechaInicio = Format(sFechaInicio, "dd/MM/yyyy")
        sFechaFin = Format(sFechaFin, "dd/MM/yyyy")
        dtDispo.Clear()
        Me.lblInfoCanti.Text = ""
        Me.lblRef.Text = UCase(sRef & " " & objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto))
        Me.sReferencia = sRef
        ' The label tells the user that nCanti has already been taken out of every Disponibles
        ' value.
        If nCanti > 0 Then Me.lblInfoCanti.Text = "(DESCONTANDO " & nCanti & ") "
        Dim dtAuxi As DataTable
        Dim EstaRow As DataRow
        Dim sSql As String
        Dim nStock As Single
        Dim nNumReparaciones As Single 'Para Descontar No Disponibilidad
        Dim nAgendaPend As Single 'Para Descontar No Disponibilidad
        Dim nNumDispoReal As Single
        Dim nNumIdAlma As Integer
        ' Restricts the warehouse list to rows for nCdAlmacen, so only that warehouse's stock
        ' table and movements are read.
        Dim sWhere As String = " WHERE numCdAlmacen=" & nCdAlmacen
        sSql = "SELECT * FROM Almacenes " & sWhere & " ORDER BY numCdAlmacen DESC"
        Dim dtAlmacenes As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim EstaRowAlma As DataRow
        If dtAlmacenes.Rows.Count > 0 Then
            EstaRowAlma = dtAlmacenes.Rows(0)
            For Each EstaRowAlma In dtAlmacenes.Rows
                nNumIdAlma = EstaRowAlma("numCdAlmacen")
                Me.nIdAlmacen = nNumIdAlma
                ' dtDispo has already been cleared, so an invalid date or empty reference hides
                ' the grid and returns False without loading anything.
                If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Or sRef = "" Then
                    Me.grdDisponibilidad.Visible = False
                    Exit Function
                End If
                Dim dDia As Date
                ' One day in ticks (864,000,000,000). Both ends are included, so a range from the
                ' 1st to the 3rd gives three rows.
                Dim nPasoDia As Long = sFechaInicio.AddDays(1).Ticks - sFechaInicio.Ticks
                For nTicks As Long = sFechaInicio.Ticks To sFechaFin.Ticks Step nPasoDia
                    dDia = New Date(nTicks)
                    'Leer PRESUPUESTADAS. PEDIDAS Y ALQUILADAS DE ESTE DIA
                    sSql = "SELECT fecFecha, nIdAlmacen, " &
                       "SUM(numPresupuestadas) AS nPre, " &
                       "SUM(numPedidas) AS nPed, " &
                       "SUM(numAlquiladas) AS nAlq, " &
                       "SUM(numPedidasProve) AS nPedProv, " &
                       "SUM(numAlquiladasProve) AS nAlqProv " &
                       "FROM ControlDisponibles " &
                       "WHERE fecFecha >='" & Format(dDia, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(dDia, "dd/MM/yyyy") & "' AND strReferencia='" & sRef.Replace("'", "''") & "' AND nIdAlmacen=" & nNumIdAlma &
                       " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                    ' Both the date and the warehouse are fixed in the WHERE clause, so the
                    ' grouping yields at most one row, which holds that day's summed movements.
                    dtAuxi = objFunciones.LlenarDataTable(sSql)
                    If dtAuxi.Rows.Count > 0 Then
                        EstaRow = dtAuxi.Rows(0)
                        ' If the article has no row in this table, nStock, nNumReparaciones and
                        ' nAgendaPend keep whatever values they already held.
                        Dim sSqlStock As String = "SELECT numStock, nReparaciones, nAgendaPend FROM Almacen" & nIdAlmacen & " WHERE IdArticulo = @IdArticulo"
                        Using cnConector As SqlClient.SqlConnection = New SqlClient.SqlConnection(sConexionString)
                            Using cmd As New SqlClient.SqlCommand(sSqlStock, cnConector)
                                cmd.Parameters.AddWithValue("@IdArticulo", sRef)
                                cnConector.Open()
                                Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                                    If reader.Read() Then
                                        nStock = reader("numStock")
                                        nNumReparaciones = reader("nReparaciones")
                                        nAgendaPend = reader("nAgendaPend")
                                    End If
                                End Using
                            End Using
                        End Using
                        If Not (bDocumentoProveedor) Then
                            If Not (bNoCalcuPresuDispoActual) Then
                                ' Stock minus repairs, pending agenda, budgeted, ordered, rented
                                ' and the requested quantity, plus what is ordered or rented from
                                ' suppliers. Example: 10-1-0-2-3-1-4+1+0 = 0, which still counts
                                ' as available.
                                nNumDispoReal = nStock - nNumReparaciones - nAgendaPend - EstaRow("nPre") - EstaRow("nPed") - EstaRow("nAlq") - nCanti + EstaRow("nPedProv") + EstaRow("nAlqProv")
                            Else
                                ' Same figure without subtracting budgeted units, as chosen by
                                ' bNoCalcuPresuDispoActual.
                                nNumDispoReal = nStock - nNumReparaciones - nAgendaPend - EstaRow("nPed") - EstaRow("nAlq") - nCanti + EstaRow("nPedProv") + EstaRow("nAlqProv")
                            End If
                        Else
                            If Not (bNoCalcuPresuDispoActual) Then
                                ' For supplier documents nCanti raises the figure. Example:
                                ' 10-1-0-2-3-1+4+1+0 = 8.
                                nNumDispoReal = nStock - nNumReparaciones - nAgendaPend - EstaRow("nPre") - EstaRow("nPed") - EstaRow("nAlq") + nCanti + EstaRow("nPedProv") + EstaRow("nAlqProv")
                            Else
                                nNumDispoReal = nStock - nNumReparaciones - nAgendaPend - EstaRow("nPed") - EstaRow("nAlq") + nCanti + EstaRow("nPedProv") + EstaRow("nAlqProv")
                            End If
                        End If
                        ' Zero still counts as available. Only a negative figure gets the
                        ' not-available image, and the function then returns True.
                        If nNumDispoReal >= 0 Then
                            ' The values follow the column list: repairs fill the "S.A.T." column
                            ' (nSat) and pending agenda fills "Pérdidas" (nPerdidas).
                            dtDispo.Rows.Add(EstaRow("fecFecha"), nStock, My.Resources.Resources.Completado, nNumDispoReal, EstaRow("nPre"), EstaRow("nPed"), EstaRow("nAlq"), EstaRow("nPedProv"), EstaRow("nAlqProv"), nNumReparaciones, nAgendaPend, EstaRow("nIdAlmacen"))
                        Else
                            AnalizarDisponibilidadReferencia = True
                            dtDispo.Rows.Add(EstaRow("fecFecha"), nStock, My.Resources.Resources.NoDisponibles, nNumDispoReal, EstaRow("nPre"), EstaRow("nPed"), EstaRow("nAlq"), EstaRow("nPedProv"), EstaRow("nAlqProv"), nNumReparaciones, nAgendaPend, EstaRow("nIdAlmacen"))
                        End If
                    Else
                        ' No movements that day: the movement columns are zero and the figure uses
                        ' only stock, repairs, pending agenda and nCanti. These rows always get
                        ' the Completado image and never set the return value.
                        Dim sSqlStock As String = "SELECT numStock, nReparaciones, nAgendaPend FROM Almacen" & nIdAlmacen & " WHERE IdArticulo = @IdArticulo"
                        Using cnConector As SqlClient.SqlConnection = New SqlClient.SqlConnection(sConexionString)
                            Using cmd As New SqlClient.SqlCommand(sSqlStock, cnConector)
                                cmd.Parameters.AddWithValue("@IdArticulo", sRef)
                                cnConector.Open()
                                Using reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                                    If reader.Read() Then
                                        nStock = reader("numStock")
                                        nNumReparaciones = reader("nReparaciones")
                                        nAgendaPend = reader("nAgendaPend")
                                    End If
                                End Using
                            End Using
                        End Using
                        If Not (bDocumentoProveedor) Then
                            dtDispo.Rows.Add(dDia, nStock, My.Resources.Resources.Completado, nStock - nNumReparaciones - nAgendaPend - nCanti, 0, 0, 0, 0, 0, nNumReparaciones, nAgendaPend, nNumIdAlma)
                        Else
                            dtDispo.Rows.Add(dDia, nStock, My.Resources.Resources.Completado, nStock - nNumReparaciones - nAgendaPend + nCanti, 0, 0, 0, 0, 0, nNumReparaciones, nAgendaPend, nNumIdAlma)
                        End If
                    End If
                Next
            Next
        End If
        ' Bound only after every day is added, so the grid receives the full table at once.
        Me.grdDisponibilidad.DataSource = dtDispo
        sSql = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the nIdAlmacen column into a lookup that shows warehouse names from Almacenes
        ' instead of raw codes.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, Me.grdDisponibilidadView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "nIdAlmacen", False)
        If Not (bNoagruparAlma) Then
            objFunciones.CrearGrupoGRIDView(grdDisponibilidad, grdDisponibilidadView, "nIdAlmacen") 'Por Defecto 1 Almacen Central
            Me.grdDisponibilidadView.ExpandAllGroups()
        End If
        ' RowCount is taken after grouping, so an empty result hides the grid rather than showing
        ' empty headers.
        If Me.grdDisponibilidadView.RowCount = 0 Then
            Me.grdDisponibilidad.Visible = False
        Else
            Me.grdDisponibilidad.Visible = True
        End If
        Me.grdDisponibilidadView.BestFitColumns()
        Me.grdDisponibilidadView.MoveFirst()
        ' From here on, changes to the date boxes trigger a fresh analysis.
        bPrimeraVez = True
    End Function
    ''' <summary>
    ''' Each entry gives the caption, field name, width and data type of one column. The table
    ''' returned by CrearColumnasGridView becomes dtDispo, so this must run before any analysis adds
    ''' rows.
    ''' </summary>
    Public Sub CrearColumnnasDisponibilidadReferencia()
        Dim dtsFacturas As New DataSet
        Dim objDIS As Funciones.DiseñoGrid
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano)
        objDIS.sDatosGridView = {{"Fecha", "fecFecha", "80", "Fecha"},
                                 {"Stock", "nStock", "70", "Entero"},
                                 {" ", "imgNoDisponibles", "25", "Object"},
                                 {"Disponibles", "nDispo", "105", "Entero"},
                                 {"Presupuestadas", "nPre", "125", "Entero"},
                                 {"Pedidas", "nPed", "80", "Entero"},
                                 {"Alquiladas", "nAlq", "95", "Entero"},
                                 {"Pedidas a Prov.", "nPedProv", "150", "Entero"},
                                 {"Alquiladas a Prov.", "nAlqProv", "160", "Entero"},
                                 {"S.A.T.", "nSat", "70", "Entero"},
                                 {"Pérdidas", "nPerdidas", "85", "Entero"},
                                 {"Almacén", "nIdAlmacen", "140", "Entero"}}
        Me.dtDispo = objDesignerGridBand.CrearColumnasGridView(Me.grdDisponibilidad, Me.grdDisponibilidadView, objDIS.sDatosGridView, "DISPONIBILIDAD", "ControlDisponibles", False, True, False)
        dtsFacturas.Tables.Add(Me.dtDispo)
        Me.grdDisponibilidadView.OptionsView.ShowViewCaption = False
        Me.grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.grdDisponibilidadView.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
    End Sub

    ''' <summary>
    ''' Cell colours are applied in sequence, and the generic numeric rule at the end can override
    ''' the colour set for a specific column.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Negative availability is shown red on white; zero or more is white on green. A zero then
        ' takes green text from the numeric rule below and shows as a blank green cell.
        If e.Column.FieldName = "nDispo" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) < 0 Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispo"))) >= 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If
        ' Three colour states: red for negative, yellow for exactly zero, green for positive.
        If e.Column.FieldName = "nDispoMasDevol" Then
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) < 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) = 0 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nDispoMasDevol"))) > 0 Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' Gold marks the budgeted column as informational whenever it was not subtracted from the
        ' figure.
        If Me.bNoCalcuPresuDispoActual Then
            If e.Column.FieldName = "nPre" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        ' For numeric columns, a zero is hidden by making its text the same colour as its
        ' background. Negatives get red text, and under the "Sharpness" palette also a white
        ' background so the red remains readable.
        Select Case e.Column.ColumnType()
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") Then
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
    ''' Supplies the status image from the row's nDispo: a GIF byte array of NoDisponibles when
    ''' negative, and the Completado image otherwise. Any error is swallowed, leaving the cell
    ''' without a value.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.IsGetData Then
            Try
                If (e.Column.FieldName = "imgNoDisponibles") Then
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) < 0 Then
                        Dim imgNoDispo As Image
                        imgNoDispo = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imgNoDispo, System.Drawing.Imaging.ImageFormat.Gif)
                    End If
                    If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("nDispo"))) >= 0 Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reruns the analysis with no quantity discounted and warehouse 1, whatever quantity and
    ''' warehouse the first call used.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If Not bPrimeraVez Then Exit Sub
        If Not IsDate(Me.dtInicio.EditValue) Or Not IsDate(Me.dtFin.EditValue) Then Exit Sub
        Dim bAnali As Boolean = AnalizarDisponibilidadReferencia(Me.sReferencia, Me.dtInicio.EditValue, Me.dtFin.EditValue, 0, 1)
        Me.grdDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Same as the start-date handler: reruns with quantity 0 and warehouse 1 once both boxes hold
    ''' valid dates.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If Not bPrimeraVez Then Exit Sub
        If Not IsDate(Me.dtInicio.EditValue) Or Not IsDate(Me.dtFin.EditValue) Then Exit Sub
        Dim bAnali As Boolean = AnalizarDisponibilidadReferencia(Me.sReferencia, Me.dtInicio.EditValue, Me.dtFin.EditValue, 0, 1)
        Me.grdDisponibilidad.Focus()
    End Sub

    Private Sub ctlDisponibilidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsColorearRejilla = New clsEventosBANDEDGRID(grdDisponibilidadView, False)
    End Sub

    Private Sub cmdOtrasfechas_Click(sender As Object, e As EventArgs) Handles cmdOtrasfechas.Click
        Me.cmdOtrasfechas.Visible = False
    End Sub
End Class
