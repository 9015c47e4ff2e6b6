' Loads the yearly sales strategy into an editable grid and fills the margin and revenue target
' boxes, and writes per-month objective rows for a year. Both methods read the year from
' sAñoElegido and query the EstrategiaComercial table. CargarRejillaEstrategia builds the grid and
' then derives team and per-salesperson targets from the table's sums. CargarObjetivos sums one of
' two columns for the year and spreads the total evenly over twelve month columns of
' EstrategiaComercial_Anual, updating the year's row for that type or inserting one.
Imports System.Data.SqlClient
Imports DevExpress.UserSkins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "VARIABLES AMBITO GLOBAL"
#End Region

    ''' <summary>
    ''' Rebuilds grdEstrategia for the chosen year, then fills the summary text boxes and lblEquipo
    ''' from separate aggregate queries. Grid setup must finish first, because an empty grid ends
    ''' the method before any totals are read.
    ''' </summary>
    Public Sub CargarRejillaEstrategia()
        Dim oDiseñoGrid As Funciones.DiseñoGrid, sSQL As String, Ds As DataTable, RegEst As DataRow
        Dim sDatosGrid(,) As String
        Dim dtsGrids As New DataSet

        ' Clears the six summary boxes first so figures from a previously loaded year do not
        ' remain when the grid is empty and the method exits early.
        txtMargenBrutoR.EditValue = 0
        txtTotalVentaR.EditValue = 0
        txtAnualTE.EditValue = 0
        txtMensualTE.EditValue = 0
        txtMensualPC.EditValue = 0
        txtAnualPC.EditValue = 0

        sSQL = "SELECT numID, numAño, numCdGrupo, strConcepto, numNumeroVentas, numCoste, numVenta, numBene, numTotalBene, numTotalVenta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido

        ' Each row's second entry is a column of the SELECT above, the same name later used with
        ' grdEstrategiaView.Columns. The third entry looks like a width and the fourth a value
        ' kind.
        sDatosGrid = {{"numID", "numID", "95", "Entero"},
                      {"Año", "numAño", "70", "Entero"},
                      {"Grupo", "numCdGrupo", "70", "Entero"},
                      {"Concepto", "strConcepto", "400", "Memo"},
                      {"Nº VENTAS", "numNumeroVentas", "120", "Entero"},
                      {"COSTE", "numCoste", "100", "Importe"},
                      {"VENTA", "numVenta", "100", "Importe"},
                      {"MB", "numBene", "100", "Importe"},
                      {"TOTAL MB", "numTotalBene", "100", "Importe"},
                      {"FACTURACIÓN", "numTotalVenta", "120", "Importe"}}

        oDiseñoGrid.sDatosGridView = sDatosGrid
        ' bPrimeraVez is passed in here and set to True at the end of this method, so every reload
        ' after the first passes True.
        grdEstrategia.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEstrategia, grdEstrategiaView, "Estrategia Comercial", oDiseñoGrid.sDatosGridView, "Estrategia Comercial", "EstrategiaComercial", sSQL, False, bPrimeraVez)

        ' With no rows, the method ends here: the boxes stay at 0 and no column, summary or
        ' grouping settings are applied.
        If grdEstrategiaView.RowCount = 0 Then Exit Sub

        grdEstrategiaView.Columns("numID").Visible = False
        ' numCdGrupo is hidden as a column but is still used below as the grouping field and for
        ' the group lookup.
        grdEstrategiaView.Columns("numCdGrupo").Visible = False

        sSQL = "SELECT numCdGrupo, strDescripcion FROM EstrategiaComercial_Grupos"

        ' Binds the grid's numCdGrupo column to the code and description pairs read from
        ' EstrategiaComercial_Grupos.
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, grdEstrategiaView, "numCdGrupo", "Grupo", 70, "strDescripcion", "Descripcion", 100, "numCdGrupo")

        ' This method switches only these five columns to editable; the totals and numBene are not
        ' touched here.
        grdEstrategiaView.Columns("numCdGrupo").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("strConcepto").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numNumeroVentas").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numCoste").OptionsColumn.AllowEdit = True
        grdEstrategiaView.Columns("numVenta").OptionsColumn.AllowEdit = True

        ' Clearing before AddRange keeps repeated loads from stacking a second sum item on the
        ' same column.
        grdEstrategiaView.Columns("numTotalBene").Summary.Clear()
        grdEstrategiaView.Columns("numTotalVenta").Summary.Clear()

        ' The footer sums use the format "{0:c2}", which is currency with two decimals in the
        ' current culture.
        grdEstrategiaView.Columns("numTotalBene").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalBene", "{0:c2}")})
        grdEstrategiaView.Columns("numTotalVenta").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalVenta", "{0:c2}")})

        grdEstrategiaView.OptionsView.ShowFooter = True

        ' Groups the rows by numCdGrupo and adds per-group sums of the two totals, alongside the
        ' footer totals above.
        objFunciones.CrearGrupoGRID(grdEstrategia, grdEstrategiaView, "numCdGrupo", True)
        objFunciones.CrearSumatorioGrupoGRID(grdEstrategia, grdEstrategiaView, "numTotalBene")
        objFunciones.CrearSumatorioGrupoGRID(grdEstrategia, grdEstrategiaView, "numTotalVenta")

        grdEstrategiaView.OptionsBehavior.Editable = True

        grdEstrategiaView.ExpandAllGroups()

        bPrimeraVez = True

        ' The totals come from the database for the whole year, not from the grid rows on screen.
        sSQL = "SELECT SUM(numTotalBene) AS Margen, SUM(numTotalVenta) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido

        Ds = objFunciones.LlenarDataTable(sSQL)

        ' An aggregate SELECT with no GROUP BY returns exactly one row even when no rows match, so
        ' this branch runs whenever the query succeeds.
        If Ds.Rows.Count > 0 Then
            RegEst = Ds.Rows(0)

            txtMargenBrutoR.EditValue = objFunciones.QuitarNuloN(RegEst.Item("Margen"))
            txtTotalVentaR.EditValue = objFunciones.QuitarNuloN(RegEst.Item("Venta"))
            txtAnualTE.EditValue = RegEst.Item("Margen")
            ' The monthly team target is the annual margin divided by 12, e.g. a margin of 120000
            ' gives 10000 a month.
            txtMensualTE.EditValue = txtMargenBrutoR.EditValue / 12

            ' Counts only salespeople whose bEstrategiaCom flag is 1; that count divides the team
            ' target below.
            sSQL = "SELECT COUNT(numCdRepresentante) AS Repre FROM Representantes WHERE bEstrategiaCom=1"

            Ds = objFunciones.LlenarDataTable(sSQL)

            If Ds.Rows.Count > 0 Then
                RegEst = Ds.Rows(0)

                ' With no salespeople flagged, this exits before the division. The per-salesperson
                ' fields stay 0 and lblEquipo shows a head count of 0.
                If objFunciones.QuitarNuloN(RegEst.Item("Repre")) = 0 Then
                    lblEquipo.Text = "EQUIPO COMPUESTO POR 0 COMERCIALES"
                    Exit Sub
                End If

                txtMensualPC.EditValue = txtMensualTE.EditValue / RegEst.Item("Repre")
                txtAnualPC.EditValue = txtMensualPC.EditValue * 12
            End If

            lblEquipo.Text = "EQUIPO COMPUESTO POR " & RegEst.Item("Repre") & " COMERCIALES"
        End If
    End Sub

    ''' <summary>
    ''' Writes the year's objective row for sTipo into EstrategiaComercial_Anual. Each month column
    ''' gets one twelfth of the yearly sum, and numTotalObjetivo gets the sum itself.
    ''' </summary>
    Private Sub CargarObjetivos(sTipo As String)
        Dim sSQL As String, Ds As DataTable, RegEst As DataRow, dtsGrids As New DataSet, dtsDatos As DataTable, u As Funciones.DiseñoGrid
        Dim sCampos As String, sValores As String, cContador As Long

        u = New Funciones.DiseñoGrid

        ' Both queries alias their sum as "Venta", so the code below reads one column name
        ' whichever objective type is chosen.
        Select Case sTipo
            Case "OBJETIVOS FACTURACIÓN"
                sSQL = "SELECT SUM(numTotalVenta) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido
            Case "OBJETIVOS MARGEN BRUTO"
                sSQL = "SELECT SUM(numTotalBene) AS Venta FROM EstrategiaComercial WHERE numAño=" & sAñoElegido
        End Select

        Ds = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If Ds.Rows.Count > 0 Then
            RegEst = Ds.Rows(0)

            ' The check for an existing row uses the same year and type values as the UPDATE's
            ' WHERE clause. Single quotes in sTipo are doubled so the value stays a valid SQL
            ' string literal.
            sSQL = "SELECT numAño FROM EstrategiaComercial_Anual WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"

            dtsDatos = objFunciones.LlenarDataTable(sSQL, False, Nothing)

            If dtsDatos.Rows.Count > 0 Then
                ' Every month receives the same value: a total of 60000 sets numEne through numDic
                ' to 5000 each and numTotalObjetivo to 60000.
                sSQL = "UPDATE EstrategiaComercial_Anual SET numEne=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numFeb=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numMar=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numAbr=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numMay=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numJun=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numJul=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) &
                            ", numAgo=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numSep=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numOct=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numNov=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numDic=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")) / 12, False) & ", numTotalObjetivo=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta")), False) & " WHERE numAño=" & sAñoElegido & " AND strTipo='" & Replace(sTipo, "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            Else
                ' A new row takes its numID from objFunciones.Contador for this table; the rest of
                ' the columns and values are built in matching order.
                sCampos = "numID" : cContador = objFunciones.Contador("EstrategiaComercial_Anual", "A") : sValores = cContador
                sCampos &= ",numAño" : sValores &= "," & sAñoElegido
                sCampos &= ",strTipo" : sValores &= ",'" & Replace(sTipo, "'", "''") & "'"
                Try
                    sValores &= "," & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(RegEst.Item("Venta") / 12), False)
                    sCampos &= ",numEne"
                    sCampos &= ",numFeb" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numMar" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numAbr" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numMay" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numJun" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numJul" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numAgo" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numSep" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numOct" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numNov" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numDic" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta") / 12, False)
                    sCampos &= ",numTotalObjetivo" : sValores &= "," & objFunciones.PuntosXComas(RegEst.Item("Venta"), False)
                Catch ex As Exception
                    sCampos &= ",numEne" : sValores &= ",0"
                    sCampos &= ",numFeb" : sValores &= ",0"
                    sCampos &= ",numMar" : sValores &= ",0"
                    sCampos &= ",numAbr" : sValores &= ",0"
                    sCampos &= ",numMay" : sValores &= ",0"
                    sCampos &= ",numJun" : sValores &= ",0"
                    sCampos &= ",numJul" : sValores &= ",0"
                    sCampos &= ",numAgo" : sValores &= ",0"
                    sCampos &= ",numSep" : sValores &= ",0"
                    sCampos &= ",numOct" : sValores &= ",0"
                    sCampos &= ",numNov" : sValores &= ",0"
                    sCampos &= ",numDic" : sValores &= ",0"
                    sCampos &= ",numTotalObjetivo" : sValores &= ",0"
                End Try
                sSQL = "INSERT INTO EstrategiaComercial_Anual (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSQL, False, Nothing)
            End If
        End If

    End Sub

End Class
