' Reports the VAT contained in cash-box movements within a date range, on two pages: collections
' of customer invoices and payments of supplier invoices. Load links the search controls, fills
' the cash-box lookup and builds the empty purchases table kept in dtCompras, so Load must run
' before the purchases click, which refills that same table through Compras. The sales click loads
' movements and their payment documents into a related DataSet, then sets nIVA to zero on exempt
' or VAT-free rows. Both clicks check the dates, filter by cash box, rebuild the sums, and group
' by cash box when all boxes are shown.
Imports DevExpress.LookAndFeel

Public Class frmIvaCaja
    ''' <summary>
    ''' Search helpers, each tied in Load to one grid and its search control; the sales helper also
    ''' restores the saved column layout on the first sales load.
    ''' </summary>
    Dim clsControlscVentas As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscCompras As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' False until the first sales load finishes; it is passed to CrearColumnasGrid, and only while
    ''' it is False is the saved column layout loaded.
    ''' </summary>
    Dim bPrimeraVentas As Boolean
    ''' <summary>
    ''' Created once in Load with the purchase columns and reused after that; Compras fills it by
    ''' position, so its column order must match the Rows.Add call there.
    ''' </summary>
    Dim dtCompras As DataTable

    Private Sub frmIvaCaja_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If bNoActivatedForm Then Exit Sub
    End Sub

    Private Sub frmIvaCaja_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsControlscVentas.VincularControlBuscar(grdMovimientos, grdMovimientosView, Me.Name, scVentas, True)
        clsControlscCompras.VincularControlBuscar(grdCompras, grdComprasView, Me.Name, scCompras, True)

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.Cajas(slueViewCajas, slueCajas)
        ' Shows the accounting account of the cash box selected in slueCajas, looked up in Cajas
        ' by numCodigo. It runs only at load, after the line above has filled slueCajas.
        lblCtaCaja.Text = objFunciones.Vinculo("Cajas", "strCtaContable", "numCodigo", slueCajas.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdMovimientosView, False)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdComprasView, False)


        Dim datosGridView As Funciones.DiseñoGrid
        ' Each entry is read as caption, field name, width and type. The order matters: Compras
        ' adds rows by position in this order, with numIva landing in nIVA and Iva1 in "% IVA".
        datosGridView.sDatosGridView = {{"numID", "numID", "95", "Entero"}, {"numIdCaja", "numIdCaja", "95", "Entero"}, {"Caja", "strCdCaja", "95", "Entero"}, {"F. Caja", "fecFechaCaja", "110", "Fecha"},
                {"Nº Recibo", "strNumRecibo", "150", "Texto"}, {"Nº  Factura", "strNumFactura", "120", "Texto"}, {"Nº Factura Proveedor", "strSuDocumento", "120", "Texto"}, {"F. Factura", "fecFecha", "110", "Fecha"}, {"Código", "numCdProvedor", "80", "Entero"},
                {"Nombre", "strNomProve", "250", "Memo"}, {"C.I.F.", "strNifCif", "110", "Texto"}, {"Base Imp.", "numTotalImporte", "95", "Importe"}, {"Importe IVA", "numTotalIva", "120", "Importe"}, {"Total Factura", "numTotalFactura", "120", "Importe"},
                {"Importe Cobrado Caja", "numImporte", "150", "Importe"}, {"  *** IVA ***", "nIVA", "130", "Importe"}, {"% IVA", "Iva1", "80", "Entero"}, {"Forma Cobro", "strFormaPago", "110", "Texto"}}
        ' No query is given here, so the table returned has columns but no rows; dtCompras keeps
        ' it for every later purchases load.
        dtCompras = objDesignerGridBand.CrearColumnasGridView(grdCompras, grdComprasView, datosGridView.sDatosGridView, "Listado", "CajaMovi", False, False, False)
    End Sub

    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick

        Dim sSQLDeta, sSql, sSqlRangoFechas As String
        Dim dsIvaCaja As New DataSet

        ' If either date is empty or not a date, or the start is after the end, the click stops
        ' with a message. This happens before the wait form opens, so nothing needs closing.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("Revise el Rango de Fechas", False, False, False, "", "")
                Exit Sub
            Else
                ' Both ends are inclusive and are written as day/month/year text; for example,
                ' 01/03/2024 to 31/03/2024 keeps movements dated on either end day.
                sSqlRangoFechas = " AND fecFechaCaja>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
            End If
        Else
            objMsgBoxVoz.Show("Compruebe El Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If

        ' The wait form opened here is closed by CerrarFrmEspere at the end of the method.
        AbrirFrmEspere()
        ' nIVA is the VAT inside the collected amount at the invoice's VAT to base ratio. For example,
        ' 121.00 collected on a 21% invoice gives 121 - 121/1.21 = 21.00. Rows that are exempt or carry
        ' no invoice VAT are set to zero after loading.
        sSql = "SELECT CajaMovi.numID, CajaMovi.numIdCaja, CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, VtosClientes.strNumRecibo, " &
               "FacClientes.strNumFactura, FacClientes.fecFecha, FacClientes.numCdCliente, FacClientes.strNomCliente, FacClientes.numTotalImporte, FacClientes.numTotalIva, " &
               "FacClientes.numTotalFactura, FacClientes.strRegiIva, CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.numImporte-(CajaMovi.numImporte/(1+FacClientes.numTotalIva/NULLIF(FacClientes.numTotalImporte,0))) AS nIVA, " &
               "FacClientes.strNifCif  " &
               "FROM CajaMovi INNER JOIN" & vbCrLf &
               "          VtosClientes ON CajaMovi.strNumRecibo = VtosClientes.strNumRecibo INNER JOIN " &
               "FacClientes ON VtosClientes.strNumFactura = FacClientes.strNumFactura "

        ' A checked "all boxes" box or a selected box of 0 means no cash-box filter. In both
        ' branches only collection movements (bolCobro=1) are kept.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then
            sSql = sSql & " WHERE bolCobro=1" & sSqlRangoFechas & " ORDER BY fecFechaDoc ASC"
        Else
            sSql = sSql & " WHERE bolCobro=1 AND strCdCaja=" & CLng(slueCajas.EditValue) & sSqlRangoFechas & " ORDER BY fecFechaDoc ASC"
        End If

        Dim datosGridView As Funciones.DiseñoGrid
        ' strRegiIva is loaded so that the zeroing loop and the cell colouring can read the VAT
        ' regime of each row.
        datosGridView.sDatosGridView = {{"numID", "numID", "95", "Entero"}, {"numIdCaja", "numIdCaja", "95", "Entero"}, {"Caja", "strCdCaja", "95", "Entero"}, {"F. Caja", "fecFechaCaja", "110", "Fecha"},
                {"Nº Recibo", "strNumRecibo", "150", "Texto"}, {"Nº  Factura", "strNumFactura", "120", "Texto"}, {"F. Factura", "fecFecha", "110", "Fecha"}, {"Código", "numCdCliente", "80", "Entero"},
                {"Nombre", "strNomCliente", "340", "Memo"}, {"C.I.F.", "strNifCif", "110", "Texto"}, {"Base Imp.", "numTotalImporte", "95", "Importe"}, {"Importe IVA", "numTotalIva", "120", "Importe"}, {"Total Factura", "numTotalFactura", "120", "Importe"},
                {"Importe Cobrado Caja", "numImporte", "160", "Importe"}, {"  *** IVA ***", "nIVA", "120", "Importe"}, {"Forma Pago", "strFormaPago", "95", "Texto"}, {"Régimen", "strRegiIva", "95", "Texto"}}
        ' Builds the master level and runs sSql; the table it returns holds the collection rows
        ' and is added to the DataSet so a relation can point at it.
        Dim dtTotalCajaCobrosDocu As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMovimientos,
                                                            grdMovimientosView, "Listado de Movimientos", datosGridView.sDatosGridView, "Listado", "FacClientes", sSql, False, bPrimeraVentas, False, False, False, Nothing)
        dsIvaCaja.Tables.Add(dtTotalCajaCobrosDocu)

        ' This query has no date or cash-box filter and loads every 'Cobro' document. The relation
        ' below shows, under each movement, only the documents whose numIdMovCaja equals its
        ' numID.
        sSqlDeta = "SELECT Caja_Docu.strTipoDoc, Caja_Docu.numImporteDoc, Caja_Docu.strNumTalon, Caja_Docu.fecFechaDoc, Caja_Docu.fecFechaVtoDoc, Caja_Docu.strEntidad, " &
            "Caja_Docu.strSucursal, Caja_Docu.strDC, Caja_Docu.strCtaBanc, Caja_Docu.strCuentaDoc, Caja_Docu.strTipo, Caja_Docu.numIdMovCaja FROM Caja_Docu WHERE Caja_Docu.strTipo='Cobro' "

        datosGridView.sDatosGridView = {{"Tipo Documento", "strTipoDoc", "120", "Texto"}, {"Importe", "numImporteDoc", "100", "Importe"},
                {"Nº Documento", "strNumTalon", "130", "Texto"}, {"F. Documento", "fecFechaDoc", "120", "Fecha"}, {"F. Vencimiento", "fecFechaVtoDoc", "130", "Fecha"},
                {"Entidad", "strEntidad", "100", "Texto"}, {"Sucursal", "strSucursal", "100", "Texto"}, {"D.C.", "strDC", "50", "Texto"}, {"Nº Cuenta", "strCtaBanc", "120", "Texto"},
                {"Cuenta Documento", "strCuentaDoc", "130", "Texto"}, {"ID Documento", "numIdMovCaja", "50", "Entero"}}
        ' The detail view gridDocusView is built on the same grid control as the movements, giving
        ' a master-detail layout.
        Dim dtTotalCajaDocusDocu As DataTable = objDesignerGridBand.CrearColumnasGrid(grdMovimientos,
                                                            gridDocusView, "Documentos", datosGridView.sDatosGridView, "Documento Caja", "Caja_Docu", sSqlDeta, False, False, False, False, False, Nothing)
        dsIvaCaja.Tables.Add(dtTotalCajaDocusDocu)

        ' The final False creates no constraints, so documents with no matching movement in the
        ' master table raise no error; they simply appear under no row.
        dsIvaCaja.Relations.Add("Docus", dsIvaCaja.Tables(dtTotalCajaCobrosDocu.TableName).Columns("numID"), dsIvaCaja.Tables(dtTotalCajaDocusDocu.TableName).Columns("numIdMovCaja"), False)

        ' The DataSource is set after the relation exists, so the grid finds the "Docus" detail
        ' level.
        grdMovimientos.DataSource = dtTotalCajaCobrosDocu

        ' Group sums are cleared before they are added again, so repeated clicks do not stack
        ' duplicate sums.
        grdMovimientosView.GroupSummary.Clear()
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdMovimientos, grdMovimientosView, "nIVA", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Footer sums are cleared and re-added for the same reason, leaving one Sum per column.
        grdMovimientosView.Columns("numTotalImporte").Summary.Clear()
        grdMovimientosView.Columns("numTotalIva").Summary.Clear()
        grdMovimientosView.Columns("numTotalFactura").Summary.Clear()
        grdMovimientosView.Columns("numImporte").Summary.Clear()
        grdMovimientosView.Columns("nIVA").Summary.Clear()

        grdMovimientosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdMovimientosView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdMovimientosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdMovimientosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdMovimientosView.Columns("nIVA").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nIVA", "{0:c2}")})

        ' The id columns are hidden but stay in the data, where the relation and the grouping
        ' still use them.
        grdMovimientosView.Columns("numIdCaja").Visible = False
        grdMovimientosView.Columns("numID").Visible = False
        grdMovimientosView.Columns("strCdCaja").Visible = False
        gridDocusView.Columns("numIdMovCaja").Visible = False

        grdMovimientosView.OptionsBehavior.Editable = True
        grdMovimientosView.OptionsView.ShowFooter = True

        Dim iLinea As Integer

        ' SetRowCellValue writes into the bound table, so footer and group sums include the
        ' zeroes. For example, an exempt row with nIVA 21.00 ends up at 0 and is no longer
        ' counted.
        For iLinea = 0 To grdMovimientosView.RowCount - 1
            If grdMovimientosView.GetRowCellValue(iLinea, "strRegiIva") = "Exento" Then
                grdMovimientosView.SetRowCellValue(iLinea, "nIVA", 0)
            End If

            If grdMovimientosView.GetRowCellValue(iLinea, "numTotalIva") = 0 Then
                grdMovimientosView.SetRowCellValue(iLinea, "nIVA", 0)
            End If
        Next

        ' When all boxes are shown, strCdCaja gets a lookup that shows the name from Cajas. Rows
        ' are then grouped by box and expanded.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then

            Dim Sql As String
            Sql = "SELECT numCodigo, strNombre FROM Cajas"
            objDesignerGridBand.LlenarSlueEnGridView(Sql, grdMovimientosView, "numCodigo", "Código", 80, "strNombre", "Caja", 150, "strCdCaja", False, False, False, "", "", 0, 0, 0)
            objFunciones.CrearGrupoGRIDView(grdMovimientos, grdMovimientosView, "strCdCaja", True, 1)
            grdMovimientosView.ExpandAllGroups()
        End If

        ' The saved column layout is restored only on the first sales load; the flag set just
        ' below prevents it on later clicks.
        If bPrimeraVentas = False Then
            clsControlscVentas.CargarConfiguracionColumnasGrid()
        End If

        bPrimeraVentas = True
        ' Page 0 holds the sales grid.
        NavigationFrame1.SelectedPageIndex = 0

        ' Resets the purchases button colours for these two palettes only; with any other palette
        ' its colours stay as they are.
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If

        ' Gold marks the page being shown.
        nbVentas.Appearance.BackColor = Color.Gold
        nbVentas.Appearance.ForeColor = Color.Black

        CerrarFrmEspere()
    End Sub

    Private Sub grdMovimientosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdMovimientosView.RowCellStyle

        ' The sales view is a banded view, so the cast targets BandedGridView. The handler runs
        ' for each cell but only changes the cells named below.
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Both values are rounded to two decimals before comparing. For example, an invoice total
        ' of 121.00 with 60.50 collected turns the collected cell yellow.
        If objFunciones.Redondear(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotalFactura")), 2) <> objFunciones.Redondear(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")), 2) Then
            If e.Column.FieldName = "numImporte" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If


        ' Exempt rows get a red regime cell, matching the rows whose nIVA is set to zero after
        ' loading.
        If View.GetRowCellValue(e.RowHandle, "strRegiIva") = "Exento" Then
            If e.Column.FieldName = "strRegiIva" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        ' Payments by Confirming or Pagaré are marked in the form-of-payment cell.
        If View.GetRowCellValue(e.RowHandle, "strFormaPago") = "Confirming" Or View.GetRowCellValue(e.RowHandle, "strFormaPago") = "Pagaré" Then
            If e.Column.FieldName = "strFormaPago" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

    End Sub


    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        Dim sSql, sSqlRangoFechas As String

        ' The table is emptied before validation, so an invalid range leaves the purchases grid
        ' empty.
        dtCompras.Clear()
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("Revise el Rango de Fechas", False, False, False, "", "")
                Exit Sub
            Else
                sSqlRangoFechas = " AND fecFechaCaja>='" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "'"
            End If
        Else
            objMsgBoxVoz.Show("Compruebe El Rango de Fechas", False, False, False, "", "")
            Exit Sub
        End If

        AbrirFrmEspere()
        ' The ResumenIva join adds each invoice's Iva1 and Base2, which Compras uses. Proveedores
        ' is a left join, but the bolPersonalEmp condition below excludes any row whose supplier
        ' is not found.
        sSql = "SELECT CajaMovi.numID,  CajaMovi.numIdCaja,  CajaMovi.strCdCaja,  CajaMovi.fecFechaCaja,  VtosProveedores.strNumRecibo,  FacProveedores.strNumFactura, " & vbCrLf &
            "                FacProveedores.fecFecha,  FacProveedores.numCdProvedor,  FacProveedores.strNomProve,  FacProveedores.numTotalImporte,  FacProveedores.numTotalIva,  FacProveedores.numTotalFactura, " & vbCrLf &
            "                CajaMovi.numImporte,  CajaMovi.strFormaPago,  ResumenIva.Iva1,  ResumenIva.Base2,  FacProveedores.strSuDocumento,  FacProveedores.strNifCif,  Proveedores.bolPersonalEmp, FacProveedores.numPorIrpf, " & vbCrLf &
            "                FacProveedores.numImporteIrpf " &
            "FROM CajaMovi " &
            "INNER JOIN VtosProveedores ON  CajaMovi.strNumRecibo =  VtosProveedores.strNumRecibo " &
            "INNER JOIN FacProveedores ON  VtosProveedores.strNumFactura =  FacProveedores.strNumFactura " &
            "INNER JOIN ResumenIva ON  FacProveedores.strNumFactura =  ResumenIva.strNumDocumento " &
            "LEFT OUTER JOIN Proveedores ON  FacProveedores.numCdProvedor =  Proveedores.numCdProveedor "

        Dim OpP As String
        ' Only one group is shown at a time: suppliers with bolPersonalEmp 1 when chkEmpresa is
        ' checked, otherwise those with 0.
        If chkEmpresa.Checked = True Then
            OpP = " AND Proveedores.bolPersonalEmp = 1 "
        Else
            OpP = " AND Proveedores.bolPersonalEmp = 0 "
        End If

        ' Only payment movements (bolPago=1) whose ResumenIva entry is of type 'Fac Com' are kept;
        ' the cash-box rule is the same as for sales.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then
            sSql = sSql & " WHERE CajaMovi.bolPago = 1" & sSqlRangoFechas & OpP & " AND ResumenIva.strTipoDocumento = 'Fac Com' ORDER BY fecFechaDoc ASC"
        Else
            sSql = sSql & " WHERE CajaMovi.bolPago = 1 AND strCdCaja=" & CLng(slueCajas.EditValue) & sSqlRangoFechas & OpP & " AND ResumenIva.strTipoDocumento = 'Fac Com' ORDER BY fecFechaDoc ASC"
        End If

        ' Compras clears and refills dtCompras itself and returns it, so this assignment keeps the
        ' same table that Load built.
        dtCompras = Compras(sSql)

        ' Sums are rebuilt exactly as on the sales page, so repeated clicks do not add duplicates.
        grdComprasView.GroupSummary.Clear()
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(grdCompras, grdComprasView, "nIVA", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        grdComprasView.Columns("numTotalImporte").Summary.Clear()
        grdComprasView.Columns("numTotalIva").Summary.Clear()
        grdComprasView.Columns("numTotalFactura").Summary.Clear()
        grdComprasView.Columns("numImporte").Summary.Clear()
        grdComprasView.Columns("nIVA").Summary.Clear()

        grdComprasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        grdComprasView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        grdComprasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
        grdComprasView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        grdComprasView.Columns("nIVA").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nIVA", "{0:c2}")})

        grdComprasView.Columns("numIdCaja").Visible = False
        grdComprasView.Columns("numID").Visible = False
        grdComprasView.OptionsView.ShowFooter = True

        ' The binding is set after the sums, and to the same table each time.
        grdCompras.DataSource = dtCompras

        ' Page 1 holds the purchases grid.
        NavigationFrame1.SelectedPageIndex = 1
        ' When all boxes are shown, the purchases are grouped by box with the cash-box name
        ' lookup, as on the sales page.
        If chkTodasCajas.Checked = True Or slueCajas.EditValue = 0 Then

            sSql = "SELECT numCodigo, strNombre FROM Cajas"
            objDesignerGridBand.LlenarSlueEnGridView(sSql, grdComprasView, "numCodigo", "Código", 80, "strNombre", "Caja", 150, "strCdCaja", False, False, False, "", "", 0, 0, 0)
            objFunciones.CrearGrupoGRIDView(grdCompras, grdComprasView, "strCdCaja", True, 1)
            grdComprasView.ExpandAllGroups()
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbVentas.Appearance.BackColor = Color.WhiteSmoke
            nbVentas.Appearance.ForeColor = Color.Black
        End If
        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbVentas.Appearance.BackColor = Color.Transparent
            nbVentas.Appearance.ForeColor = Color.White
        End If
        nbCompras.Appearance.BackColor = Color.Gold
        nbCompras.Appearance.ForeColor = Color.Black
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Runs the query, works out the VAT of each row in .NET rather than in SQL, and appends the
    ''' rows to dtCompras in its column order. A query with no rows returns the table empty.
    ''' </summary>
    Private Function Compras(Sql As String) As DataTable
        Dim dtTotalCajaMovi As DataTable
        Dim rwrImporte, rwrSuma As DataRow
        ' Double precision: values are kept to about 15 significant digits.
        Dim numIva As Double

        ' Clearing here also empties the table when Compras is called on its own, so rows from a
        ' previous run never stay.
        dtCompras.Clear()
        dtTotalCajaMovi = objFunciones.LlenarDataTable(Sql, False, Nothing)

        If dtTotalCajaMovi.Rows.Count > 0 Then
            rwrImporte = dtTotalCajaMovi.Rows(0)
            For Each rwrSuma In dtTotalCajaMovi.Rows
                ' Without withholding, the VAT is the share contained in the amount paid. For
                ' example, 110.00 paid at 10% gives 110 - 110/1.1 = 10.00. With withholding, the
                ' full invoice VAT is taken instead of the paid share. An invoice with a second rate
                ' (Base2) takes the share of its own VAT in its base, as the customers do: 231.00
                ' paid on 100 at 21% and 100 at 10% gives 231 - 231/1.155 = 31.00.
                Select Case If(objFunciones.QuitarNuloN(rwrSuma("Base2")) = 0, rwrSuma("Iva1"), -1)
                    Case -1
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / (1 + rwrSuma("numTotalIva") / rwrSuma("numTotalImporte")))
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                    ' The fixed rates divide by 1 plus the rate. For example, 104.00 paid at 4%
                    ' gives 4.00, 105.00 at 5% gives 5.00, 60.50 at 21% gives 10.50, and any rate
                    ' falls back to the full invoice VAT when there is withholding.
                    Case 4
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / 1.04)
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                    Case 5
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / 1.05)
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                    Case 10
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / 1.1)
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                    Case 21
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / 1.21)
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                    ' A 0% single-rate invoice gives zero VAT, whether or not it has withholding.
                    Case 0
                        numIva = 0
                    ' Any other single rate uses Iva1 as a percentage. For example, 112.00 paid at
                    ' 12% gives 112 - 112/1.12 = 12.00.
                    Case Else
                        If rwrSuma("numImporteIrpf") = 0 Then
                            numIva = rwrSuma("numImporte") - (rwrSuma("numImporte") / (1 + rwrSuma("Iva1") / 100))
                        Else
                            numIva = rwrSuma("numTotalIva")
                        End If
                End Select

                ' The values are added by position, and numIva fills the nIVA column declared in
                ' Load.
                dtCompras.Rows.Add(rwrSuma("numID"), rwrSuma("numIdCaja"), rwrSuma("strCdCaja"), rwrSuma("fecFechaCaja"), rwrSuma("strNumRecibo"), rwrSuma("strNumFactura"), rwrSuma("strSuDocumento"),
                           rwrSuma("fecFecha"), rwrSuma("numCdProvedor"), rwrSuma("strNomProve"), rwrSuma("strNifCif"), rwrSuma("numTotalImporte"), rwrSuma("numTotalIva"),
                           rwrSuma("numTotalFactura"), rwrSuma("numImporte"), numIva, rwrSuma("Iva1"), rwrSuma("strFormaPago"))

            Next
        End If
        Return dtCompras
    End Function
    Private Sub grdComprasView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdComprasView.RowCellStyle
        ' The purchases view is a plain GridView, unlike the banded sales view.
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Math.Round with two decimals rounds halfway values to the even digit by default. A row
        ' whose paid amount differs from its invoice total gets a yellow paid cell.
        If Math.Round(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numTotalFactura")), 2) <> Math.Round(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")), 2) Then
            If e.Column.FieldName = "numImporte" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If
    End Sub
    Private Sub cmdExpandir_Click(sender As Object, e As EventArgs) Handles cmdExpandir.Click
        ' Opens every group again, for example after the user has collapsed groups or grouped by
        ' rate.
        grdComprasView.ExpandAllGroups()
    End Sub
    Private Sub cmdAgruparTipoIva_Click(sender As Object, e As EventArgs) Handles cmdAgruparTipoIva.Click
        ' Groups the purchases by the % IVA column, so each VAT rate gets its own group sums.
        objFunciones.CrearGrupoGRIDView(grdCompras, grdComprasView, "Iva1", True, 1)
    End Sub

    Private Sub frmIvaCaja_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll is given the whole form, and then the form disposes itself once it has
        ' closed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
