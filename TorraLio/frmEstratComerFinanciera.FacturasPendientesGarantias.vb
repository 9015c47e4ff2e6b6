Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports Funciones

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Loads customer invoices of the year in seAño that still have money pending into grdCliPend.
    ''' The year test reads four characters starting at the second character of strNumFactura, so a
    ''' number such as "F2025..." matches when seAño is 2025. The grid is then grouped by series and
    ''' given group and footer sums.
    ''' </summary>
    Public Sub FacturaV()
        Dim sSql As String
        Dim sOrden As String
        Dim udtDiseñoGrid As DiseñoGrid

        udtDiseñoGrid = New DiseñoGrid()

        ' VtosClientes rows are joined per invoice and numPendienteVto is summed into ImpPend.
        ' HAVING keeps only sums above zero. For example, due rows of 100 and 0 give 100 and the
        ' invoice stays, while 0 and 0 drop it. An invoice with no VtosClientes rows gets a NULL
        ' sum and is dropped too, because NULL > 0 is not true.
        sSql = "SELECT DISTINCT FacClientes.strSerie, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numImpBruto, " _
             & "FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, " _
             & "FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega, SUM(VtosClientes.numPendienteVto) AS ImpPend " _
             & "FROM FacClientes LEFT OUTER JOIN VtosClientes ON FacClientes.strNumFactura = VtosClientes.strNumFactura " _
             & "WHERE SUBSTRING(FacClientes.strNumFactura, 2, 4) = '" & seAño.EditValue & "' " _
             & "GROUP BY FacClientes.strSerie, FacClientes.numPorRetencion, FacClientes.numImpRectencion, FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numImpBruto, FacClientes.numDtoTotal, FacClientes.numPorDtoPP, FacClientes.numDescuentoPP, " _
             & "FacClientes.numBIesp, FacClientes.numTotalImporte, FacClientes.numTotalIva, FacClientes.numTotalRE, FacClientes.numTotalFactura, FacClientes.strNomCliente, FacClientes.numPortes, FacClientes.numCdFormaPago, FacClientes.numCdRepresentante, FacClientes.strObserva, FacClientes.memNotas, FacClientes.fecFechaSolicitud, FacClientes.fecFechaEntrega " _
             & "HAVING SUM(VtosClientes.numPendienteVto) > 0"

        ' The user's grid-order setting picks the ORDER BY. The three date options sort newest
        ' first and use the invoice number, also descending, to order rows that share a date.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY FacClientes.fecFecha DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY FacClientes.fecFechaSolicitud DESC, FacClientes.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY FacClientes.fecFechaEntrega DESC, FacClientes.strNumFactura DESC "
            Case "Número Documento"
                sOrden = " ORDER BY FacClientes.strNumFactura DESC "
        End Select

        ' The ORDER BY is appended after HAVING, so it sorts the grouped rows.
        sSql = sSql & sOrden

        ' Each entry holds four strings in this order: caption, field name, width in pixels and
        ' display kind. The field names must match the aliases in the query above.
        udtDiseñoGrid.sDatosGridView = {
       {"Nº Factura", "strNumFactura", "110", "Texto"}, {"Serie", "strSerie", "70", "Texto"},
       {"Pendiente Cobro", "ImpPend", "110", "Importe"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Evento", "strObserva", "300", "Memo"}, {"Cliente", "strNomCliente", "300", "Texto"},
       {"Base Imponible", "numTotalImporte", "100", "Importe"}, {"Total IVA", "numTotalIva", "95", "Importe"},
       {"Importe Total", "numTotalFactura", "120", "Importe"}, {"% Retención", "numPorRetencion", "120", "Porcentaje"}, {"Imp. Retención", "numImpRectencion", "120", "Importe"},
       {"Notas", "memNotas", "300", "Memo"}, {"Serie", "strSerie", "70", "Texto"},
       {"Año", "nAño", "70", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}
}

        'Total Importe, Total IVA, Total Factura, Total Retencion

        grdCliPend.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCliPend, grdCliPendView, "Facturas Pendientes de Cobro", udtDiseñoGrid.sDatosGridView, UCase("Facturas Pendientes de Cobro"), "FacClientes", sSql, False, bPrimeFac, False, False, False, Nothing)

        ' sSql is reused here. The invoice query has already been handed to CrearColumnasGrid, so
        ' overwriting it does not affect the loaded grid.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' The FormasPago code/name query is passed for the numCdFormaPago column, with widths 80
        ' and 150 for the code and name.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCliPendView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' The caption passed to CrearColumnasGrid is only visible once ShowViewCaption is on.
        grdCliPendView.OptionsView.ShowViewCaption = True

        ' bPrimeFac is passed to CrearColumnasGrid above and is set to True after the first load.
        ' Every later call therefore passes True.
        bPrimeFac = True

        ' The rows are grouped by strSerie, so the group sums below are per series.
        objFunciones.CrearGrupoGRID(grdCliPend, grdCliPendView, "strSerie", True, 1)

        ' Five amount columns get group sums. "{0:c2}" formats them as currency with two decimals
        ' in the current culture.
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "ImpPend", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Importe
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' BI
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Iva
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Factura
        objFunciones.CrearSumatorioGrupoGRID(grdCliPend, grdCliPendView, "numImpRectencion", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Retencion

        ' Each footer summary is cleared before one Sum is added. A second call to FacturaV
        ' therefore still leaves exactly one footer sum per column instead of stacking them.
        grdCliPendView.Columns("ImpPend").Summary.Clear()
        grdCliPendView.Columns("numTotalImporte").Summary.Clear()
        grdCliPendView.Columns("numTotalIva").Summary.Clear()
        grdCliPendView.Columns("numTotalFactura").Summary.Clear()
        grdCliPendView.Columns("numImpRectencion").Summary.Clear()

        grdCliPendView.Columns("ImpPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImpPend", "{0:c2}")})

        grdCliPendView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdCliPendView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdCliPendView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdCliPendView.Columns("numImpRectencion").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpRectencion", "{0:c2}")})

        ' The column summaries added above are only drawn while the footer is shown.
        grdCliPendView.OptionsView.ShowFooter = True

    End Sub
    ''' <summary>
    ''' The test is "not equal to zero", so a negative ImpPend would be painted red as well as a
    ''' positive one. Only the ImpPend column is styled here.
    ''' </summary>
    Private Sub grdCliPendView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdCliPendView.RowCellStyle

        If e.Column.FieldName = "ImpPend" Then
            If objFunciones.QuitarNuloN(grdCliPendView.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then
                e.Appearance.BackColor = Color.Red        ' Fondo rojo
                e.Appearance.ForeColor = Color.White   ' Texto blanco para que se vea bien

            End If
        End If

    End Sub
    ''' <summary>
    ''' The four checks run in order (year, type, guarantee text, amount) and stop at the first
    ''' failure. Each failure shows a message and moves the user to the failing input. Only when all
    ''' pass is a row inserted and the grid reloaded.
    ''' </summary>
    Private Sub cmdOkGarantia_Click(sender As Object, e As EventArgs) Handles cmdOkGarantia.Click
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        Dim nId As Long

        ' A year of zero is rejected. Any non-zero year is accepted here.
        If seAño.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Año", False, False, False, "", "")
            seAño.Focus()
            Exit Sub
        End If

        If cboTipoGarantia.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Tipo", False, False, False, "", "")
            ' For the type, the combo's list is opened instead of just focusing it.
            cboTipoGarantia.ShowPopup
            Exit Sub
        End If

        If txtGarantia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una garantía", False, False, False, "", "")
            txtGarantia.Focus()
            Exit Sub
        End If

        If txtImporteGarantia.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            txtImporteGarantia.Focus()
            Exit Sub
        End If

        ' sCampos and sValores grow in parallel and must stay in the same order, one value for
        ' each field name. The numID comes from Contador for "Estrategia_Garantias" and is
        ' converted to Long.
        sCampos = "numID"
        nId = CLng(objFunciones.Contador("Estrategia_Garantias", "A"))
        sValores = CStr(nId)

        sCampos = sCampos & ",numAño"
        sValores = sValores & "," & seAño.EditValue

        sCampos = sCampos & ",strGarantia"
        ' Text values are passed through CaracterNoValido and wrapped in single quotes. Numeric
        ' values are written without quotes.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGarantia.Text) & "'"

        sCampos = sCampos & ",numImpGarantia"
        ' The amount goes through PuntosXComas with False before it is placed in the statement.
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporteGarantia.EditValue, False)

        sCampos = sCampos & ",strAnotaciones"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtAnotacionesGarantia.Text) & "'"

        sCampos = sCampos & ",strTipoGarantia"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(cboTipoGarantia.Text) & "'"

        ' The result has the shape INSERT INTO Estrategia_Garantias
        ' (numID,numAño,strGarantia,numImpGarantia,strAnotaciones,strTipoGarantia) VALUES
        ' (nId,2025,'text',amount,'notes','type').
        sSql = "INSERT INTO Estrategia_Garantias (" & sCampos & ") VALUES (" & sValores & ")"

        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' PerformClick runs cmdCancelGarantia_Click, which clears the guarantee text, amount and
        ' notes. The type and year are kept for the next entry.
        cmdCancelGarantia.PerformClick()

        ' The grid is reloaded from the table so the new row appears with its numID.
        CargarGarantias()

    End Sub
    Private Sub cmdCancelGarantia_Click(sender As Object, e As EventArgs) Handles cmdCancelGarantia.Click

        ' cboTipoGarantia is not cleared here, so the selected type survives both Cancel and a
        ' successful insert.
        txtGarantia.Text = ""
        txtImporteGarantia.EditValue = 0
        txtAnotacionesGarantia.Text = ""

        txtGarantia.Focus()

    End Sub

    ''' <summary>
    ''' Loads the guarantees whose numAño equals seAño into grdGarantias. Only the guarantee text,
    ''' amount and notes are editable. Edits and deletions are written back by the CellValueChanged
    ''' and KeyDown handlers, which find the record by numID.
    ''' </summary>
    Public Sub CargarGarantias()
        Dim sSql As String
        Dim udtDiseñoGrid As DiseñoGrid
        udtDiseñoGrid = New DiseñoGrid()

        sSql = "SELECT numID, strGarantia, numImpGarantia, strAnotaciones, numAño, strTipoGarantia " _
             & "FROM Estrategia_Garantias " _
             & "WHERE numAño=" & seAño.EditValue

        ' numID must stay in this layout even though it is hidden below. Both the update and
        ' delete handlers read it to target the record.
        udtDiseñoGrid.sDatosGridView = {
                   {"ID", "numID", "70", "Entero"}, {"Tipo", "strTipoGarantia", "120", "Texto"},
                   {"Año", "numAño", "70", "Entero"},
                   {"Garantía", "strGarantia", "500", "Texto"},
                   {"Importe", "numImpGarantia", "130", "Importe"},
                   {"Anotaciones", "strAnotaciones", "1100", "Texto"}
               }


        grdGarantias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdGarantias, grdGarantiasView, "Garantías", udtDiseñoGrid.sDatosGridView, "Garantías", "Estrategia_Garantias", sSql, False, bPrimGarantia, False, False, False, Nothing)

        grdGarantiasView.Columns("strGarantia").OptionsColumn.AllowEdit = True

        grdGarantiasView.Columns("numImpGarantia").OptionsColumn.AllowEdit = True

        grdGarantiasView.Columns("strAnotaciones").OptionsColumn.AllowEdit = True

        ' Hiding numID and strTipoGarantia keeps their values in the rows, so the type can still
        ' drive the grouping below.
        grdGarantiasView.Columns("numID").Visible = False
        grdGarantiasView.Columns("strTipoGarantia").Visible = False

        ' The footer sum is cleared before it is added, so repeated reloads leave exactly one sum.
        grdGarantiasView.Columns("numImpGarantia").Summary.Clear()
        grdGarantiasView.Columns("numImpGarantia").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpGarantia", "{0:c2}")})
        grdGarantiasView.OptionsView.ShowFooter = True

        ' The rows are grouped by type, with a per-type sum of numImpGarantia beside the overall
        ' footer total.
        objFunciones.CrearGrupoGRID(grdGarantias, grdGarantiasView, "strTipoGarantia", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(grdGarantias, grdGarantiasView, "numImpGarantia", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' The groups are expanded after every load, so new rows are visible without opening their
        ' group.
        grdGarantiasView.ExpandAllGroups()

    End Sub
    ''' <summary>
    ''' Every edited cell is written straight to the table, using the column's FieldName as the
    ''' database column. Grid field names must therefore match Estrategia_Garantias column names.
    ''' The SQL form is chosen from the column's data type.
    ''' </summary>
    Private Sub grdGarantiasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdGarantiasView.CellValueChanged
        Dim sSql As String

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                ' String and DateTime values are passed through CaracterNoValido and quoted.
                sSql = "UPDATE Estrategia_Garantias Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' " _
            & "WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")

            ' For numeric columns, an edited amount goes through QuitarNuloN, is converted to
            ' Decimal and is passed through PuntosXComas before being written unquoted.
            Case Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")

                sSql = "UPDATE Estrategia_Garantias SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CType(objFunciones.QuitarNuloN(e.Value), Decimal), False) & " " _
             & "WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")

            Case Type.GetType("System.Boolean")
                ' In Visual Basic, CType of a Boolean to Long gives -1 for True and 0 for False,
                ' so those are the values stored.
                sSql = "UPDATE Estrategia_Garantias SET " & e.Column.FieldName & "=" & CType(e.Value, Long) & " " _
                & "WHERE numID =" & grdGarantiasView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        ' The update runs on each single cell change; there is no batching or save step.
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

    ''' <summary>
    ''' Delete removes the focused guarantee after a confirmation. Group rows are skipped at once.
    ''' </summary>
    Private Sub grdGarantiasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdGarantiasView.KeyDown

        Dim sSql As String
        If (e.KeyCode = Keys.Delete) Then

            If grdGarantiasView.IsGroupRow(grdGarantiasView.FocusedRowHandle) Then Exit Sub

            Dim Result As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")

            If Result = MsgBoxResult.No Then Exit Sub

            ' The record is removed from the table first. It is then removed from the view instead
            ' of reloading the grid, so the remaining rows keep their place.
            sSql = "DELETE FROM Estrategia_Garantias WHERE numID =" & grdGarantiasView.GetFocusedRowCellValue("numID")

            objFunciones.ExecuteSql(sSql, False, Nothing)

            grdGarantiasView.DeleteSelectedRows()
            grdGarantiasView.UpdateCurrentRow()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors FacturaV for supplier invoices, using FacProveedores and VtosProveedores and showing
    ''' IRPF in place of retention. The result goes into grdProPend, and the same grouping and
    ''' summary steps follow.
    ''' </summary>
    Public Sub FacturaC()
        Dim sSql As String
        Dim sOrden As String

        Dim udtDiseñoGrid As DiseñoGrid
        udtDiseñoGrid = New DiseñoGrid()

        ' Here HAVING keeps any non-zero sum. Negative pending totals are listed too, unlike the
        ' customer query, which keeps only positive ones. Invoices without due rows still drop out
        ' on the NULL sum.
        sSql = "SELECT DISTINCT FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.strSerie, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numImpBruto, " _
            & "FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, " _
            & "FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, FacProveedores.numCdFormaPago, " _
            & "FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega, SUM(VtosProveedores.numPendienteVto) AS ImpPend " _
            & "FROM FacProveedores LEFT OUTER JOIN VtosProveedores ON FacProveedores.strNumFactura = VtosProveedores.strNumFactura " _
            & "WHERE SUBSTRING(FacProveedores.strNumFactura, 2, 4) = '" & seAño.EditValue & "' " _
            & "GROUP BY FacProveedores.numPorIrpf, FacProveedores.numImporteIrpf, FacProveedores.strSerie, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numImpBruto, FacProveedores.numDtoTotal, FacProveedores.numPorDtoPP, FacProveedores.numDescuentoPP, " _
            & "FacProveedores.numBIesp, FacProveedores.numTotalImporte, FacProveedores.numTotalIva, FacProveedores.numTotalRE, FacProveedores.numTotalFactura, FacProveedores.strNomProve, FacProveedores.numPortes, " _
            & "FacProveedores.numCdFormaPago, FacProveedores.numCdRepresentante, FacProveedores.strObserva, FacProveedores.memNotas, FacProveedores.fecFechaSolicitud, FacProveedores.fecFechaEntrega " _
            & "HAVING SUM(VtosProveedores.numPendienteVto) <> 0"


        ' The same user setting and the same four sort choices as in FacturaV apply, on supplier
        ' columns.
        Select Case objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
            Case "Fecha Documento"
                sOrden = " ORDER BY FacProveedores.fecFecha DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Inicio"
                sOrden = " ORDER BY FacProveedores.fecFechaSolicitud DESC, FacProveedores.strNumFactura DESC "
            Case "Fecha Devolución"
                sOrden = " ORDER BY FacProveedores.fecFechaEntrega DESC, FacProveedores.strNumFactura DESC "
            Case "Número Documento"
                sOrden = " ORDER BY FacProveedores.strNumFactura DESC "
        End Select

        sSql = sSql & sOrden

        ' The layout matches FacturaV except for the Proveedor column and the two IRPF columns.
        ' Field names must match this query's columns.
        udtDiseñoGrid.sDatosGridView = {
                 {"Nº Factura", "strNumFactura", "110", "Texto"}, {"Serie", "strSerie", "70", "Texto"},
       {"Pendiente Cobro", "ImpPend", "110", "Importe"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Evento", "strObserva", "300", "Memo"}, {"Proveedor", "strNomProve", "300", "Texto"},
       {"Base Imponible", "numTotalImporte", "100", "Importe"}, {"Total IVA", "numTotalIva", "95", "Importe"},
       {"Importe Total", "numTotalFactura", "120", "Importe"}, {"% IRPF", "numPorIrpf", "120", "Porcentaje"}, {"Imp. IRPF", "numImporteIrpf", "120", "Importe"},
       {"Notas", "memNotas", "300", "Memo"}, {"Serie", "strSerie", "70", "Texto"},
       {"Año", "nAño", "70", "Texto"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}
   }

        'Total Importe, Total IVA, Total Factura, Total Retencion



        grdProPend.DataSource = objDesignerGridBand.CrearColumnasGrid(grdProPend, grdProPendView, "Facturas Pendientes de Cobro", udtDiseñoGrid.sDatosGridView, UCase("Facturas Pendientes de Pago"), "FacProveedores", sSql, False, bPrimeFacPro, False, False, False, Nothing)

        ' The same FormasPago lookup is attached to this grid's numCdFormaPago column.
        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdProPendView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)


        grdProPendView.OptionsView.ShowViewCaption = True

        ' bPrimeFacPro is a separate flag for this grid. After the first load it is True, just as
        ' bPrimeFac is for grdCliPend.
        bPrimeFacPro = True

        ' Grouping by strSerie gives the per-series sums below.
        objFunciones.CrearGrupoGRID(grdProPend, grdProPendView, "strSerie", True, 1)

        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "ImpPend", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Importe
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' BI
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Iva
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Factura
        objFunciones.CrearSumatorioGrupoGRID(grdProPend, grdProPendView, "numImporteIrpf", "{0:c2}", DevExpress.Data.SummaryItemType.Sum) ' Total Retencion

        ' The same clear-then-add step as in FacturaV keeps exactly one footer sum per column
        ' across reloads. numImporteIrpf takes the place of numImpRectencion.
        grdProPendView.Columns("ImpPend").Summary.Clear()
        grdProPendView.Columns("numTotalImporte").Summary.Clear()
        grdProPendView.Columns("numTotalIva").Summary.Clear()
        grdProPendView.Columns("numTotalFactura").Summary.Clear()
        grdProPendView.Columns("numImporteIrpf").Summary.Clear()

        grdProPendView.Columns("ImpPend").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ImpPend", "{0:c2}")})
        grdProPendView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdProPendView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdProPendView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdProPendView.Columns("numImporteIrpf").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteIrpf", "{0:c2}")})

        ' The footer has to be shown for these column sums to appear.
        grdProPendView.OptionsView.ShowFooter = True

    End Sub

End Class
