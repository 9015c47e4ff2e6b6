''' <summary>
''' Builds a yearly statistics screen of net invoiced amounts per customer or per supplier, month by
''' month. Each navigation click passes a set of table and column names to DatosVentasCompras. That
''' method empties a summary table, inserts one row per party from grouped invoice queries, then
''' calls CargarGraficos to chart the monthly column totals. It then loads invoice headers, invoice
''' lines, invoiced items and pending delivery-note lines into one DataSet, linked by party code or
''' invoice number, so the master grid shows them as detail levels. The field TotalMes is shared
''' only with CargarGraficos, and the focused-row handler works out the active mode from the button
''' back colours.
''' </summary>
Public Class frmEstadCliPro
    ''' <summary>
    ''' Month totals for the chart. The declared bound 12 gives thirteen slots; index 0 is unused so
    ''' that slots 1 to 12 line up with month numbers. CargarGraficos resets this field and refills
    ''' it on every run.
    ''' </summary>
    Dim TotalMes(12) As Single
    ''' <summary>
    ''' Search helper; the Load handler binds it to the auxiliary grid and the master view.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Prepares the form only: search binding, general initialisation, a default year, grid
    ''' colouring and the series lookup. No statistics are computed until one of the two navigation
    ''' elements is clicked.
    ''' </summary>
    Private Sub frmEstadCliPro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdCliProView, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

        ' The year starts as the current one; both txtAño_LostFocus and DatosVentasCompras fall
        ' back to this value when the entry is rejected.
        txtAño.EditValue = Year(Now)

        ' Each banded view of the auxiliary grid gets its own colouring helper. The shared
        ' variable is left holding the one created for the last view.
        For Each grdView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(grdView, False)
        Next grdView
        ' The series exclusion lookup is loaded from the "SeriesCli" list once, and that list is
        ' used in both modes.
        objSlueGrid.CargarSeries("SeriesCli", slueSerieExclView, slueSerieExcl, "")
    End Sub
    ''' <summary>
    ''' Recomputes the whole view for one mode. sTablaFac and sTablaAlb are header tables, and their
    ''' line tables are the same names prefixed with "Con". sTablaCampoCdFac is the party code
    ''' column in those tables, while sCampoCliPro is the key of the party master table
    ''' sTablaCliPro. sTablaEstadComVen is the summary table rebuilt here; sNombrePrecio and
    ''' sIdLinea name the price and line-id columns of the lines.
    ''' </summary>
    Private Sub DatosVentasCompras(ByVal sTipo As String, ByVal sTablaFac As String, ByVal sTablaAlb As String, ByVal sCampoCliPro As String, ByVal sTablaCliPro As String,
                ByVal sTablaEstadComVen As String, ByVal sTablaCampoCdFac As String, ByVal sNombrePrecio As String, ByVal sIdLinea As String)
        Dim sSql As String = ""
        ' This local array hides the class field of the same name, so the per-party sums below
        ' never reach CargarGraficos directly. The chart reads them back from the summary table
        ' instead.
        Dim TotalMes(12) As Single

        ' The summary table is cleared first so that it holds only this run's year and mode.
        ' Without this, each click would add a second set of rows for every party.
        objFunciones.ExecuteSql("DELETE FROM " & sTablaEstadComVen, False, Nothing)

        Dim CAMPOS As String = ""
        Dim VALORES As String = ""

        Dim TotalMesAcum As Single
        Dim I As Integer
        Dim dtEstadCliPro As DataTable
        Dim rowEst As DataRow

        Dim dtGrupo As DataTable
        Dim rowGrupo As DataRow

        Dim sRazSoc As String
        Dim sPoblac As String
        Dim sProv As String
        Dim sAux As String = ""
        ' sAux is a WHERE fragment that ends in " AND ", so it can be placed directly before the
        ' year condition. It stays empty when no series is chosen. Single quotes are doubled to
        ' keep the SQL literal intact.
        If slueSerieExcl.Text <> "" Then
            sAux = sTablaFac & ".strSerie<>'" & Replace(slueSerieExcl.Text, "'", "''") & "' AND "
        End If
        ' The party list spans every year and is not filtered by year. A party with no invoices in
        ' the chosen year therefore still gets a row. For example, a party invoiced only last year
        ' gets no rows from the monthly query, and is inserted with twelve zeros and nTotal 0.
        If sAux = "" Then
            sSql = "SELECT DISTINCT " & sTablaCampoCdFac & " FROM " & sTablaFac & " ORDER  BY " & sTablaCampoCdFac
        Else
            sSql = "SELECT DISTINCT " & sTablaCampoCdFac & " FROM " & sTablaFac & " WHERE " & sTablaFac & ".strSerie<>'" & Replace(slueSerieExcl.Text, "'", "''") & "' ORDER  BY " & sTablaCampoCdFac
        End If
        ' A year of zero would match no invoices, so it is replaced by the current year before any
        ' query uses it.
        If txtAño.EditValue = 0 Then
            txtAño.EditValue = Year(Now)
        End If

        dtGrupo = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each rowGrupo In dtGrupo.Rows
            ' The progress bar is sized to the number of distinct parties.
            frmPrincipal.IniciaBarraProgreso(dtGrupo.Rows.Count, "Calculando Estadística...")
            ' For one party, this sums net amount per month in the chosen year: numTotalImporte
            ' minus numPortes minus numDescuentoPP. For example, a March invoice of 1000 with 50
            ' of carriage and 20 of prompt-payment discount contributes 930 to Mes 3. Months with
            ' no invoices produce no row.
            sSql = "SELECT  DATEPART(mm, " & sTablaFac & ".fecFecha) As Mes, SUM(" & sTablaFac & ".numTotalImporte-" & sTablaFac & ".numPortes-" & sTablaFac & ".numDescuentoPP) As Suma, " & sTablaFac & "." & sTablaCampoCdFac & " FROM " & sTablaFac & " WHERE " & sAux &
                " (Year(" & sTablaFac & ".fecFecha) = " & txtAño.EditValue & ") AND (" & sTablaFac & "." & sTablaCampoCdFac & " = " & rowGrupo(sTablaCampoCdFac) & ")" &
                " GROUP BY DATEPART(mm, " & sTablaFac & ".fecFecha), " & sTablaFac & "." & sTablaCampoCdFac & " ORDER BY mes"

            dtEstadCliPro = objFunciones.LlenarDataTable(sSql, False, Nothing)

            For Each rowEst In dtEstadCliPro.Rows
                ' Mes comes from DATEPART(mm), so it is 1 to 12 and indexes the array directly.
                ' The same Suma is added to TotalMesAcum, so March 930 plus June 70 gives nTotal
                ' 1000.
                TotalMes(rowEst("Mes")) = objFunciones.QuitarNuloN(rowEst("Suma"))
                TotalMesAcum = TotalMesAcum + objFunciones.QuitarNuloN(rowEst("Suma"))
            Next rowEst

            ' Looks up strNombre in sTablaCliPro, matching sCampoCliPro to the party code. The key
            ' is passed as numeric and the result is read as text.
            sRazSoc = objFunciones.Vinculo(sTablaCliPro, "strNombre", sCampoCliPro, rowGrupo(sTablaCampoCdFac), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            ' CAMPOS and VALORES are built in parallel, so the position of each column name must
            ' match its value. Reordering one list without the other would put amounts into the
            ' wrong month columns.
            CAMPOS = "nEnero"
            VALORES = objFunciones.PuntosXComas(TotalMes(1), False)

            CAMPOS = CAMPOS & ",nFebrero"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(2), False)

            CAMPOS = CAMPOS & ",nMarzo"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(3), False)

            CAMPOS = CAMPOS & ",nAbril"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(4), False)

            CAMPOS = CAMPOS & ",nMayo"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(5), False)

            CAMPOS = CAMPOS & ",nJunio"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(6), False)

            CAMPOS = CAMPOS & ",nJulio"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(7), False)

            CAMPOS = CAMPOS & ",nAgosto"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(8), False)

            CAMPOS = CAMPOS & ",nSeptiembre"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(9), False)

            CAMPOS = CAMPOS & ",nOctubre"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(10), False)

            CAMPOS = CAMPOS & ",nNoviembre"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(11), False)

            CAMPOS = CAMPOS & ",nDiciembre"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMes(12), False)

            CAMPOS = CAMPOS & ",nTotal"
            VALORES = VALORES & "," & objFunciones.PuntosXComas(TotalMesAcum, False)

            ' The party code is appended without quotes, which relies on the code column being
            ' numeric, as the Vinculo calls also assume.
            CAMPOS = CAMPOS & "," & sTablaCampoCdFac

            VALORES = VALORES & "," & rowGrupo(sTablaCampoCdFac)

            CAMPOS = CAMPOS & ",strNombre"
            ' Single quotes in the name are doubled by hand. Population and province below pass
            ' through CaracterNoValido instead.
            VALORES = VALORES & ",'" & Replace(objFunciones.QuitarNulo(sRazSoc), "'", "''") & "'"

            CAMPOS = CAMPOS & ",numAño"
            VALORES = VALORES & "," & txtAño.EditValue

            CAMPOS = CAMPOS & ",strPoblacion"
            sPoblac = objFunciones.Vinculo(sTablaCliPro, "strPoblaci", sCampoCliPro, rowGrupo(sTablaCampoCdFac), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            VALORES = VALORES & ",'" & objFunciones.CaracterNoValido(sPoblac) & "'"

            CAMPOS = CAMPOS & ",strProvincia"
            sProv = objFunciones.Vinculo(sTablaCliPro, "strProvinc", sCampoCliPro, rowGrupo(sTablaCampoCdFac), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            VALORES = VALORES & ",'" & objFunciones.CaracterNoValido(sProv) & "'"

            ' One INSERT per party. A party with no invoices in the year still produces a row,
            ' with all amounts at zero.
            sSql = "INSERT INTO " & sTablaEstadComVen & " (" & CAMPOS & ") VALUES (" & VALORES & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Every month slot and the running total are reset before the next party. Without
            ' this, a previous party's amounts would stay in the months where the next party has
            ' no invoices.
            For I = 1 To 12
                TotalMes(I) = 0
            Next I
            TotalMesAcum = 0
            sRazSoc = ""
        Next rowGrupo
        Dim dg As New Funciones.DiseñoGrid
        Dim dsFac As New DataSet

        ' The chart must be built after the loop, because it reads the month columns back from the
        ' summary table that the loop has just filled.
        CargarGraficos(sTablaEstadComVen)

        sSql = "SELECT " & sTablaCampoCdFac & ", strNombre, nEnero, nFebrero, nMarzo, nAbril, nMayo, nJunio, nJulio, nAgosto, nSeptiembre, nOctubre, nNoviembre, nDiciembre, nTotal" & ", bolAlbaran" &
        ", numAño, strPoblacion, strProvincia " &
                " FROM " & sTablaEstadComVen

        ' Each row of the layout gives caption, field name, width and format type. The total
        ' column's caption includes the selected year.
        dg.sDatosGridView = {{"Código", sTablaCampoCdFac, "100", "Texto"}, {"Nombre", "strNombre", "280", "Texto"}, {"Importe Total Año " & txtAño.EditValue, "nTotal", "110", "Importe"},
            {"Enero", "nEnero", "80", "Importe"}, {"Febrero", "nFebrero", "80", "Importe"}, {"Marzo", "nMarzo", "80", "Importe"}, {"Abril", "nAbril", "80", "Importe"}, {"Mayo", "nMayo", "80", "Importe"}, {"Junio", "nJunio", "80", "Importe"},
            {"Julio", "nJulio", "80", "Importe"}, {"Agosto", "nAgosto", "80", "Importe"}, {"Septiembre", "nSeptiembre", "95", "Importe"}, {"Octubre", "nOctubre", "80", "Importe"}, {"Noviembre", "nNoviembre", "90", "Importe"},
            {"Diciembre", "nDiciembre", "90", "Importe"}, {"Población", "strPoblacion", "280", "Texto"}, {"Provincia", "strProvincia", "280", "Texto"}}

        ' CrearColumnasGrid builds the master view's columns from the layout and returns the
        ' loaded DataTable. Its TableName is later used to find this table inside dsFac when the
        ' relations are added.
        dtEstadCliPro = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdCliProView, UCase("Estadística de " & sTablaCliPro & " Año: " & txtAño.EditValue), dg.sDatosGridView, UCase("Estadística de " & sTablaCliPro & " Año: " & txtAño.EditValue), sTablaEstadComVen, sSql, False, False, False, False, False, Nothing)
        dsFac.Tables.Add(dtEstadCliPro)

        ' Footer sums for the total and each month across all parties in the master view.
        grdCliProView.Columns("nTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nTotal", "{0:c2}")})
        grdCliProView.Columns("nEnero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nEnero", "{0:c2}")})
        grdCliProView.Columns("nFebrero").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nFebrero", "{0:c2}")})
        grdCliProView.Columns("nMarzo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nMarzo", "{0:c2}")})
        grdCliProView.Columns("nAbril").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nAbril", "{0:c2}")})
        grdCliProView.Columns("nMayo").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nMayo", "{0:c2}")})
        grdCliProView.Columns("nJunio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nJunio", "{0:c2}")})
        grdCliProView.Columns("nJulio").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nJulio", "{0:c2}")})
        grdCliProView.Columns("nAgosto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nAgosto", "{0:c2}")})
        grdCliProView.Columns("nSeptiembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nSeptiembre", "{0:c2}")})
        grdCliProView.Columns("nOctubre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nOctubre", "{0:c2}")})
        grdCliProView.Columns("nNoviembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nNoviembre", "{0:c2}")})
        grdCliProView.Columns("nDiciembre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nDiciembre", "{0:c2}")})

        ' Group-level sums for the same columns, used when the master view is grouped.
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nTotal", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nEnero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nFebrero", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nMarzo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nAbril", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nMayo", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nJunio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nJulio", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nAgosto", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nSeptiembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nOctubre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nNoviembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAuxiliar, grdCliProView, "nDiciembre", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdCliProView.OptionsView.ShowFooter = True
        grdCliProView.OptionsView.ShowViewCaption = True


        'Relacionamos las dos tablas a traves del numero de factura
        sSql = "SELECT DISTINCT " & sTablaFac & ".strNumFactura," & sTablaFac & ".numPortes, " & sTablaFac & "." & sTablaCampoCdFac & ", " &
                sTablaFac & ".strSuDocumento, " & sTablaFac & ".strSerie, " & sTablaFac & ".fecFecha, " & sTablaFac & ".fecFechaEntrega, " & sTablaFac & ".fecFechaSolicitud, " & sTablaFac & ".numImpBruto, " & sTablaFac & ".numDtoTotal, " &
                sTablaFac & ".numPorDtoPP, " & sTablaFac & ".numDescuentoPP, " & sTablaFac & ".numTotalImporte, " & sTablaFac & ".numCdFormaPago, " & sTablaFac & ".numCdRepresentante, " & sTablaFac & ".numTotalIva, " & sTablaFac & ".numTotalFactura, " &
                sTablaFac & ".strObserva, " & sTablaFac & ".memNotas " &
                " FROM " & sTablaFac & " INNER JOIN Con" & sTablaFac & " ON " & sTablaFac & ".strNumFactura = Con" & sTablaFac & ".strNumFactura WHERE " & sAux & " (Year(" & sTablaFac & ".fecFecha) = " & txtAño.EditValue & ")"

        ' The header query just built joins each invoice to its lines, so only invoices that have
        ' lines appear. DISTINCT reduces the repeated header to one row per invoice, and the year
        ' and series filters match the summary. This layout lists the header columns shown.
        dg.sDatosGridView = {{"Nº Factura", "strNumFactura", "110", "Texto"}, {"Su Documento", "strSuDocumento", "100", "Texto"}, {"Fecha", "fecFecha", "90", "Fecha"}, {"Fecha Inicio", "fecFechaSolicitud", "80", "Fecha"},
                            {"Fecha Devolución", "fecFechaEntrega", "80", "Fecha"}, {"Importe Bruto", "numImpBruto", "80", "Importe"}, {"Dto. Material", "numDtoTotal", "80", "Importe"}, {"% Dto. Comercial", "numPorDtoPP", "100", "Porcentaje"},
                            {"Importe Dto. Comercial", "numDescuentoPP", "90", "Importe"}, {"Portes", "numPortes", "95", "Importe"}, {"Base Imponible", "numTotalImporte", "95", "Importe"}, {"Total IVA", "numTotalIva", "95", "Importe"},
                            {"Importe Total", "numTotalFactura", "100", "Importe"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}, {"Comercial", "numCdRepresentante", "120", "Entero"}, {"Observaciones", "strObserva", "300", "Texto"},
                            {"Notas", "memNotas", "200", "Texto"}}

        ' Invoice headers for the year become the first detail level under each party.
        Dim dtEstad As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDocumentosView, "Listado de Facturas", dg.sDatosGridView, "Facturas de Ventas", "FacClientes", sSql, False, False, False, False, False, Nothing)

        ' The invoice and invoice-line levels are added only when headers exist. With no headers
        ' for the year, the master grid still gets the invoiced-items and delivery-note levels
        ' added below the If.
        If dtEstad.Rows.Count > 0 Then
            grdDocumentosView.OptionsView.ShowViewCaption = False
            dsFac.Tables.Add(dtEstad)

            ' The relation links the summary party code to the header party code. The final False
            ' creates no constraints, so a key without a matching parent raises no error and the
            ' relation only drives the master-detail navigation.
            dsFac.Relations.Add("Documentos", dsFac.Tables(dtEstadCliPro.TableName).Columns(sTablaCampoCdFac), dsFac.Tables(dtEstad.TableName).Columns(sTablaCampoCdFac), False)

            grdDocumentosView.Columns("numPortes").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPortes", "{0:c2}")})
            grdDocumentosView.Columns("numImpBruto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpBruto", "{0:c2}")})
            grdDocumentosView.Columns("numDtoTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDtoTotal", "{0:c2}")})

            grdDocumentosView.Columns("numDescuentoPP").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDescuentoPP", "{0:c2}")})
            grdDocumentosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdDocumentosView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
            grdDocumentosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
            grdDocumentosView.OptionsView.ShowFooter = True

            ' The line query joins lines to headers but has no year condition, so lines from every
            ' year load. The "Detalles" relation only shows those whose invoice number matches a
            ' header of the chosen year.
            sSql = "SELECT Con" & sTablaFac &
                ".strNumFactura, Con" & sTablaFac & ".strReferencia, Con" & sTablaFac & ".strDescripcion, Con" & sTablaFac & ".numCdAlmacen, Con" & sTablaFac &
                ".numDto, Con" & sTablaFac & ".numCantidad, Con" & sTablaFac & ".numServidas, Con" & sTablaFac & ".numImporte, Con" & sTablaFac & "." & sNombrePrecio &
                ", Con" & sTablaFac & "." & sIdLinea & ", Con" & sTablaFac & "." & sIdLinea &
                ", " & sTablaFac & ".fecFecha, Con" & sTablaFac & ".numDiasAlq," & "Con" & sTablaFac & ".numCoeficiente, Con" & sTablaFac & ".fecFechaInicio, Con" & sTablaFac & ".fecFechaFin, " &
                "  Con" & sTablaFac & ".strGrupoRef, Con" & sTablaFac & ".strSubGrupoRef" &
                " FROM Con" & sTablaFac & " INNER JOIN " & sTablaFac & " ON Con" & sTablaFac & ".strNumFactura = " & sTablaFac & ".strNumFactura "

            dg.sDatosGridView = {{"Almacén", "numCdAlmacen", "125", "Entero"}, {" ", "imgToolTip", "25", "Object"}, {" ", "imgEvolRefe", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "300", "Memo"},
                                {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Precio", sNombrePrecio, "95", "Precio"}, {"% Dto.", "numDto", "80", "Cantidad"}, {"Importe", "numImporte", "95", "Importe"},
                                {"Días Alquiler", "numDiasAlq", "60", "Entero"}, {"Coeficiente", "numCoeficiente", "70", "Cantidad"}, {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"}, {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
                                {"Grupo Referencia", "strGrupoRef", "150", "Texto"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"}}

            ' Invoice lines become the second detail level, beneath each invoice.
            Dim dtDet As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, "Referencias", dg.sDatosGridView, "Detalles de Facturas", "Con" & sTablaFac, sSql, False, False, False, False, False, Nothing)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' The warehouse code column is given a lookup over Almacenes, so the grid shows
            ' strNomAlmacen with its code.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            grdDetallesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            grdDetallesView.OptionsView.ShowFooter = True

            ' The table must be in dsFac before the relation below is added, because a
            ' DataRelation needs both of its tables in the same DataSet.
            dsFac.Tables.Add(dtDet)

            'Relacionamos las dos tablas a traves del numero de factura
            dsFac.Relations.Add("Detalles", dsFac.Tables(dtEstad.TableName).Columns("strNumFactura"), dsFac.Tables(dtDet.TableName).Columns("strNumFactura"), False)
        End If

        'Añadimos tabla movimientos

        sSql = "SELECT Con" & sTablaFac & ".strNumFactura, Con" & sTablaFac & ".strReferencia, Con" & sTablaFac & ".strDescripcion, Con" & sTablaFac & ".numCdAlmacen, Con" & sTablaFac & ".numDto, Con" & sTablaFac & ".numCantidad, Con" & sTablaFac &
                ".numServidas, Con" & sTablaFac & ".numImporte, Con" & sTablaFac & "." & sNombrePrecio & ", Con" & sTablaFac & ".numDiasAlq," & "Con" & sTablaFac & ".numCoeficiente, Con" & sTablaFac & ".fecFechaInicio, Con" & sTablaFac & ".fecFechaFin" &
                ", Movimientos.fecFecha, Movimientos." & sTablaCampoCdFac & ", Movimientos.numCdRepresentante," & " Movimientos.numCdFormaPago" &
                " FROM Con" & sTablaFac & " INNER JOIN " & sTablaFac & " AS Movimientos ON Con" & sTablaFac & ".strNumFactura = Movimientos.strNumFactura WHERE (Year(Movimientos.fecFecha) = " & txtAño.EditValue & ")"

        ' The items query above aliases the header table as Movimientos to attach date, party,
        ' sales rep and payment method to each invoice line. It filters by year but does not use
        ' the series fragment sAux. Because each line carries the party code, this level hangs
        ' directly under the summary row.
        dg.sDatosGridView = {{"Nº Factura", "strNumFactura", "95", "Texto"}, {"Fecha", "fecFecha", "95", "Fecha"}, {" ", "imgToolTip", "25", "Object"}, {" ", "imgEvolRefe", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "400", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Precio", sNombrePrecio, "95", "Precio"}, {"% Dto.", "numDto", "80", "Cantidad"}, {"Importe", "numImporte", "95", "Importe"},
                {"Días Alquiler", "numDiasAlq", "60", "Entero"}, {"Coeficiente", "numCoeficiente", "70", "Cantidad"}, {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"}, {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
               {"Código", sTablaCampoCdFac, "70", "Entero"}, {"Comercial", "numCdRepresentante", "120", "Entero"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"},
               {"Almacén", "numCdAlmacen", "100", "Entero"}}
        ' The dtEstad variable is reused here. From this point it refers to the items table, not
        ' the headers, and the relation below depends on that.
        dtEstad = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdMovimientosView, "Movimientos", dg.sDatosGridView, "Articulos Facturados", "Movimientos", sSql, False, False, False, False, False, Nothing)

        dsFac.Tables.Add(dtEstad)

        ' The party code is hidden because it only serves as the relation key to the master row.
        grdMovimientosView.Columns(sTablaCampoCdFac).Visible = False

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

        ' Lookups for warehouse, payment method and sales rep replace their numeric codes with
        ' names in this view.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        ' The discount column footer shows an average, not a sum, even though its label reads
        ' "Total".
        grdMovimientosView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numDto", "Total: {0:n2}")})

        grdMovimientosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdMovimientosView.OptionsView.ShowFooter = True

        ' The relation from summary party code to item party code makes "Movimientos" a second
        ' child level of each party, alongside "Documentos".
        dsFac.Relations.Add("Movimientos", dsFac.Tables(dtEstadCliPro.TableName).Columns(sTablaCampoCdFac), dsFac.Tables(dtEstad.TableName).Columns(sTablaCampoCdFac), False)

        ' Delivery-note lines from the chosen year where numCantidad differs from numServidas,
        ' meaning quantity not yet fully invoiced. For example, 10 delivered and 6 invoiced is
        ' listed, while 10 and 10 is left out.
        sSql = "SELECT Con" & sTablaAlb & ".strNumAlbaran, Con" & sTablaAlb & ".strReferencia, Con" & sTablaAlb & ".strDescripcion, Con" & sTablaAlb & ".numCdAlmacen, Con" & sTablaAlb & ".numDto, Con" & sTablaAlb & ".numCantidad, Con" & sTablaAlb &
                ".numServidas, Con" & sTablaAlb & ".numImporte, Con" & sTablaAlb & "." & sNombrePrecio & ", Con" & sTablaAlb & ".numDiasAlq," & "Con" & sTablaAlb & ".numCoeficiente, Con" & sTablaAlb & ".fecFechaInicio, Con" & sTablaAlb & ".fecFechaFin" &
                ", Movimientos.fecFecha, Movimientos." & sTablaCampoCdFac & ", Movimientos.numCdRepresentante," & " Movimientos.numCdFormaPago" &
                " FROM Con" & sTablaAlb & " INNER JOIN " & sTablaAlb & " AS Movimientos ON Con" & sTablaAlb & ".strNumAlbaran = Movimientos.strNumAlbaran WHERE (Year(Movimientos.fecFecha) = " & txtAño.EditValue & ")" & " AND Con" & sTablaAlb & ".numCantidad<> Con" & sTablaAlb & ".numServidas"

        dg.sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "95", "Texto"}, {"Fecha", "fecFecha", "95", "Fecha"}, {" ", "imgToolTip", "25", "Object"}, {" ", "imgEvolRefe", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"},
                {"Descripción", "strDescripcion", "400", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {"Facturadas", "numServidas", "90", "Cantidad"}, {"Precio", sNombrePrecio, "95", "Precio"}, {"% Dto.", "numDto", "80", "Cantidad"},
                {"Importe", "numImporte", "95", "Importe"}, {"Días Alquiler", "numDiasAlq", "60", "Entero"}, {"Coeficiente", "numCoeficiente", "70", "Cantidad"}, {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"}, {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
               {"Código", sTablaCampoCdFac, "70", "Entero"}, {"Comercial", "numCdRepresentante", "120", "Entero"}, {"Forma Pago", "numCdFormaPago", "150", "Entero"}, {"Almacén", "numCdAlmacen", "100", "Entero"}}
        ' This becomes the delivery-note level. Its grid caption shows numServidas as
        ' "Facturadas".
        dtEstad = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaranesView, "Albaranes Pendientes", dg.sDatosGridView, "Articulos en Albaranes Pendientes de Facturar", "Con" & sTablaAlb, sSql, False, False, False, False, False, Nothing)

        dsFac.Tables.Add(dtEstad)

        ' The party code is hidden again because it only serves as the relation key.
        grdAlbaranesView.Columns(sTablaCampoCdFac).Visible = False

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The same three code-to-name lookups used for the invoiced-items view.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        grdAlbaranesView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numDto", "Total: {0:n2}")})

        grdAlbaranesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdAlbaranesView.OptionsView.ShowFooter = True

        'Relacionamos las dos tablas a traves del numero de cliente/proveedor
        dsFac.Relations.Add("Albaranes", dsFac.Tables(dtEstadCliPro.TableName).Columns(sTablaCampoCdFac), dsFac.Tables(dtEstad.TableName).Columns(sTablaCampoCdFac), False)

        ' The grid is bound only after every table and relation is in place. The grid takes its
        ' detail levels from the relations of the bound table's DataSet.
        grdAuxiliar.DataSource = dsFac.Tables(dtEstadCliPro.TableName)

        ' The search box and the side panel are shown only when the master view has rows. An empty
        ' year hides both.
        If grdCliProView.RowCount > 0 Then
            scBuscar.Visible = True
            PanelControl1.Visible = True
        Else
            scBuscar.Visible = False
            PanelControl1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Sums each month column across every row of the given summary table into the class field. The
    ''' total is rounded to two decimals and the chart is redrawn as twelve bars. For example, two
    ''' parties with nEnero 100 and 250.5 give an "Ene" bar of 350.5. Titles(0) must already exist
    ''' on the chart.
    ''' </summary>
    Private Sub CargarGraficos(ByVal sTabla As String)
        ' The field keeps its values between runs, so it is zeroed before accumulating. Otherwise
        ' a second click would add onto the first run's totals.
        TotalMes(1) = 0
        TotalMes(1) = 0
        TotalMes(2) = 0
        TotalMes(3) = 0
        TotalMes(4) = 0
        TotalMes(5) = 0
        TotalMes(6) = 0
        TotalMes(7) = 0
        TotalMes(8) = 0
        TotalMes(9) = 0
        TotalMes(10) = 0
        TotalMes(11) = 0
        TotalMes(12) = 0

        Dim sSql As String = "SELECT " & "nEnero, nFebrero, nMarzo, nAbril, nMayo, nJunio, nJulio" & ", nAgosto, nSeptiembre, nOctubre, nNoviembre, nDiciembre" &
            " FROM " & sTabla


        Dim dtEstadCliPro As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)

        ' Each month column value is added to its slot, with no null handling in this loop.
        For Each rowEst As DataRow In dtEstadCliPro.Rows
            TotalMes(1) += rowEst("nEnero")
            TotalMes(2) += rowEst("nFebrero")
            TotalMes(3) += rowEst("nMarzo")
            TotalMes(4) += rowEst("nAbril")
            TotalMes(5) += rowEst("nMayo")
            TotalMes(6) += rowEst("nJunio")
            TotalMes(7) += rowEst("nJulio")
            TotalMes(8) += rowEst("nAgosto")
            TotalMes(9) += rowEst("nSeptiembre")
            TotalMes(10) += rowEst("nOctubre")
            TotalMes(11) += rowEst("nNoviembre")
            TotalMes(12) += rowEst("nDiciembre")
        Next rowEst

        ' The headline total is the sum of the twelve unrounded month totals, rounded to two
        ' decimals afterwards. Each bar is rounded on its own.
        Dim TOTALFACTURACION As Single
        TOTALFACTURACION = TotalMes(1) + TotalMes(2) + TotalMes(3) + TotalMes(4) + TotalMes(5) + TotalMes(6) + TotalMes(7) + TotalMes(8) + TotalMes(9) + TotalMes(10) + TotalMes(11) + TotalMes(12)
        TOTALFACTURACION = objFunciones.RedondearDec(TOTALFACTURACION, 2)

        Dim ChartSeries As DevExpress.XtraCharts.Series

        ' The series are cleared so that repeated runs do not stack; after this, Series(0) always
        ' refers to the series just added.
        ChartComVen.Series.Clear()
        ChartSeries = New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)

        ChartComVen.Series.Add(ChartSeries)
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", objFunciones.RedondearDec(TotalMes(1), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", objFunciones.RedondearDec(TotalMes(2), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", objFunciones.RedondearDec(TotalMes(3), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", objFunciones.RedondearDec(TotalMes(4), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", objFunciones.RedondearDec(TotalMes(5), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", objFunciones.RedondearDec(TotalMes(6), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", objFunciones.RedondearDec(TotalMes(7), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", objFunciones.RedondearDec(TotalMes(8), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", objFunciones.RedondearDec(TotalMes(9), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", objFunciones.RedondearDec(TotalMes(10), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", objFunciones.RedondearDec(TotalMes(11), 2)))
        ChartComVen.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", objFunciones.RedondearDec(TotalMes(12), 2)))

        ChartComVen.CrosshairOptions.ShowArgumentLabels = True
        ChartComVen.CrosshairOptions.ShowValueLabels = True
        ChartComVen.CrosshairOptions.ShowValueLine = True

        ChartComVen.Series(0).LabelsVisibility = True
        ' The title shows the selected year and the rounded total.
        ChartComVen.Titles(0).Text = "Año: " & txtAño.EditValue & " Total Facturación: " & TOTALFACTURACION
        ' Animation is set to run on data change and is then started explicitly for the new
        ' points.
        ChartComVen.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        ChartComVen.Animate()

    End Sub
    ''' <summary>
    ''' Runs the sales statistics behind a wait form. Both navigation buttons are disabled while
    ''' DatosVentasCompras runs and enabled again afterwards.
    ''' </summary>
    Private Sub nbVentas_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        AbrirFrmEspere()

        nbVentas.Enabled = False
        nbCompras.Enabled = False

        ' The other button's back colour is cleared first; these two palettes then set its
        ' colours explicitly.
        nbCompras.Appearance.BackColor = Color.Empty
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If

        ' LimeGreen marks the active mode. grdCliProView_FocusedRowChanged compares against this
        ' exact colour to choose between customer and supplier.
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White

        lblInfoDoc2.Text = "    ESTADÍSTICA DE VENTAS POR CLIENTES"


        ' Parameters for customers: customer invoice and delivery-note tables, numCdCliente as
        ' party key, the Ventas_Clientes summary table, numPrecio as price and nIdConFacCliente as
        ' line id.
        DatosVentasCompras("Ventas", "FacClientes", "AlbClientes", "numCdCliente", "Clientes", "Ventas_Clientes", "numCdCliente", "numPrecio", "nIdConFacCliente")

        nbVentas.Enabled = True
        nbCompras.Enabled = True

        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Mirror of the sales handler for purchases. The colour roles are swapped, so LimeGreen moves
    ''' to the purchases button.
    ''' </summary>
    Private Sub nbCompras_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        AbrirFrmEspere()

        nbVentas.Enabled = False
        nbCompras.Enabled = False

        ' The sales button loses its marker colour. It is then recoloured only when one of the two
        ' named palettes is active.
        nbVentas.Appearance.BackColor = Color.Empty
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.BackColor = Color.WhiteSmoke
            nbVentas.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.BackColor = Color.Transparent
            nbVentas.Appearance.ForeColor = Color.White
        End If

        nbCompras.Appearance.BackColor = Color.LimeGreen
        nbCompras.Appearance.ForeColor = Color.White

        lblInfoDoc2.Text = "    ESTADÍSTICA DE COMPRAS POR PROVEEDODRES"

        ' Parameters for suppliers. The party code column passed here as sTablaCampoCdFac is
        ' "numCdProvedor", the same name the focused-row handler reads.
        DatosVentasCompras("Compras", "FacProveedores", "AlbProveedores", "numCdProveedor", "Proveedores", "Compras_Proveedores", "numCdProvedor", "numCoste", "nIdConFacProve")

        nbVentas.Enabled = True
        nbCompras.Enabled = True

        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Shows the side panel and passes the focused party's code to CtlRentabilidad1 with the
    ''' matching party type. Before any mode has been chosen, neither button is LimeGreen and
    ''' nothing is passed.
    ''' </summary>
    Private Sub grdCliProView_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdCliProView.FocusedRowChanged
        If Not Me.PanelControl1.Visible Then
            Me.PanelControl1.Visible = True
        End If

        If nbVentas.Appearance.BackColor = Color.LimeGreen Then
            ' The column names read here must match the sTablaCampoCdFac value passed in each
            ' mode, or the cell value would not be found.
            CtlRentabilidad1.ComprasVentas(grdCliProView.GetFocusedRowCellValue("numCdCliente"), "Cliente")
        End If

        If nbCompras.Appearance.BackColor = Color.LimeGreen Then
            CtlRentabilidad1.ComprasVentas(grdCliProView.GetFocusedRowCellValue("numCdProvedor"), "Proveedor")
        End If

    End Sub
    ''' <summary>
    ''' Rejects implausible years when the field loses focus. Entries longer than four characters or
    ''' below 2000 fall back to the current year. For example, 20245 and 1999 are both replaced,
    ''' while 2023 is kept.
    ''' </summary>
    Private Sub txtAño_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAño.LostFocus
        If Len(txtAño.EditValue) > 4 Then
            txtAño.EditValue = Year(Now)
        End If

        If txtAño.EditValue < 2000 Then
            txtAño.EditValue = Year(Now)
        End If
    End Sub
    ''' <summary>
    ''' Releases the form's resources through DisposeAll and then disposes the form itself when it
    ''' closes.
    ''' </summary>
    Private Sub frmEstadCliPro_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
