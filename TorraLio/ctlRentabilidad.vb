' A user control around a DevExpress bar chart that redraws itself for one of several views:
' monthly invoicing by product reference, by customer or supplier, by representative or by
' carrier, plus charts built from a banded grid's rows and from three rental figures. The four
' database views follow the same path. Each clears the chart and adds one bar series. It queries
' the first and last invoice dates to get a year range. For each year it fetches per-month sums
' into a 12-slot array and adds twelve points, keeping a running total in the title. Every public
' method replaces the chart's series first, so they can be called in any order. They share the
' nAño field as their year counter.
Imports Funciones

Public Class ctlRentabilidad

    ''' <summary>
    ''' Holds the raw reference last passed to VentasRef, before its quotes are doubled for SQL.
    ''' </summary>
    Private sReferencia As String = ""
    ''' <summary>
    ''' Serves as the For counter of all four year loops. After a completed call it holds one past
    ''' the last year drawn, e.g. 2024 after charting 2021 to 2023.
    ''' </summary>
    Private nAño As Integer = 0
    Private nCdCliente As Long = 0
    Private nCdProve As Long = 0
    ''' <summary>
    ''' Records the last sCliPro of ComprasVentas. VentasRepresentante and VentasTransportista store
    ''' a name here instead, so its value is not always "Cliente" or another type word.
    ''' </summary>
    Private strCliPro As String = ""
    ''' <summary>
    ''' Code of the customer, supplier, representative or carrier most recently charted by
    ''' ComprasVentas, VentasRepresentante or VentasTransportista.
    ''' </summary>
    Private nCdCodigo As Long = 0

    Public Event DobleClick()

    Public Sub VentasRef(ByVal sRef As String)

        ' Clearing first guarantees that Series(0) used below is the series created in this call.
        ChartControl1.Series.Clear()

        Dim sq As String,
            fTotalAño As Decimal

        Dim seVentas As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        Me.ChartControl1.Series.Add(seVentas)

        sReferencia = sRef
        ' Doubling single quotes keeps the reference a single SQL literal, e.g. O'Brien becomes
        ' O''Brien. Only sRefSql is put into the SQL text; sRef is kept unchanged in sReferencia.
        Dim sRefSql As String = Replace(sRef, "'", "''")

        ' An aggregate without GROUP BY returns exactly one row even when nothing matches, with
        ' both columns null. The null check below relies on this to detect a reference that was
        ' never invoiced.
        sq = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " &
                "FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " &
                "WHERE ConFacClientes.strReferencia = '" & sRefSql & "'"

        Dim nUltimoAño As Long,
            nPrimerAño As Long,
            rwMinMax As DataRow
        Dim dtbMinMax As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
        If dtbMinMax.Rows.Count > 0 Then
            rwMinMax = dtbMinMax.Rows(0)
            If IsDBNull(rwMinMax("AñoMin")) Then
                ChartControl1.Series.Clear()
                ' Titles(0) must already exist on ChartControl1, otherwise this line and the later
                ' title updates fail.
                Me.ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' Only the years of the two dates matter, e.g. 15/03/2021 and 02/07/2023 give the
                ' range 2021 to 2023.
                nPrimerAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMin")))
                nUltimoAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMax")))
            End If
        End If
        ' Every year in the range is visited, including years in between that have no invoices, so
        ' each still adds twelve points.
        For nAño = nPrimerAño To nUltimoAño
            ' The day/month/year bounds are plain text, so how the server reads them depends on
            ' its date format settings. Grouping also by the fixed reference still yields at most
            ' one row per month.
            sq = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(dbo.ConFacClientes.numImporte) AS Suma, 
            ConFacClientes.strReferencia FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura 
            WHERE FacClientes.fecFecha>='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND ConFacClientes.strReferencia = '" & sRefSql & "' " &
                  "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha), ConFacClientes.strReferencia " &
                  "ORDER BY Año, Mes"
            ' Slots 1 to 12 are indexed by month number and slot 0 is never used. The array is
            ' declared inside the loop, so each year starts with empty slots, and months without a
            ' row keep Nothing.
            Dim rwTotales As DataRow,
                aMeses(12) As String,
                dtbTotales As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
            For Each rwTotales In dtbTotales.Rows
                ' Mes comes from DATEPART(mm) and is 1 to 12, so it picks the slot directly. Suma
                ' is stored through an implicit conversion to String.
                aMeses(rwTotales("Mes")) = rwTotales("Suma")
            Next
            ' All twelve months are plotted whether or not they had a row, so each year adds
            ' exactly twelve bars in calendar order after the previous year's.
            For nMes As Integer = 1 To 12
                aMeses(nMes) = objFunciones.RedondearDec(aMeses(nMes), 2)
                Select Case nMes
                    Case 1
                        ' The argument joins the month abbreviation and the year, e.g. "(Ene)
                        ' 2022". Each bar is therefore distinct across years instead of merging
                        ' January of different years.
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ene) " & nAño, aMeses(nMes)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Feb) " & nAño, aMeses(nMes)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Mar) " & nAño, aMeses(nMes)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Abr) " & nAño, aMeses(nMes)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(May) " & nAño, aMeses(nMes)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jun) " & nAño, aMeses(nMes)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jul) " & nAño, aMeses(nMes)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ago) " & nAño, aMeses(nMes)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Sep) " & nAño, aMeses(nMes)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Oct) " & nAño, aMeses(nMes)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Nov) " & nAño, aMeses(nMes)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Dic) " & nAño, aMeses(nMes)))
                End Select
                ' fTotalAño is declared outside the year loop and never reset, so it accumulates
                ' every month of every year. For example, 1200 in 2021 and 800 in 2022 end as a
                ' title of 2000 formatted to two decimals.
                fTotalAño = objFunciones.RedondearDec(fTotalAño + aMeses(nMes), 2)
            Next
        Next

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        ' This text is overwritten two lines later, so the visible title is the total line.
        Me.ChartControl1.Titles(0).Text = "Facturación"
        Me.ChartControl1.Series(0).LegendText = ""
        Me.ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(fTotalAño, 2) & " €"

        ' An empty reference still gets its bars drawn, but its title is blanked afterwards.
        If sRef = "" Then Me.ChartControl1.Titles(0).Text = ""

        Me.ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Charts header totals (numTotalImporte) month by month for one customer when sCliPro is
    ''' "Cliente". Any other sCliPro value is treated as a supplier and reads FacProveedores
    ''' instead.
    ''' </summary>
    Public Sub ComprasVentas(ByVal nCodigo As Long, ByVal sCliPro As String)

        ChartControl1.Series.Clear()

        Dim sq As String,
            fTotalAño As Single

        Dim seVentas As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        Me.ChartControl1.Series.Add(seVentas)
        strCliPro = sCliPro
        nCdCodigo = nCodigo

        ' The same "Cliente" test is repeated inside the year loop and for the name lookup, so all
        ' three branches stay on the same table.
        If sCliPro = "Cliente" Then
            sq = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " &
                        "FROM FacClientes WHERE FacClientes.numCdCliente=" & nCodigo
        Else
            sq = "SELECT MIN(FacProveedores.fecFecha) AS AñoMin, MAX(FacProveedores.fecFecha) AS AñoMax " &
                      "FROM FacProveedores WHERE FacProveedores.numCdProvedor=" & nCodigo
        End If

        Dim nUltimoAño As Long,
            nPrimerAño As Long,
            rwMinMax As DataRow
        Dim dtbMinMax As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
        If dtbMinMax.Rows.Count > 0 Then
            rwMinMax = dtbMinMax.Rows(0)
            If IsDBNull(rwMinMax("AñoMin")) Then
                ChartControl1.Series.Clear()
                Me.ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' The IsDate guards leave a year at 0 when the value is not a date. For example, a
                ' valid AñoMin with a non-date AñoMax makes the loop range run from that year down
                ' to 0, which yields no iterations.
                If IsDate(rwMinMax("AñoMin")) Then nPrimerAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMin")))
                If IsDate(rwMinMax("AñoMax")) Then nUltimoAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMax")))
            End If
        End If

        For nAño = nPrimerAño To nUltimoAño

            If sCliPro = "Cliente" Then
                ' The inner join with Clientes drops invoices whose customer code has no Clientes
                ' row. The min/max query has no such join, so those invoices can still widen the
                ' year range.
                sq = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " &
                          "SUM(FacClientes.numTotalImporte) As Suma " &
                          "FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente " &
                          "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' AND (FacClientes.numCdCliente = " & nCodigo & ") " &
                          "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) " &
                          "ORDER BY Año, Mes"
            Else
                ' FacProveedores.numCdProvedor is joined to Proveedores.numCdProveedor; the two
                ' column names differ exactly as written and must be kept that way.
                sq = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, " &
                          "SUM(FacProveedores.numTotalImporte) As Suma " &
                          "FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor " &
                          "WHERE FacProveedores.fecFecha >='01/01/" & nAño & "' AND FacProveedores.fecFecha <='31/12/" & nAño & "' AND (FacProveedores.numCdProvedor = " & nCodigo & ") " &
                          "GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha) " &
                          "ORDER BY Año, Mes"
            End If

            Dim rwTotales As DataRow,
                aMeses(12) As String,
                dtbTotales As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
            For Each rwTotales In dtbTotales.Rows
                aMeses(rwTotales("Mes")) = rwTotales("Suma")
            Next
            For nMes As Integer = 1 To 12
                aMeses(nMes) = objFunciones.RedondearDec(aMeses(nMes), 2)
                Select Case nMes
                    Case 1
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ene) " & nAño, aMeses(nMes)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Feb) " & nAño, aMeses(nMes)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Mar) " & nAño, aMeses(nMes)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Abr) " & nAño, aMeses(nMes)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(May) " & nAño, aMeses(nMes)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jun) " & nAño, aMeses(nMes)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Jul) " & nAño, aMeses(nMes)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Ago) " & nAño, aMeses(nMes)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Sep) " & nAño, aMeses(nMes)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Oct) " & nAño, aMeses(nMes)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Nov) " & nAño, aMeses(nMes)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("(Dic) " & nAño, aMeses(nMes)))
                End Select
                fTotalAño = objFunciones.RedondearDec(fTotalAño + aMeses(nMes), 2)
            Next

            ' Unlike VentasRef, these steps run inside the year loop, so the title and animation
            ' are refreshed once per year. The title left after the last year carries the total
            ' over all years.
            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            ' Shows a value label on every bar; VentasRef leaves this setting alone.
            Me.ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Dim strProve As String
            If sCliPro = "Cliente" Then
                strProve = objFunciones.Vinculo("Clientes", "strNombre", "numCdCliente", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            Else
                strProve = objFunciones.Vinculo("Proveedores", "strNombre", "numCdProveedor", nCodigo, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
            End If
            ' The title shows only the amount; the looked-up name in strProve is not part of it.
            Me.ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(fTotalAño, 2) & " €"
            Me.ChartControl1.Series(0).LegendText = ""
            Me.ChartControl1.Animate()
        Next
    End Sub

    ''' <summary>
    ''' Charts the sum of line amounts (ConFacClientes.numImporte) per month for customer invoices
    ''' whose header carries representative nCodigo. sNombre is only stored in strCliPro.
    ''' </summary>
    Public Sub VentasRepresentante(ByVal nCodigo As Long, ByVal sNombre As String)

        ChartControl1.Series.Clear()

        Dim sq As String,
            fTotalAño As Single

        Dim seVentas As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        Me.ChartControl1.Series.Add(seVentas)
        strCliPro = sNombre
        nCdCodigo = nCodigo

        sq = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " &
             "FROM FacClientes WHERE FacClientes.numCdRepresentante=" & nCodigo

        Dim nUltimoAño As Long,
            nPrimerAño As Long,
            rwMinMax As DataRow
        Dim dtbMinMax As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
        If dtbMinMax.Rows.Count > 0 Then
            rwMinMax = dtbMinMax.Rows(0)
            If IsDBNull(rwMinMax("AñoMin")) Then
                ChartControl1.Series.Clear()
                Me.ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                ' A non-date AñoMin ends the call right after the empty series was added, so the
                ' chart keeps no bars and the previous title stays.
                If IsDate(rwMinMax("AñoMin")) Then
                    nPrimerAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMin")))
                Else
                    Exit Sub
                End If
            End If
            ' Reached only when AñoMin was a date, because the other branches exit. AñoMax is
            ' converted without an IsDate check.
            nUltimoAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMax")))
        End If

        For nAño = nPrimerAño To nUltimoAño

            ' Filtering is on the header (numCdRepresentante) while the sum runs over the joined
            ' lines. An invoice with several lines contributes each line's amount once.
            sq = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " &
                              "SUM(ConFacClientes.numImporte) AS Suma " &
                              "FROM FacClientes INNER JOIN                       ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura " &
                              "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' " &
                                    "AND (FacClientes.numCdRepresentante = " & nCodigo & ") " &
                              "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) " &
                              "ORDER BY Año, Mes"

            Dim rwTotales As DataRow,
                aMeses(12) As String,
                dtbTotales As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
            For Each rwTotales In dtbTotales.Rows
                aMeses(rwTotales("Mes")) = rwTotales("Suma")
            Next
            For nMes As Integer = 1 To 12
                aMeses(nMes) = objFunciones.RedondearDec(aMeses(nMes), 2)
                Select Case nMes
                    Case 1
                        ' Arguments here have no separator or parentheses, e.g. "Ene2022", unlike
                        ' the "(Ene) 2022" form of VentasRef and ComprasVentas.
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene" & nAño, aMeses(nMes)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb" & nAño, aMeses(nMes)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar" & nAño, aMeses(nMes)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr" & nAño, aMeses(nMes)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May" & nAño, aMeses(nMes)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun" & nAño, aMeses(nMes)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul" & nAño, aMeses(nMes)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago" & nAño, aMeses(nMes)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep" & nAño, aMeses(nMes)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct" & nAño, aMeses(nMes)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov" & nAño, aMeses(nMes)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic" & nAño, aMeses(nMes)))
                End Select
                ' The running total spans all years, as fTotalAño is set only once before the
                ' loop.
                fTotalAño = objFunciones.RedondearDec(fTotalAño + aMeses(nMes), 2)
            Next

            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            Me.ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Me.ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(fTotalAño, 2) & " €"
            Me.ChartControl1.Animate()
        Next
    End Sub

    ''' <summary>
    ''' Charts carriage charges (numPortes) per month for customer invoices assigned to carrier
    ''' nCodigo, under a series named "Portes". sNombre is only stored in strCliPro.
    ''' </summary>
    Public Sub VentasTransportista(ByVal nCodigo As Long, ByVal sNombre As String)

        ChartControl1.Series.Clear()

        Dim sq As String,
            fTotalAño As Single

        Dim seVentas As New DevExpress.XtraCharts.Series("Portes", DevExpress.XtraCharts.ViewType.Bar)
        Me.ChartControl1.Series.Add(seVentas)
        strCliPro = sNombre
        nCdCodigo = nCodigo

        ' This range query has no EXISTS filter. Invoices without lines can therefore stretch the
        ' year range, adding years whose twelve points all come from empty slots.
        sq = "SELECT MIN(FacClientes.fecFecha) AS AñoMin, MAX(FacClientes.fecFecha) AS AñoMax " &
             "FROM FacClientes WHERE FacClientes.numCdTransportista=" & nCodigo

        Dim nUltimoAño As Long,
            nPrimerAño As Long,
            rwMinMax As DataRow
        Dim dtbMinMax As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
        If dtbMinMax.Rows.Count > 0 Then
            rwMinMax = dtbMinMax.Rows(0)
            If IsDBNull(rwMinMax("AñoMin")) Then
                ChartControl1.Series.Clear()
                Me.ChartControl1.Titles(0).Text = ""
                Exit Sub
            Else
                If IsDate(rwMinMax("AñoMin")) Then
                    nPrimerAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMin")))
                Else
                    Exit Sub
                End If
            End If
            nUltimoAño = objFunciones.QuitarNuloN(Year(rwMinMax("AñoMax")))
        End If

        ' Same per-year structure as VentasRepresentante. Only the summed column and the EXISTS
        ' condition differ.
        For nAño = nPrimerAño To nUltimoAño

            ' numPortes is a header column, summed once per invoice header that has invoice lines.
            sq = "SELECT  YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, " &
                              "SUM(FacClientes.numPortes) AS Suma " &
                              "FROM FacClientes " &
                              "WHERE FacClientes.fecFecha >='01/01/" & nAño & "' AND FacClientes.fecFecha <='31/12/" & nAño & "' " &
                                    "AND (FacClientes.numCdTransportista = " & nCodigo & ") " &
                                    "AND EXISTS (SELECT 1 FROM ConFacClientes WHERE ConFacClientes.strNumFactura = FacClientes.strNumFactura) " &
                              "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) " &
                              "ORDER BY Año, Mes"

            Dim rwTotales As DataRow,
                aMeses(12) As String,
                dtbTotales As DataTable = objFunciones.LlenarDataTable(sq, False, Nothing)
            For Each rwTotales In dtbTotales.Rows
                aMeses(rwTotales("Mes")) = rwTotales("Suma")
            Next
            For nMes As Integer = 1 To 12
                aMeses(nMes) = objFunciones.RedondearDec(aMeses(nMes), 2)
                Select Case nMes
                    Case 1
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene" & nAño, aMeses(nMes)))
                    Case 2
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb" & nAño, aMeses(nMes)))
                    Case 3
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar" & nAño, aMeses(nMes)))
                    Case 4
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr" & nAño, aMeses(nMes)))
                    Case 5
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May" & nAño, aMeses(nMes)))
                    Case 6
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun" & nAño, aMeses(nMes)))
                    Case 7
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul" & nAño, aMeses(nMes)))
                    Case 8
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago" & nAño, aMeses(nMes)))
                    Case 9
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep" & nAño, aMeses(nMes)))
                    Case 10
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct" & nAño, aMeses(nMes)))
                    Case 11
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov" & nAño, aMeses(nMes)))
                    Case 12
                        ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic" & nAño, aMeses(nMes)))
                End Select
                ' Each month's value is added to the running total after being passed through
                ' RedondearDec, so the title equals the total of the plotted values.
                fTotalAño = objFunciones.RedondearDec(fTotalAño + aMeses(nMes), 2)
            Next

            ChartControl1.CrosshairOptions.ShowArgumentLabels = True
            ChartControl1.CrosshairOptions.ShowValueLabels = True
            ChartControl1.CrosshairOptions.ShowValueLine = True

            Me.ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Me.ChartControl1.Titles(0).Text = "IMPORTE TOTAL: " & FormatNumber(fTotalAño, 2) & " €"
            Me.ChartControl1.Animate()
        Next
    End Sub

    Private Sub ChartControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Plots one bar per row of the given grid view, from row handle 0 to RowCount - 1. The
    ''' argument is strTipoMov and fecFecha joined by a space, and the value is numCantidad. The
    ''' view must expose those three columns.
    ''' </summary>
    Public Sub EvolucionRef(ByVal objBandedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim s As New DevExpress.XtraCharts.Series("Evolución", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        Me.ChartControl1.Series.Add(s)

        ' Rows are read in the view's current order, so the bars follow whatever sorting or
        ' filtering the grid has applied.
        For nReg As Integer = 0 To objBandedView.RowCount - 1
            Me.ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(objBandedView.GetRowCellValue(nReg, "strTipoMov") & " " & objBandedView.GetRowCellValue(nReg, "fecFecha"), objBandedView.GetRowCellValue(nReg, "numCantidad")))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        Me.ChartControl1.Titles(0).Text = "Evolución Referencia"
        Me.ChartControl1.Series(0).LegendText = ""
        Me.ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Plots one bar per grid row with the customer code and name as the argument and nTotal as the
    ''' value. The title is fixed and no database query is made.
    ''' </summary>
    Public Sub EstadisticaClieNuevos(ByVal objBandedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim s As New DevExpress.XtraCharts.Series("Estadística", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        Me.ChartControl1.Series.Add(s)

        For nReg As Integer = 0 To objBandedView.RowCount - 1
            Me.ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint(objBandedView.GetRowCellValue(nReg, "numCdCliente") & " " & objBandedView.GetRowCellValue(nReg, "strNombre"), objBandedView.GetRowCellValue(nReg, "nTotal")))
        Next
        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        Me.ChartControl1.Titles(0).Text = "Estadística Clientes Nuevos"
        Me.ChartControl1.Series(0).LegendText = ""
        Me.ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Draws three bars in fixed order: cost, total rental amount and benefit. All three values are
    ''' taken from the caller as given; nothing here derives the benefit from the other two.
    ''' </summary>
    Public Sub AlquileresCodigoBarra(ByVal nCoste As Single, nImpoAlquilado As Single, ByVal nBeneficio As Single)

        Dim s As New DevExpress.XtraCharts.Series("Estadística", DevExpress.XtraCharts.ViewType.Bar)
        ChartControl1.Series.Clear()
        Me.ChartControl1.Series.Add(s)

        ' The three arguments are distinct fixed labels, so each value always gets its own bar.
        Me.ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Precio Coste", nCoste))
        Me.ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Importe Total Alquiler", nImpoAlquilado))
        Me.ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Importe Beneficio", nBeneficio))

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        Me.ChartControl1.Titles(0).Text = "Estadística"
        Me.ChartControl1.Series(0).LegendText = ""
        Me.ChartControl1.Animate()
    End Sub

End Class
