' Loads the due-date rows of one party type (clients or suppliers) into GridTesoreria and can hang
' linked detail levels under each row. Vencimientos widens the caller's WHERE clause with the
' current code and invoice number and builds the master SELECT. objDesignerGridBand then creates
' the columns of GridVtosViewT and returns the filled DataTable, and the method adds sum footers
' and lookup editors. When chkVinculos is checked, invoices, journal entries, remittances, cash
' movements, grouping members and cash documents go into the same DataSet and are tied to the
' master rows by named relations. Shared fields (sTablaVtos, sTablaFac, sNombreCdCliPro,
' sTipoCliPro, sNombreVentana, bPrimeraVEz, nCodigo, sNumFactura) choose the tables, captions and
' layout, so callers must set them before calling.
Imports System.Data
Imports System.Data.SqlClient
Imports Google.Apis.Http
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports Funciones
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports DevExpress.XtraSpreadsheet.Model.History
Imports DevExpress.XtraEditors.Container


Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Rebuilds the whole grid on each call. sFiltro must be empty or a full clause starting with "
    ''' WHERE ", because extra conditions are appended with " AND ". It is placed after both joins,
    ''' so it may reference columns of sTablaFac or the bank table. sTituloBand names the master
    ''' band, and its upper-case form is passed as the caption.
    ''' </summary>
    Sub Vencimientos(ByVal sFiltro As String, ByVal sTituloBand As String, _
                     Optional ByVal bPendiente As Boolean = False, Optional ByVal bEstado As Boolean = False)
        ' oDiseñoGrid only carries the column layout arrays. dsListado holds every loaded table,
        ' so the relations added below can link them.
        Dim oDiseñoGrid As DiseñoGrid = New DiseñoGrid
        Dim dsListado As DataSet = New DataSet

        ' Unbinds the previous result before the views are rebuilt. If no data comes back later,
        ' the grid stays empty rather than showing stale rows.
        GridTesoreria.DataSource = Nothing

        ' A code of 0 means no party filter. Example: with sFiltro "" and nCodigo 15, the clause
        ' becomes " WHERE <vtos table>.<code column>=15". With an existing WHERE, the same test is
        ' appended after " AND ".
        If nCodigo <> 0 Then
            If sFiltro <> "" Then
                sFiltro = sFiltro & " AND " & sTablaVtos & "." & sNombreCdCliPro & "=" & nCodigo
            Else
                sFiltro = " WHERE " & sTablaVtos & "." & sNombreCdCliPro & "=" & nCodigo
            End If
        End If

        ' Unlike the numeric code, the invoice number is quoted, and single quotes are doubled.
        ' Example: A'12 becomes strNumFactura='A''12'.
        If sNumFactura <> "" Then
            If sFiltro <> "" Then
                sFiltro = sFiltro & " AND " & sTablaVtos & ".strNumFactura='" & Replace(sNumFactura, "'", "''") & "'"
            Else
                sFiltro = " WHERE " & sTablaVtos & ".strNumFactura='" & Replace(sNumFactura, "'", "''") & "'"
            End If
        End If

        ' The master query uses LEFT OUTER JOINs, so a due date with no matching invoice or bank
        ' account is still listed, with nulls in strSuDocumento, strObserva, numTotalFactura and
        ' strNomBan. Rows come newest due date first.
        Dim sConsultaVentana = "SELECT " & sTablaFac & ".strSuDocumento, " & sTablaFac & ".strObserva, " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumFactura, " _
 & sTablaVtos & ".fecFechaVto, " & sTablaVtos & ".numImporteVto, " & sTablaVtos & ".numPendienteVto, " & sTablaVtos & ".strConcepto, " _
 & sTablaVtos & ".bolPendiente, " & sTablaVtos & ".bolCobrado, " & sTablaVtos & ".bolAgrupado, " & sTablaVtos & ".bolRemesado, " _
 & sTablaVtos & ".bolDevolucion, " & sTablaVtos & ".fecFechaFactura, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " _
 & sTablaVtos & "." & sNombreCdCliPro & ", " & sTablaVtos & ".numCdCtaBancaria, " & sTablaVtos & ".strNombre, " & sNomTablaBanco & ".strNomBan, " & sTablaVtos & ".bolSeleccionTMP," _
 & sTablaVtos & ".numIdVencimiento, " & sTablaVtos & ".strControl," & sTablaFac & ".numTotalFactura" _
 & " FROM " & sTablaVtos & " LEFT OUTER JOIN " & sTablaFac & " ON " & sTablaVtos & ".strNumFactura = " & sTablaFac & ".strNumFactura" _
 & " LEFT OUTER JOIN " & sNomTablaBanco & " ON " & sTablaVtos & ".numCdCtaBancaria = " & sNomTablaBanco & ".numID " _
 & sFiltro & " ORDER BY " & sTablaVtos & ".fecFechaVto DESC"

        ' Each entry is {caption, field, width, editor kind}. imgImpresionRec and imgVto are not
        ' in the SELECT; they are declared as Object columns. The "IBAN" entry is bound to
        ' numCdCtaBancaria, and its text comes from the lookup set up below.
        oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "150", "Texto"}, {"Nº Factura", "strNumFactura", "100", "Texto"},
                                 {"Total Factura", "numTotalFactura", "120", "Importe"},
                                 {"Su Nº Documento", "strSuDocumento", "140", "Texto"}, {"Factura", "fecFechaFactura", "110", "Fecha"},
                                 {"Vencimiento", "fecFechaVto", "130", "Fecha"}, {"Estado", "strControl", "200", "Texto"},
                                 {" ", "imgImpresionRec", "25", "Object"}, {" ", "bolSeleccionTMP", "30", "CheckBox"},
                                 {"P", "bolPendiente", "30", "CheckBox"}, {"R", "bolRemesado", "30", "CheckBox"}, {"A", "bolAgrupado", "30", "CheckBox"},
                                 {"D", "bolDevolucion", "30", "CheckBox"}, {"C", "bolCobrado", "30", "CheckBox"}, {sTipoCliPro, "strNombre", "200", "Texto"},
                                 {"Evento", "strObserva", "250", "Memo"}, {"Concepto", "strConcepto", "250", "Memo"}, {"Importe", "numImporteVto", "90", "Importe"},
                                 {" ", "imgVto", "25", "Object"}, {"Importe Pendiente", "numPendienteVto", "150", "Importe"},
                                 {"Forma de Pago", "numCdFormaPago", "150", "Entero"}, {"Banco", "strNomBan", "120", "Texto"},
                                 {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"}, {"IBAN", "numCdCtaBancaria", "180", "Entero"}, {"ID", "numIdVencimiento", "180", "Entero"}}

        ' Creates the GridVtosViewT columns from the layout, runs the query and returns the
        ' resulting table. bPrimeraVEz is passed in and is set again at the end of this method, so
        ' its value carries over to the next call.
        Dim dtCargarDatos As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, sTituloBand, oDiseñoGrid.sDatosGridView, UCase(sTituloBand), sTablaVtos, sConsultaVentana, False, bPrimeraVEz, False, False, False, Nothing)
        ' The ID and the status flags and text are still loaded for code that reads the rows, but
        ' the user does not see them.
        GridVtosViewT.Columns("numIdVencimiento").Visible = False
        GridVtosViewT.Columns("bolPendiente").Visible = False
        GridVtosViewT.Columns("bolRemesado").Visible = False
        GridVtosViewT.Columns("bolAgrupado").Visible = False
        GridVtosViewT.Columns("bolDevolucion").Visible = False
        GridVtosViewT.Columns("bolCobrado").Visible = False
        GridVtosViewT.Columns("strControl").Visible = False
        ' The image column and strSuDocumento are hidden according to the party type. Both
        ' branches are revisited after the data is bound further down.
        If sTipoCliPro <> "Cliente" Then
            GridVtosViewT.Columns("imgImpresionRec").Visible = False
            GridVtosViewT.Columns("imgImpresionRec").Caption = "Cliente"
        Else
            GridVtosViewT.Columns("strSuDocumento").Visible = False
            GridVtosViewT.Columns("imgImpresionRec").Caption = "Proveedor"
        End If

        ' Clears earlier summaries first, because the same view object is reused on every call.
        ' Otherwise each reload would stack another sum. {0:c2} shows currency with two decimals.
        GridVtosViewT.GroupSummary.Clear()
        GridVtosViewT.Columns("numImporteVto").Summary.Clear()
        GridVtosViewT.Columns("numPendienteVto").Summary.Clear()
        GridVtosViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
        GridVtosViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

        ' The master table must be in dsListado before any relation is added, because relations
        ' can only link tables of the same DataSet.
        dsListado.Tables.Add(dtCargarDatos)

        ' Turns the numeric payment-method code into a lookup that shows strNombre from FormasPago
        ' while keeping numCdFormaPago as the stored value.
        sConsultaVentana = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridVtosViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        ' Same lookup pattern for the bank account: numCdCtaBancaria is matched against numID, and
        ' the IBAN is shown.
        sConsultaVentana = "SELECT numID, strIBAN FROM " & sNomTablaBanco
        objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridVtosViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

        ' The linked levels are built only on request. The selection checkbox column is hidden
        ' while detail views are shown.
        If chkVinculos.Checked = True Then
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = False

            ' Every invoice that has at least one due date is loaded, not only those in sFiltro.
            ' DISTINCT removes duplicates from the join with several due dates, and the relation
            ' later narrows the rows to each master row.
            sConsultaVentana = "SELECT DISTINCT " & sTablaFac & "." & sNombreCliPro & ", " & sTablaFac & ".strNumFactura, " & sTablaFac & ".strSuDocumento, " & sTablaFac & ".strSerie, " & sTablaFac & ".fecFecha, " &
                    sTablaFac & ".fecFechaEntrega, " & sTablaFac & ".fecFechaSolicitud, " & sTablaFac & ".numImpBruto, " & sTablaFac & ".numDtoTotal, " & sTablaFac & ".numPorDtoPP, " & sTablaFac & ".numDescuentoPP, " &
                    sTablaFac & ".numTotalImporte, " & sTablaFac & ".numTotalIva, " & sTablaFac & ".numTotalFactura, " & sTablaFac & ".strObserva, " & sTablaFac & ".memNotas " &
                     "FROM " & sTablaFac & " INNER JOIN " & sTablaVtos & " ON " & sTablaFac & ".strNumFactura = " & sTablaVtos & ".strNumFactura "

            oDiseñoGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"}, {"Nombre", sNombreCliPro, "200", "Texto"}, {"Su Documento", "strSuDocumento", "150", "Texto"},
                                      {"Fecha", "fecFecha", "95", "Fecha"}, {"Inicio", "fecFechaSolicitud", "95", "Fecha"}, {"Fin", "fecFechaEntrega", "95", "Fecha"},
                                      {"Importe Bruto", "numImpBruto", "120", "Importe"}, {"Descuento Material", "numDtoTotal", "160", "Importe"},
                                      {"% Descuento Comercial", "numPorDtoPP", "180", "Porcentaje"}, {"Importe Descuento Comercial", "numDescuentoPP", "200", "Importe"},
                                      {"Base Imponible", "numTotalImporte", "140", "Importe"}, {"Importe Total", "numTotalFactura", "120", "Importe"},
                                      {"Observaciones", "strObserva", "300", "Texto"}, {"Notas", "memNotas", "200", "Texto"}, {" ", "bolSeleccion", "40", "CheckBox"}}

            ' Builds the invoice detail view on the same grid control. The two False caption
            ' options leave this level without footer or caption.
            Dim dtCargarDatos1 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridFacturasViewT, "Facturas",
                                                oDiseñoGrid.sDatosGridView, "Facturas Vinculadas", sTablaFac, sConsultaVentana, False, False, False, False, False, Nothing)
            GridFacturasViewT.OptionsView.ShowFooter = False
            GridFacturasViewT.OptionsView.ShowViewCaption = False

            dsListado.Tables.Add(dtCargarDatos1)
            ' Links master and invoice rows by invoice number. The last argument False creates no
            ' constraints, so duplicate invoice numbers in the master and child rows without a
            ' parent are both accepted.
            dsListado.Relations.Add("Facturas", dsListado.Tables(dtCargarDatos.TableName).Columns("strNumFactura"), dsListado.Tables(dtCargarDatos1.TableName).Columns("strNumFactura"), False)

            ' Clients get entries whose cash movement has bolCobro = 1, suppliers those with
            ' bolCobro = 0. Because of the LEFT JOIN, the WHERE on CajaMovi drops entries with no
            ' cash movement.
            If sTipoCliPro = "Cliente" Then
                sConsultaVentana = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA" & vbCrLf & "                FROM XDIARIO LEFT OUTER JOIN CajaMovi ON dbo.XDIARIO.ASIEN = dbo.CajaMovi.numAsiento WHERE CajaMovi.bolCobro = 1"
            Else
                sConsultaVentana = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA" & vbCrLf & "                FROM XDIARIO LEFT OUTER JOIN CajaMovi ON dbo.XDIARIO.ASIEN = dbo.CajaMovi.numAsiento WHERE CajaMovi.bolCobro = 0"
            End If
            oDiseñoGrid.sDatosGridView = {{"Nº Asiento", "ASIEN", "110", "Entero"}, {"Fecha", "FECHA", "95", "Fecha"}, {"Cuenta", "SUBCTA", "90", "Texto"},
            {"Título", "TITULO", "150", "Texto"}, {"Concepto", "CONCEPTO", "150", "Texto"}, {"Debe", "EURODEBE", "95", "Importe"},
            {"Haber", "EUROHABER", "95", "Importe"}, {"Base Imponible", "BASEEURO", "140", "Importe"}, {"% IVA.", "IVA", "95", "Porcentaje"},
            {"% RE", "RECEQUIV", "95", "Porcentaje"}, {"Nº Factura", "sDOCUMENTO", "120", "Texto"},
            {"Serie", "sCLAVE", "95", "Texto"}, {"Su Documento", "DOCUMENTO", "130", "Texto"}, {"Traspasado.", "BOLTRAS", "110", "CheckBox"}}
            Dim dtCargarDatos2 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridAsientosViewT, "Asiento",
                                                oDiseñoGrid.sDatosGridView, "Asiento Vinculado", "XDiario", sConsultaVentana, False, False, False, False, False, Nothing)
            ' Debit and credit totals are reset and re-added per reload for the same reason as the
            ' master sums. This level keeps its footer so both totals are visible.
            GridAsientosViewT.Columns("EURODEBE").Summary.Clear()
            GridAsientosViewT.Columns("EUROHABER").Summary.Clear()
            GridAsientosViewT.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            GridAsientosViewT.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
            GridAsientosViewT.OptionsView.ShowFooter = True
            GridAsientosViewT.OptionsView.ShowViewCaption = False

            dsListado.Tables.Add(dtCargarDatos2)
            ' Entries attach to a due date when their sDOCUMENTO equals the receipt number, not
            ' the invoice number.
            dsListado.Relations.Add("Asientos", dsListado.Tables(dtCargarDatos.TableName).Columns("strNumRecibo"), dsListado.Tables(dtCargarDatos2.TableName).Columns("sDOCUMENTO"), False)

            ' The remittance level exists for clients only, so for suppliers the master row has no
            ' "Remesa" relation.
            If sTipoCliPro = "Cliente" Then
                sConsultaVentana = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, RemesasCli.strNumRemesa, RemesasCli.fecFechaRemesa, RemesasCli.numAsiento, RemesasCli.numImporteVto, " _
                & "RemesasCli.numCdCtaBancariaCli, RemesasCli.numCdCtaBancaria, RemesasCli.numCdCliente, RemesasCli.strNombre, RemesasCli.fecFechaVto FROM " & sTablaVtos & " INNER JOIN RemesasCli On " & sTablaVtos & ".strNumRecibo = RemesasCli.strNumRecibo"
                ' numPendienteVto is listed here, but the remittance query above does not select
                ' it.
                oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"},
                                          {"Nº Remesa", "strNumRemesa", "120", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                                          {"Fecha Remesa", "fecFechaRemesa", "95", "Fecha"}, {"Importe", "numImporteVto", "95", "Importe"},
                                          {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                                          {"Forma de Pago", "numCdFormaPago", "150", "Entero"}, {"Banco Remesa", "numCdCtaBancaria", "200", "Entero"},
                                          {"Banco " & sTipoCliPro, "numCdCtaBancariaCli", "200", "Entero"}, {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"},
                                          {"Código", sNombreCdCliPro, "90", "Entero"}, {sTipoCliPro, "strNombre", "300", "Texto"}}

                ' As with the other levels, the query loads every remitted receipt. The "Remesa"
                ' relation below filters it per master row.
                Dim dtCargarDatos4 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridRemesaViewT, "Remesas",
                                                oDiseñoGrid.sDatosGridView, "Remesa", "RemesasCli", sConsultaVentana, False, False, False, False, False, Nothing)

                dsListado.Tables.Add(dtCargarDatos4)
                dsListado.Relations.Add("Remesa", dsListado.Tables(dtCargarDatos.TableName).Columns("strNumRecibo"), dsListado.Tables(dtCargarDatos4.TableName).Columns("strNumRecibo"), False)

                ' Two lookups share the bank table: one for the remittance account, one for the
                ' client account column. Each is keyed on numID and shows the IBAN.
                sConsultaVentana = "SELECT numID, strIBAN FROM " & sNomTablaBanco
                objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridRemesaViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)
                sConsultaVentana = "SELECT numID, strIBAN FROM " & sNomTablaBanco
                objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridRemesaViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancariaCli", False, False, False, "", "", 0, False, Nothing)

                sConsultaVentana = "SELECT numCdFormaPago, strNombre FROM FormasPago"
                objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridRemesaViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

                GridRemesaViewT.OptionsView.ShowViewCaption = False
            End If

            ' Only movements with bolDirecto = 0 are linked. Clients see collections (bolCobro =
            ' 1), suppliers see payments (bolPago = 1).
            If sTipoCliPro = "Cliente" Then
                sConsultaVentana = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, " & sTablaVtos & ".fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, " _
                    & "CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta FROM " & sTablaVtos & " INNER JOIN CajaMovi ON " _
                    & sTablaVtos & ".strNumRecibo = CajaMovi.strNumRecibo WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolCobro = 1 ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
            Else
                sConsultaVentana = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, " & sTablaVtos & ".fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, " _
                & "CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta FROM " & sTablaVtos & " INNER JOIN CajaMovi ON " _
                & sTablaVtos & ".strNumRecibo = CajaMovi.strNumRecibo WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolPago = 1 ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
            End If

            oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Importe", "numImporte", "95", "Importe"},
                                      {"Documento", "strFormaPago", "120", "Texto"},
                                      {"Nº Agrupación", "strNumAgrupacion", "130", "Texto"}, {"Forma de Pago", "numCdFormaPago", "150", "Entero"},
                                      {"Caja", "strCdCaja", "120", "Texto"}, {"Fecha Caja", "fecFechaCaja", "120", "Fecha"},
                                      {"Cuenta Caja", "strCuentaCaja", "120", "Texto"},
                                      {"Documento", "fecFechaDoc", "95", "Fecha"},
                                      {"Vencimiento", "fecFechaVto", "110", "Fecha"}, {"Código", sNombreCdCliPro, "90", "Entero"}, {sTipoCliPro, "strNombre", "300", "Texto"},
                                      {"Cuenta Documento", "strCuentaConta", "150", "Texto"}, {"Nº Documento", "strNumDocDirecto", "140", "Texto"}}

            ' dtCargarDatos3 must be kept because the cash-document level below is a child of this
            ' table, not of the master.
            Dim dtCargarDatos3 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridCajaViewT, "Caja",
                                                oDiseñoGrid.sDatosGridView, "Movimientos Caja", "CajaMovi", sConsultaVentana, False, False, False, False, False, Nothing)

            dsListado.Tables.Add(dtCargarDatos3)
            ' Cash movements join the master on receipt number, with no constraints, like the
            ' other relations.
            dsListado.Relations.Add("Caja", dsListado.Tables(dtCargarDatos.TableName).Columns("strNumRecibo"), dsListado.Tables(dtCargarDatos3.TableName).Columns("strNumRecibo"), False)

            GridCajaViewT.OptionsView.ShowViewCaption = False

            sConsultaVentana = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridCajaViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

            ' Lists due dates from the whole table without sFiltro. The layout also names
            ' strNumRemesa, which this SELECT does not return.
            sConsultaVentana = "SELECT DISTINCT  " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".strNumFactura, " & sTablaVtos & ".fecFechaVto, " _
