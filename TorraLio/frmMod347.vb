Imports DevExpress.XtraBars.TabForm
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports Informes
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.BandedGrid

''' <summary>
''' Builds a per-party list of yearly invoice totals in the Modelo347 table and lets the user
''' review, edit, print, e-mail or export it. The list covers either customers (FacClientes) or
''' suppliers (FacProveedores). A click on nbVentas or nbCompras calls Ventas or Compras. That
''' method empties Modelo347 and inserts one row per party whose year total is above 3005.06.
''' DesglosarTR then fills the four quarter columns, and CargarRegistros binds the table to
''' BandedGridView347. The active mode is kept both in sCliPro and in the gold back colour of
''' nbVentas, and the later print, e-mail, PDF and edit handlers read the colour. Clicking an amount
''' cell loads that party's invoices into the second grid (BandedGridView2) on PanelFacturas.
''' </summary>
Public Class frmMod347
    ''' <summary>
    ''' Report group name. LlenarFormatos uses it to filter InformesNew, and nbImprimirFacturas
    ''' passes it to MuestraFormatos. The two navigation handlers switch it between the sales and
    ''' purchase groups.
    ''' </summary>
    Dim sGrupoDoc As String = "Factura de Ventas"
    ''' <summary>
    ''' Stays False until CreaColumnsGrid first finishes. It is passed to CrearColumnasGrid and also
    ''' limits the check-mark selection to being attached once.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' One search binder per grid: the first serves GridControl347, the second GridControl1. Both
    ''' are linked to their search boxes in frmMod347_Load.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl, clsControlscBuscar2 As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Holds "CLIENTES" or "PROVEEDORES" once a navigation button has been clicked.
    ''' BandedGridView1_RowCellClick compares it with "CLIENTES" to choose the invoice table, so any
    ''' other value, including the unset one, takes the supplier branch.
    ''' </summary>
    Dim sCliPro As String
    ''' <summary>
    ''' Describes the Modelo347 columns and hands the layout, table name and SQL to
    ''' CrearColumnasGrid, which returns the object used as the grid's data source. It then rebuilds
    ''' the sum footers and shows or hides the actions depending on whether any rows came back.
    ''' </summary>
    Private Sub CreaColumnsGrid(sTabla As String, lSql As String)
        Dim Diseño As New Funciones.DiseñoGrid()

        ' Each row gives caption, field name, width and editor type. The field names must match
        ' the Modelo347 columns, because later code reads and writes num1Tr..num4Tr, numTotal,
        ' numCodigo, strEmail, strYear and numId by these exact names.
        Diseño.sDatosGridView = New String(,) {{"Id", "numId", "80", "Entero"},
                                                                        {"Código", "numCodigo", "80", "Entero"},
                                                                        {"E-mail", "strEmail", "130", "Texto"},
                                                                           {"Nombre", "strNombre", "350", "Texto"},
                                                                           {"C.I.F.", "strNif", "80", "Texto"},
                                                                           {"C.P.", "strCodPos", "80", "Texto"},
                                                                           {"Población", "strPoblaci", "230", "Texto"},
                                                                           {"1º Trimestre", "num1Tr", "120", "Importe"},
                                                                           {"2º Trimestre", "num2Tr", "120", "Importe"},
                                                                           {"3º Trimestre", "num3Tr", "120", "Importe"},
                                                                           {"4º Trimestre", "num4Tr", "120", "Importe"},
                                                                           {"Importe Total", "numTotal", "120", "Importe"},
                                                               {"Tipo", "strTipo", "80", "Texto"},
                                                               {"Año", "strYear", "70", "Texto"}}

        GridControl347.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl347, BandedGridView347, "Modelo 347", Diseño.sDatosGridView, UCase("Modelo 347"), sTabla, lSql,
                                                                               False, bPrimeraVez, False, False, False, Nothing)

        ' numId is hidden but stays in the row data. CellValueChanged and the Delete key handler
        ' use it as the key for their UPDATE and DELETE statements.
        BandedGridView347.Columns("numId").Visible = False
        ' The summaries are cleared before the sums are added, so each call ends with one sum item
        ' per amount column even when this method runs again after every Ventas or Compras.
        BandedGridView347.Columns("num1Tr").Summary.Clear()
        BandedGridView347.Columns("num2Tr").Summary.Clear()
        BandedGridView347.Columns("num3Tr").Summary.Clear()
        BandedGridView347.Columns("num4Tr").Summary.Clear()
        BandedGridView347.Columns("numTotal").Summary.Clear()
        ' Each sum uses the "{0:c2}" format, which shows the total as currency with two decimals
        ' under the current culture.
        BandedGridView347.Columns("num1Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num1Tr", "{0:c2}")})
        BandedGridView347.Columns("num2Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num2Tr", "{0:c2}")})
        BandedGridView347.Columns("num3Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num3Tr", "{0:c2}")})
        BandedGridView347.Columns("num4Tr").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "num4Tr", "{0:c2}")})
        BandedGridView347.Columns("numTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c2}")})
        BandedGridView347.OptionsView.ShowFooter = True

        ' With no rows, the grid, the search box and the print, e-mail, PDF and edit buttons are
        ' hidden, so none of those handlers can be reached on an empty list. The else branch shows
        ' them all again.
        If BandedGridView347.RowCount = 0 Then
            GridControl347.Visible = False
            scBuscar.Visible = False
            nbImprimir.Visible = False
            nbEmail.Visible = False
            nbConvertirPDF.Visible = False
            nbEditarRejilla.Visible = False
            scBuscar.Visible = False
        Else
            GridControl347.Visible = True
            scBuscar.Visible = True
            nbImprimir.Visible = True
            nbEmail.Visible = True
            nbConvertirPDF.Visible = True
            nbEditarRejilla.Visible = True
            scBuscar.Visible = True
        End If

        ' Attached only on the first call, because bPrimeraVez is set to True right after. Later
        ' rebuilds keep whatever selection was attached to the same view.
        If Not bPrimeraVez Then
            Dim checkMarks = New Funciones.GridCheckMarksSelection(BandedGridView347)
        End If
        bPrimeraVez = True
    End Sub
    ''' <summary>
    ''' Reloads all of Modelo347 ordered by numCodigo and rebuilds the main grid. Ventas and Compras
    ''' call it last, after DesglosarTR, so the grid shows the quarter amounts that were just
    ''' written.
    ''' </summary>
    Private Sub CargarRegistros()
        Dim lSql As String

        'Llena el grid principal
        lSql = "SELECT * FROM Modelo347 ORDER BY numCodigo"
        ' The table name "Modelo347" goes to CreaColumnsGrid together with the query that feeds
        ' the grid.
        CreaColumnsGrid("Modelo347", lSql)

    End Sub
    ''' <summary>
    ''' Fills num1Tr..num4Tr for every row now in Modelo347. Each quarter runs two SUM queries and
    ''' adds the results. Rows whose strTipo is "Ventas" are summed from FacClientes; rows with any
    ''' other strTipo are summed from FacProveedores. A row therefore costs eight SELECTs plus up to
    ''' four UPDATEs, all matched on numCodigo.
    ''' </summary>
    Private Sub DesglosarTR()
        Dim lTRIMESTRE As Decimal, dt As DataTable, dr As DataRow
        Dim lSql As String
        Dim dTRIMESTRE As DataTable, dDatos As DataRow
        Dim dTRIMESTRE_ As DataTable, dDatos_ As DataRow
        Dim iTipoFecha As Integer
        Dim sSerie As String
        Dim sAño As String
        ' The arrays are declared with upper bound iM, giving slots 0 to 4. Slot 0 is left empty,
        ' so the quarter number 1 to 4 indexes the bounds directly.
        Dim iM As Integer = 4
        Dim sFechas_GT(iM) As String, sFechas_LT(iM) As String
        Dim iTrimestre As Integer

        ' With iTipoFecha at 0, the else branch builds compact date strings. For quarter 2 the
        ' bounds are sAño & "0401" and sAño & "0630".
        iTipoFecha = 0
        ' A year of 0 is replaced by the current year before any bounds are built from it.
        If txtAño.EditValue = 0 Then
            txtAño.EditValue = Year(Now)
        End If
        ' sAño is the text form of txtAño and is prefixed to every month-day pair below.
        sAño = txtAño.EditValue
        If iTipoFecha = 1 Then
            sFechas_GT(1) = sAño & "-01-01" : sFechas_LT(1) = sAño & "-03-31"
            sFechas_GT(2) = sAño & "-04-01" : sFechas_LT(2) = sAño & "-06-30"
            sFechas_GT(3) = sAño & "-07-01" : sFechas_LT(3) = sAño & "-09-30"
            sFechas_GT(4) = sAño & "-10-01" : sFechas_LT(4) = sAño & "-12-31"
        Else
            sFechas_GT(1) = sAño & "0101" : sFechas_LT(1) = sAño & "0331"
            sFechas_GT(2) = sAño & "0401" : sFechas_LT(2) = sAño & "0630"
            sFechas_GT(3) = sAño & "0701" : sFechas_LT(3) = sAño & "0930"
            sFechas_GT(4) = sAño & "1001" : sFechas_LT(4) = sAño & "1231"
        End If

        lSql = "SELECT * FROM Modelo347 ORDER BY numCodigo"
        ' The outer loop walks a snapshot of Modelo347 taken here; the UPDATEs inside it do not
        ' change this DataTable.
        dt = objFunciones.LlenarDataTable(lSql, False, Nothing)

        For Each dr In dt.Rows
            If dr!strTipo = "Ventas" Then
                iTrimestre = 1
                Do While iTrimestre <= 4
                    ' When a letter other than "#" is chosen, invoices whose strSerie equals that
                    ' letter are left out (note the <>). Single quotes in the combo text are
                    ' doubled before being placed in the SQL text.
                    If Not cboSerie.Text = "#" Then sSerie = " AND FacClientes.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
                    ' Reset for every quarter, so a quarter with no matching invoices ends at 0
                    ' rather than carrying over the previous quarter.
                    lTRIMESTRE = 0
                    ' Sums numTotalFactura only for invoices with bolUtilPREesp = 0. The second
                    ' query sums numIMPTOTALesp only for those with bolUtilPREesp = 1, so each
                    ' invoice adds exactly one of its two amounts. Example: a 1000 invoice with
                    ' the flag at 0 plus a special one with numIMPTOTALesp 500 gives 1500.
                    ' Customers with bNoMod347 set are left out.
                    lSql = "SELECT SUM(FacClientes.numTotalFactura) AS nTRIMESTRE, FacClientes.numCdCliente FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha>='" & sFechas_GT(iTrimestre) & "' AND FacClientes.fecFecha <='" & sFechas_LT(iTrimestre) & "' " &
                    sSerie & " AND Clientes.bNoMod347 = 0 AND FacClientes.numCdCliente = " & dr!numCodigo & " AND (FacClientes.bolUtilPREesp = 0) GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"
                    dTRIMESTRE = objFunciones.LlenarDataTable(lSql, False, Nothing)
                    ' Grouping by a single customer code returns at most one row. No row means the
                    ' customer has no invoices in that quarter.
                    If dTRIMESTRE.Rows.Count > 0 Then
                        dDatos = dTRIMESTRE.Rows(0)
                        lTRIMESTRE = dDatos!nTRIMESTRE
                    End If
                    '++++++++++++++++++++++++++++++++++++++++++++++++
                    lSql = "SELECT SUM(FacClientes.numIMPTOTALesp) AS nTRIMESTRE, FacClientes.numCdCliente FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha>='" & sFechas_GT(iTrimestre) & "' AND FacClientes.fecFecha <='" & sFechas_LT(iTrimestre) & "' " &
                    sSerie & " AND Clientes.bNoMod347 = 0 AND FacClientes.numCdCliente = " & dr!numCodigo & " AND (FacClientes.bolUtilPREesp = 1) GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"
                    dTRIMESTRE_ = objFunciones.LlenarDataTable(lSql, False, Nothing)
                    If dTRIMESTRE_.Rows.Count > 0 Then
                        dDatos_ = dTRIMESTRE_.Rows(0)
                        lTRIMESTRE += dDatos_!nTRIMESTRE
                    End If
                    ' The quarter number builds the column name: iTrimestre = 3 gives "num3Tr".
                    ' The row is matched on numCodigo, the customer code stored by Ventas.
                    lSql = "UPDATE Modelo347 SET num" & iTrimestre & "Tr=" & objFunciones.PuntosXComas(lTRIMESTRE, False) & " WHERE numCodigo=" & dr!numCodigo
                    ' A quarter that sums to 0 is not written, so that column keeps whatever value
                    ' the row already holds.
                    If Not lTRIMESTRE = 0 Then Call objFunciones.ExecuteSql(lSql, False, Nothing)
                    iTrimestre += 1
                Loop
            Else
                ' Supplier rows follow the same two-query scheme against FacProveedores joined to
                ' Proveedores. Unlike the customer branch, there is no exclusion flag here.
                iTrimestre = 1
                Do While iTrimestre <= 4
                    ' Same series exclusion as the sales branch, applied to
                    ' FacProveedores.strSerie.
                    If Not cboSerie.Text = "#" Then sSerie = " And FacProveedores.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "
                    lTRIMESTRE = 0
                    lSql = "SELECT SUM(FacProveedores.numTotalFactura) AS nTRIMESTRE, FacProveedores.numCdProvedor FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha>='" & sFechas_GT(iTrimestre) & "' AND FacProveedores.fecFecha <='" & sFechas_LT(iTrimestre) & "' " &
                    sSerie & " AND FacProveedores.numCdProvedor = " & dr!numCodigo & " AND (FacProveedores.bolUtilPREesp = 0) GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"
                    dTRIMESTRE = objFunciones.LlenarDataTable(lSql, False, Nothing)
                    If dTRIMESTRE.Rows.Count > 0 Then
                        dDatos = dTRIMESTRE.Rows(0)
                        lTRIMESTRE = dDatos!nTRIMESTRE
                    End If
                    lSql = "SELECT SUM(FacProveedores.numIMPTOTALesp) AS nTRIMESTRE, FacProveedores.numCdProvedor FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha>='" & sFechas_GT(iTrimestre) & "' AND FacProveedores.fecFecha <='" & sFechas_LT(iTrimestre) & "' " &
                    sSerie & " AND FacProveedores.numCdProvedor = " & dr!numCodigo & " AND (FacProveedores.bolUtilPREesp = 1) GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"

                    dTRIMESTRE_ = objFunciones.LlenarDataTable(lSql, False, Nothing)
                    If dTRIMESTRE_.Rows.Count > 0 Then
                        dDatos_ = dTRIMESTRE_.Rows(0)
                        lTRIMESTRE += dDatos_!nTRIMESTRE
                    End If
                    ' Same column-name building as the sales branch: iTrimestre 1 to 4 picks
                    ' num1Tr..num4Tr for the supplier row.
                    lSql = "UPDATE Modelo347 SET num" & iTrimestre & "Tr=" & objFunciones.PuntosXComas(lTRIMESTRE, False) & " WHERE numCodigo=" & dr!numCodigo
                    If Not lTRIMESTRE = 0 Then Call objFunciones.ExecuteSql(lSql, False, Nothing)
                    iTrimestre += 1
                Loop
            End If
        Next

    End Sub
    ''' <summary>
    ''' Rebuilds Modelo347 for customers of the year in txtAño. It deletes every existing row,
    ''' inserts one "Ventas" row per customer whose year total is above 3005.06, then calls
    ''' DesglosarTR and CargarRegistros.
    ''' </summary>
    Public Sub Ventas()
        Dim sOperacion As String, dr As DataRow
        Dim sCampos As String, sValores As String
        Dim iId As Long
        Dim sFecha1 As String, sFecha2 As String, sSerie As String
        Dim iTipoFecha As Integer
        Dim sAño As String
        Dim dFacturacion As DataTable
        Dim dClientes As DataTable, dDatos_Clientes As DataRow
        Dim lTOTAL As Decimal

        iTipoFecha = 0
        sOperacion = "DELETE FROM Modelo347"
        ' Every row is deleted, including "Compras" rows, so the table only ever holds the result
        ' of the last Ventas or Compras run.
        Call objFunciones.ExecuteSql(sOperacion, False, Nothing)

        sAño = txtAño.EditValue
        If iTipoFecha = 1 Then
            sFecha1 = sAño & "-01-01" : sFecha2 = sAño & "-12-31"
        Else
            ' With iTipoFecha at 0, the year bounds are sAño & "0101" to sAño & "1231", the same
            ' compact form used by DesglosarTR.
            sFecha1 = sAño & "0101" : sFecha2 = sAño & "1231"
        End If

        sSerie = ""
        If Not cboSerie.Text = "#" Then sSerie = " AND FacClientes.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "

        ' Lists each customer that has at least one invoice in the year, is not flagged bNoMod347,
        ' and passes the series filter. It also fetches the contact fields that are copied into
        ' the inserted row.
        sOperacion = "SELECT DISTINCT FacClientes.numCdCliente, Clientes.strNombre, Clientes.strNif, Clientes.strPoblaci, " &
                          "Clientes.strEmail, Clientes.strCodPos FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                          "WHERE        (FacClientes.fecFecha >= '" & sFecha1 &
                          "') AND (FacClientes.fecFecha <= '" & sFecha2 & "') AND (Clientes.bNoMod347 = 0) " & sSerie & " "

        dFacturacion = objFunciones.LlenarDataTable(sOperacion, False, Nothing)
        If dFacturacion.Rows.Count > 0 Then
            dr = dFacturacion.Rows(0)
            For Each dr In dFacturacion.Rows
                ' Uses the same two-query total as DesglosarTR, but over the whole year: normal
                ' invoices count numTotalFactura and special-price ones count numIMPTOTALesp.
                lTOTAL = 0
                sOperacion = "SELECT SUM(FacClientes.numTotalFactura) AS TOTAL, FacClientes.numCdCliente FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha>='" & sFecha1 & "' AND FacClientes.fecFecha <='" & sFecha2 & "' " &
                    sSerie & " AND Clientes.bNoMod347 = 0 AND FacClientes.numCdCliente = " & dr!numCdCliente & " AND (FacClientes.bolUtilPREesp = 0) GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"
                dClientes = objFunciones.LlenarDataTable(sOperacion, False, Nothing)
                If dClientes.Rows.Count > 0 Then
                    dDatos_Clientes = dClientes.Rows(0)
                    lTOTAL = dDatos_Clientes!TOTAL
                End If
                '++++++++++++++++++++++++++++++++++++++++++++++++
                sOperacion = "SELECT SUM(FacClientes.numIMPTOTALesp) AS TOTAL, FacClientes.numCdCliente FROM FacClientes LEFT OUTER JOIN
                Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha>='" & sFecha1 & "' AND FacClientes.fecFecha <='" & sFecha2 & "' " &
                    sSerie & " AND Clientes.bNoMod347 = 0 AND FacClientes.numCdCliente = " & dr!numCdCliente & " AND (FacClientes.bolUtilPREesp = 1) GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

                dClientes = objFunciones.LlenarDataTable(sOperacion, False, Nothing)
                If dClientes.Rows.Count > 0 Then
                    dDatos_Clientes = dClientes.Rows(0)
                    lTOTAL = lTOTAL + dDatos_Clientes!TOTAL
                End If

                ' The comparison is strict. A total of exactly 3005.06 is skipped, while 3005.07
                ' is inserted.
                If lTOTAL > 3005.06 Then
                    sCampos = "numId"
                    ' A new numId is fetched for every insert, just before its INSERT runs, so
                    ' each row gets the value ContadorPorMaximo returns at that moment.
                    iId = objFunciones.ContadorPorMaximo("Modelo347", "numId")
                    sValores = iId
                    ' numCodigo keeps the customer code. DesglosarTR, the report filters and the
                    ' invoice drill-down all match on it.
                    sCampos += ",numCodigo" : sValores += "," & dr!numCdCliente
                    ' Name, NIF, postal code and town pass through CaracterNoValido before being
                    ' quoted into the SQL text. The e-mail instead goes through QuitarNulo with
                    ' its quotes doubled.
                    sCampos += ",strNombre" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strNombre) & "'"
                    sCampos += ",strNif" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strNif) & "'"
                    sCampos += ",strCodPos" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strCodPos) & "'"
                    sCampos += ",strPoblaci" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strPoblaci) & "'"

                    ' The decimal total passes through PuntosXComas before going into the SQL
                    ' text, as every amount this class writes to Modelo347 does.
                    sCampos += ",numTotal" : sValores += "," & objFunciones.PuntosXComas(lTOTAL, False)
                    ' strYear is stored as text. BandedGridView1_RowCellClick later builds its
                    ' date bounds from it.
                    sCampos += ",strYear" : sValores += ",'" & txtAño.EditValue & "'"
                    ' "Ventas" is the exact value DesglosarTR tests to choose the customer invoice
                    ' table.
                    sCampos += ",strTipo" : sValores += ",'Ventas'"
                    sCampos += ",strEmail" : sValores += ",'" & Replace(objFunciones.QuitarNulo(dr!strEmail), "'", "''") & "'"

                    sOperacion = "INSERT INTO Modelo347 (" & sCampos & ") VALUES (" & sValores & ")"
                    Call objFunciones.ExecuteSql(sOperacion, False, Nothing)

                End If
            Next
        End If
        ' Must run after the inserts, because DesglosarTR iterates the rows that now exist in
        ' Modelo347. CargarRegistros comes last so the grid shows the quarter values.
        Call DesglosarTR()
        Call CargarRegistros()

    End Sub

    ''' <summary>
    ''' Supplier counterpart of Ventas. It has the same delete, insert-above-3005.06, split and
    ''' reload sequence, but reads FacProveedores and Proveedores, has no exclusion flag, and tags
    ''' rows "Compras".
    ''' </summary>
    Public Sub Compras()
        Dim sOperacion As String, dr As DataRow
        Dim sCampos As String, sValores As String
        Dim iId As Long
        Dim sFecha1 As String, sFecha2 As String, sSerie As String
        Dim iTipoFecha As Integer
        Dim sAño As String
        Dim dFacturacion As DataTable
        Dim dProveedores As DataTable, dDatos_Proveedores As DataRow
        Dim lTOTAL As Decimal

        iTipoFecha = 0
        sOperacion = "DELETE FROM Modelo347"
        ' As in Ventas, every row is deleted, including "Ventas" rows.
        Call objFunciones.ExecuteSql(sOperacion, False, Nothing)

        sAño = txtAño.EditValue
        If iTipoFecha = 1 Then
            sFecha1 = sAño & "-01-01" : sFecha2 = sAño & "-12-31"
        Else
            sFecha1 = sAño & "0101" : sFecha2 = sAño & "1231"
        End If

        sSerie = ""
        If Not cboSerie.Text = "#" Then sSerie = " AND FacProveedores.strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "

        ' Lists each supplier with at least one purchase invoice in the year that passes the
        ' series filter, along with the contact fields used in the insert.
        sOperacion = "SELECT DISTINCT FacProveedores.numCdProvedor, Proveedores.strNombre, Proveedores.strNif, Proveedores.strPoblaci, " &
                          "Proveedores.strEmail, Proveedores.strCodPos FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                          "WHERE        (FacProveedores.fecFecha >= '" & sFecha1 &
                          "') AND (FacProveedores.fecFecha <= '" & sFecha2 & "') " & sSerie

        dFacturacion = objFunciones.LlenarDataTable(sOperacion, False, Nothing)

        If dFacturacion.Rows.Count > 0 Then
            dr = dFacturacion.Rows(0)
            For Each dr In dFacturacion.Rows
                lTOTAL = 0
                sOperacion = "SELECT SUM(FacProveedores.numTotalFactura) AS TOTAL, FacProveedores.numCdProvedor FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha>='" & sFecha1 & "' AND FacProveedores.fecFecha <='" & sFecha2 & "' " &
                    sSerie & " AND FacProveedores.numCdProvedor = " & dr!numCdProvedor & " AND (FacProveedores.bolUtilPREesp = 0) GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"
                dProveedores = objFunciones.LlenarDataTable(sOperacion, False, Nothing)
                If dProveedores.Rows.Count > 0 Then
                    dDatos_Proveedores = dProveedores.Rows(0)
                    lTOTAL = dDatos_Proveedores!TOTAL
                End If
                '++++++++++++++++++++++++++++++++++++++++++++++++
                sOperacion = "SELECT SUM(FacProveedores.numIMPTOTALesp) AS TOTAL, FacProveedores.numCdProvedor FROM FacProveedores LEFT OUTER JOIN
                Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha>='" & sFecha1 & "' AND FacProveedores.fecFecha <='" & sFecha2 & "' " &
                    sSerie & " AND FacProveedores.numCdProvedor = " & dr!numCdProvedor & " AND (FacProveedores.bolUtilPREesp = 1) GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor"
                dProveedores = objFunciones.LlenarDataTable(sOperacion, False, Nothing)
                If dProveedores.Rows.Count > 0 Then
                    dDatos_Proveedores = dProveedores.Rows(0)
                    lTOTAL = lTOTAL + dDatos_Proveedores!TOTAL
                End If

                ' Same strict threshold as Ventas: only year totals strictly above 3005.06 produce
                ' a row.
                If lTOTAL > 3005.06 Then
                    sCampos = "numId"
                    iId = objFunciones.ContadorPorMaximo("Modelo347", "numId")
                    sValores = iId
                    sCampos += ",numCodigo" : sValores += "," & dr!numCdProvedor
                    sCampos += ",strNombre" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strNombre) & "'"
                    sCampos += ",strNif" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strNif) & "'"
                    sCampos += ",strCodPos" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strCodPos) & "'"
                    sCampos += ",strPoblaci" : sValores += ",'" & objFunciones.CaracterNoValido(dr!strPoblaci) & "'"
                    sCampos += ",numTotal" : sValores += "," & objFunciones.PuntosXComas(lTOTAL, False)
                    sCampos += ",strYear" : sValores += ",'" & txtAño.EditValue & "'"
                    ' Any strTipo other than "Ventas" makes DesglosarTR use the supplier tables,
                    ' so "Compras" takes that branch.
                    sCampos += ",strTipo" : sValores += ",'Compras'"
                    sCampos += ",strEmail" : sValores += ",'" & Replace(objFunciones.QuitarNulo(dr!strEmail), "'", "''") & "'"

                    sOperacion = "INSERT INTO Modelo347 (" & sCampos & ") VALUES (" & sValores & ")"
                    Call objFunciones.ExecuteSql(sOperacion, False, Nothing)

                End If
            Next
        End If

        ' The same order as Ventas: split into quarters first, then reload the grid.
        Call DesglosarTR()
        Call CargarRegistros()

    End Sub
    ''' <summary>
    ''' Links each grid to its search box, initialises the form and attaches the colouring events to
    ''' both banded views. It then fills the series combo with "#" and the letters A to Z (character
    ''' codes 65 to 90), sets the current year and makes the main grid read-only until
    ''' nbEditarRejilla is used.
    ''' </summary>
    Private Sub frmMod347_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(GridControl347, BandedGridView347, Me.Name, scBuscar, False)
        clsControlscBuscar2.VincularControlBuscar(GridControl1, BandedGridView2, Me.Name, scBuscar2, False)
        Call objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView347, False)
        ' clsColorearRejilla is assigned twice; after this line it refers to the object created
        ' for BandedGridView2.
        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView2, False)
        cboSerie.Properties.Items.Add("#")
        For i = 65 To 90
            cboSerie.Properties.Items.Add(Chr(i))
        Next
        txtAño.EditValue = Year(Now)
        BandedGridView347.OptionsBehavior.Editable = False

        ' "#" means no series filter in every query builder of this class.
        cboSerie.Text = "#"
    End Sub

    ''' <summary>
    ''' Switches to sales mode and rebuilds the list. The year is first clamped to the range 2002 to
    ''' the current year: an earlier year or a future year becomes the current year. Any open
    ''' invoice drill-down is hidden, because it belongs to the previous list.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        AbrirFrmEspere()
        sGrupoDoc = "Factura de Ventas"
        ' Reloads the format lookup right after sGrupoDoc changes, so nbImprimirFacturas offers
        ' the formats of the sales group.
        LlenarFormatos()
        If txtAño.EditValue < 2002 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > Year(Now) Then txtAño.EditValue = Year(Now)
        sCliPro = "CLIENTES"
        PanelFacturas.Visible = False

        Call Ventas()

        ' The gold back colour on nbVentas is the mode flag that printing, e-mail, PDF export and
        ' the e-mail update all test. The other button is reset to transparent, with a fore colour
        ' set only for the two named palettes.
        nbCompras.Appearance.BackColor = Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.ForeColor = Color.White
        End If

        nbVentas.Appearance.BackColor = Color.Gold
        nbVentas.Appearance.ForeColor = Color.Black
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Purchase counterpart of nbVentas_ElementClick. It clamps the year the same way, sets the
    ''' purchase report group and "PROVEEDORES", runs Compras and turns nbCompras gold.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        AbrirFrmEspere()
        sGrupoDoc = "Factura de Compras"
        LlenarFormatos()
        If txtAño.EditValue < 2002 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > Year(Now) Then txtAño.EditValue = Year(Now)
        sCliPro = "PROVEEDORES"
        PanelFacturas.Visible = False
        Call Compras()

        ' Clearing nbVentas's gold makes the later mode checks take their purchase branch.
        nbVentas.Appearance.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.ForeColor = Color.White
        End If

        nbCompras.Appearance.BackColor = Color.Gold
        nbCompras.Appearance.ForeColor = Color.Black
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Prints the Modelo 347 report once for each checked row. The report name depends on whether
    ''' nbVentas is gold, and each report is filtered by the row's numCodigo. Nothing happens
    ''' without rows or without a Yes answer.
    ''' </summary>
    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick
        Dim i As Integer
        If BandedGridView347.RowCount = 0 Then Exit Sub
        Dim a = objMsgBoxVoz.Show("¿Desea imprimir el Modelo 347?", False, True, False, "", "")
        If Not a = MsgBoxResult.Yes Then Exit Sub

        Call AbrirFrmEspere()

        ' The mode comes from the button colour set by the navigation handlers, not from sCliPro.
        If nbVentas.Appearance.BackColor = Color.Gold Then

            For i = 0 To BandedGridView347.RowCount
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    Call objInformes.MuestraFormatos("Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True, "")
                End If
            Next
        Else
            For i = 0 To BandedGridView347.RowCount
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    Call objInformes.MuestraFormatos("Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), False, "")
                End If
            Next
        End If
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' For each checked row that has an e-mail, the handler builds the sales or purchase report
    ''' filtered by numCodigo, exports it as a PDF into the user's RutaPDF folder, attaches it and
    ''' sends it. A failed send shows an alert naming the address, and the loop continues with the
    ''' next row.
    ''' </summary>
    Private Sub nbEmail_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEmail.ElementClick
        Dim rpt As New XtraReport, sPdf As String
        Dim i As Integer
        If BandedGridView347.RowCount = 0 Then Exit Sub
        Dim a = objMsgBoxVoz.Show("¿Desea Enviar por E-mail el Modelo 347?", False, True, False, "", "")
        If Not a = MsgBoxResult.Yes Then Exit Sub
        Call AbrirFrmEspere()

        If nbVentas.Appearance.BackColor = Color.Gold Then
            For i = 0 To BandedGridView347.RowCount
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    ' Rows with an empty strEmail are skipped without a message;
                    ' BandedGridView1_RowCellStyle paints those cells red so they can be spotted.
                    If Not BandedGridView347.GetRowCellValue(i, "strEmail") = "" Then
                        rpt = objInformes.DameRpt("Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                        ' The file name is the party code followed by "-Modelo 347.pdf", so code
                        ' 120 gives RutaPDF\120-Modelo 347.pdf.
                        sPdf = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & BandedGridView347.GetRowCellValue(i, "numCodigo") & "-Modelo 347.pdf"
                        rpt.ExportToPdf(sPdf)
                        Dim sContenido As String = "Le enviamos los datos que tenemos sobre el modelo 347 para que los revise y compare con los que usted tiene"
                        Call objEnviarEmails.AdjuntarArchivo(sPdf)
                        Dim sep As Boolean = objEnviarEmails.EnvioEmails(BandedGridView347.GetRowCellValue(i, "strEmail"), "Modelo 347", sContenido, Nothing, Nothing, False, False)

                        If Not sep Then objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & BandedGridView347.GetRowCellValue(i, "strEmail"), Nothing)
                    End If
                End If
            Next
        Else
            ' Purchase branch: the same steps using the "Modelo 347 Compras" report.
            For i = 0 To BandedGridView347.RowCount
                If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                    If Not BandedGridView347.GetRowCellValue(i, "strEmail") = "" Then
                        rpt = objInformes.DameRpt("Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                        sPdf = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & BandedGridView347.GetRowCellValue(i, "numCodigo") & "-Modelo 347.pdf"
                        rpt.ExportToPdf(sPdf)
                        Dim sContenido As String = "Le enviamos los datos que tenemos sobre el modelo 347 para que los revise y compare con los que usted tiene"
                        Call objEnviarEmails.AdjuntarArchivo(sPdf)
                        Dim sep As Boolean = objEnviarEmails.EnvioEmails(BandedGridView347.GetRowCellValue(i, "strEmail"), "Modelo 347", sContenido, Nothing, Nothing, False, False)

                        If Not sep Then objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & BandedGridView347.GetRowCellValue(i, "strEmail"), Nothing)
                    End If
                End If
            Next
        End If

        Call CerrarFrmEspere()

    End Sub


    ''' <summary>
    ''' Paints the strEmail cell red when it is empty. These are the rows the e-mail handler skips.
    ''' </summary>
    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView347.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "strEmail" Then
            If View.GetRowCellValue(e.RowHandle, "strEmail") = "" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.BackColor2 = Color.Red
            End If

        End If

    End Sub
    ''' <summary>
    ''' Returns the folder chosen in a folder dialog. On cancel the return value is never assigned
    ''' and stays Nothing, which nbConvertirPDF_ElementClick checks with IsNothing.
    ''' </summary>
    Private Function DameRuta() As String
        Dim dlg As New FolderBrowserDialog()
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DameRuta = dlg.SelectedPath
        Else

        End If
    End Function
    ''' <summary>
    ''' Exports one PDF per checked row into a folder the user picks, using the sales or purchase
    ''' report according to the mode colour. The file name follows the same code-plus-"-Modelo
    ''' 347.pdf" pattern as the e-mail handler.
    ''' </summary>
    Private Sub nbConvertirPDF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConvertirPDF.ElementClick
        Dim rpt As New XtraReport
        Dim i As Integer
        Dim sRuta As String
        If BandedGridView347.RowCount = 0 Then Exit Sub
        Dim a = objMsgBoxVoz.Show("¿Desea Convertir el Informe 347 a PDF?", False, True, False, "", "")
        If Not a = MsgBoxResult.Yes Then Exit Sub
        sRuta = DameRuta()
        ' Cancelling the folder dialog stops the handler before the wait form opens.
        If IsNothing(sRuta) Then Exit Sub
        Call AbrirFrmEspere()

        For i = 0 To BandedGridView347.RowCount - 1
            If BandedGridView347.GetRowCellValue(i, "bolSelected") = True Then
                If nbVentas.Appearance.BackColor = Color.Gold Then
                    rpt = objInformes.DameRpt("Modelo 347 Ventas", "Modelo 347 Ventas", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                Else
                    rpt = objInformes.DameRpt("Modelo 347 Compras", "Modelo 347 Compras", " WHERE numCodigo=" & BandedGridView347.GetRowCellValue(i, "numCodigo"), True)
                End If
                rpt.ExportToPdf(sRuta & "\" & BandedGridView347.GetRowCellValue(i, "numCodigo") & "-Modelo 347.pdf")
            End If
        Next

        Call CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Clicking a cell of the main grid loads the matching party's invoices into BandedGridView2. A
    ''' quarter column limits them to that quarter; any other column gives the whole year.
    ''' PanelImpFactura, which holds the invoice printing, is shown only in customer mode, and
    ''' nbImprimirFacturas filters on FacClientes.
    ''' </summary>
    Private Sub BandedGridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles BandedGridView347.RowCellClick
        Dim sSql As String, dFecha1 As String, dFecha2 As String, sParam As String
        Dim sCampoId As String, sCampoNom As String, sTabla As String, Diseño As New Funciones.DiseñoGrid, sTitulo As String

        If sCliPro = "CLIENTES" Then
            sCampoId = "numCdCliente" : sCampoNom = "strNomCliente" : sTabla = "FacClientes"
            PanelImpFactura.Visible = True
        Else
            sCampoId = "numCdProvedor" : sCampoNom = "strNomProve" : sTabla = "FacProveedores"
            PanelImpFactura.Visible = False
        End If

        ' The bounds here are written day/month/year from the row's strYear. Clicking num2Tr with
        ' strYear Y gives "01/04/Y" to "30/06/Y".
        Select Case e.Column.FieldName
            Case "num1Tr"
                dFecha1 = "01/01/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                dFecha2 = "31/03/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                sTitulo = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", " & "Listado de Facturas del 1º TRIMESTRE desde 1 de ENERO al 31 de MARZO"
            Case "num2Tr"
                dFecha1 = "01/04/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                dFecha2 = "30/06/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                sTitulo = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", " & "Listado de Facturas del 2º TRIMESTRE desde 1 de ABRIL al 30 de JUNIO"
            Case "num3Tr"
                dFecha1 = "01/07/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                dFecha2 = "30/09/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                sTitulo = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", " & "Listado de Facturas del 3º TRIMESTRE desde 1 de JULIO al 31 de SEPTIEMBRE"
            Case "num4Tr"
                dFecha1 = "01/10/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                dFecha2 = "31/12/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                sTitulo = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", " & "Listado de Facturas del 4º TRIMESTRE desde 1 de OCTUBRE al 31 de DICIEMBRE"

            Case Else
                dFecha1 = "01/01/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                dFecha2 = "31/12/" & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear")
                sTitulo = BandedGridView347.GetRowCellValue(e.RowHandle, "strNombre") & ", " & "Listado de Facturas del AÑO " & BandedGridView347.GetRowCellValue(e.RowHandle, "strYear") & " desde 1 de ENERO al 31 de DICIEMBRE"
        End Select

        ' sParam gets the same series exclusion as the other queries. With "#" selected it is left
        ' unset and adds nothing to the concatenated SQL.
        If Not cboSerie.Text = "#" Then sParam = " AND strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' "

        ' The code and name column names change with the mode, and the party is matched on the
        ' row's numCodigo. Both amount columns and bolUtilPREesp are fetched so the grid shows
        ' which amount counted toward the total.
        sSql = "SELECT strNumFactura, fecFecha, strSuDocumento, " & sCampoId & ", " & sCampoNom & ", strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, numIMPTOTALesp, bolUtilPREesp  FROM " & sTabla & " WHERE fecFecha>='" & dFecha1 & "' AND fecFecha <='" & dFecha2 & "' AND " & sCampoId & "=" & BandedGridView347.GetRowCellValue(e.RowHandle, "numCodigo") & sParam & " ORDER BY strNumFactura"

        ' sCampoId and sCampoNom feed both the query and the layout, so the "Código" and "Nombre"
        ' columns bind to whichever table was chosen.
        Diseño.sDatosGridView = New String(,) {{"Nº Factura", "strNumFactura", "100", "Texto"},
                                                               {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                                                                       {"F. Factura", "fecFecha", "100", "Fecha"},
                                                                       {"B. Imponible", "numTotalImporte", "120", "Importe"},
                                                                       {"IVA", "numTotalIva", "100", "Importe"},
                                                                       {"RE", "numTotalRe", "95", "Importe"},
                                                                       {"Importe Total", "numTotalFactura", "120", "Importe"},
                                                                        {"Precios Especiales", "numIMPTOTALesp", "150", "Importe"},
                                                               {"P.E.", "bolUtilPREesp", "120", "CheckBox"},
                                                                       {"Código", sCampoId, "95", "Entero"},
                                                                       {"Nombre", sCampoNom, "600", "Memo"},
                                                                       {"C.I.F.", "strNifCif", "100", "Texto"}}

        ' The upper-cased title, built from the party name and the period, becomes the view
        ' caption shown just below.
        GridControl1.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl1, BandedGridView2, UCase("Modelo 347 - " & sTitulo), Diseño.sDatosGridView,
                                                                        UCase("Modelo 347 - " & sTitulo), sTabla, sSql, False, False, False, False, False, Nothing)
        BandedGridView2.OptionsView.ShowViewCaption = True
        BandedGridView2.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        BandedGridView2.OptionsView.ShowFooter = True

        ' The invoice panel opens only when the query returned rows.
        If BandedGridView2.RowCount = 0 Then
            PanelFacturas.Visible = False
        Else
            PanelFacturas.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Loads the report formats of the current sGrupoDoc (rows with bFormato = 1 in InformesNew)
    ''' into slueFormatoFac. Display and value member are both sNombreReport, so the lookup's Text
    ''' is the report name that nbImprimirFacturas passes on.
    ''' </summary>
    Public Sub LlenarFormatos()
        'Selecciona Formatos
        Dim sSql As String = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='" & sGrupoDoc & "'"
        Dim Diseño As New Funciones.DiseñoGrid()
        Diseño.sDatosGridView = New String(,) {{"Nombre", "sNombreReport", "200", "Texto"},
                                                               {"Descripción", "sDescripcion", "200", "Texto"}}
        Call objDesignerGridBand.EnviarDiseñorComboSearch(Diseño, slueViewFormatoFac, slueFormatoFac, sSql, "InformesNew", "Listado de Formatos de Documentos", 600, 300, False, Nothing)
        slueFormatoFac.Properties.DisplayMember = "sNombreReport"
        slueFormatoFac.Properties.ValueMember = "sNombreReport"

    End Sub
    ''' <summary>
    ''' Prints each checked invoice of the drill-down grid with the chosen format. The filter is on
    ''' FacClientes.strNumFactura, with any quotes in the number doubled.
    ''' </summary>
    Private Sub nbImprimirFacturas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimirFacturas.ElementClick
        Dim i As Integer, sFormato As String

        ' Without a chosen format, the user is told to pick one, the lookup popup is opened and
        ' the print is abandoned.
        If slueFormatoFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Formato de Impresión", False, False, False, "", "")
            slueFormatoFac.ShowPopup()
            Exit Sub
        End If

        sFormato = slueFormatoFac.Text

        Dim a = objMsgBoxVoz.Show("¿Desea imprimir los Documentos Seleccionados?", False, True, False, "", "")
        If Not a = MsgBoxResult.Yes Then Exit Sub

        For i = 0 To BandedGridView2.RowCount
            If BandedGridView2.GetRowCellValue(i, "bolSelected") = True Then
                Call objInformes.MuestraFormatos(sFormato, sGrupoDoc, " WHERE FacClientes.strNumFactura='" & Replace(objFunciones.QuitarNulo(BandedGridView2.GetRowCellValue(i, "strNumFactura")), "'", "''") & "'", True, "")
            End If
        Next

    End Sub

    ''' <summary>
    ''' Draws the Presupuesto resource image on top of the amount cells (quarters and total) that
    ''' hold a non-zero value. The image starts 20 px from the cell's left edge and is centred
    ''' vertically. Example: a 30 px tall cell and a 16 px image give a top offset of (30 - 16) \ 2
    ''' = 7.
    ''' </summary>
    Private Sub BandedGridView347_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles BandedGridView347.CustomDrawCell
        ' --- Asegurar que solo se ejecuta para celdas válidas
        If e.CellValue Is Nothing OrElse String.IsNullOrWhiteSpace(e.CellValue.ToString()) Then Exit Sub

        Try
            ' --- Evitar que la imagen se dibuje si el valor es 0
            Dim valorNumerico As Decimal
            ' Only values that parse as a number and equal 0 are skipped here; text values pass
            ' through to the column check below.
            If Decimal.TryParse(e.CellValue.ToString(), valorNumerico) Then
                If valorNumerico = 0 Then Exit Sub
            End If

            ' --- Tamaño Original de la imagen sin escalar
            Using imgPresupuesto As Bitmap = My.Resources.Presupuesto
                Dim imageWidth As Integer = imgPresupuesto.Width
                Dim imageHeight As Integer = imgPresupuesto.Height

                ' --- Listado de columnas a las que aplicar la imagen
                Dim columnasSeleccionadas As String() = {"num1Tr", "num2Tr", "num3Tr", "num4Tr", "numTotal"}

                ' --- Bucle para recorrer las columnas y aplicar la imagen solo en ellas
                For Each columnaValor As String In columnasSeleccionadas
                    ' The auto-filter row is excluded. DefaultDraw paints the normal cell first,
                    ' so the image is drawn over the standard content rather than replacing it.
                    If e.RowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso e.Column.FieldName = columnaValor Then
                        ' --- Dibujar el fondo estándar de la celda
                        e.DefaultDraw()

                        ' --- Cálculo de en que punto empieza a dibujar la imagen
                        Dim startPointX As Integer = e.Bounds.X + 20 ' Punto de inicio de la imagen
                        Dim startPointY As Integer = e.Bounds.Y + ((e.Bounds.Height - imageHeight) \ 2)

                        ' --- Dibujo del fondo de imagen
                        e.Cache.DrawImage(imgPresupuesto, startPointX, startPointY)
                    End If
                Next
            End Using

        Catch ex As Exception
            ' --- Mensaje para depuración en caso de error
            System.Diagnostics.Debug.WriteLine($"Error al procesar la celda: {ex.Message}")
        End Try
    End Sub

    ''' <summary>
    ''' Writes grid edits straight back to the database. Numeric columns update the same column of
    ''' Modelo347 keyed by the focused row's numId. A string column asks whether to copy the new
    ''' value into the party's record: Clientes in sales mode, Proveedores otherwise.
    ''' </summary>
    Private Sub BandedGridView347_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView347.CellValueChanged

        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        Dim sSql As String
        Dim lCliente As Long
        Dim a As MsgBoxResult

        Dim valorNumerico As Decimal
        Select Case e.Column.ColumnType
            Case GetType(Decimal), GetType(Single), GetType(Double), GetType(Integer)
                If e.Value IsNot Nothing Then
                    ' A DBNull value is stored as 0. A Nothing value skips the update entirely.
                    valorNumerico = Convert.ToDecimal(If(IsDBNull(e.Value), 0, e.Value))
                    sSql = String.Format("UPDATE Modelo347 SET {0}={1} WHERE numId={2}", e.Column.FieldName, objFunciones.PuntosXComas(valorNumerico, False), view.GetFocusedRowCellValue("numId"))
                    Call objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
        End Select

        Select Case e.Column.ColumnType
            Case GetType(String)
                ' The prompt appears for any string column change. The e-mail is the only text
                ' column EditarColumnas opens for editing.
                a = objMsgBoxVoz.Show("¿Desea Actualiza el E-mail en la Ficha?", False, True, False, "", "")
                If a = MsgBoxResult.No Then Exit Sub
                lCliente = view.GetFocusedRowCellValue("numCodigo")
                ' The mode colour picks the master table; numCodigo supplies its key.
                If nbVentas.Appearance.BackColor = Color.Gold Then
                    sSql = String.Format("UPDATE Clientes Set strEmail='{0}' WHERE numCdCliente ={1}", Replace(objFunciones.QuitarNulo(e.Value), "'", "''"), lCliente)
                    Call objFunciones.ExecuteSql(sSql, False, Nothing)
                Else
                    sSql = String.Format("UPDATE Proveedores Set strEmail='{0}' WHERE numCdProveedor ={1}", Replace(objFunciones.QuitarNulo(e.Value), "'", "''"), lCliente)
                    Call objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Turns editing of the main view on or off, together with AllowEdit on strEmail and the five
    ''' amount columns, which are the columns CellValueChanged writes back.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        BandedGridView347.OptionsBehavior.Editable = bEditar
        BandedGridView347.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num1Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num2Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num3Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("num4Tr").OptionsColumn.AllowEdit = bEditar
        BandedGridView347.Columns("numTotal").OptionsColumn.AllowEdit = bEditar
    End Sub

    ''' <summary>
    ''' Toggles edit mode. The caption shows the action the next click will perform.
    ''' </summary>
    Private Sub nbEditarRejilla_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEditarRejilla.ElementClick
        If BandedGridView347.OptionsBehavior.Editable = False Then
            BandedGridView347.OptionsBehavior.Editable = True
            Call EditarColumnas(True)
            nbEditarRejilla.Caption = "Cancelar Edición"
        Else
            BandedGridView347.OptionsBehavior.Editable = False
            Call EditarColumnas(False)
            nbEditarRejilla.Caption = "Editar Rejilla"
        End If

    End Sub


    ''' <summary>
    ''' The Delete key removes the focused Modelo347 row from the database by numId, after a
    ''' confirmation, and then removes the selected rows from the view. The database delete runs
    ''' first so the focused row's numId can still be read.
    ''' </summary>
    Private Sub BandedGridView347_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView347.KeyDown
        Dim a As MsgBoxResult, sSql As String
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        If e.KeyCode = Keys.Delete Then
            If View.RowCount = 0 Then Exit Sub
            a = objMsgBoxVoz.Show("¿Desea Eliminar el Registro Seleccionado?", False, True, False, "", "")
            If a = MsgBoxResult.No Then Exit Sub

            sSql = "DELETE FROM Modelo347 WHERE numID=" & View.GetFocusedRowCellValue("numId")

            Call objFunciones.ExecuteSql(sSql, False, Nothing)

            View.DeleteSelectedRows()
            View.UpdateCurrentRow()
        End If

    End Sub

    ''' <summary>
    ''' Only hides the invoice drill-down; the main list is left as it is.
    ''' </summary>
    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCerrar.ElementClick
        PanelFacturas.Visible = False
    End Sub

    ''' <summary>
    ''' After the form closes, the form-wide cleanup of objFunciones runs before the form itself is
    ''' disposed.
    ''' </summary>
    Private Sub frmMod347_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
