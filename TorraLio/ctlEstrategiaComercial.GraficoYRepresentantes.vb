' Builds two views of the commercial strategy for the year in sAñoElegido: a monthly bar chart and
' a banded grid of per-representative monthly figures. CargarGrafico reads the yearly rows of
' EstrategiaComercial_Anual for two strTipo values and turns each row into one bar series.
' RefrescarRepre runs only on the summary page of TabPane1. When the main strategy grid has rows,
' it first has CargarRepres rebuild EstrategiaComercial_Repres from the PreClientes totals, then
' reads that table back into grdRepres with month bands and footer sums.
Imports System.Data.SqlClient

Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "Grafico"
    ''' <summary>
    ''' Draws one bar series per matching row of EstrategiaComercial_Anual, with twelve points each;
    ''' sTipo and sTipo2 are the two strTipo values compared.
    ''' </summary>
    Private Sub CargarGrafico(ByVal sTipo As String, ByVal sTipo2 As String)

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim anio As Integer
        ' Slots 1 to 12 hold the months in calendar order; slot 0 is never used.
        Dim NumEneT(12) As Single

        Dim a As Integer = 0
        Dim Series1 As DevExpress.XtraCharts.Series()

        ' Removing the old series first keeps repeated tab clicks from stacking series on the
        ' chart.
        ChartComparativa.Series.Clear()

        ChartComparativa.Series.Clear()

        'Si es la grafica de Facturacion Total
        sSql = "SELECT numEne, numFeb, numMar, numAbr, numMay, numJun, numJul, numAgo, numSep, numOct, numNov, numDic, strTipo, numAño" _
             & " FROM EstrategiaComercial_Anual" _
             & " WHERE numAño=" & sAñoElegido & " AND strTipo='" & sTipo2 & "'" _
             & " OR numAño=" & sAñoElegido & " AND strTipo='" & sTipo & " '"

        ' AND binds tighter than OR, so the WHERE clause keeps rows of the chosen year whose
        ' strTipo matches either argument.
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            For Each dr In dt.Rows
                ' ReDim without Preserve gives a fresh array for each row; the chart itself keeps
                ' the series already added to it.
                ReDim Series1(a)

                Series1(a) = New DevExpress.XtraCharts.Series(a, DevExpress.XtraCharts.ViewType.Bar)      'No quiero lineas pues meteria 1 linea por año pero y tipo

                ChartComparativa.Series.Add(Series1(a))
                ' Each column value is converted implicitly to Integer or Single on assignment.
                anio = dr("numAño")
                NumEneT(1) = dr("numEne")
                NumEneT(2) = dr("numFeb")
                NumEneT(3) = dr("numMar")
                NumEneT(4) = dr("numAbr")
                NumEneT(5) = dr("numMay")
                NumEneT(6) = dr("numJun")
                NumEneT(7) = dr("numJul")
                NumEneT(8) = dr("numAgo")
                NumEneT(9) = dr("numSep")
                NumEneT(10) = dr("numOct")
                NumEneT(11) = dr("numNov")
                NumEneT(12) = dr("numDic")

                ' The argument is the Spanish month name, and the value is the month figure passed
                ' through objFunciones.RedondearDec with 2, so all series share the same twelve
                ' categories on the axis.
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Enero", objFunciones.RedondearDec(NumEneT(1), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Febrero", objFunciones.RedondearDec(NumEneT(2), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Marzo", objFunciones.RedondearDec(NumEneT(3), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abril", objFunciones.RedondearDec(NumEneT(4), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mayo", objFunciones.RedondearDec(NumEneT(5), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Junio", objFunciones.RedondearDec(NumEneT(6), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Julio", objFunciones.RedondearDec(NumEneT(7), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Agosto", objFunciones.RedondearDec(NumEneT(8), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Septiembre", objFunciones.RedondearDec(NumEneT(9), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Octubre", objFunciones.RedondearDec(NumEneT(10), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Noviembre", objFunciones.RedondearDec(NumEneT(11), 2)))
                ChartComparativa.Series(a).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Diciembre", objFunciones.RedondearDec(NumEneT(12), 2)))

                ChartComparativa.Series(a).LabelsVisibility = True
                ' The legend shows the row's year and strTipo, so two rows of the same year are
                ' told apart by their type.
                ChartComparativa.Series(a).LegendText = "Año: " & anio & " " & dr("strTipo")

                ' The first row fills series 0; after it, a stays 1, so the second row creates and
                ' fills series 1.
                a = 1

            Next dr
        End If

        ' Task 2102 TRAZAS VERTICALES
        ChartComparativa.CrosshairOptions.ShowArgumentLabels = True
        ' The crosshair and legend settings run whether or not any rows were found.
        ChartComparativa.CrosshairOptions.ShowValueLabels = True
        ' mostramos las líneas
        ChartComparativa.CrosshairOptions.ShowValueLine = True
        ChartComparativa.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True

        ' With OnDataChanged, the Animate call replays the animation over the newly loaded series.
        ChartComparativa.AnimationStartMode = DevExpress.XtraCharts.ChartAnimationMode.OnDataChanged
        ChartComparativa.Animate()

    End Sub

    'TAB GRAFICO RESULTADOS
    Private Sub TabPane2_Click(sender As Object, e As EventArgs) Handles TabPane2.Click
        ' Page 0 compares billing objectives against achieved billing; any other page compares
        ' gross-margin objectives against achieved margin.
        If TabPane2.SelectedPageIndex = 0 Then
            CargarGrafico("OBJETIVOS FACTURACIÓN", "FACTURACIÓN CONSEGUIDA")           'Grafico Facturacion
        Else
            CargarGrafico("OBJETIVOS MARGEN BRUTO", "MARGEN BRUTO CONSEGUIDO")         'Grafico Margen
        End If
    End Sub
#End Region

#Region "grid Repre"

    ''' <summary>
    ''' Any click on TabPane1 calls RefrescarRepre, which does nothing unless the summary page
    ''' (index 1) is selected.
    ''' </summary>
    Private Sub TabPane1_Click(sender As Object, e As EventArgs) Handles TabPane1.Click
        RefrescarRepre()
    End Sub

    Public Sub RefrescarRepre()
        Dim TDisGrid As New Funciones.DiseñoGrid
        Dim sSql As String
        Dim dt As DataTable

        If TabPane1.SelectedPageIndex = 1 Then          'Resumen
            ' The wait form opened here is closed by CerrarFrmEspere at the end of this block.
            AbrirFrmEspere()

            ' Only when the main strategy grid has rows is the representative table regenerated
            ' from PreClientes before it is read.
            If grdEstrategiaView.RowCount > 0 Then  'Se generan los objetivos (se han obtenido 2 seg mas)
                CargarRepres()
            End If

            sSql = "SELECT numID, numAño, numCdRepre, numFact1, numMargen1, numFact2, numMargen2" _
                 & ", numFact3, numMargen3, numFact4, numMargen4, numFact5, numMargen5, numFact6, numMargen6" _
                 & ", numFact7, numMargen7, numFact8, numMargen8, numFact9, numMargen9, numFact10, numMargen10" _
                 & ", numFact11, numMargen11, numFact12, numMargen12 FROM EstrategiaComercial_Repres WHERE numAño=" & sAñoElegido

            ' Each entry gives caption, field name, width and data type; the field names must
            ' match the columns selected in sSql.
            TDisGrid.sDatosGridView = {{"Año ", "numAño", "70", "Entero"}, {"Representante", "numCdRepre", "200", "Entero"}, _
                                       {"Facturación", "numFact1", "100", "Importe"}, {"Benef. (MB)", "numMargen1", "100", "Importe"}, _
                                       {"Facturación", "numFact2", "100", "Importe"}, {"Benef. (MB)", "numMargen2", "100", "Importe"}, _
                                       {"Facturación", "numFact3", "100", "Importe"}, {"Benef. (MB)", "numMargen3", "100", "Importe"}, _
                                       {"Facturación", "numFact4", "100", "Importe"}, {"Benef. (MB)", "numMargen4", "100", "Importe"}, _
                                       {"Facturación", "numFact5", "100", "Importe"}, {"Benef. (MB)", "numMargen5", "100", "Importe"}, _
                                       {"Facturación", "numFact6", "100", "Importe"}, {"Benef. (MB)", "numMargen6", "100", "Importe"}, _
                                       {"Facturación", "numFact7", "100", "Importe"}, {"Benef. (MB)", "numMargen7", "100", "Importe"}, _
                                       {"Facturación", "numFact8", "100", "Importe"}, {"Benef. (MB)", "numMargen8", "100", "Importe"}, _
                                       {"Facturación", "numFact9", "100", "Importe"}, {"Benef. (MB)", "numMargen9", "100", "Importe"}, _
                                       {"Facturación", "numFact10", "100", "Importe"}, {"Benef. (MB)", "numMargen10", "100", "Importe"}, _
                                       {"Facturación", "numFact11", "100", "Importe"}, {"Benef. (MB)", "numMargen11", "100", "Importe"}, _
                                       {"Facturación", "numFact12", "100", "Importe"}, {"Benef. (MB)", "numMargen12", "100", "Importe"}}

            ' CrearColumnasGrid returns the DataTable that becomes the grid's data source.
            dt = objDesignerGridBand.CrearColumnasGrid(grdRepres, grdRepresView, "OBJETIVO FACTURACIÓN POR REPRESENTANTES", TDisGrid.sDatosGridView, "OBJETIVO FACTURACIÓN POR REPRESENTANTES", "EstrategiaComercial_Repres", _
                                                       sSql, False, False, False, False, False, Nothing)
            grdRepres.DataSource = dt
            grdRepresView.OptionsView.ShowViewCaption = True

            sSql = "SELECT numCdRepresentante, strNombre FROM Representantes ORDER BY numCdRepresentante "
            ' Passes the code and name query from Representantes together with the numCdRepre
            ' field name, tying that grid column to the list of sales representatives.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, grdRepresView, _
                                                 "numCdRepresentante", "Código", 80, "strNombre", "Comerciales", 150, "numCdRepre", _
                                                 False, False, False, "", "", 0, False, Nothing)

            ' Clearing the bands first lets each refresh rebuild them without duplicates.
            grdRepresView.Bands.Clear()
            grdRepresView.OptionsView.ShowBands = True              'Para que se vean las texto pat.superior    

            Dim Bandafin As DevExpress.XtraGrid.Views.BandedGrid.GridBand

            Bandafin = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            Bandafin = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            Bandafin.Name = "Representante"
            ' The representative column gets its own band, which is then pinned to the left so it
            ' stays visible while scrolling through the months.
            Bandafin.Columns.Add(grdRepresView.Columns("numCdRepre"))
            Bandafin.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Bandafin.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            Bandafin.AppearanceHeader.Options.UseTextOptions = True
            grdRepresView.Bands.Add(Bandafin)
            ' The band is looked up by the Name set above, so both strings must stay equal.
            grdRepresView.Bands("Representante").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left        'No se mueve la banda

            ' As with NumEneT, index 0 is unused, and band i holds month i.
            Dim BandaMes(12) As DevExpress.XtraGrid.Views.BandedGrid.GridBand

            For i = 1 To 12 Step 1
                BandaMes(i) = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
                ' MonthName(i, False) gives the full month name in the current culture;
                ' uppercased, i = 1 under a Spanish culture gives "ENERO".
                BandaMes(i).Name = UCase(MonthName(i, False))
                ' Column names are built from i, e.g. i = 3 puts numFact3 and numMargen3 under the
                ' third month's band.
                BandaMes(i).Columns.Add(grdRepresView.Columns("numFact" & i))
                BandaMes(i).Columns.Add(grdRepresView.Columns("numMargen" & i))
                BandaMes(i).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                BandaMes(i).AppearanceHeader.Options.UseTextOptions = True

                grdRepresView.Bands.Add(BandaMes(i))            'Se añade la banda asociada

            Next i

            For i = 1 To 12
                grdRepresView.Columns("numFact" & i).Summary.Clear()        'Si no esta vacio el resumen de la columna, lancaria error al añadir el item
                grdRepresView.Columns("numMargen" & i).Summary.Clear()        'Si no esta vacio el resumen de la columna, lancaria error al añadir el item
                ' Each month column gets a footer Sum formatted as currency with two decimals
                ' ("{0:c2}").
                grdRepresView.Columns("numFact" & i).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numFact" & i, "{0:c2}")})
                grdRepresView.Columns("numMargen" & i).Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numMargen" & i, "{0:c2}")})
            Next i
            grdRepresView.OptionsView.ShowFooter = True                 'Nos muestra el sumatorio del footer de la columna total

            CerrarFrmEspere()   'Al terminar se cierra la ventana

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds EstrategiaComercial_Repres with one row per representative, holding the monthly
    ''' billing and margin totals of confirmed or finished PreClientes records for the chosen year.
    ''' </summary>
    Private Sub CargarRepres()      'Para recargar la facturacion y margen al presupuesto de repres 'Si se cambia en las obserservacione ya no lo updetea porque no entra en la consulta de PreClientes, realizar otro mas orientado
        Dim sSql, sSql1, str_SqlInsert1, str_SqlInsert2 As String
        Dim num_ID As Long
        Dim dt, dt1 As DataTable
        Dim dr As DataRow

        ' The DELETE has no WHERE, so rows of every year are removed, not just those of
        ' sAñoElegido.
        objFunciones.ExecuteSql("DELETE FROM EstrategiaComercial_Repres", False, Nothing)

        sSql = "SELECT DATEPART(mm, fecFechaConfirmado) AS Mes, SUM(numTotalImporte) AS Total, SUM(numBenefMB) AS Margen, numCdRepresentante" _
             & " FROM PreClientes WHERE (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado = 'Confirmado'" _
             & " OR (DATEPART(yyyy, fecFechaConfirmado) = " & sAñoElegido & ") AND strEstado='Finalizado'" _
             & " GROUP BY DATEPART(mm, fecFechaConfirmado), numCdRepresentante ORDER BY numCdRepresentante"

        ' The query groups by month and representative. Because AND binds tighter than OR, it
        ' keeps rows of the chosen year whose strEstado is either 'Confirmado' or 'Finalizado'.
        dt = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            For Each dr In dt.Rows
                ' Because the table was just emptied, a representative's first group row finds
                ' nothing and inserts, and later months of that representative update that row.
                sSql1 = "SELECT numCdRepre FROM EstrategiaComercial_Repres WHERE numAño=" & sAñoElegido & " AND numCdRepre=" & dr("numCdRepresentante")
                dt1 = objFunciones.LlenarDataTable(sSql1, False, Nothing)

                If dt1.Rows.Count > 0 Then
                    ' Only the two columns of the group's month are written. For example, Mes 7
                    ' sets numFact7 and numMargen7 and leaves the other months as they are.
                    sSql1 = "UPDATE EstrategiaComercial_Repres" _
                          & " SET numFact" & Int(dr("Mes")) & "=" & objFunciones.PuntosXComas(dr("Total"), False) _
                          & ",numMargen" & Int(dr("Mes")) & "=" & objFunciones.PuntosXComas(dr("Margen"), False) _
                          & " WHERE numAño=" & sAñoElegido & " AND numCdRepre=" & dr("numCdRepresentante")

                Else
                    'Hay que crear uno nuevo
                    str_SqlInsert1 = "numID"
                    ' The ID comes from objFunciones.Contador for this table, not from the
                    ' database.
                    num_ID = objFunciones.Contador("EstrategiaComercial_Repres", "A")      'Como no esta Identity(200,1) ponemos max numCdpre+1
                    str_SqlInsert2 = num_ID
                    str_SqlInsert1 = str_SqlInsert1 + ",numAño"
                    str_SqlInsert2 = str_SqlInsert2 + "," & sAñoElegido
                    str_SqlInsert1 = str_SqlInsert1 + ",numCdRepre"
                    str_SqlInsert2 = str_SqlInsert2 + "," & dr("numCdRepresentante")
                    ' For example, a first group row for representative 5 with Mes 3 inserts
                    ' numID, numAño, numCdRepre = 5, numFact3 and numMargen3; a later Mes 7 row
                    ' for 5 then takes the UPDATE branch.
                    str_SqlInsert1 = str_SqlInsert1 + ",numFact" & Int(dr("Mes"))
                    str_SqlInsert2 = str_SqlInsert2 + "," & objFunciones.PuntosXComas(dr("Total"), False)
                    str_SqlInsert1 = str_SqlInsert1 + ",numMargen" & Int(dr("Mes"))
                    str_SqlInsert2 = str_SqlInsert2 + "," & objFunciones.PuntosXComas(dr("Margen"), False)

                    ' The column and value lists are built in the same order, so their positions
                    ' line up.
                    sSql1 = "INSERT INTO EstrategiaComercial_Repres (" & str_SqlInsert1 & ") VALUES (" & str_SqlInsert2 & ")"
                End If

                ' Runs the UPDATE or INSERT for each group row before the next existence check, so
                ' that check sees rows created earlier in the loop.
                objFunciones.ExecuteSql(sSql1, False, Nothing)
            Next dr
        End If


    End Sub

#End Region


End Class
