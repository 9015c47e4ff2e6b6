Imports DevExpress.XtraBars.Navigation
Imports Funciones

Public Class ctlRemesa
    ''' <summary>
    ''' sAntiguoValor holds the focused cell's display text as captured in CellValueChanging before
    ''' the edit lands; CellValueChanged uses it both as the "from" text in the change log and as
    ''' the current amount handed to PartirVencimiento.
    ''' </summary>
    Dim sValorMostradoOLD, sAntiguoValor As String
    ''' <summary>
    ''' bCanceloCambio is raised just before this control writes an old value back into a cell
    ''' itself, so the CellValueChanged raised by that write-back is skipped once and the flag is
    ''' lowered again; the table names are only set by CargarVariablesPublicas.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False, sTablaVtos, sNombreCdCliPro, sNomTablaBanco, sNombreCliPro, sTablaFac, sTablaAgruVtos As String
    Public sTipoCliPro As String, nCodigo As Long, sNumFactura As String, sNombreVentana As String, sTablaCliPro As String
    ''' <summary>
    ''' nPosicionRow remembers a row handle across a grid reload so focus can be put back
    ''' afterwards; sPrimerNumFactura, nPrimerCodigo and sNombre describe the first ticked row as
    ''' found by ControlAgrupacion and are read by the grouping routines.
    ''' </summary>
    Dim nPosicionRow As Integer, sPrimerNumFactura As String, nPrimerCodigo As Long, sNombre As String
    ''' <summary>
    ''' Bound to the grid and the scBuscar control in ctlRemesa_Load.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' The events carry no arguments; three of them are raised below, straight from navigation
    ''' clicks and the grid's double click.
    ''' </summary>
    Public Event ClickCerrar()
    Public Event DobleClickRecibos()
    Public Event ClickAñadirVtosRemesa()
    Public Event ClickVerRemesa()

    ''' <summary>
    ''' Every query and column lookup in this control concatenates these names, so this must be
    ''' called before any grid event can do useful work. For example, the values nbFiltros passes
    ''' (VtosClientes, numCdCliente, BancosClientes) make the grid read VtosClientes joined to
    ''' BancosClientes on numCdCtaBancaria = numID.
    ''' </summary>
    Sub CargarVariablesPublicas(sTablaVtos1 As String, sNombreCdCliPro1 As String, sNomTablaBanco1 As String, sNombreCliPro1 As String, sTablaFac1 As String, sTipoCliPro1 As String, sTablaAgruVtos1 As String, sNomVentana As String, sTablaCliPro1 As String)
        sTablaVtos = sTablaVtos1
        sNombreCdCliPro = sNombreCdCliPro1
        sNomTablaBanco = sNomTablaBanco1
        sNombreCliPro = sNombreCliPro1 'Razón Social del Cliente o Proveedor
        sTablaFac = sTablaFac1
        sTipoCliPro = sTipoCliPro1
        sTablaCliPro = sTablaCliPro1
        sTablaAgruVtos = sTablaAgruVtos1
        sNombreVentana = sNomVentana

        ' The grid columns only exist after Vencimientos has built them, so EditarColumnas, which
        ' indexes columns by field name, has to come second.
        Vencimientos()
        EditarColumnas(True)
    End Sub

    ''' <summary>
    ''' Narrows the bank lookup to the accounts of the focused row's client or supplier, by
    ''' rebuilding the lookup with a numCPRTA filter each time focus moves.
    ''' </summary>
    Private Sub GridVtosViewT_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridVtosViewT.FocusedRowChanged
        Dim lSql As String
        ' Guards against an empty grid and against a row with no code, either of which would leave
        ' the WHERE clause without a value.
        If GridVtosViewT.RowCount = 0 Then Exit Sub
        If GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro) = Nothing Then Exit Sub

        ' The code is concatenated without quotes, so the numCPRTA comparison is numeric.
        lSql = "SELECT numID, strIBAN FROM " & sNomTablaBanco & " WHERE numCPRTA=" & GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro)
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridVtosViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

    End Sub

    ''' <summary>
    ''' Builds a remittance column layout on the same view and binds the result of CrearColumnasGrid
    ''' as the grid's data source.
    ''' </summary>
    Private Sub GridRemesas(sTabla As String, lSql As String)
        Dim objDiseñoGrid As Funciones.DiseñoGrid

        ' Each inner array is caption, field name, width and editor type, the layout that
        ' CrearColumnasGrid reads.
        objDiseñoGrid.sDatosGridView = {{"bolEscritaCSB", "bolEscritaCSB", "10", "CheckBox"},
            {"Nº Remesa", "strNumRemesa", "120", "Texto"},
            {"Fecha", "fecFechaRemesa", "95", "Fecha"},
            {"Banco", "strNomBan", "200", "Texto"},
            {"Banco ID", "numCdCtaBancaria", "150", "Entero"},
            {"Importe", "numImporteRemesa", "95", "Importe"}}

        GridTesoreria.DataSource = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "Remesas", objDiseñoGrid.sDatosGridView, "Remesas", sTabla, lSql, False, False, False, False, False, Nothing)
    End Sub

    Private Sub nbVerRemesa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVerRemesa.ElementClick
        RaiseEvent ClickVerRemesa()
    End Sub

    ''' <summary>
    ''' Pending items view: clears bolSeleccion on every row of VtosClientes (named directly, not
    ''' through sTablaVtos), reloads, reopens editing and shows the add-to-remittance button again.
    ''' </summary>
    Private Sub nbVtosPevd_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVtosPevd.ElementClick
        'Vencimientos pendientes
        objFunciones.ExecuteSql("UPDATE VtosClientes SET bolSeleccion =0", False, Nothing)
        Vencimientos()

        'Cambia a Modo Edición
        EditarColumnas(True)

        nbAñadirVtosRemesa.Visible = True
    End Sub

    ''' <summary>
    ''' The filter dialog is modal, so Vencimientos reruns only after it closes; it is always given
    ''' the client table names, whatever CargarVariablesPublicas received.
    ''' </summary>
    Private Sub nbFiltros_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFiltros.ElementClick
        Dim frmFiltros As New frmFiltroSelecion()
        frmFiltros.sNombreCdCliPro = "numCdCliente"
        frmFiltros.sTablaVtos = "VtosClientes"
        frmFiltros.sNomTablaBanco = "BancosClientes"
        frmFiltros.ShowDialog()

        Vencimientos()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from the database on each call: query, column layout, footer totals,
    ''' lookups, editable columns and visibility. Splitting and grouping call it after changing rows
    ''' so the grid matches the tables, then restore focus themselves through nPosicionRow.
    ''' </summary>
    Private Sub Vencimientos()
        Dim objDiseñoGrid As Funciones.DiseñoGrid, lSql As String, dtsDatos As New DataSet, dtDatos As DataTable, sConBanco As String

        ' The wait form opened here is closed at the end of the method.
        AbrirFrmEspere()
        ' When chkSinBanco is ticked, rows whose numCdCtaBancaria is 0 are kept; otherwise they
        ' are filtered out.
        If chkSinBanco.Checked = True Then
            sConBanco = ""
        Else
            sConBanco = " AND " & sTablaVtos & ".numCdCtaBancaria<>0 "
        End If
        ' Only rows with a nonzero numPendienteVto are listed; the LEFT OUTER JOIN keeps rows
        ' whose bank id has no match, and those show an empty strNomBan. Rows are ordered by the
        ' stored name.
        lSql = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumFactura, " & sTablaVtos & ".fecFechaVto, " & sTablaVtos & ".numImporteVto, " & sTablaVtos & ".numPendienteVto, " & sTablaVtos & ".strConcepto, " & sTablaVtos & ".bolPendiente, " & sTablaVtos & ".bolCobrado, " & sTablaVtos & ".bolAgrupado, " & sTablaVtos & ".bolRemesado, " & sTablaVtos & ".bolDevolucion, " & sTablaVtos & ".fecFechaFactura, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " & sTablaVtos & "." & sNombreCdCliPro & ", " & sTablaVtos & ".numCdCtaBancaria, " & sTablaVtos & ".strNombre, " & sNomTablaBanco & ".strNomBan, " & sTablaVtos & ".bolSeleccionTMP," & sTablaVtos & ".numIdVencimiento, " & sTablaVtos & ".bolSeleccion " &
            "FROM " & sTablaVtos & " LEFT OUTER JOIN " &
            sNomTablaBanco & " On " & sTablaVtos & ".numCdCtaBancaria = " & sNomTablaBanco & ".numID " &
            "WHERE numPendienteVto<>0 " & sConBanco & " ORDER BY " & sTablaVtos & ".strNombre"

        ' The name column's caption is sTipoCliPro, and the code column uses sNombreCdCliPro, so
        ' both follow whichever side (client or supplier) was loaded.
        objDiseñoGrid.sDatosGridView = {{" ", "bolSeleccion", "30", "CheckBox"},
                                        {"Nº Recibo", "strNumRecibo", "140", "Texto"},
                                        {" ", "bolSeleccionTMP", "30", "CheckBox"},
                                        {sTipoCliPro, "strNombre", "200", "Texto"},
                                        {"Nº Factura", "strNumFactura", "100", "Texto"},
                                        {"F. Factura", "fecFechaFactura", "110", "Fecha"},
                                        {"F. Vto.", "fecFechaVto", "100", "Fecha"},
                                        {"Importe", "numImporteVto", "90", "Importe"},
                                        {" ", "imgVto", "25", "Object"},
                                        {"Imp. Pendiente", "numPendienteVto", "120", "Importe"},
                                        {"Forma de Pago", "numCdFormaPago", "120", "Entero"},
                                        {"Banco", "strNomBan", "120", "Texto"},
                                        {"IBAN", "numCdCtaBancaria", "180", "Entero"},
                                        {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"},
                                        {"Concepto", "strConcepto", "300", "Memo"},
                                        {"ID", "numIdVencimiento", "180", "Entero"},
                                        {"Código", sNombreCdCliPro, "90", "Entero"}}

        ' CrearColumnasGrid receives the query and the layout and returns the DataTable that is
        ' later bound as the data source.
        dtDatos = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "Vencimientos Pendientes", objDiseñoGrid.sDatosGridView, sNombreCliPro, sTablaVtos, lSql, True, False, False, False, False, Nothing)

        'Referentes al display del grid
        GridVtosViewT.OptionsView.ShowViewCaption = False

        ' numIdVencimiento stays in the data but is hidden from view.
        GridVtosViewT.Columns("numIdVencimiento").Visible = False

        'Creamos los totales del pie de rejilla
        GridVtosViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
        ' Footer sums for the total and pending columns in currency with two decimals; for
        ' example, rows of 100, 50.5 and 20 show a footer of 170.50 in the current culture's
        ' currency.
        GridVtosViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

        'Añadimos la Tabla al DataSet
        dtsDatos.Tables.Add(dtDatos)

        ' Turns the payment-method code column into a lookup that shows FormasPago names.
        lSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridVtosViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' Here the bank lookup lists every account in the bank table; FocusedRowChanged later
        ' narrows it to the focused row's owner.
        lSql = "SELECT numID, strIBAN FROM " & sNomTablaBanco
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridVtosViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        'Conectamos el DataGrid con el DataSet
        GridTesoreria.DataSource = dtDatos

        GridVtosViewT.ExpandAllGroups()

        ' These five columns are reopened for editing after the rebuild; numPendienteVto is not
        ' among them and is only enabled by EditarColumnas.
        GridVtosViewT.OptionsBehavior.Editable = True
        GridVtosViewT.Columns("bolSeleccionTMP").OptionsColumn.AllowEdit = True
        GridVtosViewT.Columns("bolSeleccion").OptionsColumn.AllowEdit = True
        GridVtosViewT.Columns("fecFechaVto").OptionsColumn.AllowEdit = True
        GridVtosViewT.Columns("numCdFormaPago").OptionsColumn.AllowEdit = True
        GridVtosViewT.Columns("numCdCtaBancaria").OptionsColumn.AllowEdit = True

        ' An empty result hides the grid, while the search panel stays visible in both branches.
        If GridVtosViewT.RowCount > 0 Then
            GridTesoreria.Visible = True
            PanelBuscar.Visible = True
        Else
            GridTesoreria.Visible = False
            PanelBuscar.Visible = True
        End If

        ' Both grouping buttons stay hidden until ControlAgrupacion again finds at least two
        ' ticked rows.
        btnAgruVtosFactura.Visible = False
        btnAgruVtosCliPro.Visible = False

        ' The filter panel is never shown, so any column filter is applied without the strip that
        ' would reveal it.
        GridVtosViewT.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Before an editor opens, BloquearCelda receives the focused row and the bank column together
    ''' with the CancelEventArgs, through which it can cancel editing.
    ''' </summary>
    Private Sub GridVtosViewT_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridVtosViewT.ShowingEditor
        objDesignerGridBand.BloquearCelda(GridVtosViewT, GridVtosViewT.FocusedRowHandle, "numCdCtaBancaria", e)
    End Sub

    ''' <summary>
    ''' True makes the view and these six columns editable, and False locks them. This is the only
    ''' place where numPendienteVto is opened, which a split needs.
    ''' </summary>
    Public Sub EditarColumnas(bBloquear As Boolean)
        GridVtosViewT.OptionsBehavior.Editable = bBloquear
        GridVtosViewT.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("fecFechaVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numCdCtaBancaria").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numPendienteVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("bolSeleccionTMP").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("bolSeleccion").OptionsColumn.AllowEdit = bBloquear
    End Sub

    ''' <summary>
    ''' Central writer for grid edits: selection and display-only columns return at once,
    ''' bolSeleccionTMP goes to ControlAgrupacion, numPendienteVto is validated and split, and any
    ''' other column is logged and written to sTablaVtos by receipt number.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanged
        Dim lSql As String, sValAntiguo As Object, sVarEnTexto, sTextoRelleno As String

        'Si es Seleccionar lo excluimos ya que no actualiza ningún dato
        sTextoRelleno = ""

        ' These columns are not saved from this handler; strNomBan is also skipped because the
        ' bank branch below writes it back into the grid, which raises this event again.
        If e.Column.FieldName = "bolSelected" Then Exit Sub
        If e.Column.FieldName = "bolSelRemesaTEMP" Then Exit Sub
        If e.Column.FieldName = "bolSeleccion" Then Exit Sub
        If e.Column.FieldName = "strNomBan" Then Exit Sub
        ' A tick on bolSeleccionTMP is not saved here; it only recomputes which grouping button to
        ' offer.
        If e.Column.FieldName = "bolSeleccionTMP" Then
            ControlAgrupacion(e)
            Exit Sub
        End If
        ' This event was raised by one of this handler's own write-backs of an old value, so it is
        ' consumed once and nothing is saved.
        If bCanceloCambio = True Then
            bCanceloCambio = False
            Exit Sub
        Else
            ' The old value is re-read from the table by strNumRecibo rather than taken from the
            ' grid; Bound columns are read through the numeric branch together with Integer and
            ' Decimal.
            Select Case e.Column.UnboundType
                Case DevExpress.Data.UnboundColumnType.String
                    sValAntiguo = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                    sValAntiguo = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Case DevExpress.Data.UnboundColumnType.DateTime
                    sValAntiguo = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)
            End Select
            ' A new pending amount is rejected, and the stored value restored, when it is
            ' unchanged, when the new text or the stored value is 0, or (unless both are negative)
            ' when it is not below the stored amount, or when the receipt starts with "AG".
            ' Example: stored 100, typed 40 passes, and typed 120 is rejected. When both are
            ' negative, neither the size check nor the AG check runs.
            If e.Column.FieldName = "numPendienteVto" Then
                If GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") = sValAntiguo Then
                    bCanceloCambio = True
                    GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, sValAntiguo)
                    Exit Sub
                Else
                    ' GetFocusedDisplayText is a string, so this comparison with 0 relies on
                    ' late-bound conversion of the displayed text.
                    If GridVtosViewT.GetFocusedDisplayText = 0 Or sValAntiguo = 0 Then
                        bCanceloCambio = True
                        GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, sValAntiguo)
                        Exit Sub
                    End If
                    If Not (GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") < 0 And sValAntiguo < 0) Then
                        If GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") >= sValAntiguo Then
                            objMsgBoxVoz.Show("El Importe no puede ser mayor o igual al del recibo seleccionado.", False, False, False, "", "")
                            bCanceloCambio = True
                            GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, sValAntiguo)
                            Exit Sub
                        Else
                            ' Receipts whose number starts with "AG" are group receipts, numbered
                            ' that way by CrearAgrupacion.
                            If Strings.Left(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 2) = "AG" Then
                                objMsgBoxVoz.Show("No se Puede Partir un Recibo Agrupado.", False, False, False, "", "")
                                bCanceloCambio = True
                                GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, sValAntiguo)
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If

            If e.Column.FieldName = "numPendienteVto" Then
                ' Stored as handle + 1, and PartirVencimiento focuses nPosicionRow - 1, which puts
                ' focus back on the same handle after the reload.
                nPosicionRow = GridVtosViewT.FocusedRowHandle + 1
                ' The typed text becomes the new receipt's amount, and sAntiguoValor (the display
                ' text before the edit) becomes the current amount; both are converted to Single
                ' by the parameter types.
                PartirVencimiento(GridVtosViewT.GetFocusedDisplayText, sAntiguoValor, e, GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), GridVtosViewT.GetFocusedRowCellValue("strNumFactura"), GridVtosViewT.GetFocusedRowCellValue("fecFechaVto"), GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro), objFunciones.QuitarNuloN(GridVtosViewT.GetFocusedRowCellValue("numCdCtaBancaria")), GridVtosViewT.GetFocusedRowCellValue("strNombre"), GridVtosViewT.GetFocusedRowCellValue("fecFechaFactura"), objFunciones.QuitarNuloN(GridVtosViewT.GetFocusedRowCellValue("numCdFormaPago")), objFunciones.QuitarNulo(GridVtosViewT.GetFocusedRowCellValue("strControl")))
                sVarEnTexto = "Se Ha Generado un Recibo Nuevo del Vencimiento..... " & GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & "..... Dejando un Valor Pendiente de: " & GridVtosViewT.GetFocusedDisplayText
                ' The log entry is written after the split has already reloaded the grid, so the
                ' values read here come from whatever row is focused then.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sVarEnTexto)
            Else
                ' Every other column edit is logged as "from" the captured display text "to" the
                ' new display text, before the UPDATE runs.
                sVarEnTexto = "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & GridVtosViewT.GetFocusedDisplayText
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sVarEnTexto)

                ' String and DateTime unbound types are wrapped in quotes in the SQL; every other
                ' type is written unquoted.
                Select Case e.Column.UnboundType
                    Case DevExpress.Data.UnboundColumnType.String, DevExpress.Data.UnboundColumnType.DateTime
                        sTextoRelleno = "'"
                End Select

                ' Both the new value and the receipt number pass through TextoSql, so embedded
                ' single quotes are doubled.
                lSql = "UPDATE " & sTablaVtos & " SET " & e.Column.FieldName & "=" & sTextoRelleno & TextoSql(e.Value) & sTextoRelleno & " WHERE strNumRecibo='" & TextoSql(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"
                objFunciones.ExecuteSql(lSql, False, Nothing)
            End If
            'Cuando se cambia a un Banco diferente, añadimos la Descripción
            If e.Column.FieldName = "numCdCtaBancaria" Then
                ' After a bank id changes, the bank name is looked up by numID and written into
                ' strNomBan; that second cell change returns at the top of this handler.
                Dim sTextoccc As String
                sTextoccc = objFunciones.Vinculo(sNomTablaBanco, "strNomBan", "numID", GridVtosViewT.GetRowCellValue(e.RowHandle, "numCdCtaBancaria"), NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                GridVtosViewT.SetRowCellValue(e.RowHandle, "strNomBan", sTextoccc)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Captures the display text before the edit, for the log and for splitting. For lookup, date
    ''' and boolean columns it sends ENTER so the edit is committed at once and CellValueChanged
    ''' fires without leaving the cell. Nothing is sent while the auto-filter row is shown.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanging
        If GridVtosViewT IsNot Nothing Then
            sAntiguoValor = GridVtosViewT.GetFocusedDisplayText
            If (GridVtosViewT.OptionsView IsNot Nothing) AndAlso (Not GridVtosViewT.OptionsView.ShowAutoFilterRow) Then
                Try
                    ' A failed editor-type check is only written to the console, so the date and
                    ' boolean checks below still run.
                    If (GridVtosViewT.Columns(e.Column.FieldName) IsNot Nothing) AndAlso (GridVtosViewT.Columns(e.Column.FieldName).ColumnEdit IsNot Nothing) AndAlso (GridVtosViewT.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit") Then
                        SendKeys.Send("{ENTER}")
                    End If
                Catch ex As Exception
                    Console.WriteLine("Error: " & ex.Message)
                End Try

                If e.Column.ColumnType IsNot Nothing Then
                    Select Case e.Column.ColumnType
                        Case Type.[GetType]("System.DateTime")
                            SendKeys.Send("{ENTER}")
                        Case Type.[GetType]("System.Boolean")
                            SendKeys.Send("{ENTER}")
                    End Select
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Splits one due item in two. It inserts a new receipt for the typed amount, then sets the
    ''' original receipt's total and pending to the remainder. Example: original 100, typed 40 gives
    ''' a new receipt of 40 and an original of 60. Both share the invoice, due date, owner, bank,
    ''' payment method and control value.
    ''' </summary>
    Private Sub PartirVencimiento(nImporteNuevoVto As Single, nImporteActualVto As Single, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs, sNumRecibo As String, sNumFactura As String, fFechaVto As DateTime, nCodigo As Long, nIdBanco As Long, sNombre As String, fFechaFactura As DateTime, numCdFormaPago As Integer, sControl As String)
        Dim lSql As String, dtRecibos As DataTable, nImpNuevo As Single, sCampos, sValores As String, nIdVtoNvo As Long
        Dim sNumRecNvo As String, sDatoRec As String, nDosPuntos As Integer
        'Hay que comprobar que el Nuevo Recibo no existe

        lSql = "Select MIN(strNumRecibo) AS sRecibo FROM " & sTablaVtos & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "' AND LEFT(strNumrecibo,2)<>'AG' "
        ' The new receipt number is based on the lowest non-"AG" receipt number of the same
        ' invoice.
        dtRecibos = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtRecibos.Rows.Count > 0 Then
            Dim dtR As DataRow : dtR = dtRecibos.Rows(0)
            ' The last two characters, with any slash removed, are read as an integer and capped
            ' at 1, so probing for a free number always starts at suffix 1.
            sDatoRec = Strings.Right(dtR.Item("sRecibo"), 2)
            sDatoRec = Replace(sDatoRec, "/", "")
            nDosPuntos = Int(sDatoRec)
            If nDosPuntos > 1 Then
                nDosPuntos = 1
            End If
            sNumRecNvo = Strings.Left(dtR.Item("sRecibo"), 14) & nDosPuntos
            Dim sValNum As String
            ' Probes the table: if the candidate exists, its own trailing number plus one becomes
            ' the next candidate, and the loop ends when the lookup no longer returns the
            ' candidate. Example: suffixes 1 and 2 already taken gives a new suffix of 3.
            Do While sValNum <> sNumRecNvo
                sValNum = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", sNumRecNvo, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                If sValNum = sNumRecNvo Then
                    'La Suponemos recibo encontramos el último
                    sDatoRec = Strings.Right(sValNum, 2)
                    sDatoRec = Replace(sDatoRec, "/", "")
                    nDosPuntos = Int(sDatoRec)

                    sNumRecNvo = Strings.Left(sValNum, 14) & nDosPuntos + 1
                    sValNum = ""
                Else
                    sValNum = sNumRecNvo
                End If
            Loop
        End If
        sCampos = "strNumRecibo" : sValores = "'" & TextoSql(sNumRecNvo) & "'"
        ' Dates are concatenated with DateTime's default string form, and amounts go through
        ' PuntosXComas before concatenation.
        sCampos = sCampos & ",fecFechaVto" : sValores = sValores & ",'" & fFechaVto & "'"
        sCampos = sCampos & ",numImporteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImporteNuevoVto, False)
        sCampos = sCampos & ",numPendienteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImporteNuevoVto, False)
        ' The concept reads "Fra.Nº <invoice> de <due date dd/MM/yyyy>-<name>".
        sCampos = sCampos & ",strConcepto" : sValores = sValores & ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(fFechaVto, "dd/MM/yyyy") & "-" & TextoSql(sNombre) & "'"
        sCampos = sCampos & ",bolPendiente" : sValores = sValores & ",1"
        sCampos = sCampos & ",strNumFactura" : sValores = sValores & ",'" & TextoSql(sNumFactura) & "'"
        sCampos = sCampos & ",fecFechaFactura" : sValores = sValores & ",'" & fFechaFactura & "'"
        sCampos = sCampos & ",numCdFormaPago" : sValores = sValores & ",'" & objFunciones.QuitarNuloN(numCdFormaPago) & "'"
        sCampos = sCampos & "," & sNombreCdCliPro : sValores = sValores & "," & nCodigo

        sCampos = sCampos & ",strNombre" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        sCampos = sCampos & ",numCdCtaBancaria" : sValores = sValores & ",'" & objFunciones.QuitarNulo(nIdBanco) & "'"
        sCampos = sCampos & ",strControl" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sControl)) & "'"

        ' The new id comes from a counter keyed by the table name plus the current year and by the
        ' receipt number's first character.
        nIdVtoNvo = objFunciones.Contador(sTablaVtos & Year(Now), Strings.Left(sNumRecNvo, 1))
        sCampos = sCampos & ",numIdVencimiento" : sValores = sValores & "," & objFunciones.QuitarNuloN(nIdVtoNvo)

        lSql = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        ' For two negative amounts the subtraction is done on absolute values and then negated.
        ' Example: current -100 and new -40 give 100 - 40 = 60, stored as -60.
        If nImporteActualVto < 0 And nImporteNuevoVto < 0 Then
            nImporteActualVto = nImporteActualVto * -1
            nImporteNuevoVto = nImporteNuevoVto * -1

            nImpNuevo = nImporteActualVto - nImporteNuevoVto
            nImpNuevo = nImpNuevo * -1
        Else
            nImpNuevo = nImporteActualVto - nImporteNuevoVto
        End If

        'Se Actualiza el Pendiente de Cobro
        lSql = "UPDATE " & sTablaVtos & " SET numImporteVto=" & objFunciones.PuntosXComas(nImpNuevo, False) & ", numPendienteVto=" & objFunciones.PuntosXComas(nImpNuevo, False) & " WHERE strNumRecibo='" & TextoSql(sNumRecibo) & "'"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        ' Reload, reopen numPendienteVto for editing, then restore focus to the row that was
        ' split.
        Vencimientos()

        EditarColumnas(True)

        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1
    End Sub

    ''' <summary>
    ''' Scans every row for ticked bolSeleccionTMP. The first ticked row sets the first invoice,
    ''' name and code. A later ticked row with a different code unticks the cell just changed and
    ''' stops, so only one client's or supplier's items can be combined.
    ''' </summary>
    Private Sub ControlAgrupacion(e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim i, nNumRows, numCuenta As Integer, bAgruparPorFacturas As Boolean

        nNumRows = GridVtosViewT.RowCount
        For i = 0 To nNumRows
            If GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                numCuenta = numCuenta + 1
                If numCuenta = 1 Then
                    sPrimerNumFactura = GridVtosViewT.GetRowCellValue(i, "strNumFactura")
                    sNombre = GridVtosViewT.GetRowCellValue(i, "strNombre")
                    nPrimerCodigo = GridVtosViewT.GetRowCellValue(i, sNombreCdCliPro)
                Else
                    If nPrimerCodigo <> GridVtosViewT.GetRowCellValue(i, sNombreCdCliPro) Then
                        'Pertenecen a Facturas de un mismo Cliente
                        GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, False)
                        Exit Sub
                    End If
                End If

                ' Once any ticked row has a different invoice, bAgruparPorFacturas stays True for
                ' the rest of the scan.
                If sPrimerNumFactura <> GridVtosViewT.GetRowCellValue(i, "strNumFactura") Then
                    bAgruparPorFacturas = True
                ElseIf numCuenta = 1 Then
                    bAgruparPorFacturas = False
                End If
            End If
        Next

        ' Two or more ticked rows of one invoice offer invoice grouping, and mixed invoices of one
        ' owner offer owner grouping. Example: rows of invoices F1, F1 show the invoice button,
        ' and F1, F1, F2 show the owner button. Fewer than two ticks hide both buttons and clear
        ' the first-row fields.
        If numCuenta > 1 Then
            If bAgruparPorFacturas = False Then
                btnAgruVtosFactura.Visible = True
                btnAgruVtosFactura.Caption = "Agrupar Vencimientos de la Factura Nº: " & sPrimerNumFactura
                btnAgruVtosCliPro.Visible = False
            Else
                btnAgruVtosCliPro.Visible = True
                btnAgruVtosCliPro.Caption = "Agrupar Vencimientos del " & sTipoCliPro & " " & sNombre

                btnAgruVtosFactura.Visible = False
            End If
        Else
            btnAgruVtosCliPro.Visible = False
            btnAgruVtosFactura.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Merges the ticked due items of one invoice into a single receipt. It sums their totals,
    ''' keeps the invoice date, payment method, bank and control of the last ticked row, deletes
    ''' every ticked receipt, then inserts one receipt for the sum, due today. Example: 30 + 70
    ''' becomes a single receipt of 100.
    ''' </summary>
    Private Sub AgruparVtosFactura()
        Dim nNumRows, i As Integer, nImpAgruPlazo As Single, numNvoIdVto As Long
        Dim lSql, sCampos, sValores, sDatoRec, sNumNvoRec, sControl As String, rowRecUltimo As DataRow, dtDatOCC As DataTable, numDosPuntos As Integer
        Dim sNvoNumRec As String = ""
        Dim dFechaFra As Date, numCdFormaPagoAGRU, nCdCuentaAGRU As Integer

        'Recorremos el Grid para obtener el Importe Total y poder eliminar los recibos agrupados.
        nNumRows = GridVtosViewT.RowCount
        For i = 0 To nNumRows
            If GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                nImpAgruPlazo = nImpAgruPlazo + GridVtosViewT.GetRowCellValue(i, "numImporteVto")
                dFechaFra = GridVtosViewT.GetRowCellValue(i, "fecFechaFactura")
                numCdFormaPagoAGRU = GridVtosViewT.GetRowCellValue(i, "numCdFormaPago")
                nCdCuentaAGRU = GridVtosViewT.GetRowCellValue(i, "numCdCtaBancaria")
                sControl = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strControl"))
                'Y Eliminamos

                lSql = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'"
                ' Deleting happens before the receipt number is derived, so the merged receipts no
                ' longer count in the MIN lookup below.
                objFunciones.ExecuteSql(lSql, False, Nothing)
                nPosicionRow = i
            End If
        Next
        'Sacamos el Utlimo Recibo con su sufijo Ciclo/Mes
        lSql = "SELECT MIN(strNumRecibo) AS sRecibo FROM " & sTablaVtos & " WHERE strNumFactura='" & TextoSql(sPrimerNumFactura) & "' AND LEFT(strNumrecibo,2)<>'AG' "
        dtDatOCC = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtDatOCC.Rows.Count > 0 Then
            rowRecUltimo = dtDatOCC.Rows(0)
            ' MIN returns NULL when no non-"AG" receipt of the invoice is left, and then the
            ' number is built as the invoice number followed by "·1/1".
            If IsDBNull(rowRecUltimo.Item("sRecibo")) = False Then
                sDatoRec = Strings.Right(rowRecUltimo.Item("sRecibo"), 2)
                sDatoRec = Replace(sDatoRec, "/", "")
                numDosPuntos = Int(sDatoRec)
                If numDosPuntos > 1 Then numDosPuntos = 1
                sNumNvoRec = Strings.Left(rowRecUltimo.Item("sRecibo"), 14) & numDosPuntos

                'Ya tenemos el número de recibo, antes de insertar debemos de verificar que pueda existir
                Dim sValOcc As String
                ' Same free-number probing as in PartirVencimiento: a taken candidate is replaced
                ' by its trailing number plus one until the lookup misses.
                Do While sValOcc <> sNumNvoRec
                    sValOcc = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", sNumNvoRec, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
                    If sValOcc = sNumNvoRec Then
                        'La Suponemos recibo encontramos el ultimo de esta Factura
                        sDatoRec = Strings.Right(sValOcc, 2)
                        sDatoRec = Replace(sDatoRec, "/", "")
                        numDosPuntos = Int(sDatoRec)

                        sNumNvoRec = Strings.Left(sValOcc, 14) & numDosPuntos + 1
                        sValOcc = ""
                    Else
                        sValOcc = sNumNvoRec
                    End If
                Loop
            Else
                sNumNvoRec = sPrimerNumFactura & "·1/1"
            End If
        End If

        sCampos = "strNumRecibo" : sValores = "'" & TextoSql(sNumNvoRec) & "'"
        ' Both the due date and the concept date are today's date in dd/MM/yyyy form.
        sCampos = sCampos & ",fecFechaVto" : sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numImporteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgruPlazo, False)
        sCampos = sCampos & ",numPendienteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgruPlazo, False)
        sCampos = sCampos & ",strConcepto" : sValores = sValores & ",'Fra.Nº " & TextoSql(sPrimerNumFactura) & " de " & Format(Now, "dd/MM/yyyy") & "-" & TextoSql(sNombre) & "'"
        sCampos = sCampos & ",bolPendiente" : sValores = sValores & ",1"
        sCampos = sCampos & ",strNumFactura" : sValores = sValores & ",'" & TextoSql(sPrimerNumFactura) & "'"
        sCampos = sCampos & ",fecFechaFactura" : sValores = sValores & ",'" & dFechaFra & "'"
        sCampos = sCampos & ",numCdFormaPago" : sValores = sValores & ",'" & objFunciones.QuitarNuloN(numCdFormaPagoAGRU) & "'"
        sCampos = sCampos & "," & sNombreCdCliPro : sValores = sValores & "," & nPrimerCodigo

        sCampos = sCampos & ",strNombre" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        sCampos = sCampos & ",numCdCtaBancaria" : sValores = sValores & "," & objFunciones.QuitarNulo(nCdCuentaAGRU)
        sCampos = sCampos & ",strControl" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sControl)) & "'"

        numNvoIdVto = objFunciones.Contador(sTablaVtos & Year(Now), Strings.Left(sNumNvoRec, 1))
        sCampos = sCampos & ",numIdVencimiento" : sValores = sValores & "," & objFunciones.QuitarNuloN(numNvoIdVto)

        lSql = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        Vencimientos()
        ' After the reload, focus goes to the row above the last ticked row's old handle.
        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1
    End Sub

    ''' <summary>
    ''' Combines the ticked receipts of one owner under a new group number. Each receipt is marked
    ''' grouped with nothing pending and is copied into sTablaAgruVtos. The group total is then read
    ''' back from that table, and CrearVtoAgrupado inserts the group receipt that carries it.
    ''' </summary>
    Private Sub CrearAgrupacion()
        Dim lSql, sCampos, sValores, sConcepto, sNumAgru, scontrol As String, dtNumFra As DataTable, rowDato As DataRow, nImporteAgrupado As Single

        ' Only the focused row is checked for an existing group, and the user can confirm to carry
        ' on.
        If Strings.Left(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 2) = "AG" Then
            Dim nRespuesta As MsgBoxResult : nRespuesta = objMsgBoxVoz.Show("Está intentando introducir una agrupación dentro de otra. ¿Desea continuar?", False, True, False, "", "")
            If nRespuesta <> vbYes Then
                Exit Sub
            End If
        End If

        'Buscamos la Agrupación
        Dim nNumAg As Long
        ' nNumAg is always 0 at this point, so a new number is always drawn, from a counter named
        ' after the client or supplier group plus the current year.
        If nNumAg = 0 Then
            If sTablaVtos = "VtosClientes" Then nNumAg = objFunciones.Contador("AGRUCLIENTES" & Year(Now), "A") Else nNumAg = objFunciones.Contador("AGRUPROVEEDORES" & Year(Now), "A")
            nNumAg = Format(nNumAg, "0#####")
            If nNumAg = 0 Then Exit Sub
        End If

        ' The group number has the form "AG/" + year + formatted counter + "/A", the "AG" prefix
        ' that other checks here look for.
        sNumAgru = "AG/" & Year(Now) & Format(nNumAg, "0#####") & "/A"
        Dim i, nNumRows As Integer

        nNumRows = GridVtosViewT.RowCount
        For i = 0 To nNumRows
            If GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then
                'Marcamos el Vencimiento como Agrupado.
                lSql = "UPDATE " & sTablaVtos & " Set bolAgrupado=1,bolPendiente=0, numPendienteVto=0, strNumAgrupacion='" & sNumAgru & "'" & " WHERE strNumRecibo='" & TextoSql(GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "'"
                objFunciones.ExecuteSql(lSql, False, Nothing)

                'Añadimos el Vencimiento a la TABLA de Vencimientos Agrupados
                sCampos = "strNumRecibo," : sValores = "'" & TextoSql(GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) & "',"
                sCampos = sCampos & "strNumAgrupacion," : sValores = sValores & "'" & sNumAgru & "',"
                sCampos = sCampos & "numImporteVto," : sValores = sValores & objFunciones.PuntosXComas(GridVtosViewT.GetRowCellValue(i, "numImporteVto"), False) & ","
                sCampos = sCampos & "numCodigo" : sValores = sValores & objFunciones.QuitarNuloN(nPrimerCodigo)

                ' Only the last ticked row's strControl survives, because scontrol and sControl
                ' are the same variable in case-insensitive VB.
                sControl = objFunciones.QuitarNulo(GridVtosViewT.GetRowCellValue(i, "strControl"))

                lSql = "INSERT INTO " & sTablaAgruVtos & "(" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(lSql, False, Nothing)

                'Cargamos así porque más delante no funciona bien
                sConcepto = sConcepto & GridVtosViewT.GetRowCellValue(i, "strNumRecibo") & "  "

                nPosicionRow = i
            End If
        Next

        'Ahora recalculamos el Importe Total de la Agrupación
        lSql = "SELECT SUM(numImporteVto) As TOTAL FROM " & sTablaAgruVtos & " WHERE strNumAgrupacion='" & sNumAgru & "'"
        ' The total is summed from the group table rather than from the grid, and is then written
        ' into numTotalImporte on every member row of the group.
        dtNumFra = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtNumFra.Rows.Count > 0 Then
            rowDato = dtNumFra.Rows(0)
            nImporteAgrupado = rowDato.Item("TOTAL") 'Recogemos el Total de la agrupación

            'Se Actualiza el Pendiente de Cobro
            lSql = "UPDATE " & sTablaAgruVtos & " SET numTotalImporte=" & objFunciones.PuntosXComas(rowDato.Item("TOTAL"), False) & " WHERE strNumAgrupacion='" & sNumAgru & "'"
            objFunciones.ExecuteSql(lSql, False, Nothing)
        End If

        'Cargamos la consulta
        Call CrearVtoAgrupado(sNumAgru, nImporteAgrupado, sConcepto, scontrol)
    End Sub

    ''' <summary>
    ''' Inserts the group receipt. Its receipt and invoice numbers are both the group number, and
    ''' its due and invoice dates are today. Payment method and bank account are read from the
    ''' owner's record in sTablaCliPro by nPrimerCodigo, not from the grouped rows.
    ''' </summary>
    Private Sub CrearVtoAgrupado(sNumAgrupa As String, nImpAgrupacion As Single, sConcepto As String, scontrol As String)
        Dim lSql, sCampos, sValores As String, numIdOCC, numCuenta As Integer, numNvoIdVto As Long

        'Creamos el Vencimiento Agrupado
        sCampos = "strNumRecibo" : sValores = "'" & sNumAgrupa & "'"
        sCampos = sCampos & ",fecFechaVto" : sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numImporteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        sCampos = sCampos & ",numPendienteVto" : sValores = sValores & "," & objFunciones.PuntosXComas(nImpAgrupacion, False)
        sCampos = sCampos & ",strConcepto" : sValores = sValores & ",'Recibos: " & TextoSql(sConcepto) & "'"
        sCampos = sCampos & ",bolPendiente" : sValores = sValores & ",1"
        sCampos = sCampos & ",strNumFactura" : sValores = sValores & ",'" & sNumAgrupa & "'"
        sCampos = sCampos & ",fecFechaFactura" : sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",numCdFormaPago" : numIdOCC = objFunciones.Vinculo(sTablaCliPro, "numCdFormaPago", sNombreCdCliPro, nPrimerCodigo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing) : sValores = sValores & ",'" & objFunciones.QuitarNuloN(numIdOCC) & "'"
        sCampos = sCampos & "," & sNombreCdCliPro : sValores = sValores & "," & nPrimerCodigo

        sCampos = sCampos & ",strNombre" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sNombre)) & "'"
        sCampos = sCampos & ",numCdCtaBancaria" : numCuenta = objFunciones.Vinculo(sTablaCliPro, "numCdCtaBancaria", sNombreCdCliPro, nPrimerCodigo, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing) : sValores = sValores & ",'" & objFunciones.QuitarNulo(numCuenta) & "'"
        sCampos = sCampos & ",strControl" : sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(scontrol)) & "'"

        ' The id counter is keyed by the group number's first character, which is always "A".
        numNvoIdVto = objFunciones.Contador(sTablaVtos & Year(Now), Strings.Left(sNumAgrupa, 1))
        sCampos = sCampos & ",numIdVencimiento" : sValores = sValores & "," & objFunciones.QuitarNuloN(numNvoIdVto)

        lSql = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        'Actualizamos
        Vencimientos()

        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1
    End Sub

    ''' <summary>
    ''' Takes one receipt out of a group, but only while the group receipt is untouched (total
    ''' equals pending). It restores the receipt's pending amount and flags, removes it from the
    ''' group table, and resets the group total and the group receipt to the new sum. Example: a
    ''' group of 60 + 40 that loses the 40 becomes 60.
    ''' </summary>
    Private Sub DesagruparVto(sNumRecibo As String, sNumAgrupacion As String)
        'Comprobamos si está sin Pendiente: Importe Vto = Pendiente Vto

        Dim lSql As String, dtVtoAgrupados As DataTable, rowDato As DataRow, rowDato2 As DataRow
        lSql = "SELECT numImporteVto, numPendienteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
        dtVtoAgrupados = objFunciones.LlenarDataTable(lSql, False, Nothing)
        For Each rowDato In dtVtoAgrupados.Rows
            If rowDato.Item("numImporteVto") <> rowDato.Item("numPendienteVto") Then
                objMsgBoxVoz.Show("No se puede Excluir un Vencimiento si el Recibo Agrupado NO está Pendiente.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        'Vuelcomos el Vencimiento y los quitamos de la tabla
        Dim nRespuesta As MsgBoxResult : nRespuesta = objMsgBoxVoz.Show("¿ Desea Desagrupar el Recibo Nº " & sNumRecibo & " de la Matriz Nº " & sNumAgrupacion & " ?", False, True, False, "", "")
        If nRespuesta <> vbYes Then
            Exit Sub
        End If

        'El Vencimiento se pone como pendiente
        lSql = "UPDATE " & sTablaVtos & " SET numPendienteVto=numImporteVto, bolPendiente=1, bolAgrupado=0,strNumAgrupacion='' WHERE strNumRecibo='" & TextoSql(sNumRecibo) & "'"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        'Lo eliminamos de la TAbla de Vencimientos Agrupados
        lSql = "DELETE FROM " & sTablaAgruVtos & " WHERE strNumRecibo='" & TextoSql(sNumRecibo) & "'"
        objFunciones.ExecuteSql(lSql, False, Nothing)

        'Recalculamos el Importe y actualizamos
        lSql = "SELECT SUM(numImporteVto) As TOTAL FROM " & sTablaAgruVtos & " WHERE strNumAgrupacion='" & TextoSql(sNumAgrupacion) & "'"
        Dim dtDaros As DataTable

        dtDaros = objFunciones.LlenarDataTable(lSql, False, Nothing)
        If dtDaros.Rows.Count > 0 Then
            rowDato2 = dtDaros.Rows(0)
            'Se Actualiza el Pendiente de Cobro
            lSql = "UPDATE " & sTablaAgruVtos & " SET numTotalImporte=" & objFunciones.PuntosXComas(rowDato2.Item("TOTAL"), False) & " WHERE strNumAgrupacion='" & TextoSql(sNumAgrupacion) & "'"
            objFunciones.ExecuteSql(lSql, False, Nothing)

            'Además se actualiza el Importe Total del Vto Agrupado.
            lSql = "UPDATE " & sTablaVtos & " SET numPendienteVto=" & objFunciones.PuntosXComas(rowDato2.Item("TOTAL"), False) & ", numImporteVto=" & objFunciones.PuntosXComas(rowDato2.Item("TOTAL"), False) & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
            objFunciones.ExecuteSql(lSql, False, Nothing)
        End If

        ' Removes the grid row through EliminarRow instead of reloading the whole grid.
        objFunciones.EliminarRow(GridTesoreria)

        'Ahora miramos si la Agrupación se ha quedado a 0
        lSql = "SELECT numImporteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
        dtVtoAgrupados = objFunciones.LlenarDataTable(lSql, False, Nothing)
        For Each rowDato In dtVtoAgrupados.Rows
            'Se ha quedado a cero (0)
            If rowDato.Item("numImporteVto") <= 0 Then
                'Comprobamos si quedan Vtos Agrupados.
                lSql = "SELECT * FROM " & sTablaAgruVtos & " WHERE strNumAgrupacion='" & TextoSql(sNumAgrupacion) & "'"
                dtVtoAgrupados = objFunciones.LlenarDataTable(lSql, False, Nothing)
                If dtVtoAgrupados.Rows.Count = 0 Then
                    lSql = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
                    objFunciones.ExecuteSql(lSql, False, Nothing)
                    GridVtosViewT.Focus()
                    objFunciones.EliminarRow(GridTesoreria)
                End If
            End If
        Next
    End Sub

    Private Sub GridVtosViewT_DoubleClick(sender As Object, e As System.EventArgs) Handles GridVtosViewT.DoubleClick
        RaiseEvent DobleClickRecibos()
    End Sub

    Private Sub nbAñadirVtosRemesa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAñadirVtosRemesa.ElementClick
        RaiseEvent ClickAñadirVtosRemesa()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, builds the group, then hides both buttons and clears the first-row
    ''' fields so the next tick starts a fresh scan.
    ''' </summary>
    Private Sub btnAgruVtosCliPro_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnAgruVtosCliPro.ElementClick
        Dim nRespuesta As MsgBoxResult : nRespuesta = objMsgBoxVoz.Show("Desea Agrupar los Vencimientos Seleccionados  del " & sTipoCliPro & " " & sNombre, False, True, False, "", "")
        If nRespuesta <> vbYes Then
            Exit Sub
        End If
        CrearAgrupacion()
        btnAgruVtosFactura.Visible = False
        btnAgruVtosCliPro.Visible = False
        sPrimerNumFactura = ""
        nPrimerCodigo = 0
        sNombre = ""
    End Sub


    ''' <summary>
    ''' Same confirm, run and reset sequence as the owner button, but merging one invoice's due
    ''' items.
    ''' </summary>
    Private Sub btnAgruVtosFactura_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnAgruVtosFactura.ElementClick
        Dim nRespuesta As MsgBoxResult : nRespuesta = objMsgBoxVoz.Show("Desea Agrupar los Recibos de la Factura Nº " & sPrimerNumFactura, False, True, False, "", "")
        If nRespuesta <> vbYes Then
            Exit Sub
        End If
        AgruparVtosFactura()
        btnAgruVtosFactura.Visible = False
        btnAgruVtosCliPro.Visible = False
        sPrimerNumFactura = ""
        nPrimerCodigo = 0
        sNombre = ""
    End Sub

    ''' <summary>
    ''' Links the search control to the grid and attaches a clsEventosBANDEDGRID to each banded view
    ''' and then to GridVtosViewT; clsColorearRejilla keeps only the last one created.
    ''' </summary>
    Private Sub ctlRemesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(GridTesoreria, GridVtosViewT, Me.Name, scBuscar, False)
        For Each g As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In GridTesoreria.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(g, False)
        Next
        clsColorearRejilla = New clsEventosBANDEDGRID(GridVtosViewT, False)
    End Sub

    ''' <summary>
    ''' Any change to the no-bank filter reloads the grid with or without the
    ''' numCdCtaBancaria&lt;&gt;0 condition.
    ''' </summary>
    Private Sub chkSinBanco_CheckedChanged(sender As Object, e As EventArgs) Handles chkSinBanco.CheckedChanged
        Call Vencimientos()
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string, and single quotes are doubled so the value can
    ''' sit inside a quoted SQL literal; for example, it's becomes it''s.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(CStr(valor), "'", "''")
    End Function

End Class