& sTablaVtos & ".numImporteVto, " & sTablaVtos & ".numPendienteVto, " & sTablaVtos & ".bolPendiente, " & sTablaVtos & ".bolCobrado, " & sTablaVtos & ".bolAgrupado, " _
& sTablaVtos & ".bolRemesado, " & sTablaVtos & ".bolDevolucion, " & sTablaVtos & ".strNumAgrupacion, " & sTablaVtos & ".numCdFormaPago, " & sTablaVtos & "." & sNombreCdCliPro & ", " _
& sTablaVtos & ".numCdCtaBancaria, " & sTablaVtos & ".strNombre FROM " & sTablaVtos & " ORDER BY " & sTablaVtos & ".fecFechaVto DESC"

            oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "130", "Texto"}, {"Nº Factura", "strNumFactura", "120", "Texto"},
                                      {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"}, {"Importe", "numImporteVto", "95", "Importe"},
                                     {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                                     {"Forma de Pago", "numCdFormaPago", "180", "Entero"},
                                     {"Banco ID", "numCdCtaBancaria", "200", "Entero"}, {"Nº Remesa", "strNumRemesa", "120", "Texto"},
                                     {"Agrupado", "bolAgrupado", "90", "CheckBox"}, {"Nº Agrupación", "strNumAgrupacion", "120", "Texto"}}

            ' The band caption tells the user that SUPR removes a receipt from its grouping. That
            ' key handling is not in this method.
            Dim dtCargarDatos5 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridAgrupacionesViewT, "Recibos Incluídos             Seleccione un Recibo y Pulse la Tecla SUPR para Excluirlo de la Agrupación",
                                                oDiseñoGrid.sDatosGridView, "Composición Agrupación", sTablaAgruVtos, sConsultaVentana, False, False, False, False, False, Nothing)

            ' Sum footers let the user compare the grouped total with the grouping receipt shown
            ' in the master row.
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.Clear()
            GridAgrupacionesViewT.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})
            GridAgrupacionesViewT.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})

            GridAgrupacionesViewT.OptionsView.ShowFooter = True

            GridAgrupacionesViewT.OptionsView.ShowViewCaption = False

            dsListado.Tables.Add(dtCargarDatos5)
            ' The master receipt number is matched with strNumAgrupacion, so under a grouping
            ' receipt this level lists the due dates that carry its number as their grouping.
            dsListado.Relations.Add("Agrupaciones", dsListado.Tables(dtCargarDatos.TableName).Columns("strNumRecibo"), dsListado.Tables(dtCargarDatos5.TableName).Columns("strNumAgrupacion"), False)


            sConsultaVentana = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridAgrupacionesViewT, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

            sConsultaVentana = "SELECT numID, strIBAN FROM " & sNomTablaBanco
            objDesignerGridBand.LlenarSlueEnGrid(sConsultaVentana, GridAgrupacionesViewT, "numID", "Banco", 80, "strIBAN", "IBAN", 150, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)

            ' Cash documents are split by strTipo: 'Cobro' for clients, 'Pago' for suppliers.
            If sTipoCliPro = "Cliente" Then
                sConsultaVentana = "SELECT " & sTablaVtos & ".strNumRecibo, Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, " _
                        & "Caja_Docu.strSucursal, Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo FROM " & sTablaVtos & " INNER JOIN  Caja_Docu " _
                        & "ON " & sTablaVtos & ".strNumRecibo = Caja_Docu.strNumRecibo WHERE Caja_Docu.strTipo='Cobro' ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
            Else
                sConsultaVentana = "SELECT " & sTablaVtos & ".strNumRecibo, Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, " _
                       & "Caja_Docu.strSucursal, Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo FROM " & sTablaVtos & " INNER JOIN  Caja_Docu " _
                       & "ON " & sTablaVtos & ".strNumRecibo = Caja_Docu.strNumRecibo WHERE Caja_Docu.strTipo='Pago' ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
            End If
            oDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "120", "Texto"}, {"Importe", "numImporteDoc", "95", "Importe"},
                                      {"Tipo Documento", "strTipoDoc", "120", "Texto"},
                                      {"Nº Documento", "strNumTalon", "150", "Texto"},
                                      {"Fecha Documento", "fecFechaDoc", "95", "Fecha"}, {"Fecha Vencimiento", "fecFechaVtoDoc", "95", "Fecha"},
                                      {"Entidad", "strEntidad", "80", "Texto"}, {"Sucursal", "strSucursal", "80", "Texto"},
                                      {"D.C.", "strDC", "50", "Texto"}, {"Nº Cuenta", "strCtaBanc", "100", "Texto"}, {"Cuenta Documento", "strCuentaDoc", "120", "Texto"}}

            Dim dtCargarDatos6 As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridTalonViewT, "Documentos",
                                                oDiseñoGrid.sDatosGridView, "Documento Caja", "Caja_Docu", sConsultaVentana, False, False, False, False, False, Nothing)

            dsListado.Tables.Add(dtCargarDatos6)
            ' This relation hangs documents under the cash-movement table (dtCargarDatos3), giving
            ' a third level: due date, cash movement, document.
            dsListado.Relations.Add("Talones", dsListado.Tables(dtCargarDatos3.TableName).Columns("strNumRecibo"), dsListado.Tables(dtCargarDatos6.TableName).Columns("strNumRecibo"), False)

        End If

        ' Only the master table is bound. Because it belongs to dsListado, its child relations are
        ' visible through the table, and that lets the grid build the detail levels.
        GridTesoreria.DataSource = dtCargarDatos

        ' The window name sets footers and grouping. RemesasClientes groups by party name. Clients
        ' and Proveedores hide the name, which is already fixed by nCodigo. Other names keep the
        ' footer state left by CrearColumnasGrid.
        Select Case sNombreVentana
            Case "Tesorería"
                GridVtosViewT.OptionsView.ShowFooter = True
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
            Case "GestionCajas"
                GridVtosViewT.OptionsView.ShowFooter = True
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

            Case "RemesasClientes"
                GridVtosViewT.OptionsView.ShowFooter = True
                objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strNombre", True, 1)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
                objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numPendienteVto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
            Case "Clientes", "Proveedores"
                GridVtosViewT.OptionsView.ShowFooter = False
                GridVtosViewT.Columns("strNombre").Visible = False
            Case "Factura"
                GridVtosViewT.OptionsView.ShowFooter = False
        End Select

        ' Opens any groups just created so every row is visible without clicking.
        GridVtosViewT.ExpandAllGroups()

        ' Both grouping buttons start hidden on each load. Nothing in this method shows them
        ' again.
        btnAgruVtosFactura.Visible = False
        btnAgruVtosCliPro.Visible = False

        ' The listed windows get no check-mark selection. Any other window gets a
        ' GridCheckMarksSelection attached to GridVtosViewT. The local variable is not kept after
        ' this method ends.
        Select Case sNombreVentana
            Case "Tesorería", "Factura", "Clientes", "Proveedores", "RemesasClientes", "GestionCajas", "Representantes"
            Case Else
                Dim objGridCheckMarksSelection As GridCheckMarksSelection = New GridCheckMarksSelection(GridVtosViewT)
        End Select

        ' Runs after binding and window setup, so the party caption on strNombre and the hidden
        ' columns end up the same whatever branch ran earlier.
        If sTipoCliPro = "Cliente" Then
            GridVtosViewT.Columns("imgImpresionRec").Visible = False
            GridVtosViewT.Columns("strNombre").Caption = "Cliente"
            GridVtosViewT.Columns("strSuDocumento").Visible = False
        Else
            GridVtosViewT.Columns("strNombre").Caption = "Proveedor"
        End If

        ' With zero master rows the grid is hidden. scBuscar is shown only when rows exist and is
        ' not hidden again here.
        If GridVtosViewT.RowCount > 0 Then
            GridTesoreria.Visible = True
            scBuscar.Visible = True
        Else
            GridTesoreria.Visible = False
        End If
        ' bPrimeraVEz ends True only when grouping by name is active. Its final value is what the
        ' next CrearColumnasGrid call receives.
        bPrimeraVEz = True

        ' Grouping by name applies only if chkAgrupar is also visible, but groups are expanded and
        ' the footer is shown whenever it is checked.
        If chkAgrupar.Checked = True Then
            If chkAgrupar.Visible = True Then
                objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strNombre", True, 1)
            End If
            GridVtosViewT.ExpandAllGroups()
            GridVtosViewT.OptionsView.ShowFooter = True
        Else
            ' When grouping is off, any earlier grouping by strNombre, including one made by the
            ' RemesasClientes case, is removed.
            bPrimeraVEz = False
            GridVtosViewT.Columns("strNombre").UnGroup()
        End If
        ' The view caption is switched on last, so it is shown whatever the earlier steps set.
        GridVtosViewT.OptionsView.ShowViewCaption = True
    End Sub

End Class
