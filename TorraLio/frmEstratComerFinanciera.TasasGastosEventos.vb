Imports DevExpress.Utils.DirectXPaint.Svg
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Paints the ImpPend cell red with white text when the row's pending amount, passed through
    ''' QuitarNuloN, is anything other than zero. Other columns keep their default look. Example:
    ''' ImpPend 12.50 turns red, while 0 stays unchanged.
    ''' </summary>
    Private Sub grdProPendView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdProPendView.RowCellStyle
        If e.Column.FieldName = "ImpPend" Then
            If objFunciones.QuitarNuloN(grdProPendView.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub


    ''' <summary>
    ''' The checks run in order (year, supplier, amount) and stop at the first empty one, focusing
    ''' that control so nothing is inserted until all three are filled.
    ''' </summary>
    Private Sub cmdOKTasas_Click(sender As Object, e As EventArgs) Handles cmdOKTasas.Click
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año")
            seAño.Focus()
            Exit Sub
        End If

        If txtProveTasas.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Proveedor")
            txtProveTasas.Focus()
            Exit Sub
        End If

        If txtImporteTasas.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe")
            txtImporteTasas.Focus()
            Exit Sub
        End If

        Dim strSQL As String
        Dim strDatos As String
        Dim strCampos As String
        strCampos = "numID"
        ' numID comes from the Contador counter for Estrategia_Tasas rather than from the
        ' database. The field list and value list grow in step, so each field appended to
        ' strCampos needs exactly one value at the same position in strDatos.
        strDatos = CLng(objFunciones.Contador("Estrategia_Tasas", "A"))
        strCampos += ",numAño"
        strDatos += "," & seAño.EditValue
        strCampos += ",strProveedor"
        ' Text values are quoted after CaracterNoValido, while numeric amounts pass through
        ' PuntosXComas before going into the SQL text.
        strDatos += ",'" & objFunciones.CaracterNoValido(txtProveTasas.Text) & "'"
        strCampos += ",numImpTasas"
        strDatos += "," & objFunciones.PuntosXComas(txtImporteTasas.EditValue)
        strCampos += ",strAnotaciones"
        strDatos += ",'" & objFunciones.CaracterNoValido(txtAnotacionesTasas.Text) & "'"


        strSQL = "INSERT INTO Estrategia_Tasas (" & strCampos & ") VALUES (" & strDatos & ")"
        objFunciones.ExecuteSql(strSQL)

        ' Clicking Cancel clears supplier, amount and notes and refocuses the supplier box, so the
        ' next rate can be typed straight away. CargarTasas then reloads the grid so the new row
        ' appears for the selected year.
        cmdCancelTasas.PerformClick()
        CargarTasas()
    End Sub

    Private Sub cmdCancelTasas_Click(sender As Object, e As EventArgs) Handles cmdCancelTasas.Click
        txtProveTasas.Text = ""
        txtImporteTasas.EditValue = 0
        txtAnotacionesTasas.Text = ""
        txtProveTasas.Focus()
    End Sub

    ''' <summary>
    ''' Rebuilds the rates grid for the year in seAño. Each row of the spec array gives caption,
    ''' field, width and type, and CrearColumnasGrid builds the columns from it and loads strSQL.
    ''' Afterwards only supplier, amount and notes are made editable, and each edit is written back
    ''' by grdTasasView_CellValueChanged.
    ''' </summary>
    Public Sub CargarTasas()
        Dim datos As New DiseñoGrid
        Dim strSQL As String

        strSQL = "SELECT numID, strProveedor, numImpTasas, strAnotaciones, numAño FROM Estrategia_Tasas WHERE numAño=" & seAño.EditValue
        ' The bounds (4, 3) give five rows of four entries, matching the array literal assigned on
        ' the next line.
        ReDim datos.sDatosGridView(4, 3)
        datos.sDatosGridView = {{"ID", "numID", "70", "Entero"}, {"Año", "numAño", "70", "Entero"},
                                {"Proveedor", "strProveedor", "500", "Texto"}, {"Importe", "numImpTasas", "80", "Importe"},
                                {"Anotaciones", "strAnotaciones", "1000", "Texto"}}
        grdTasas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdTasas, grdTasasView, "Tasas", datos.sDatosGridView, "Tasas", "Estrategia_Tasas", strSQL,,,
                                                                    bPrimTasas)

        grdTasasView.Columns("strProveedor").OptionsColumn.AllowEdit = True
        grdTasasView.Columns("numImpTasas").OptionsColumn.AllowEdit = True
        grdTasasView.Columns("strAnotaciones").OptionsColumn.AllowEdit = True
        grdTasasView.Columns("numID").Visible = False

        ' The summary is cleared before being added, so repeated calls to CargarTasas never stack
        ' duplicate totals in the footer. The sum is formatted as currency with two decimals.
        grdTasasView.Columns("numImpTasas").Summary.Clear()
        grdTasasView.Columns("numImpTasas").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() _
                                                            {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpTasas", "{0:c2}")})
        grdTasasView.OptionsView.ShowFooter = True
    End Sub

    ''' <summary>
    ''' On the Delete key this asks for confirmation and deletes the focused row's numID from
    ''' Estrategia_Tasas. It then removes the row from the grid directly instead of reloading it.
    ''' </summary>
    Private Sub grdTasasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdTasasView.KeyDown
        Dim strSQL As String
        Dim Resultado As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            Resultado = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?",, True)
            If Resultado = MsgBoxResult.No Then Exit Sub

            strSQL = "DELETE FROM Estrategia_Tasas WHERE numID =" & grdTasasView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(strSQL)

            grdTasasView.DeleteSelectedRows()
            grdTasasView.UpdateCurrentRow()

        End If
    End Sub

    ''' <summary>
    ''' Writes each edited cell straight back to Estrategia_Tasas. The SQL literal form depends on
    ''' the column's .NET type: strings and dates are quoted, numbers go through QuitarNuloN and
    ''' PuntosXComas, and booleans use CLng, which turns True into -1. The grid field name is used
    ''' as the table column name, and the row is found through its hidden numID cell.
    ''' </summary>
    Private Sub grdTasasView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdTasasView.CellValueChanged
        Dim strSQL As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strSQL = "UPDATE Estrategia_Tasas Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                strSQL = "UPDATE Estrategia_Tasas SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value))) & " WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Boolean")
                strSQL = "UPDATE Estrategia_Tasas SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdTasasView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' Rebuilds CRM_ResumenGastosEventos for the year in seAño. That year's rows are deleted first,
    ''' so a recalculation replaces the summary instead of duplicating it. Then each qualifying
    ''' event gets one inserted row with costs and income from ControlGastos. A wait form stays open
    ''' for the whole pass.
    ''' </summary>
    Private Sub Principal()
        Dim strDatos As String
        Dim strCampos As String
        Dim strSQL As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim strDocumentoProveedor As String

        AbrirFrmEspere()

        strSQL = "DELETE FROM CRM_ResumenGastosEventos WHERE YEAR(fFecFechaInicio) = " & seAño.EditValue
        objFunciones.ExecuteSql(strSQL)

        ' The year bounds are built as day/month/year text, '01/01/YYYY' and '31/12/YYYY', so the
        ' server has to read dates in that order. CRM_Espacios is left-joined, so events without a
        ' space still appear with a null strEspacio. Rows come in event-date order.
        strSQL = "SELECT CRM_Eventos.numPorComision, CRM_Eventos.nCdCliente, CRM_Eventos.IdEtapa, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM_Eventos.numID, CRM_Espacios.strEspacio, " &
            "CRM_Eventos.strDocumentoProveedor, CRM_Eventos.bolBenePre, CRM_Eventos.bolBenePed, CRM_Eventos.bolBeneAlb, CRM_Eventos.bolBeneFac, CRM_Eventos.bolPEspecial, CRM_Eventos.nCdEvento, " &
            "Eventos.sNombreEvento, CRM.sNombreEtapa, CRM_Eventos.numIdUsuario " &
            "FROM CRM_Eventos INNER JOIN Eventos ON CRM_Eventos.nCdEvento = Eventos.nCdEvento " &
                "INNER JOIN CRM ON CRM_Eventos.IdEtapa = CRM.ID " &
                "LEFT OUTER JOIN CRM_Espacios ON CRM_Eventos.numIdEspacio = CRM_Espacios.numIdEspacio " &
            "WHERE CRM_Eventos.fFechaEvento >= '01/01/" & seAño.EditValue & "' " &
                "AND CRM_Eventos.fFechaEvento <= '31/12/" & seAño.EditValue & "' " &
                "AND CRM_Eventos.IdEtapa IN (2, 7, 8, 9, 12) " &
            "ORDER BY CRM_Eventos.fFechaEvento"


        dt = objFunciones.LlenarDataTable(strSQL)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows()
                strCampos = "numID"
                ' Each event row gets its own numID from the Contador counter for the summary
                ' table.
                strDatos = CLng(objFunciones.Contador("CRM_ResumenGastosEventos", "A"))

                strCampos += ",nIdUsuario"
                strDatos += "," & objFunciones.UsuarioNum()

                strCampos += ",nIdUsuarioEvento"
                strDatos += "," & dr("numIdUsuario")

                strCampos += ",nCdCliente"
                strDatos += "," & dr("nCdCliente")

                strCampos += ",numIDEvento"
                strDatos += "," & dr("numID")

                strCampos += ",strEvento"
                ' Appending "" turns a DBNull into empty text before single quotes are doubled.
                ' The same pattern protects the place, space, event type and stage names below.
                strDatos += ",'" & Replace(dr("strNombreCliente") & "", "'", "''") & "'"

                strCampos += ",fFecFechaInicio"
                ' Start and end dates are inserted in their default string form inside quotes.
                strDatos += ",'" & dr("fFechaEvento") & "'"

                strCampos += ",fFecFechaFin"
                strDatos += ",'" & dr("fFechaEventoFin") & "'"

                strCampos += ",strLugar"
                strDatos += ",'" & Replace(dr("sLugar") & "", "'", "''") & "'"

                strCampos += ",strEspacio"
                strDatos += ",'" & Replace(dr("strEspacio") & "", "'", "''") & "'"

                ' An empty supplier-document setting falls back to "Factura Proveedor", so
                ' purchases are then read from FacProveedores.
                strDocumentoProveedor = objFunciones.QuitarNulo(dr("strDocumentoProveedor"))
                If strDocumentoProveedor = "" Then
                    strDocumentoProveedor = "Factura Proveedor"
                End If

                'Calculamos los gastos del Evento
                'lo que se lleva de la base de datos de gastos
                ControlGastos(dr("numID"), strDocumentoProveedor, dr("bolBenePre"), dr("bolBenePed"), dr("bolBeneAlb"), dr("bolBeneFac"), dr("bolPEspecial"))


                ' ControlGastos has to run before these lines, because it fills the form-level
                ' totals (nImporteGastoOperarios, nImporteGastoVarios, nImporteCompras,
                ' nImporteCobrado and nPendPago) read from here on.
                strCampos += ",numGastosPersonal"
                strDatos += "," & objFunciones.PuntosXComas(nImporteGastoOperarios)

                strCampos += ",numOtrosGastos"
                strDatos += "," & objFunciones.PuntosXComas(nImporteGastoVarios)

                strCampos += ",numCompras"
                strDatos += "," & objFunciones.PuntosXComas(nImporteCompras)

                strCampos += ",numImporteTotal"
                strDatos += "," & objFunciones.PuntosXComas(nImporteCobrado)

                strCampos += ",numBeneficio"
                ' Profit is income minus purchases, miscellaneous costs and staff costs. Example:
                ' 10,000 collected, 4,000 bought, 500 miscellaneous and 1,500 staff gives 4,000.
                strDatos += "," & objFunciones.PuntosXComas(nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios)

                strCampos += ",nPendPago"
                ' This column receives income minus the sum of numBI in CRM_PagosEvento. Example:
                ' 10,000 collected with 6,000 recorded gives 4,000.
                strDatos += "," & objFunciones.PuntosXComas((nImporteCobrado - nPendPago))

                strCampos += ",strTipoEvento"
                strDatos += ",'" & Replace(dr("sNombreEvento") & "", "'", "''") & "'"

                strCampos += ",sNombreEtapa"
                strDatos += ",'" & Replace(dr("sNombreEtapa") & "", "'", "''") & "'"

                strCampos += ",numPorComision"
                strDatos += "," & objFunciones.PuntosXComas(dr("numPorComision"))

                ' Commission is only written when the percentage is above zero, and is that
                ' percentage of the profit computed above. Example: profit 4,000 at 5 gives 200.
                ' At zero the numComision column is left out of the insert.
                If dr("numPorComision") > 0 Then
                    strCampos += ",numComision"
                    strDatos += "," & objFunciones.PuntosXComas(((nImporteCobrado - nImporteCompras - nImporteGastoVarios - nImporteGastoOperarios) * dr("numPorComision")) / 100)
                End If


                strSQL = "INSERT INTO CRM_ResumenGastosEventos (" & strCampos & " ) VALUES (" & strDatos & ")"
                objFunciones.ExecuteSql(strSQL)
            Next
        End If

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Computes, for one event, the totals that Principal reads back from form-level fields:
    ''' purchases, income, staff costs and miscellaneous costs. Purchases are the chosen supplier
    ''' document plus supplier due amounts. Income comes from the customer document table picked by
    ''' the flags. Miscellaneous costs include vehicles. The four totals are zeroed first, so
    ''' figures from the previous event do not carry into these.
    ''' </summary>
    Private Sub ControlGastos(nIdEvento As Long, strDocumentoProveedor As String, bolBenePre As Boolean,
                        bolBenePed As Boolean, bolBeneAlb As Boolean, bolBeneFac As Boolean,
                        bolPEspecial As Boolean)
        'Se calculan las compras que se han realizado para un determinado Evento
        '- Compras
        '- BI total cobrado del evento

        Dim strSQL As String
        Dim dtEventos As DataTable
        Dim drEventos As DataRow
        Dim strBaseTabla As String


        nImporteCompras = 0
        nImporteCobrado = 0
        nImporteGastoOperarios = 0
        nImporteGastoVarios = 0

        ' The flags are tested in sequence, so when several are set the last true one wins: Fac
        ' over Alb over Ped over Pre. Example: with bolBenePed and bolBeneFac both True,
        ' FacClientes is used.
        If bolBenePre = True Then strBaseTabla = "PreClientes"
        If bolBenePed = True Then strBaseTabla = "PedClientes"
        If bolBeneAlb = True Then strBaseTabla = "AlbClientes"
        If bolBeneFac = True Then strBaseTabla = "FacClientes"

        If strBaseTabla = "" Then 'por defecto íbamos a presupuesto
            strBaseTabla = "PreClientes"
        End If

        'Importe de Compras realizadas por el Evento
        If nIdEvento <> 0 Then
            If strDocumentoProveedor = "" Then
                strDocumentoProveedor = "Factura Proveedor"
            End If
            ' Each supplier document kind maps to its own table, and every branch sums
            ' numTotalImporte for the event.
            Select Case strDocumentoProveedor
                Case "Presupuesto Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PreProveedores WHERE numIdEvento =" & nIdEvento
                Case "Pedido Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM PedProveedores WHERE numIdEvento =" & nIdEvento
                Case "Albarán Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM AlbProveedores WHERE numIdEvento =" & nIdEvento
                Case "Factura Proveedor"
                    strSQL = "SELECT SUM(numTotalImporte) AS nImporte FROM FacProveedores WHERE numIdEvento =" & nIdEvento
            End Select

            dtEventos = objFunciones.LlenarDataTable(strSQL)
            ' QuitarNuloN is applied because SUM with no matching rows still returns one row
            ' holding null.
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                nImporteCompras = objFunciones.QuitarNuloN(drEventos("nImporte"))
            End If
        End If

        'Importe de Compras realizadas por el Evento incluidos los Vencimientos
        If nIdEvento <> 0 Then
            strSQL = "SELECT SUM(numImporteVto) AS nImporte FROM VtosProveedores WHERE numIdEvento =" & nIdEvento
            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                ' Supplier due amounts are added on top of the document total, not used in its
                ' place.
                nImporteCompras += objFunciones.QuitarNuloN(drEventos("nImporte"))
            End If
        End If

        'Importe de Ventas realizadas por el Evento
        If nIdEvento <> 0 Then
            'Importe BI
            If strBaseTabla = "PreClientes" Then
                ' Only the quote table filters out 'Rechazado' records, and it also sums
                ' numTotalCosteCA. The other tables sum just the total and the special base.
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp, SUM(numTotalCosteCA) AS nCoste " &
                            "FROM " & strBaseTabla & " WHERE numIdEvento =" & nIdEvento & " AND strEstado<>'Rechazado'"
            Else
                strSQL = "SELECT SUM(numTotalImporte) AS nImporte,  SUM(numBIesp) AS nBIesp " &
                            "FROM " & strBaseTabla & " WHERE numIdEvento =" & nIdEvento
            End If


            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                ' With bolPEspecial set, income is taken from the numBIesp sum instead of
                ' numTotalImporte.
                If bolPEspecial = False Then
                    nImporteCobrado = objFunciones.QuitarNuloN(drEventos("nImporte"))
                Else
                    nImporteCobrado = objFunciones.QuitarNuloN(drEventos("nBIesp"))
                End If
            End If
        End If



        'Gastos de Eventos
        'De los operarios
        If nIdEvento <> 0 Then
            ' Rows with a non-zero operator count as staff cost. Their expenses, allowances and
            ' numTotIrpfTc1 are added together, while rows with operator 0 are summed as
            ' miscellaneous below.
            strSQL = "SELECT SUM(numTotIrpfTc1) AS nIrpfTc1, SUM(numGastos) AS nGastos, SUM(numDietas) AS nDietas FROM CRM_GastosEvento WHERE numIdEvento =" & nIdEvento & " AND numCdOperario <> 0"
            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                nImporteGastoOperarios = nImporteGastoOperarios + objFunciones.QuitarNuloN(drEventos("nGastos")) + objFunciones.QuitarNuloN(drEventos("nDietas")) + objFunciones.QuitarNuloN(drEventos("nIrpfTc1"))
            End If

            'Varios
            strSQL = "SELECT SUM(numGastos) AS nGastos FROM CRM_GastosEvento WHERE numCdOperario = 0 AND numIdEvento =" & nIdEvento
            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                nImporteGastoVarios += objFunciones.QuitarNuloN(drEventos("nGastos"))
            End If


            'Vehiculos
            strSQL = "SELECT SUM(numImporteVehiculo) AS nImporteVehiculo FROM CRM_HojasRuta_Vehiculos WHERE nIdEvento=" & nIdEvento
            ' Vehicle amounts from route sheets also count as miscellaneous cost. This table keys
            ' the event by nIdEvento, not numIdEvento.
            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                nImporteGastoVarios += objFunciones.QuitarNuloN(drEventos("nImporteVehiculo"))
            End If

            'los gastos fijos se calculan mensualmente


            'Pendiente de Pago
            strSQL = "SELECT SUM(numBI) AS numBI FROM CRM_PagosEvento WHERE numIdEvento =" & nIdEvento
            dtEventos = objFunciones.LlenarDataTable(strSQL)
            If dtEventos.Rows.Count > 0 Then
                drEventos = dtEventos.Rows(0)
                ' The paid amount lands in nPendPago, which Principal subtracts from income.
                nPendPago = objFunciones.QuitarNuloN(drEventos("numBI"))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Principal rewrites the year's event summary before the other Escribir steps run. The main
    ''' grid is reloaded last, after every write in this pass.
    ''' </summary>
    Private Sub cmdRecalcularPrincipal_Click(sender As Object, e As EventArgs) Handles cmdRecalcularPrincipal.Click
        Principal()
        EscribirValoresFacturacion()
        EscribirValoresBeneficio()
        EscribirValoresGastosFijos()
        EscribirValoresResultado()
        CargarRejillaPrincipal()
    End Sub

End Class
