Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.Export
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraGantt
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.Commands
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Office

Imports System.Security.Cryptography
Imports DevExpress.Pdf
Imports DevExpress.XtraScheduler.Exchange.Native

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the direct-expenses grid for the current event, then runs a series of SUM queries to
    ''' fill the summary labels, works out the margin percentage, commission and profit, and redraws
    ''' the chart. It runs again after a numeric cell edit or a row deletion in GridGastosView, so
    ''' every total is recalculated from the database each time rather than adjusted in place.
    ''' </summary>
    Private Sub CargarControlGastos()
        ' With no event selected, nothing is loaded and the summary labels keep whatever values
        ' they already held.
        If nIdEvento = 0 Then Return

        Dim sSQL As String

        Dim objDS As New DataSet
        Dim objDt As DataTable
        Dim Rw As DataRow
        Dim objGrid As New Funciones.DiseñoGrid

        Dim rSuma As Single           ' No elimiar
        Dim rImpGastosCompras As Single
        Dim rImpGastosOpe As Single
        Dim rImpBeneficio As Single
        Dim rImpComision As Single
        Dim rImpTotalImporte As Single
        Dim sTablaPro As String

        ' rgBeneficio chooses which client document table supplies the sale total. Index 0 and no
        ' selection (-1) both use quotes.
        Select Case rgBeneficio.SelectedIndex
            Case 0, -1
                sTablaPro = "PreClientes"
            Case 1
                sTablaPro = "PedClientes"
            Case 2
                sTablaPro = "AlbClientes"
            Case 3
                sTablaPro = "FacClientes"
        End Select

        ' Only rows with numCdOperario = 0 are shown in this grid. Rows that have an operator are
        ' summed separately further down and never appear here.
        sSQL = "SELECT numGastos, fDiaEvento, strNotas, strConcepto, numIdEvento, numID, numCdPaquete, numCdGrupoPaquete" &
        " FROM CRM_GastosEvento" &
        " WHERE numIdEvento =" & nIdEvento & " AND numCdOperario = 0 ORDER BY fDiaEvento"

        ' Each entry is caption, field name, width and format type. CrearColumnasGrid uses these
        ' to build the columns.
        objGrid.sDatosGridView = {
            {"id", "numID", "50", "Entero"},
            {"id Evento", "numIdEvento", "50", "Entero"},
            {"Día Evento", "fDiaEvento", "110", "Fecha"},
            {"Importe", "numGastos", "120", "Importe"},
            {"Concepto", "strConcepto", "500", "Memo"},
            {"Notas", "strNotas", "450", "Memo"},
            {"P. Productos", "numCdPaquete", "90", "Entero"},
            {"G. P. Productos", "numCdGrupoPaquete", "90", "Entero"}
        }

        ' bPrimeraGastos is set to True at the end of this method, so it tells CrearColumnasGrid
        ' whether this is the first load or a later one.
        GridGastos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridGastos, GridGastosView, "Gastos Evento :  " & txtLugar.Text, objGrid.sDatosGridView, "GASTOS DIRECTOS", "CRM_Eventos", sSQL, False, bPrimeraGastos, False, False, False, Nothing)

        GridGastosView.OptionsBehavior.Editable = True
        ' numID stays in the data even though it is hidden, because CellValueChanged and KeyDown
        ' read it to target the database row.
        GridGastosView.Columns("numID").Visible = False
        GridGastosView.Columns("numIdEvento").Visible = False
        GridGastosView.Columns("numCdPaquete").Visible = False
        GridGastosView.Columns("numCdGrupoPaquete").Visible = False
        GridGastosView.Columns("strConcepto").OptionsColumn.AllowEdit = True
        GridGastosView.Columns("strNotas").OptionsColumn.AllowEdit = True
        GridGastosView.Columns("numGastos").OptionsColumn.AllowEdit = True
        GridGastosView.Columns("fDiaEvento").OptionsColumn.AllowEdit = True

        ' The summary is cleared before AddRange so that repeated loads do not stack duplicate sum
        ' items on the footer.
        GridGastosView.Columns("numGastos").Summary.Clear()

        GridGastosView.Columns("numGastos").Summary.AddRange(
        New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
        GridGastosView.OptionsView.ShowFooter = True

        sSQL = "SELECT numCdPaquete, strDescripcion FROM Paquetes_Cab"
        ' Binds lookup editors to the package and package-group columns. Each is keyed by its
        ' code, with the description shown beside it.
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridGastosView, "numCdPaquete", "Código", 80,
                                           "strDescripcion", "Paquete", 150, "numCdPaquete", False, False, False, "", "", 0, 0, 0)

        sSQL = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridGastosView, "numCdGrupoPaquete", "Código", 80,
                                          "strDescripcion", "Grupo", 150, "numCdGrupoPaquete", False, False, False, "", "", 0, 0, 0)

        GridGastosView.Columns("numCdPaquete").OptionsColumn.AllowEdit = True
        GridGastosView.Columns("numCdGrupoPaquete").OptionsColumn.AllowEdit = True

        GridGastosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridGastosView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True


        If nIdEvento <> 0 Then
            ' An empty combo defaults to supplier invoices. The combo text then picks which
            ' supplier document table has its numTotalImporte summed for this event.
            If cboOpcionesDocCompras.Text = "" Then cboOpcionesDocCompras.Text = "Factura Proveedor"
            Select Case cboOpcionesDocCompras.Text
                Case "Presupuesto Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & nIdEvento

                Case "Pedido Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & nIdEvento

                Case "Albarán Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & nIdEvento

                Case "Factura Proveedor"
                    sSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & nIdEvento
            End Select

            ' An aggregate without GROUP BY always returns exactly one row, holding NULL when
            ' nothing matches. The count check therefore passes, and QuitarNuloN receives the
            ' NULL.
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)
                rImpGastosCompras = objFunciones.QuitarNuloN(Rw("nImporte"))
                lblResumenGastosCompras.EditValue = objFunciones.QuitarNuloN(Rw("nImporte"))
            End If
        End If

        'LÍNEAS DE GASTOS DE LOS VENCIMIENTOS
        If nIdEvento <> 0 Then
            If cboOpcionesDocCompras.Text = "" Then cboOpcionesDocCompras.Text = "Factura Proveedor"
            ' Supplier due amounts are divided by 1.21 and added to the document total, so a due
            ' amount of 121.00 contributes 100.00. The label then shows the combined purchase
            ' figure.
            sSQL = "SELECT SUM(numImporteVto/1.21) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & nIdEvento

            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)
                rImpGastosCompras += objFunciones.QuitarNuloN(Rw("nImporte"))
                lblResumenGastosCompras.EditValue = objFunciones.QuitarNuloN(rImpGastosCompras)
            End If
        End If

        If nIdEvento <> 0 Then
            If sTablaPro = "PreClientes" Then
                ' For quotes, rows in state 'Rechazado' are excluded. The other document tables
                ' are summed without a state filter.
                sSQL = "SELECT SUM(numTotalImporte) AS nImporte, SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste FROM " & sTablaPro & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else
                sSQL = "SELECT SUM(numTotalImporte) AS nImporte, SUM(numBIesp) AS nBIesp FROM " & sTablaPro & " WHERE numIdEvento =" & nIdEvento
            End If

            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                ' chkPEspecial switches the sale total from the summed numTotalImporte to the
                ' summed numBIesp.
                If chkPEspecial.Checked = False Then
                    rImpTotalImporte = objFunciones.QuitarNuloN(Rw("nImporte"))
                Else
                    rImpTotalImporte = objFunciones.QuitarNuloN(Rw("nBIesp"))
                End If
            End If
        End If

        If nIdEvento <> 0 Then

            ' For rows that have an operator, expenses, allowances and numTotIrpfTc1 all count as
            ' operator cost. Each part is also shown in its own label.
            sSQL = $"SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numCdOperario <> 0 AND numIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                ' rImpGastosOpe accumulates over six queries: operator rows, direct expenses, two
                ' vehicle tables, route-sheet rows without an operator, and group payments. Direct
                ' expenses therefore count as operating cost, not purchases.
                rImpGastosOpe = rImpGastosOpe + (objFunciones.QuitarNuloN(Rw("nGastos")) + objFunciones.QuitarNuloN(Rw("nDietas")) + objFunciones.QuitarNuloN(Rw("nIrpfTc1")))

                lblResumenGastosOperarios.EditValue = objFunciones.QuitarNuloN(Rw("nGastos"))
                lblResumenGastosDietas.EditValue = objFunciones.QuitarNuloN(Rw("nDietas"))
                lblResumenGastosIrpfTc1.EditValue = objFunciones.QuitarNuloN(Rw("nIrpfTc1"))
            End If
            objDt.Clear()

            sSQL = $"SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                rImpGastosOpe = rImpGastosOpe + objFunciones.QuitarNuloN(Rw("nGastos"))

                lblResumenGastosVarios.EditValue = objFunciones.QuitarNuloN(Rw("nGastos"))
            End If
            objDt.Clear()

            'NUEVO GRID GASTOS VEHICULO 
            sSQL = $"SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                ' This first vehicle query sets the vehicle label. The next block adds to it with
                ' +=, so the label ends up showing the total of both vehicle tables.
                rImpGastosOpe = rImpGastosOpe + objFunciones.QuitarNuloN(Rw("nImporteVehiculo"))

                lblResumenGastosVehiculos.EditValue = objFunciones.QuitarNuloN(Rw("nImporteVehiculo"))
            End If
            objDt.Clear()

            sSQL = $"SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_Eventos_Vehiculos WHERE numIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                rImpGastosOpe = rImpGastosOpe + objFunciones.QuitarNuloN(Rw("nImporteVehiculo"))

                ' This relies on the previous block having already set the label to a number.
                lblResumenGastosVehiculos.EditValue += objFunciones.QuitarNuloN(Rw("nImporteVehiculo"))
            End If
            objDt.Clear()

            ' Route-sheet rows without an operator (numCdOperario = 0) supply the day pay and
            ' allowances that go into the two PSA labels.
            sSQL = $"SELECT SUM(numImporteDia) AS nImporteDia, SUM(numDietas) AS nDietas FROM CRM_HojasRuta_Operarios WHERE numCdOperario = 0 AND numIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                rImpGastosOpe = rImpGastosOpe + (objFunciones.QuitarNuloN(Rw("nImporteDia")) + objFunciones.QuitarNuloN(Rw("nDietas")))

                lblResumenGastosPersonalSA.EditValue = objFunciones.QuitarNuloN(Rw("nImporteDia"))
                lblResumenGastosDietasPSA.EditValue = objFunciones.QuitarNuloN(Rw("nDietas"))
            End If
            objDt.Clear()

            sSQL = $"SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE numIdEvento = {nIdEvento}"
            objDt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If objDt.Rows.Count > 0 Then
                Rw = objDt.Rows(0)

                rImpGastosOpe = rImpGastosOpe + objFunciones.QuitarNuloN(Rw("nTotal"))

                lblOtrosPagosOper.EditValue = objFunciones.QuitarNuloN(Rw("nTotal"))
            End If
            objDt.Clear()

            objDt.Dispose()

            ' Margin % = (sale − operating cost − purchases) × 100 / sale. For example, 1000 sale,
            ' 300 operating and 400 purchases give 30%. The thresholds nPorBeneCrm1 to 4 set the
            ' colour in bands: red, orange, gold, aqua, lime green. A value exactly on a shared
            ' boundary matches two checks, and the later one wins.
            If rImpTotalImporte <> 0 Then
                rImpBeneficio = (rImpTotalImporte - rImpGastosOpe - rImpGastosCompras) * 100 / rImpTotalImporte
                If rImpBeneficio < nPorBeneCrm1 Then
                    lblInfoBeneficio.BackColor = Color.Red
                    GaugeBene.ColorScheme.Color = Color.DarkRed
                End If

                If rImpBeneficio >= nPorBeneCrm1 And rImpBeneficio <= nPorBeneCrm2 Then    'Margen de beneficio aprobado por Gerencia
                    lblInfoBeneficio.BackColor = Color.Orange
                    GaugeBene.ColorScheme.Color = Color.Orange
                End If

                If rImpBeneficio >= nPorBeneCrm2 And rImpBeneficio <= nPorBeneCrm3 Then
                    lblInfoBeneficio.BackColor = Color.Gold
                    GaugeBene.ColorScheme.Color = Color.Gold
                End If

                If rImpBeneficio >= nPorBeneCrm3 And rImpBeneficio <= nPorBeneCrm4 Then
                    lblInfoBeneficio.BackColor = Color.Aqua
                    GaugeBene.ColorScheme.Color = Color.Aqua
                End If

                If rImpBeneficio > nPorBeneCrm4 Then
                    lblInfoBeneficio.BackColor = Color.LimeGreen
                    GaugeBene.ColorScheme.Color = Color.LimeGreen
                End If
            Else
                ' rImpBeneficio still holds its initial 0 on this branch, so the condition always
                ' holds and a zero sale total always shows black.
                If rImpBeneficio <= 0 Then
                    lblInfoBeneficio.BackColor = Color.Black
                    GaugeBene.ColorScheme.Color = Color.Black
                End If
            End If

            ' Commission is a percentage of the margin amount, not of the sale. With the figures
            ' above and 10%, it is (1000 − 300 − 400) × 10 / 100 = 30.
            If objFunciones.QuitarNuloN(txtPorComision.EditValue) <> 0 Then
                rImpComision = rImpTotalImporte - rImpGastosOpe - rImpGastosCompras
                rImpComision *= txtPorComision.EditValue
                rImpComision /= 100
                lblComision.Text = rImpComision
            Else
                lblComision.Text = 0
            End If

            ' The commission percentage is written back to the event every time the totals are
            ' recalculated, after passing through PuntosXComas.
            sSQL = "UPDATE CRM_Eventos SET numPorComision=" & objFunciones.PuntosXComas(txtPorComision.EditValue, False) &
                   " WHERE numID=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)
        End If

        ' Total expenses include the commission. The percentage shown excludes commission, while
        ' the money figure subtracts it: with the example figures, this shows 30% but 270.00€.
        lblResumenGastosTotal.EditValue = objFunciones.QuitarNuloN(rImpGastosCompras + rImpGastosOpe + rImpComision)
        txtPorBeneficio.Text = objFunciones.Redondear(rImpBeneficio, 2) & "%"
        GaugeArcoBene.Value = rImpBeneficio
        txtBeneficio.Text = Format(objFunciones.Redondear((rImpTotalImporte - rImpGastosOpe - rImpGastosCompras - rImpComision), 2), "#,##0.00") & "€"
        lblImpTotal.EditValue = rImpTotalImporte

        ' Marks that the grid has been built once, for the next call to CrearColumnasGrid.
        bPrimeraGastos = True

        ' GraficoGastos reads the labels and the margin colour set above, so it must run last.
        GraficoGastos()
    End Sub

    ''' <summary>
    ''' For lookup, date and boolean columns, an Enter keystroke is sent as soon as the value starts
    ''' changing. This commits the edit straight away, so CellValueChanged fires without the user
    ''' leaving the cell.
    ''' </summary>
    Private Sub GridGastosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles GridGastosView.CellValueChanging
        Try
            ' Columns with no ColumnEdit assigned raise an exception here, and the empty Catch
            ' ignores it.
            If GridGastosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try

        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' Writes each edited cell straight to CRM_GastosEvento, using the row's numID. How the value
    ''' is quoted depends on the column's data type.
    ''' </summary>
    Private Sub GridGastosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridGastosView.CellValueChanged
        Dim GridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sSQL As String
        Dim sConcepto As String = ""

        ' bCanceloCambio suppresses exactly one change notification, then resets itself.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        End If

        Dim vValorAnterior As Object
        Dim sSQLa As String = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & GridView.GetRowCellValue(e.RowHandle, "numID")
        Dim ObjDTs As DataTable = objFunciones.LlenarDataTable(sSQLa, False, Nothing)
        If ObjDTs.Rows.Count = 1 Then
            Dim row As DataRow = ObjDTs.Rows(0)
            vValorAnterior = row.Item(e.Column.FieldName)

        End If

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' Strings and dates are quoted after passing through CaracterNoValido. These edits
                ' do not trigger a reload of the totals.
                sSQL = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & GridView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                sSQL = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & GridView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)

                ' Only numeric edits reload the whole control, because amounts and package codes
                ' feed the totals and the chart.
                CargarControlGastos()
            Case Type.GetType("System.Boolean")
                Dim strBool As String = "0"
                ' Booleans are stored as 1 or 0.
                If e.Value = True Then strBool = "1"
                sSQL = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & strBool & " WHERE numID =" & GridView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSQL, False, Nothing)
        End Select

        If e.Column.FieldName = "numGastos" Then
            ' This sum covers every row of the event, whatever its numCdOperario value, so it is
            ' not limited to the direct expenses shown in the grid.
            sSQL = "SELECT SUM(numGastos) AS nSuma  FROM CRM_GastosEvento WHERE CRM_GastosEvento.numIdEvento=" & nIdEvento
            ObjDTs = objFunciones.LlenarDataTable(sSQL, False, Nothing)
            If ObjDTs.Rows.Count > 0 Then
                Dim rW As DataRow = ObjDTs.Rows(0)
                Dim rSuma As Single = objFunciones.QuitarNuloN(rW("nSuma"))
                GridGastosView.SetFocusedRowCellValue("nGastos", rSuma)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, removes the focused row from the database by numID, removes it
    ''' from the grid, and then recalculates all totals.
    ''' </summary>
    Private Sub GridGastosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridGastosView.KeyDown
        Dim GridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.KeyCode = Keys.Delete Then
            If GridView.RowCount = 0 Then Exit Sub

            Dim Respuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Gasto seleccionado?", False, True, False, "", "")
            If Respuesta = MsgBoxResult.Yes Then
                Dim sSQL As String

                sSQL = "DELETE FROM CRM_GastosEvento WHERE numID=" & GridView.GetFocusedRowCellValue("numID")

                objFunciones.ExecuteSql(sSQL, False, Nothing)
                GridView.DeleteSelectedRows()
                GridView.UpdateCurrentRow()

                CargarControlGastos()
            End If
        End If
    End Sub

End Class
