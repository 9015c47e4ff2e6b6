' Loads, opens, totals and closes a daily cash box (caja). The day's identifier is the caja code
' followed by the yyyyMMdd date. CrearCaja puts that identifier in txtIdCaja and makes sure a
' CajaNEW row exists for it. CalcularTotales and GrabarCierre then read txtIdCaja back through
' LeerIdCaja, so the box must be opened first. CalcularTotales sums the CajaMovi cobros and pagos
' for that identifier, and GrabarCierre rewrites the CajaNEW row with an opening and a closing
' date. Movimientos fills grdMovimientos with movements and their documents. Every method depends
' on the form state nNumeroCaja, slueCajas, dtFecha and txtIdCaja.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSplashScreen
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports Informes
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors.Repository
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization

Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a two-level grid: movements as the master table and payment documents as the detail,
    ''' linked through a DataSet relation.
    ''' </summary>
    Private Sub Movimientos()
        Dim dsCaja As New DataSet
        Dim sSql As String
        Dim dtMovimientos As DataTable
        Dim dtDocumentos As DataTable
        Dim objDisenoGrid As DiseñoGrid

        ' Or evaluates both tests, so either a zero caja code or an empty caja lookup stops the
        ' load, and focus returns to the lookup.
        If nNumeroCaja = 0 Or slueCajas.Text = "" Then
            objMsgBoxVoz.Show("Para consultar los movimientos de una caja, antes debe abrirla", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        End If

        ' No WHERE clause, so this lists movements of every caja, sorted by caja code and then
        ' caja date. The join on strCdCaja = Cajas.numCodigo supplies NombreCaja, which is used
        ' later for grouping.
        sSql = "SELECT CajaMovi.numID, CajaMovi.numIdCaja, CajaMovi.strCdCaja, CajaMovi.strNumDocDirecto, CajaMovi.strNumRecibo, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, CajaMovi.numImporteCobros , CajaMovi.numImportePagos , CajaMovi.numCodigo, " &
            "CajaMovi.strNombre, CajaMovi.strCif, CajaMovi.numImporte, CajaMovi.numEfectivo, CajaMovi.numPagare, CajaMovi.numTalon, CajaMovi.numTarjeta, CajaMovi.strConcepto, " &
            "CajaMovi.strFormaPago, CajaMovi.bolCobro, CajaMovi.bolPago, CajaMovi.bolContabilizado, CajaMovi.bolCerrada, CajaMovi.strOperario, CajaMovi.fecFechaCierre, CajaMovi.strCuentaCaja, " &
            "CajaMovi.strCuentaConta, CajaMovi.strSerie, CajaMovi.numAsiento, CajaMovi.strNotas, CajaMovi.numTransferencia, CajaMovi.numChequeBan, " & vbCrLf & "        " &
            "CajaMovi.numPagoDomi, CajaMovi.bolDirecto, CajaMovi.numEstracto, Cajas.strNombre AS NombreCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja  = Cajas.numCodigo ORDER BY CajaMovi.strCdCaja , CajaMovi.fecFechaCaja"
        objDisenoGrid = New DiseñoGrid
        ' Each row gives the caption, the field, the width in pixels and the editor kind for one
        ' column.
        objDisenoGrid.sDatosGridView = {{"Nº Caja", "strCdCaja", "95", "Entero"},
                                        {"Nº Vencimiento", "strNumRecibo", "160", "Texto"},
                                        {"F. Documento", "fecFechaDoc", "120", "Fecha"},
                                        {"Cuenta", "strCuentaConta", "100", "Texto"},
                                        {"Código", "numCodigo", "100", "Entero"},
                                        {"Nombre", "strNombre", "250", "Memo"},
                                        {"Importe", "numImporte", "95", "Importe"},
                                        {"Importe Cobros", "numImporteCobros", "130", "Importe"},
                                        {"Importe Pagos", "numImportePagos", "120", "Importe"},
                                        {"Forma Pago", "strFormaPago", "110", "Texto"},
                                        {"Cobro", "bolCobro", "70", "CheckBox"},
                                        {"Pago", "bolPago", "70", "CheckBox"},
                                        {"Fecha", "fecFechaCaja", "95", "Fecha"},
                                        {"Concepto", "strConcepto", "360", "Texto"},
                                        {"Notas", "strNotas", "200", "Memo"},
                                        {"Serie", "strSerie", "80", "Texto"},
                                        {"Nº Asiento", "numAsiento", "110", "Entero"},
                                        {"Usuario", "strOperario", "110", "Texto"},
                                        {"numIdCaja", "numIdCaja", "95", "Entero"},
                                        {"numID", "numID", "95", "Entero"},
                                        {"Caja", "NombreCaja", "105", "Texto"}}
        ' The returned DataTable feeds the relation and the DataSource below. bPrimeraVez is False
        ' only until the first load finishes, because this method sets it True at the end.
        dtMovimientos = objDesignerGridBand.CrearColumnasGrid(grdMovimientos, grdMovimientosView, "Listado de Movimientos", objDisenoGrid.sDatosGridView, "MOVIMIENTOS", "CajaMovi", sSql, False, bPrimeraVez, False, False, False, Nothing)
        ' These columns are hidden but still in the table: numID is the relation key, and
        ' NombreCaja and fecFechaCaja become the group columns.
        grdMovimientosView.Columns("numIdCaja").Visible = False
        grdMovimientosView.Columns("fecFechaCaja").Visible = False
        grdMovimientosView.Columns("numID").Visible = False
        grdMovimientosView.Columns("strCdCaja").Visible = False
        grdMovimientosView.Columns("NombreCaja").Visible = False
        grdMovimientosView.Columns("numImporte").Visible = False
        grdMovimientosView.Columns("bolCobro").Visible = False
        grdMovimientosView.Columns("bolPago").Visible = False

        grdMovimientosView.OptionsView.ShowViewCaption = True
        dsCaja.Tables.Add(dtMovimientos)
        ' Footer totals: the number of rows under Nombre, plus the cobros and pagos sums in
        ' currency format with two decimals, using the current culture.
        grdMovimientosView.Columns("strNombre").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "strNombre", "Total Cajas: {0}")})
        grdMovimientosView.Columns("numImporteCobros").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteCobros", "{0:c2}")})
        grdMovimientosView.Columns("numImportePagos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImportePagos", "{0:c2}")})

        ' Unlike the movements, the documents are limited to numIdCaja equal to the open caja
        ' code.
        sSql = "SELECT strTipoDoc, numIDTalon, numIdCaja, strNumTalon, fecFechaDoc, fecFechaVtoDoc, numImporteDoc, numCodigo, strNombre, " &
                "strEntidad, strSucursal, strDC, strCtaBanc, strCuentaDoc, strTipo, numIdMovCaja, bolCerrado, " &
                "strNumRemesa, numIdRemesa, bolPendiente, bolDevolucion, bolCobrado, bolRemesado, bolAgrupado, bolSelRemesaTEMP, strNumRecibo, numIdCaja FROM Caja_Docu WHERE numIdCaja =" & nNumeroCaja
        objDisenoGrid.sDatosGridView = {{"ID Caja", "numIdCaja", "95", "Entero"},
                                        {"ID Documento", "numIDTalon", "95", "Entero"},
                                        {"Nº Documento", "strNumTalon", "130", "Texto"},
                                        {"F. Vencimiento", "fecFechaVtoDoc", "120", "Fecha"},
                                        {"Importe", "numImporteDoc", "95", "Importe"},
                                        {"Nombre", "strNombre", "200", "Texto"},
                                        {"Código", "numCodigo", "95", "Entero"},
                                        {"Tipo Documento", "strTipoDoc", "120", "Texto"},
                                        {"Entidad", "strEntidad", "95", "Texto"},
                                        {"Sucursal", "strSucursal", "95", "Texto"},
                                        {"D.C.", "strDC", "95", "Texto"},
                                        {"Nº Cuenta", "strCtaBanc", "95", "Texto"},
                                        {"Nº Recibo", "strNumRecibo", "120", "Texto"}}
        ' Same grid control with a second view, so the document rows appear as the detail level of
        ' each movement.
        dtDocumentos = objDesignerGridBand.CrearColumnasGrid(grdMovimientos, grdDocumentosView, "Documentos", objDisenoGrid.sDatosGridView, "Documentos de Cobro", "Caja_Docu", sSql, False, bPrimeraVez, False, False, False, Nothing)

        dsCaja.Tables.Add(dtDocumentos)

        ' createConstraints is False, so no unique or foreign key constraint is added. A document
        ' whose numIdMovCaja matches no numID, or a repeated numID, will not raise an error here.
        dsCaja.Relations.Add("Documentos", dsCaja.Tables(dtMovimientos.TableName).Columns("numID"), dsCaja.Tables(dtDocumentos.TableName).Columns("numIdMovCaja"), False)
        grdDocumentosView.Columns("numIdCaja").Visible = False
        grdDocumentosView.Columns("numIDTalon").Visible = False
        grdDocumentosView.OptionsView.ShowFooter = True

        ' Groups movements first by caja name and then by caja date.
        objFunciones.CrearDOSGruposGRID(grdMovimientos, grdMovimientosView, "NombreCaja", "fecFechaCaja", True, 2, 2)
        ' These group sums and the count below repeat the footer totals inside each group.
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numImporteCobros", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numImportePagos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "strNombre", "Total Movimientos: {0}", DevExpress.Data.SummaryItemType.Count)

        grdMovimientos.DataSource = dtMovimientos

        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Opens the caja for the chosen date: reuses the CajaNEW row if it exists, otherwise inserts
    ''' one.
    ''' </summary>
    Private Sub CrearCaja()
        Dim sSql As String
        Dim dtCaja As DataTable
        Dim drCaja As DataRow
        Dim drNume As DataRow
        Dim sCampos As String
        Dim sValores As String

        ' Both the caja code and a date that IsDate accepts are required before any identifier is
        ' built.
        If slueCajas.Text = "" Or nNumeroCaja = 0 Then
            objMsgBoxVoz.Show("Es imprescindible Introducir un Código de caja.", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        ElseIf IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Es imprescindible una fecha válida para la caja.", False, False, False, "", "")
            dtFecha.Focus()
            Exit Sub
        End If
        ' The identifier is a plain concatenation. Caja 7 gives "7" followed by the eight date
        ' digits, so longer caja codes give longer identifiers.
        txtIdCaja.EditValue = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")

        ' Matches on both the caja code and the concatenated identifier. The identifier is written
        ' unquoted, so the column is compared as a number.
        sSql = "SELECT * FROM CajaNEW WHERE numCdCaja=" & nNumeroCaja & " AND numIdCaja=" & nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")
        dtCaja = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dtCaja.Rows.Count > 0 Then
            drCaja = dtCaja.Rows(0)
            drNume = dtCaja.Rows(0)

            ' An existing row keeps its stored identifier in txtIdCaja instead of the one just
            ' built.
            txtIdCaja.EditValue = objFunciones.QuitarNuloN(drCaja.Item("numIdCaja"))
        Else
            ' The insert fills only the identifier, the caja code and the opening date. The
            ' closing date is left for GrabarCierre.
            sCampos = "numIdCaja"
            sValores = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")

            txtIdCaja.EditValue = nNumeroCaja & Format(dtFecha.EditValue, "yyyyMMdd")

            sCampos = sCampos & ",numCdCaja"
            sValores = sValores & "," & nNumeroCaja

            sCampos = sCampos & ",fecFechaApertura"
            ' "/" in this format is the current culture's date separator, and the value goes into
            ' the SQL as a quoted string.
            sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
            sSql = "INSERT INTO CajaNEW (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Fills txtTotCobros and txtTotPagos from the CajaMovi rows of the open caja and the
    ''' identifier in txtIdCaja.
    ''' </summary>
    Private Sub CalcularTotales()
        Dim sSql As String
        Dim dtCaja As DataTable
        Dim drCaja As DataRow
        Dim nIdCaja As Decimal

        If nNumeroCaja = 0 Then
            objMsgBoxVoz.Show("Para Cerrar una Caja antes debe abrirla", False, False, False, "", "")
            slueCajas.Focus()
            Exit Sub
        End If

        ' The identifier must parse as a number, so CrearCaja (or the user) has to fill txtIdCaja
        ' first.
        If Not LeerIdCaja(txtIdCaja.EditValue, nIdCaja) Then
            objMsgBoxVoz.Show("Es imprescindible un identificador de caja válido.", False, False, False, "", "")
            txtIdCaja.Focus()
            Exit Sub
        End If

        ' The identifier is printed in invariant culture so a decimal comma can never appear in
        ' the SQL. SUM without GROUP BY always returns one row, which is NULL when nothing
        ' matches. That NULL goes through QuitarNuloN.
        sSql = "SELECT SUM(numImporte) AS Importe FROM CajaMovi WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & nIdCaja.ToString(CultureInfo.InvariantCulture) & " AND bolCobro=1"
        dtCaja = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtCaja.Rows.Count > 0 Then
            drCaja = dtCaja.Rows(0)
            txtTotCobros.EditValue = objFunciones.QuitarNuloN(drCaja.Item("Importe"))
        End If

        ' Cobros and pagos come from two separate queries. A row flagged both ways counts in both
        ' totals, and a row with neither flag counts in neither.
        sSql = "SELECT SUM(numImporte) AS Importe FROM CajaMovi WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & nIdCaja.ToString(CultureInfo.InvariantCulture) & " AND bolPago=1"
        dtCaja = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtCaja.Rows.Count > 0 Then
            drCaja = dtCaja.Rows(0)
            txtTotPagos.EditValue = objFunciones.QuitarNuloN(drCaja.Item("Importe"))
        End If
    End Sub

    ''' <summary>
    ''' Closes the caja by replacing its CajaNEW row with one that carries both the opening and the
    ''' closing date.
    ''' </summary>
    Private Sub GrabarCierre()
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nIdCaja As Decimal
        Dim sIdCaja As String

        ' This reads txtIdCaja.Text, where CalcularTotales reads EditValue; both go through the
        ' same parser.
        If Not LeerIdCaja(txtIdCaja.Text, nIdCaja) Then
            objMsgBoxVoz.Show("Es imprescindible un identificador de caja válido.", False, False, False, "", "")
            txtIdCaja.Focus()
            Exit Sub
        End If
        sIdCaja = nIdCaja.ToString(CultureInfo.InvariantCulture)

        sCampos = "numIdCaja"
        sValores = sIdCaja

        sCampos = sCampos & ",numCdCaja"
        sValores = sValores & "," & nNumeroCaja

        sCampos = sCampos & ",fecFechaApertura"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        ' The opening and closing dates both come from dtFecha, so the two values are always the
        ' same day.
        sCampos = sCampos & ",fecFechaCierre"
        sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        ' Deleting first leaves one row per identifier, replacing any row that CrearCaja inserted
        ' for the same day.
        objFunciones.ExecuteSql("DELETE FROM CajaNEW WHERE numIdCaja=" & sIdCaja, False, Nothing)

        sSql = "INSERT INTO CajaNEW (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Turns a control value into a Decimal identifier and returns False when it is not numeric. On
    ''' failure nIdCaja becomes 0.
    ''' </summary>
    Private Function LeerIdCaja(ByVal vValor As Object, ByRef nIdCaja As Decimal) As Boolean
        Dim sValor As String = Convert.ToString(vValor, CultureInfo.InvariantCulture)
        If sValor Is Nothing Then Return False
        ' NumberStyles.Float with invariant culture accepts a sign, a "." decimal point and an
        ' exponent, but no thousands separators. " 42 " gives 42, while "4,2" fails.
        Return Decimal.TryParse(sValor.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, nIdCaja)
    End Function

End Class
