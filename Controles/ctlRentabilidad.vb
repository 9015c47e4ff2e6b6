' A user control around a DevExpress ChartControl that draws a single bar series, either from
' monthly invoice sums read from the database or from values the caller passes in. The four
' monthly methods follow the same path. Each clears the chart, adds a fresh bar series and asks
' for the earliest and latest invoice date for the chosen reference, customer, supplier,
' representative or carrier. It then runs one monthly-sum query per year and adds twelve points
' per year, empty months included. A running total across the whole year range ends up in the
' chart title. The grid-based and rental methods build points directly from a BandedGridView's
' rows or from three numbers, and every public chart method replaces the series left by the
' previous call.
Imports System.Windows.Forms
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid

''' <summary>
''' Every method writes ChartControl1.Titles(0) without checking, so the chart must already hold at
''' least one title.
''' </summary>
Public Class ctlRentabilidad
    ''' <summary>
    ''' Last reference passed to VentasRef.
    ''' </summary>
    Dim sReferencia As String = ""
    ''' <summary>
    ''' Year counter shared by the four monthly methods; after a call it is left one past the last
    ''' year charted, e.g. 2024 after a range ending in 2023.
    ''' </summary>
    Dim nAño As Integer = 0
    Dim nCdCliente As Long = 0
    Dim nCdProve As Long = 0
    ''' <summary>
    ''' Holds the "Cliente"/other switch after ComprasVentas but the passed name after
    ''' VentasRepresentante and VentasTransportista, so its meaning depends on which method ran
    ''' last.
    ''' </summary>
    Dim strCliPro As String = ""
    ''' <summary>
    ''' Code of the customer, supplier, representative or carrier used by the last of those three
    ''' methods.
    ''' </summary>
    Dim nCdCodigo As Long = 0

    Public Event DobleClick()

    ''' <summary>
    ''' Charts month-by-month sales of one article reference across every year from its first to its
    ''' last invoice. It sums invoice line amounts (ConFacClientes.numImporte) joined to customer
    ''' invoices by invoice number.
    ''' </summary>
    Public Sub VentasRef(ByVal sRef As String)

        ' Clearing first means Series(0) below is always the series created on the next line.
        ChartControl1.Series.Clear()

        Dim d As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Add(d)

        sReferencia = sRef
        Dim sSQL As String
        ' Single quotes in the reference are doubled so a value such as O'Neil stays inside the
        ' SQL string literal; the aggregate query yields one row with the earliest and latest
        ' invoice dates.
        sSQL = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " & _
               "FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " & _
               "WHERE ConFacClientes.strReferencia = '" & Replace(sRef, "'", "''") & "'"

        Dim dtChartRef, dtDatos As DataTable
        dtChartRef = objFunciones.LlenarDataTable(sSQL)
        Dim drChartRef As DataRow
        Dim nAñoMin As Long
        Dim nAñoMax As Long

        If dtChartRef.Rows.Count > 0 Then
            drChartRef = dtChartRef.Rows(0)
            ' MIN over no matching lines returns NULL, so a reference with no sales leaves an
            ' empty chart with a blank title and stops here.
            If IsDBNull(drChartRef.Item("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' Only the years of the two dates are kept; e.g. dates in March 2019 and June 2022
                ' give the range 2019 to 2022, four years and 48 bars.
                nAñoMin = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMin"))))
                nAñoMax = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMax"))))
            End If
        End If
        nAño = nAñoMin

        Dim sAño As String()
        Dim i As Integer
        Dim nImporte As Double

        ' One monthly query per year; each pass appends twelve points, so the series grows by 12
        ' times the number of years in the range.
        While nAño <= nAñoMax
            ' Year bounds are written as day/month/year text literals, and the result has one row
            ' per month that has lines, ordered by month.
            sSQL = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(dbo.ConFacClientes.numImporte) AS Suma, " & vbCrLf & _
                   "            ConFacClientes.strReferencia FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " & vbCrLf & _
                   "            WHERE FacClientes.fecFecha>='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND " & _
                   "ConFacClientes.strReferencia = '" & Replace(sRef, "'", "''") & "' " & _
                   "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha), ConFacClientes.strReferencia " & _
                   "ORDER BY Año, Mes"

            dtDatos = objFunciones.LlenarDataTable(sSQL)

            Dim drPivot1 As DataRow
            ' ReDim (12) gives indexes 0 to 12, so the month number from DATEPART (1 to 12)
            ' indexes the array directly and index 0 is never read; without Preserve, it also
            ' discards the previous year's values.
            ReDim sAño(12)
            ' Pivot step: each row's Suma lands in the slot for its month, and months with no
            ' invoices stay Nothing.
            For Each drPivot1 In dtDatos.Rows
                sAño(drPivot1.Item("Mes")) = drPivot1.Item("Suma")
            Next

            For i = 1 To 12
                ' Every month, including empty ones, goes through RedondearDec with 2 decimals
                ' before it is plotted and added to the total.
                sAño(i) = objFunciones.RedondearDec(sAño(i), 2)
                Select Case i
                    Case 1
                        ' The argument label is the month abbreviation in parentheses plus the
                        ' year, e.g. "(Ene) 2021", so months from different years stay distinct
                        ' points on the axis.
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ene) " & nAño, New Object() {sAño(i)}))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Feb) " & nAño, New Object() {sAño(i)}))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Mar) " & nAño, New Object() {sAño(i)}))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Abr) " & nAño, New Object() {sAño(i)}))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(May) " & nAño, New Object() {sAño(i)}))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jun) " & nAño, New Object() {sAño(i)}))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jul) " & nAño, New Object() {sAño(i)}))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ago) " & nAño, New Object() {sAño(i)}))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Sep) " & nAño, New Object() {sAño(i)}))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Oct) " & nAño, New Object() {sAño(i)}))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Nov) " & nAño, New Object() {sAño(i)}))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Dic) " & nAño, New Object() {sAño(i)}))
                End Select
                ' nImporte is declared outside the year loop, so it totals every month of every
                ' year; e.g. 1200.50 in 2021 plus 300 in 2022 gives 1500.50.
                nImporte = objFunciones.RedondearDec(nImporte + CDbl(sAño(i)), 2)
            Next

            nAño += 1
        End While

        ' The crosshair shows the hovered bar's month label, its value and a value line.
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        ChartControl1.Titles(0).Text = "Facturación"
        ChartControl1.Series(0).LegendText = ""

        ' The final title is the grand total over the whole year range, formatted with two
        ' decimals and a euro sign.
        ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporte, 2) & " €"

        ' An empty reference blanks the title even though the bars have already been added.
        If sRef = "" Then
            ChartControl1.Titles(0).Text = ""
        End If

        ' Animation runs once, after all points are in place.
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Charts monthly invoice totals (numTotalImporte from the invoice header) for one customer
    ''' when sCliPro is "Cliente", and for one supplier for any other value.
    ''' </summary>
    Public Sub ComprasVentas(ByVal nCodigo As Long, ByVal sCliPro As String)

        ChartControl1.Series.Clear()

        Dim d As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Add(d)
        Dim sSQL As String
        strCliPro = sCliPro
        nCdCodigo = nCodigo

        ' The code is numeric and concatenated directly; customer invoices are filtered on
        ' numCdCliente and supplier invoices on numCdProvedor.
        If sCliPro = "Cliente" Then
            sSQL = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " & _
                    "FROM FacClientes WHERE FacClientes.numCdCliente=" & nCodigo
        Else
            sSQL = "SELECT MIN(FacProveedores.fecFecha) AS AñoMin, MAX(FacProveedores.fecFecha) AS AñoMax " & _
                   "FROM FacProveedores WHERE FacProveedores.numCdProvedor=" & nCodigo
        End If

        Dim dtChartRef, dtDatos As DataTable
        dtChartRef = objFunciones.LlenarDataTable(sSQL)
        Dim drChartRef As DataRow
        Dim nAñoMin As Long
        Dim nAñoMax As Long

        If dtChartRef.Rows.Count > 0 Then
            drChartRef = dtChartRef.Rows(0)
            ' A code with no invoices gives a NULL minimum, so the chart is emptied, its title
            ' cleared and the method ends.
            If IsDBNull(drChartRef.Item("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' A year is taken only from a value IsDate accepts; if either check fails, that
                ' bound keeps its initial 0.
                If IsDate(drChartRef.Item("AñoMin")) Then
                    nAñoMin = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMin"))))
                End If
                If IsDate(drChartRef.Item("AñoMax")) Then
                    nAñoMax = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMax"))))
                End If
            End If
        End If
        nAño = nAñoMin

        Dim sAño As String()
        Dim i As Integer
        Dim nImporte As Double

        While nAño <= nAñoMax
            ' The inner join to Clientes or Proveedores means only invoices whose code matches a
            ' master record are summed.
            If sCliPro = "Cliente" Then
                sSQL = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " & _
                       "SUM(FacClientes.numTotalImporte) As Suma " & _
                       "FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " & _
                       "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND " & _
                       "(FacClientes.numCdCliente = " & nCodigo & ") " & _
                       "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) " & _
                       "ORDER BY Año, Mes"
            Else
                sSQL = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, " & _
                       "SUM(FacProveedores.numTotalImporte) As Suma " & _
                       "FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " & _
                       "WHERE FacProveedores.fecFecha >='01/01/" & nAño & "' AND FacProveedores.fecFecha <='31/12/" & nAño & "' AND " & _
                       "(FacProveedores.numCdProvedor = " & nCodigo & ") " & _
                       "GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha) " & _
                       "ORDER BY Año, Mes"
            End If

            dtDatos = objFunciones.LlenarDataTable(sSQL)

            Dim drPivot1 As DataRow
            ReDim sAño(12)
            ' Same month pivot as in VentasRef: one slot per month, and empty months stay Nothing.
            For Each drPivot1 In dtDatos.Rows
                sAño(drPivot1.Item("Mes")) = drPivot1.Item("Suma")
            Next

            For i = 1 To 12
                sAño(i) = objFunciones.RedondearDec(sAño(i), 2)
                Select Case i
                    Case 1
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ene) " & nAño, New Object() {sAño(i)}))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Feb) " & nAño, New Object() {sAño(i)}))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Mar) " & nAño, New Object() {sAño(i)}))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Abr) " & nAño, New Object() {sAño(i)}))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(May) " & nAño, New Object() {sAño(i)}))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jun) " & nAño, New Object() {sAño(i)}))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jul) " & nAño, New Object() {sAño(i)}))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ago) " & nAño, New Object() {sAño(i)}))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Sep) " & nAño, New Object() {sAño(i)}))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Oct) " & nAño, New Object() {sAño(i)}))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Nov) " & nAño, New Object() {sAño(i)}))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Dic) " & nAño, New Object() {sAño(i)}))
                End Select
                ' A running total across all years, as in VentasRef.
                nImporte = objFunciones.RedondearDec(nImporte + CDbl(sAño(i)), 2)
            Next
            ' These settings, the title and Animate run once per year inside the loop, so the
            ' title left after the last year shows the total for the whole range.
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            Dim sSQLTitulo As String

            If sCliPro = "Cliente" Then
                sSQLTitulo = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            Else
                sSQLTitulo = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", nCodigo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
            End If
            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporte, 2) & " €"

            ChartControl1.Series(0).LegendText = ""
            ChartControl1.Animate()

            ' Advances the shared year field; the loop ends once it passes the latest invoice
            ' year.
            nAño += 1
        End While

    End Sub

    ''' <summary>
    ''' Charts monthly sales for one sales representative by summing the invoice line amounts of
    ''' customer invoices whose numCdRepresentante matches. sNombre is only stored in strCliPro.
    ''' </summary>
    Public Sub VentasRepresentante(ByVal nCodigo As Long, ByVal sNombre As String)

        ChartControl1.Series.Clear()

        Dim d As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Add(d)
        Dim sSQL As String
        strCliPro = sNombre
        nCdCodigo = nCodigo

        ' The date range is taken from invoice headers for this representative, so years without
        ' lines still get twelve zero-valued points if they fall inside it.
        sSQL = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " & _
                "FROM FacClientes WHERE FacClientes.numCdRepresentante=" & nCodigo


        Dim dtChartRef, dtDatos As DataTable
        dtChartRef = objFunciones.LlenarDataTable(sSQL)
        Dim drChartRef As DataRow
        Dim nAñoMin As Long
        Dim nAñoMax As Long

        If dtChartRef.Rows.Count > 0 Then
            drChartRef = dtChartRef.Rows(0)
            If IsDBNull(drChartRef.Item("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' A minimum that is not a date ends the method here, leaving the new series empty
                ' and the previous title in place.
                If IsDate(drChartRef.Item("AñoMin")) Then
                    nAñoMin = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMin"))))
                Else
                    Exit Sub
                End If
                ' AñoMax is converted without its own IsDate check; it comes from the same
                ' aggregate row as AñoMin.
                nAñoMax = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMax"))))
            End If
        End If
        nAño = nAñoMin

        Dim sAño As String()
        Dim i As Integer
        Dim nImporte As Double

        While nAño <= nAñoMax
            ' Sums line amounts rather than header totals, grouped by month of the invoice date.
            sSQL = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(ConFacClientes.numImporte) AS Suma " & _
                       "FROM FacClientes INNER JOIN                       ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " & _
                       "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdRepresentante = " & nCodigo & ") " & _
                       "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"

            dtDatos = objFunciones.LlenarDataTable(sSQL)

            Dim drPivot1 As DataRow
            ReDim sAño(12)
            For Each drPivot1 In dtDatos.Rows
                sAño(drPivot1.Item("Mes")) = drPivot1.Item("Suma")
            Next

            For i = 1 To 12
                sAño(i) = objFunciones.RedondearDec(sAño(i), 2)
                Select Case i
                    Case 1
                        ' Labels in this method have no parentheses or space, e.g. "Ene2021".
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene" & nAño, New Object() {sAño(i)}))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb" & nAño, New Object() {sAño(i)}))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar" & nAño, New Object() {sAño(i)}))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr" & nAño, New Object() {sAño(i)}))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May" & nAño, New Object() {sAño(i)}))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun" & nAño, New Object() {sAño(i)}))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul" & nAño, New Object() {sAño(i)}))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago" & nAño, New Object() {sAño(i)}))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep" & nAño, New Object() {sAño(i)}))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct" & nAño, New Object() {sAño(i)}))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov" & nAño, New Object() {sAño(i)}))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic" & nAño, New Object() {sAño(i)}))
                End Select
                nImporte = objFunciones.RedondearDec(nImporte + CDbl(sAño(i)), 2)
            Next
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ' Rewritten on every pass; the last pass leaves the total of the whole range.
            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporte, 2) & " €"

            ChartControl1.Animate()

            nAño += 1
        End While

    End Sub

    ''' <summary>
    ''' Charts monthly shipping charges (numPortes on the customer invoice header) for invoices
    ''' assigned to one carrier, under a series named "Portes".
    ''' </summary>
    Public Sub VentasTransportista(ByVal nCodigo As Long, ByVal sNombre As String)

        ChartControl1.Series.Clear()

        Dim d As New DevExpress.XtraCharts.Series("Portes", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Add(d)
        Dim sSQL As String
        strCliPro = sNombre
        nCdCodigo = nCodigo

        sSQL = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " & _
                "FROM FacClientes WHERE FacClientes.numCdTransportista=" & nCodigo


        Dim dtChartRef, dtDatos As DataTable
        dtChartRef = objFunciones.LlenarDataTable(sSQL)
        Dim drChartRef As DataRow
        Dim nAñoMin As Long
        Dim nAñoMax As Long

        If dtChartRef.Rows.Count > 0 Then
            drChartRef = dtChartRef.Rows(0)
            ' No invoices for this carrier gives a NULL minimum: the chart is emptied, the title
            ' blanked, and nothing is queried per year.
            If IsDBNull(drChartRef.Item("AñoMin")) Then
                ChartControl1.Series.Clear()
                ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                If IsDate(drChartRef.Item("AñoMin")) Then
                    nAñoMin = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMin"))))
                Else
                    Exit Sub
                End If
                nAñoMax = objFunciones.QuitarNuloN(Year(CDate(drChartRef.Item("AñoMax"))))
            End If
        End If
        nAño = nAñoMin

        Dim sAño As String()
        Dim i As Integer
        Dim nImporte As Double

        While nAño <= nAñoMax
            ' No join is needed, because the charge is read directly from FacClientes.
            sSQL = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(FacClientes.numPortes) AS Suma " & _
                       "FROM FacClientes " & _
                       "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdTransportista = " & nCodigo & ") " & _
                       "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"

            dtDatos = objFunciones.LlenarDataTable(sSQL)

            Dim drPivot1 As DataRow
            ReDim sAño(12)
            For Each drPivot1 In dtDatos.Rows
                sAño(drPivot1.Item("Mes")) = drPivot1.Item("Suma")
            Next

            For i = 1 To 12
                sAño(i) = objFunciones.RedondearDec(sAño(i), 2)
                Select Case i
                    Case 1
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene" & nAño, New Object() {sAño(i)}))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb" & nAño, New Object() {sAño(i)}))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar" & nAño, New Object() {sAño(i)}))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr" & nAño, New Object() {sAño(i)}))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May" & nAño, New Object() {sAño(i)}))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun" & nAño, New Object() {sAño(i)}))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul" & nAño, New Object() {sAño(i)}))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago" & nAño, New Object() {sAño(i)}))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep" & nAño, New Object() {sAño(i)}))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct" & nAño, New Object() {sAño(i)}))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov" & nAño, New Object() {sAño(i)}))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic" & nAño, New Object() {sAño(i)}))
                End Select
                ' Running total of shipping charges across every year in the range; it feeds the
                ' title below.
                nImporte = objFunciones.RedondearDec(nImporte + CDbl(sAño(i)), 2)
            Next

            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(nImporte, 2) & " €"

            ChartControl1.Animate()
            nAño += 1
        End While

    End Sub

    Private Sub ChartControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Plots one bar per row of the given grid view, in the view's row order, valued by numCantidad
    ''' and labelled by movement type and date.
    ''' </summary>
    Public Sub EvolucionRef(ByVal objBandedView As BandedGridView)
        Dim nCont As Integer
        ' The series is created before Clear and added right after it, so Series(0) in the loop is
        ' this series.
        Dim d As New DevExpress.XtraCharts.Series("Evolución", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(d)
        ' The loop runs from 0 to RowCount-1, so an empty view yields an empty series while the
        ' title is still set.
        For nCont = 0 To objBandedView.RowCount - 1
            ' The argument joins the two cell values with a space, so two rows with the same type
            ' and date share one argument label.
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(objBandedView.GetRowCellValue(nCont, "strTipoMov") & " " & objBandedView.GetRowCellValue(nCont, "fecFecha"), New Object() {objBandedView.GetRowCellValue(nCont, "numCantidad")}))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Evolución Referencia"
        ChartControl1.Series(0).LegendText = ""

        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Same pattern as EvolucionRef: one bar per grid row, labelled by client code and name and
    ''' valued by the row's nTotal.
    ''' </summary>
    Public Sub EstadisticaClieNuevos(ByVal objBandedView As BandedGridView)
        Dim nCont As Integer
        Dim d As New DevExpress.XtraCharts.Series("Estadística", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(d)
        For nCont = 0 To objBandedView.RowCount - 1
            ' Prefixing the client code keeps labels distinct when two clients share a name.
            ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(objBandedView.GetRowCellValue(nCont, "numCdCliente") & " " & objBandedView.GetRowCellValue(nCont, "strNombre"), New Object() {objBandedView.GetRowCellValue(nCont, "nTotal")}))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Estadística Clientes Nuevos"
        ChartControl1.Series(0).LegendText = ""

        ChartControl1.Animate()
    End Sub
    ''' <summary>
    ''' Plots three fixed bars: cost price, total rental amount and profit. Each Single is widened
    ''' to Double for the point value, and all three are drawn as given, with none derived from the
    ''' others here.
    ''' </summary>
    Public Sub AlquileresCodigoBarra(ByVal nCoste As Single, ByVal nImpoAlquilado As Single, ByVal nBeneficio As Single)
        Dim d As New DevExpress.XtraCharts.Series("Estadística", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        ChartControl1.Series.Add(d)

        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Precio Coste", New Double() {nCoste}))

        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Importe Total Alquiler", New Double() {nImpoAlquilado}))

        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Importe Beneficio", New Double() {nBeneficio}))

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ' The title is fixed text; unlike the monthly charts, no total is computed here.
        ChartControl1.Titles(0).Text = "Estadística"
        ChartControl1.Series(0).LegendText = ""

        ChartControl1.Animate()
    End Sub

End Class
