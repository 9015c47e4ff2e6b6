' Colours cells in three month-based grids by value and loads an editable list of quotes from
' PreClientes that have zero gross benefit or no confirmation date. The three RowCellStyle
' handlers run once per painted cell. They bold every cell, then colour only the month columns:
' against the txtMensualPC threshold in grdRepresView, and green for positive values in the other
' two. The search click builds the columns through objDesignerGridBand and then adjusts editors,
' editability and footers. The bPrima1 flag it passes is set to True only after that first call,
' so the first click passes the flag's prior value.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs for every cell of grdRepresView. It applies one threshold rule to the twelve numMargen
    ''' columns and the twelve numFact columns, comparing each against txtMensualPC.EditValue. With
    ''' a threshold of 1000, a value of 800 turns red, 1200 turns green and 0 keeps the default
    ''' colours.
    ''' </summary>
    Private Sub grdRepresView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdRepresView.RowCellStyle

        ' Set before any column test, so every column of the grid is drawn bold, not only the
        ' monthly ones.
        e.Appearance.FontStyleDelta = FontStyle.Bold

        Dim I As Integer = 0

        ' Builds "numMargen1" to "numMargen12" and compares by exact equality, so "numMargen1"
        ' never matches "numMargen10". At most one pass can match a given cell.
        For I = 1 To 12
            If e.Column.FieldName = "numMargen" & I Then
                ' A value equal to the threshold is not below it, so it falls into the green
                ' branch. With a threshold of 0, a cell holding 0 also turns green.
                If objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numMargen" & I)) < txtMensualPC.EditValue Then
                    ' Below-threshold cells holding zero are left uncoloured, so months with no
                    ' data are not marked red.
                    If objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numMargen" & I)) <> 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

        ' The numFact1 to numFact12 columns get the same red and green rule against the same
        ' threshold as the margin columns.
        For I = 1 To 12
            If e.Column.FieldName = "numFact" & I Then
                If objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numFact" & I)) < txtMensualPC.EditValue Then
                    If objFunciones.QuitarNuloN(grdRepresView.GetRowCellValue(e.RowHandle, "numFact" & I)) <> 0 Then
                        e.Appearance.BackColor = Color.Red
                        e.Appearance.ForeColor = Color.White
                    End If
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Colours a month column of grdObjFacSuperView green only when its value is above zero. Zero
    ''' and negative values keep the grid's default colours, and cells in other columns are only
    ''' bolded.
    ''' </summary>
    Private Sub grdObjFacSuperView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdObjFacSuperView.RowCellStyle

        e.Appearance.FontStyleDelta = FontStyle.Bold

        ' The months are handled in separate, independent blocks keyed by field name, so a new
        ' month-style column needs its own block to be coloured.
        If e.Column.FieldName = "numEne" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numFeb" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMar" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAbr" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMay" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJun" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJul" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAgo" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numSep" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numOct" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numNov" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numDic" Then
            If objFunciones.QuitarNuloN(grdObjFacSuperView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same positive-value green rule as grdObjFacSuperView, applied to the month columns
    ''' numEne to numDic of grdObjMBSuperView.
    ''' </summary>
    Private Sub grdObjMBSuperView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdObjMBSuperView.RowCellStyle

        e.Appearance.FontStyleDelta = FontStyle.Bold

        If e.Column.FieldName = "numEne" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numEne")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numFeb" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numFeb")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMar" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numMar")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAbr" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numAbr")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numMay" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numMay")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJun" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numJun")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numJul" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numJul")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numAgo" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numAgo")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numSep" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numSep")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numOct" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numOct")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numNov" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numNov")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If e.Column.FieldName = "numDic" Then
            If objFunciones.QuitarNuloN(grdObjMBSuperView.GetRowCellValue(e.RowHandle, "numDic")) > 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

#Region "Buscar"

    ''' <summary>
    ''' Loads the quotes that lack gross benefit or a confirmation date into grdPresupuestos and
    ''' makes four of their fields editable in the grid. It hides the grid when nothing matches.
    ''' </summary>
    Private Sub cmdPreSinMG_Click(sender As Object, e As EventArgs) Handles cmdPreSinMG.Click

        Dim strSql As String
        Dim sCampos As New DiseñoGrid
        ' Each row is caption, field name, width and format kind, consumed by CrearColumnasGrid.
        ' Field names must match columns returned by the query, because later lines look columns
        ' up by these names.
        sCampos.sDatosGridView = New String(,) {{"Nº Presupuesto", "strNumPresupuesto", "125", "Texto"},
         {"F. Confirmado", "fecFechaConfirmado", "120", "Fecha"},
         {"Beneficio", "numBenefMB", "90", "Importe"},
         {"Estado", "strEstado", "125", "Texto"},
         {"Base Imponible", "numTotalImporte", "120", "Importe"},
                     {"Fecha", "fecFecha", "100", "Fecha"},
        {"Fecha Inicio", "fecFechaSolicitud", "100", "Fecha"},
        {"Fecha Fin", "fecFechaEntrega", "100", "Fecha"},
                           {"Cliente", "strNomCliente", "300", "Texto"},
        {"Comercial", "numCdRepresentante", "300", "Texto"}}

        ' A row qualifies if numBenefMB equals 0 or the confirmation date is NULL. Under SQL
        ' rules, a NULL numBenefMB with a date present does not satisfy the first test. Ordering
        ' is by the quote number as stored, so it follows that column's text order.
        strSql = "SELECT strEstado, strNumPresupuesto, fecFecha, fecFechaConfirmado, numBenefMB, numTotalImporte, " &
             " strNomCliente, strObserva, fecFechaEntrega, fecFechaSolicitud, numCdRepresentante" &
             " FROM PreClientes" &
             " WHERE numBenefMB=0 OR fecFechaConfirmado IS NULL" &
             " ORDER BY strNumPresupuesto"

        ' The returned object becomes the grid's data source. bPrima1 is read here before being
        ' set below, so a first click can pass False while later clicks pass True.
        grdPresupuestos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdPresupuestos, grdPresupuestosView,
                                                                    "Listado Presupuestos", sCampos.sDatosGridView,
                                                                    "Presupuestos sin Margen Bruto o Fecha de Confirmación",
                                                                    "PreClientes", strSql, False, bPrima1, False, False, False, Nothing)
        bPrima1 = True

        strSql = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
        ' Attaches a lookup over Representantes to numCdRepresentante, showing code and name. It
        ' must follow CrearColumnasGrid, because the column has to exist first.
        objDesignerGridBand.LlenarSlueEnGrid(strSql, grdPresupuestosView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        'DATOS
        Dim riicbEstado As New RepositoryItemComboBox
        With riicbEstado
            ' With HideTextEditor the state cell accepts only these five entries picked from the
            ' list, with no free typing.
            .Items.AddRange(New String() {"Confirmado", "Pendiente", "Rechazado", "Finalizado", "Proceso"})
            .TextEditStyle = TextEditStyles.HideTextEditor
        End With

        ' The repository item is registered with the grid before being assigned as the column
        ' editor.
        grdPresupuestos.RepositoryItems.Add(riicbEstado)
        grdPresupuestosView.Columns("strEstado").ColumnEdit = riicbEstado

        bPrima = True

        ' Editing is switched on for the view, and the four columns below are explicitly opened to
        ' it.
        grdPresupuestosView.OptionsBehavior.Editable = True

        grdPresupuestosView.Columns("fecFechaConfirmado").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("numBenefMB").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("numCdRepresentante").OptionsColumn.AllowEdit = True
        grdPresupuestosView.Columns("strEstado").OptionsColumn.AllowEdit = True

        grdPresupuestosView.OptionsView.ShowViewCaption = True

        ' Existing summaries are cleared first so that repeated clicks do not stack duplicate
        ' totals in the footer.
        grdPresupuestosView.Columns("numBenefMB").Summary.Clear()
        grdPresupuestosView.Columns("numTotalImporte").Summary.Clear()
        ' Sums the column over the loaded rows, formatted as currency with two decimals in the
        ' current culture.
        grdPresupuestosView.Columns("numBenefMB").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                            {New DevExpress.XtraGrid.GridColumnSummaryItem(
                                             DevExpress.Data.SummaryItemType.Sum, "numBenefMB", "{0:c2}")})

        grdPresupuestosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                            {New DevExpress.XtraGrid.GridColumnSummaryItem(
                                             DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})

        ' The footer must be shown for the two column sums to be visible.
        grdPresupuestosView.OptionsView.ShowFooter = True

        ' RowCount is read after the data source is set. With no rows, grdPresupuestos and
        ' scPresupuestos are hidden and a message is shown; otherwise both are made visible again.
        If grdPresupuestosView.RowCount = 0 Then
            grdPresupuestos.Visible = False
            scPresupuestos.Visible = False
            MsgBox("No se han encontrado Presupuesto sin Beneficio Bruto o sin Fecha de Confirmación")
        Else
            grdPresupuestos.Visible = True
            scPresupuestos.Visible = True
        End If

    End Sub

#End Region

End Class
