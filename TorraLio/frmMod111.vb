' Lists the year's supplier invoices that carry income-tax withholding (IRPF), with withholding
' totals for each quarter. Compras runs the four TrimestreN routines in order, and each one loads
' that quarter's invoices into the grid and fills its row of summary boxes through Resumen.
' Compras then reloads the grid with the whole year, so after a full refresh the grid shows the
' year while the boxes show the quarters. The year comes from txtAño, and the extra SQL conditions
' come from sFiltroSerie, which cboSerie maintains. The quarter buttons reload one quarter and
' highlight their own button.
Imports DevExpress.XtraBars.Navigation

Public Class frmMod111

    ''' <summary>
    ''' Caption suffix for the grid view; it must be assigned before CreaColumnsGrid runs, because
    ''' the caption is built from it at that moment.
    ''' </summary>
    Private sInfo As String
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' SQL fragment appended after the date range in every query, both the grid and the sums, so it
    ''' must start with " AND" or be empty.
    ''' </summary>
    Private sFiltroSerie As String

    ''' <summary>
    ''' Rebuilds the grid's columns and data source from sTabla and the lSql query; the code and
    ''' name columns take their field names from the last two arguments, while every other column is
    ''' fixed to FacProveedores field names.
    ''' </summary>
    Private Sub CreaColumnsGrid(ByVal sTabla As String, ByVal lSql As String, ByVal sNomClienteCampo As String, ByVal sNombreCdClipro As String)
        Dim datosGridView As Funciones.DiseñoGrid : datosGridView = Nothing
        ' Each row is caption, data field, width in pixels and display type, in that order.
        datosGridView.sDatosGridView = {{"Nº Factura", "strNumFactura", "120", "Texto"},
                                        {"Su Nº Documento", "strSuDocumento", "160", "Texto"},
                                        {"F. Factura", "fecFecha", "100", "Fecha"},
                                        {"B. Imponible", "numTotalImporte", "120", "Importe"},
                                        {"IVA", "numTotalIva", "100", "Importe"},
                                        {"I.R.P.F.", "numImporteIrpf", "95", "Importe"},
                                        {"Importe Total", "numTotalFactura", "120", "Importe"},
                                        {"Código", sNombreCdClipro, "95", "Entero"},
                                        {"Nombre", sNomClienteCampo, "500", "Memo"},
                                        {"C.I.F.", "strNifCif", "140", "Texto"}}

        ' CrearColumnasGrid both defines the columns and returns the data that becomes the grid's
        ' source; the same title is passed twice.
        GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Modelo 111 - " & sInfo, datosGridView.sDatosGridView, "Modelo 111 - " & sInfo, sTabla, lSql, False, False, False, False, False, Nothing)
        BandedGridView1.OptionsView.ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Full refresh: four quarterly passes fill the summary boxes, then the yearly query replaces
    ''' the last quarter's grid, so the year view must stay last.
    ''' </summary>
    Private Sub Compras()
        ' An empty filter happens when cboSerie has been cleared; falling back to the IRPF-only
        ' condition keeps invoices without withholding out of the list.
        If sFiltroSerie = "" Then sFiltroSerie = " AND numImporteIrpf<>0 "

        Call Trimestre1()
        Call Trimestre2()
        Call Trimestre3()
        Call Trimestre4()

        sInfo = "FECHA DEL 1 DE ENERO AL 31 DE DICIEMBRE"
        ' The range 01/01 to 31/12 of txtAño covers the whole year; the same filter is used, so
        ' the yearly grid and the quarterly sums select the same kind of invoice.
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura FROM FacProveedores WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
    End Sub

    ''' <summary>
    ''' Sums the four money columns of FacProveedores under the WHERE clause in sFrase and writes
    ''' them to the summary boxes for quarter nTrimestre. Quarter 1 goes to the boxes ending in 0,
    ''' quarter 2 to those ending in 1, and so on.
    ''' </summary>
    Private Sub Resumen(ByVal nTrimestre As Integer, ByVal sFrase As String)

        Dim sSql As String
        ' With no WHERE grouping the query returns exactly one row; SUM yields NULL when no
        ' invoice matches, which is why each value passes through QuitarNuloN before reaching a
        ' box.
        sSql = "SELECT SUM(numTotalImporte) AS BI, SUM(numImporteIrpf) AS IRPF, SUM(numTotalIva) AS IVA, SUM(numTotalFactura) AS TOTAL FROM FacProveedores " & sFrase
        Dim dtDatos As DataTable : dtDatos = objFunciones.LlenarDataTable(sSql, False, Nothing)
        For Each drDatos As DataRow In dtDatos.Rows
            ' A value outside 1 to 4 matches no case, and no box is changed.
            Select Case nTrimestre
                Case 1
                    txtBiCom0.EditValue = objFunciones.QuitarNuloN(drDatos("BI"))
                    txtIvaCom0.EditValue = objFunciones.QuitarNuloN(drDatos("IVA"))
                    txtIrpf0.EditValue = objFunciones.QuitarNuloN(drDatos("IRPF"))
                    txtTotCom0.EditValue = objFunciones.QuitarNuloN(drDatos("TOTAL"))

                Case 2
                    txtBiCom1.EditValue = objFunciones.QuitarNuloN(drDatos("BI"))
                    txtIvaCom1.EditValue = objFunciones.QuitarNuloN(drDatos("IVA"))
                    txtIrpf1.EditValue = objFunciones.QuitarNuloN(drDatos("IRPF"))
                    txtTotCom1.EditValue = objFunciones.QuitarNuloN(drDatos("TOTAL"))

                Case 3
                    txtBiCom2.EditValue = objFunciones.QuitarNuloN(drDatos("BI"))
                    txtIvaCom2.EditValue = objFunciones.QuitarNuloN(drDatos("IVA"))
                    txtIrpf2.EditValue = objFunciones.QuitarNuloN(drDatos("IRPF"))
                    txtTotCom2.EditValue = objFunciones.QuitarNuloN(drDatos("TOTAL"))

                Case 4
                    txtBiCom3.EditValue = objFunciones.QuitarNuloN(drDatos("BI"))
                    txtIvaCom3.EditValue = objFunciones.QuitarNuloN(drDatos("IVA"))
                    txtIrpf3.EditValue = objFunciones.QuitarNuloN(drDatos("IRPF"))
                    txtTotCom3.EditValue = objFunciones.QuitarNuloN(drDatos("TOTAL"))
            End Select
        Next drDatos
    End Sub

    ''' <summary>
    ''' Clamps the typed year and then reloads everything.
    ''' </summary>
    Private Sub cbrYear_LostFocus(sender As Object, e As System.EventArgs) Handles txtAño.LostFocus
        Dim lYear As Long

        lYear = Year(Now)
        ' Any year before 2000 or after the current one is replaced by the current year; for
        ' example, 1999 or a future year both become Year(Now).
        If txtAño.EditValue < 2000 Then txtAño.EditValue = Year(Now)
        If txtAño.EditValue > lYear Then txtAño.EditValue = Year(Now)

        Call Compras()
    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Startup order matters: the search box and grid helpers are wired up first, then the year and
    ''' series are set, and only then is data loaded.
    ''' </summary>
    Private Sub frmMod111_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(GridControl, BandedGridView1, Me.Name, scBuscar, False)
        objFunciones.InicializaForm(Me, "")

        clsColorearRejilla = New clsEventosBANDEDGRID(BandedGridView1, False)

        txtAño.EditValue = Year(Now)

        ' The list holds "#" followed by the 26 letters A to Z, 27 entries in all.
        cboSerie.Properties.Items.Add("#")
        For nNum = Asc("A") To Asc("Z")
            cboSerie.Properties.Items.Add(Chr(nNum))
        Next
        ' Setting the text raises cboSerie_TextChanged, which sets sFiltroSerie to the IRPF-only
        ' condition before the first load.
        cboSerie.Text = "#"

        Call Compras()
    End Sub

    ''' <summary>
    ''' Shows January to March in the grid and fills the first row of summary boxes.
    ''' </summary>
    Private Sub Trimestre1()
        ' A zero year falls back to the current one before any date literal is built.
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = "   1º TRIMESTRE DE I.R.P.F.     DEL 1 DE ENERO AL 31 DE MARZO"
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura FROM FacProveedores WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        ' The WHERE clause repeats the grid's date range and filter, so the totals match the rows
        ' listed.
        Call Resumen(1, " WHERE fecFecha>='01/01/" & txtAño.EditValue & "' AND fecFecha<='31/03/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    ''' <summary>
    ''' Highlights this quarter's button in gold and resets the other three, then reloads only this
    ''' quarter behind the wait form.
    ''' </summary>
    Private Sub nb1tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb1tr.ElementClick

        nb2tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent

        ' Text colour for the deselected buttons depends on the active skin palette; for any
        ' palette other than these two it is left unchanged.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If

        nb1tr.Appearance.BackColor = Color.Gold
        nb1tr.Appearance.ForeColor = Color.Black

        ' The wait form is opened before the query and closed after it; if Trimestre1 throws,
        ' CerrarFrmEspere is not reached.
        Call AbrirFrmEspere()
        Call Trimestre1()
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps as Trimestre1 for April to June, writing to the second row of boxes.
    ''' </summary>
    Private Sub Trimestre2()
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = "   2º TRIMESTRE DE I.R.P.F.     DEL 1 DE ABRIL AL 30 DE JUNIO"
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura FROM FacProveedores WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        Call Resumen(2, " WHERE fecFecha>='01/04/" & txtAño.EditValue & "' AND fecFecha<='30/06/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    Private Sub nb2tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb2tr.ElementClick

        nb1tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If

        nb2tr.Appearance.BackColor = Color.Gold
        nb2tr.Appearance.ForeColor = Color.Black
        Call AbrirFrmEspere()
        Call Trimestre2()
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps for July to September, writing to the third row of boxes.
    ''' </summary>
    Private Sub Trimestre3()
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = "   3º TRIMESTRE DE I.R.P.F.     DEL 1 DE JULIO AL 31 DE SEPTIEMBRE"
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura FROM FacProveedores WHERE fecFecha>='01/07/" & txtAño.EditValue & "' AND fecFecha<='30/09/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        Call Resumen(3, " WHERE fecFecha>='01/07/" & txtAño.EditValue & "' AND fecFecha<='30/09/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    Private Sub nb3tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb3tr.ElementClick

        nb1tr.Appearance.BackColor = Color.Transparent
        nb2tr.Appearance.BackColor = Color.Transparent
        nb4tr.Appearance.BackColor = Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.ForeColor = Color.Black
            nb4tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.ForeColor = Color.White
            nb4tr.Appearance.ForeColor = Color.White
        End If
        nb3tr.Appearance.BackColor = Color.Gold
        nb3tr.Appearance.ForeColor = Color.Black
        Call AbrirFrmEspere()
        Call Trimestre3()
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Same steps for October to December, writing to the fourth row of boxes.
    ''' </summary>
    Private Sub Trimestre4()
        If txtAño.EditValue = 0 Then txtAño.Text = Year(Now)
        sInfo = "   4º TRIMESTRE DE I.R.P.F.     DEL 1 DE OCTUBRE AL 31 DE DICIEMBRE"
        CreaColumnsGrid("FacProveedores", "SELECT strNumFactura, fecFecha, strSuDocumento, numCdProvedor, strNomProve, strNifCif, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura FROM FacProveedores WHERE fecFecha>='01/10/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie & " ORDER BY strNumFactura", "strNomProve", "numCdProvedor")
        Call Resumen(4, " WHERE fecFecha>='01/10/" & txtAño.EditValue & "' AND fecFecha<='31/12/" & txtAño.EditValue & "' " & sFiltroSerie)
    End Sub

    ''' <summary>
    ''' Same highlighting pattern as nb1tr_ElementClick, with the fourth button selected.
    ''' </summary>
    Private Sub nb4tr_ElementClick(sender As Object, e As NavElementEventArgs) Handles nb4tr.ElementClick

        nb1tr.Appearance.BackColor = Color.Transparent
        nb2tr.Appearance.BackColor = Color.Transparent
        nb3tr.Appearance.BackColor = Color.Transparent

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nb1tr.Appearance.ForeColor = Color.Black
            nb2tr.Appearance.ForeColor = Color.Black
            nb3tr.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nb1tr.Appearance.ForeColor = Color.White
            nb2tr.Appearance.ForeColor = Color.White
            nb3tr.Appearance.ForeColor = Color.White
        End If

        nb4tr.Appearance.BackColor = Color.Gold
        nb4tr.Appearance.ForeColor = Color.Black
        Call AbrirFrmEspere()
        Call Trimestre4()
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Turns the combo text into sFiltroSerie: "#" keeps only invoices with withholding; a letter
    ''' also leaves out invoices whose strSerie equals that letter; empty text clears the filter.
    ''' </summary>
    Private Sub cboSerie_TextChanged(sender As Object, e As EventArgs) Handles cboSerie.TextChanged
        If cboSerie.Text <> "#" Then
            ' Single quotes are doubled so the typed text cannot end the SQL string literal early.
            If cboSerie.Text <> "" Then sFiltroSerie = " AND strSerie<>'" & Replace(cboSerie.Text, "'", "''") & "' AND numImporteIrpf<>0 "
        Else
            sFiltroSerie = " AND numImporteIrpf<>0 "
        End If
        ' The empty-text check runs last and overrides the branches above; Compras later turns the
        ' empty filter back into the IRPF-only condition.
        If cboSerie.Text = "" Then sFiltroSerie = ""
    End Sub

    ''' <summary>
    ''' Applies the current year and series to all four quarters and the yearly grid.
    ''' </summary>
    Private Sub nbFiltro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFiltro.ElementClick
        Call AbrirFrmEspere()
        Call Compras()
        Call CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Releases the form's child resources through DisposeAll, then the form itself.
    ''' </summary>
    Private Sub frmMod111_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

End Class
