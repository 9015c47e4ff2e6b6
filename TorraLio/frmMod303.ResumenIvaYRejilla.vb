' Builds a yearly VAT summary, with per-quarter sales and purchase totals, VAT to pay per quarter
' and for the year, and a grid listing the year's invoices grouped by series with sums. Ventas and
' Compras run the four quarterly routines first, then set the grid caption in sInfo and reload the
' grid through CreaColumnsGrid. The year box and the sales navigation element start these reloads.
' The Gold back colour on nbCompras or nbVentas records which view is active, and
' cbrYear_LostFocus reads it to choose between Compras and Ventas.
#Region "Imports"
Imports Funciones
#End Region
Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' InitializeComponent must run before anything else, because every handler below reads
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus away from the year box, which raises its LostFocus and so
    ''' triggers the validation and reload in cbrYear_LostFocus.
    ''' </summary>
    Private Sub cbrYear_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTotalIva.Focus()
        End If
    End Sub

    ''' <summary>
    ''' sNomClienteCampo and sNombreCdClipro name the name and code columns, which differ between
    ''' the client and provider tables. The grid's columns and data come from the table and query
    ''' passed in. Existing sums are then cleared, so each money column ends with one footer sum and
    ''' one group sum per series.
    ''' </summary>
    Private Sub CreaColumnsGrid(ByVal sTabla As String, ByVal lSql As String, ByVal sNomClienteCampo As String, ByVal sNombreCdClipro As String)

        Dim DiseñoGrid As New DiseñoGrid

        With DiseñoGrid
            ' Each row gives the caption, bound field, width in pixels and display kind of one
            ' grid column, in the order they appear.
            .sDatosGridView = New String(,) {
                                        {"Nº Factura", "strNumFactura", "100", "Texto"},
                                        {"Serie", "strSerie", "100", "Texto"},
                                        {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                                        {"F. Factura", "fecFecha", "100", "Fecha"},
                                        {"Base Imponible", "numTotalImporte", "140", "Importe"},
                                        {"IVA", "numTotalIva", "100", "Importe"},
                                        {"RE", "numTotalRe", "95", "Importe"},
                                        {"Importe Total", "numTotalFactura", "120", "Importe"},
                                        {"Código", sNombreCdClipro, "95", "Entero"},
                                        {"Nombre", sNomClienteCampo, "400", "Memo"},
                                        {"C.I.F.", "strNifCif", "100", "Texto"},
                                        {"% IVA", "numTpcIva", "80", "Porcentaje"}}

        End With
        ' sInfo is the caption shown by ShowViewCaption, so callers must set it before calling
        ' this method.
        Me.GridFacV.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridFacV, Me.GridViewFacV, sInfo, DiseñoGrid.sDatosGridView, sInfo, sTabla, lSql, False, False, Nothing)

        Me.GridViewFacV.OptionsView.ShowViewCaption = True
        Me.GridViewFacV.Columns("numTotalImporte").Summary.Clear()
        Me.GridViewFacV.Columns("numTotalIva").Summary.Clear()
        Me.GridViewFacV.Columns("numTotalRe").Summary.Clear()
        Me.GridViewFacV.Columns("numTotalFactura").Summary.Clear()
        Me.GridViewFacV.GroupSummary.Clear()

        ' Grouping by strSerie gives one block per invoice series, and the group sums below total
        ' each block in currency format with two decimals.
        objFunciones.CrearGrupoGRID(Me.GridFacV, Me.GridViewFacV, "strSerie", True)
        objFunciones.CrearSumatorioGrupoGRID(Me.GridFacV, Me.GridViewFacV, "numTotalImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(Me.GridFacV, Me.GridViewFacV, "numTotalIva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(Me.GridFacV, Me.GridViewFacV, "numTotalRe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(Me.GridFacV, Me.GridViewFacV, "numTotalFactura", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        'TOTALES AL PIE DEL GRID
        Me.GridViewFacV.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
        Me.GridViewFacV.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
        Me.GridViewFacV.Columns("numTotalRe").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalRe", "{0:c2}")})
        Me.GridViewFacV.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})

        ' Column footer sums only appear when the footer is on.
        Me.GridViewFacV.OptionsView.ShowFooter = True
        ' Without this, groups start collapsed and only the series headers with their sums would
        ' show.
        Me.GridViewFacV.ExpandAllGroups()

    End Sub


    ''' <summary>
    ''' Fills the quarterly boxes first, then loads all purchase invoices for the year. TiposIva is
    ''' joined to supply the % IVA column, and sFiltroSerie is appended to the WHERE clause. For
    ''' year 2023, the range is fecFecha from '01/01/2023' to '31/12/2023'.
    ''' </summary>
    Private Sub Compras()

        Call Trimestre1()
        Call Trimestre2()
        Call Trimestre3()
        Call Trimestre4()

        sInfo = objFunciones.TraducirTexto("Modelo 303 - COMPRAS DEL 1 DE ENERO AL 31 DE DICIEMBRE", False)
        ' The year box is clamped to the range from 2000 to the current year in cbrYear_LostFocus.
        Dim nAño As Integer = CInt(txtAño.EditValue)
        Call CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura, TiposIva.numTpcIva FROM FacProveedores LEFT OUTER JOIN TiposIva ON FacProveedores.numTipoIva = TiposIva.numCodigo WHERE fecFecha>='01/01/" & nAño.ToString() & "' AND fecFecha<='31/12/" & nAño.ToString() & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")


    End Sub
    ''' <summary>
    ''' Same sequence as Compras, but over FacClientes, with the client code and name columns and no
    ''' join.
    ''' </summary>
    Sub Ventas()
        Call Trimestre1()
        Call Trimestre2()
        Call Trimestre3()
        Call Trimestre4()

        sInfo = objFunciones.TraducirTexto("Modelo 303 - VENTAS DEL 1 DE ENERO AL 31 DE DICIEMBRE", False)
        Dim nAño As Integer = CInt(txtAño.EditValue)
        Call CreaColumnsGrid("FacClientes", "SELECT strNumFactura, strSerie, fecFecha, strSuDocumento, numCdCliente, strNomCliente, strNifCif, numTotalImporte, numTotalRE, numTotalIva, numTotalFactura FROM FacClientes WHERE fecFecha>='01/01/" & nAño.ToString() & "' AND fecFecha<='31/12/" & nAño.ToString() & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomCliente", "numCdCliente")

    End Sub

    ''' <summary>
    ''' sFrase is appended straight after the table name, so it must be empty or begin with a WHERE
    ''' clause, and the same text filters both the sales and purchase sums. Without GROUP BY, the
    ''' aggregate returns one row even when nothing matches. Its sums are then NULL and pass through
    ''' QuitarNuloN before reaching the boxes.
    ''' </summary>
    Private Sub Resumen(ByVal nTrimestre As Integer, ByVal sFrase As String)
        Dim sSql As String = "SELECT SUM(numTotalImporte) AS BI, SUM(numTotalRE) AS RE, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacClientes " & sFrase
        Dim aFA As System.Data.DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each row As DataRow In aFA.Rows
            ' Quarters 1 to 4 map to box suffixes 0 to 3. Any other value leaves the boxes
            ' untouched, though the pay amounts below are still recomputed.
            Select Case nTrimestre
                Case 1
                    txtBiVen0.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaVen0.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReVen0.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotVen0.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 2
                    txtBiVen1.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaVen1.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReVen1.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotVen1.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 3
                    txtBiVen2.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaVen2.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReVen2.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotVen2.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 4
                    txtBiVen3.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaVen3.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReVen3.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotVen3.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
            End Select

        Next

        ' The purchase totals go into the Com boxes with the same quarter mapping as the sales
        ' totals.
        sSql = "SELECT SUM(numTotalImporte) AS BI, SUM(numTotalRE) AS RE, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacProveedores " & sFrase
        aFA = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each row As DataRow In aFA.Rows
            Select Case nTrimestre
                Case 1
                    txtBiCom0.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaCom0.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReCom0.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotCom0.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 2
                    txtBiCom1.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaCom1.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReCom1.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotCom1.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 3
                    txtBiCom2.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaCom2.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReCom2.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotCom2.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
                Case 4
                    txtBiCom3.EditValue = objFunciones.QuitarNuloN(row("BI"))
                    txtIvaCom3.EditValue = objFunciones.QuitarNuloN(row("IVA"))
                    txtReCom3.EditValue = objFunciones.QuitarNuloN(row("RE"))
                    txtTotCom3.EditValue = objFunciones.QuitarNuloN(row("TOTAL"))
            End Select

        Next



        ' All four quarters are recomputed on every call, so a quarter not yet loaded uses
        ' whatever its boxes already hold. Example: sales VAT 2100 minus purchase VAT 1260 gives
        ' 840 to pay, and the result goes negative when purchase VAT is higher.
        Me.txtPagarIva0.EditValue = objFunciones.QuitarNuloN(Me.txtIvaVen0.EditValue) - objFunciones.QuitarNuloN(Me.txtIvaCom0.EditValue)
        Me.txtPagarIva1.EditValue = objFunciones.QuitarNuloN(Me.txtIvaVen1.EditValue) - objFunciones.QuitarNuloN(Me.txtIvaCom1.EditValue)
        Me.txtPagarIva2.EditValue = objFunciones.QuitarNuloN(Me.txtIvaVen2.EditValue) - objFunciones.QuitarNuloN(Me.txtIvaCom2.EditValue)
        Me.txtPagarIva3.EditValue = objFunciones.QuitarNuloN(Me.txtIvaVen3.EditValue) - objFunciones.QuitarNuloN(Me.txtIvaCom3.EditValue)

        ' The annual figure is the plain sum of the four quarterly results, so negative quarters
        ' reduce it.
        Me.txtTotalIva.EditValue = objFunciones.QuitarNuloN(Me.txtPagarIva0.EditValue) + objFunciones.QuitarNuloN(Me.txtPagarIva1.EditValue) + objFunciones.QuitarNuloN(Me.txtPagarIva2.EditValue) + objFunciones.QuitarNuloN(Me.txtPagarIva3.EditValue)


        ' The grid and its panel are shown only once the quarterly figures are in place.
        Me.GridFacV.Visible = True
        Me.PanelGrid.Visible = True

    End Sub

    Private Sub cbrYear_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAño.LostFocus
        ' Any year below 2000 or above the current year is reset to the current year. For example,
        ' 1999 is replaced by the current year.
        Dim Year As Long = DateAndTime.Year(Now)
        If Me.txtAño.EditValue < 2000 Then
            Me.txtAño.EditValue = DateAndTime.Year(Now)
        End If

        If Me.txtAño.EditValue > Year Then
            Me.txtAño.EditValue = DateAndTime.Year(Now)
        End If
        ' The data for the selected view is reloaded every time the year field loses focus, even
        ' when the year has not changed.
        If Me.nbCompras.Appearance.BackColor = Color.Gold Then
            Compras()
        Else
            Ventas()
        End If
    End Sub


    ''' <summary>
    ''' The data is reloaded before the buttons are recoloured, all while the wait form is shown.
    ''' Setting nbVentas to Gold and clearing nbCompras makes later year changes reload sales.
    ''' </summary>
    Private Sub nbVentas_ElementClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        Call AbrirFrmEspere()
        Ventas()
        sCliPro = "CLIENTES"
        Me.PanelImportes.Visible = True
        Me.nbCompras.Appearance.BackColor = Color.Transparent
        ' Only the two named palettes get an explicit text colour; with other palettes nbCompras
        ' keeps its current text colour.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then Me.nbCompras.Appearance.ForeColor = Color.Black
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then Me.nbCompras.Appearance.ForeColor = Color.White
        Me.nbVentas.Appearance.BackColor = Color.Gold
        Me.nbVentas.Appearance.ForeColor = Color.Black
        Call CerrarFrmEspere()

    End Sub

End Class
