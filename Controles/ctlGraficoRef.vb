' Charts twelve monthly invoice totals for one year as bars, either for one item reference (sales
' or purchase lines) or for one customer or supplier. Each loader builds a SQL query grouped by
' year and month, drops each month's sum into an array indexed by month number, adds one point per
' month to the first series and shows the yearly total in the title. Each loader stores its
' arguments in fields, so the year editor's click and Enter handlers can rerun the same loader for
' a new year, picked by nOpcion. Clicking the chart toggles point labels, and the button only
' raises RentabilidadClick for the host.
Imports DevExpress.XtraCharts
Imports Funciones.MisFunciones

Public Class ctlGraficoRef
    Public Event DobleClick()
    ''' <summary>
    ''' These hold the arguments of the last load, so a year change can repeat the same query.
    ''' </summary>
    Private sReferencia As String = "", nAño As Integer = 0, nCdCliente As Long = 0, nCdProve As Long = 0, strCliPro As String = "", nCdCodigo As Long = 0
    ''' <summary>
    ''' nOpcion picks the loader the year editor reruns (1 is by reference, 2 is by customer or
    ''' supplier), and bVentas remembers whether the reference chart used sales or purchases.
    ''' </summary>
    Dim nOpcion As Integer, bVentas As Boolean
    Public Event RentabilidadClick()
    ''' <summary>
    ''' Both series are created here and later code reaches them by index, so the sales series must
    ''' stay at index 0.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        Me.InitializeComponent()

        Dim mySeries As New Series("Ventas", ViewType.Bar)
        Dim mySeries2 As New Series("Compras", ViewType.Bar)
        ChartControl1.Series.Add(mySeries)
        ChartControl1.Series.Add(mySeries2)

    End Sub

    ''' <summary>
    ''' Sums line amounts per month for reference sRef in year sAño, from customer invoice lines
    ''' when bolVentas is True and supplier lines otherwise, and stores its state as option 1.
    ''' </summary>
    Public Sub ComprasVentasRef(sRef As String, sAño As Integer, bolVentas As Boolean, numOpcion As Integer)
        Dim strSQL As String, fTotalAnual As Single, x As Integer
        sReferencia = sRef : nAño = sAño : nOpcion = numOpcion : bVentas = bolVentas

        '***** Limpiamos las series de la gráfica antes de cargar nuevos datos
        If ChartControl1.Series(0).Points.Count > 0 Then
            ChartControl1.Series(0).Points.Clear()
        End If
        ' Series(1) is cleared too, though neither loader adds points to it.
        If ChartControl1.Series(1).Points.Count > 0 Then
            ChartControl1.Series(1).Points.Clear()
        End If

        ChartControl1.Visible = True : seAño.Visible = True : seAño.Text = sAño
        If bolVentas Then
            ' The year is spliced in as 01/01 to 31/12 text literals, so the server reads them by
            ' its own date format. Quotes in the reference are doubled so it stays a single SQL
            ' string literal.
            strSQL = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(dbo.ConFacClientes.numImporte) AS Suma, 
            ConFacClientes.strReferencia FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura 
            WHERE FacClientes.fecFecha>='01/01/" & sAño & "' AND FacClientes.fecFecha <='31/12/" & sAño & "' AND ConFacClientes.strReferencia ='" & Replace(sRef, "'", "''") &
            "' GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha), ConFacClientes.strReferencia ORDER BY Año, Mes"
        Else
            strSQL = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(ConFacProveedores.numImporte) AS Suma, 
            ConFacProveedores.strReferencia FROM FacProveedores INNER JOIN ConFacProveedores ON FacProveedores.strNumFactura = ConFacProveedores.strNumFactura 
            WHERE FacProveedores.fecFecha>='01/01/" & sAño & "' AND FacProveedores.fecFecha <='31/12/" & sAño & "' AND ConFacProveedores.strReferencia ='" & Replace(sRef, "'", "''") &
            "'  GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha), ConFacProveedores.strReferencia ORDER BY Año, Mes"
        End If
        ' fSuma(12) has slots 0 to 12, so month numbers 1 to 12 index it directly. Slot 0 stays
        ' unused, and months with no rows stay 0.
        Dim tbAux As DataTable = objFunciones.LlenarDataTable(strSQL), fSuma(12) As Single, drAux As DataRow
        For Each drAux In tbAux.Rows
            ' Mes comes from DATEPART(mm), so a row with Mes 3 and Suma 1500.5 sets fSuma(3) to
            ' 1500.5.
            fSuma(drAux("Mes")) = drAux("Suma")
        Next

        ' Exactly twelve points are added in calendar order, zero months included, so the axis
        ' always shows every month.
        For x = 1 To 12
            Select Case x
                ' Each point gets the text produced by Format as its value rather than the Single
                ' itself.
                Case 1 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Ene", Format(fSuma(x), "#,##0.00")))
                Case 2 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Feb", Format(fSuma(x), "#,##0.00")))
                Case 3 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Mar", Format(fSuma(x), "#,##0.00")))
                Case 4 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Abr", Format(fSuma(x), "#,##0.00")))
                Case 5 : ChartControl1.Series(0).Points.Add(New SeriesPoint("May", Format(fSuma(x), "#,##0.00")))
                Case 6 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Jun", Format(fSuma(x), "#,##0.00")))
                Case 7 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Jul", Format(fSuma(x), "#,##0.00")))
                Case 8 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Ago", Format(fSuma(x), "#,##0.00")))
                Case 9 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Sep", Format(fSuma(x), "#,##0.00")))
                Case 10 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Oct", Format(fSuma(x), "#,##0.00")))
                Case 11 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Nov", Format(fSuma(x), "#,##0.00")))
                Case 12 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Dic", Format(fSuma(x), "#,##0.00")))
            End Select
            fTotalAnual = fTotalAnual + fSuma(x)
        Next x
        ' The chart is hidden when the year has no rows. The next check also hides it when rows
        ' exist but sum to zero, such as credits cancelling sales.
        If tbAux.Rows.Count = 0 Then ChartControl1.Visible = False Else ChartControl1.Visible = True
        If fTotalAnual = 0 Then ChartControl1.Visible = False

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ChartControl1.Titles(0).Text = "Facturación"
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Series(1).LegendText = ""

        ' For a total of 12000 this reads "Total Facturación Anual: " then 12000 with two decimals
        ' and group separators, then " €".
        ChartControl1.Titles(0).Text = "Total Facturación Anual: " & Format(fTotalAnual, "#,##0.00") & " €"
        ChartControl1.Titles(0).TextColor = Color.DimGray

        ' Replays the chart's animation so the reload is visible.
        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Sums invoice totals per month for one customer when sCliPro is "Cliente", otherwise for one
    ''' supplier, and stores its state as option 2. A code of 0 returns before anything changes,
    ''' leaving the previous chart and state as they were.
    ''' </summary>
    Public Sub ComprasVentas(nCodigo As Long, sAño As Integer, sCliPro As String, numOpcion As Integer)
        If nCodigo = 0 Then Exit Sub
        Dim strSQL As String, fTotalAnual As Single, x As Integer

        '***** Limpiamos las series de la gráfica antes de cargar nuevos datos
        If ChartControl1.Series(0).Points.Count > 0 Then
            ChartControl1.Series(0).Points.Clear()
        End If

        ' sReferencia and bVentas are left untouched, so a later switch back to option 1 still has
        ' its reference.
        seAño.Text = sAño : nAño = sAño : nOpcion = numOpcion : strCliPro = sCliPro : nCdCodigo = nCodigo
        ChartControl1.Visible = True : seAño.Visible = True


        If sCliPro = "Cliente" Then
            ' The inner join with Clientes keeps only invoices whose customer row exists. The code
            ' is inserted as a bare number.
            strSQL = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(FacClientes.numTotalImporte) As Suma FROM FacClientes INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha >='01/01/" & sAño & "' AND FacClientes.fecFecha <='31/12/" & sAño & "' AND (FacClientes.numCdCliente = " & nCodigo & ") GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"
        Else
            strSQL = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(FacProveedores.numTotalImporte) As Suma FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha >='01/01/" & sAño & "' AND FacProveedores.fecFecha <='31/12/" & sAño & "' AND (FacProveedores.numCdProvedor = " & nCodigo & ") GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha) ORDER BY Año, Mes"
        End If
        Dim tbAux As DataTable = objFunciones.LlenarDataTable(strSQL), fSuma(12) As Single, drAux As DataRow

        For Each drAux In tbAux.Rows
            ' The sum is formatted to two decimals and converted back with CSng, so each month
            ' holds a value rounded to cents.
            fSuma(drAux("Mes")) = CSng(Format(drAux("Suma"), "#,##0.00"))
        Next

        For x = 1 To 12
            Select Case x
                Case 1 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Ene", Format(fSuma(x), "#,##0.00")))
                Case 2 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Feb", Format(fSuma(x), "#,##0.00")))
                Case 3 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Mar", Format(fSuma(x), "#,##0.00")))
                Case 4 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Abr", Format(fSuma(x), "#,##0.00")))
                Case 5 : ChartControl1.Series(0).Points.Add(New SeriesPoint("May", Format(fSuma(x), "#,##0.00")))
                Case 6 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Jun", Format(fSuma(x), "#,##0.00")))
                Case 7 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Jul", Format(fSuma(x), "#,##0.00")))
                Case 8 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Ago", Format(fSuma(x), "#,##0.00")))
                Case 9 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Sep", Format(fSuma(x), "#,##0.00")))
                Case 10 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Oct", Format(fSuma(x), "#,##0.00")))
                Case 11 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Nov", Format(fSuma(x), "#,##0.00")))
                Case 12 : ChartControl1.Series(0).Points.Add(New SeriesPoint("Dic", Format(fSuma(x), "#,##0.00")))
            End Select
            fTotalAnual = fTotalAnual + fSuma(x)
        Next x

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ' Labels are forced on at every reload, overriding any earlier toggle from a chart click.
        ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        ChartControl1.Titles(0).Text = "Total Facturación Anual: " & FormatNumber(fTotalAnual, 2) & " €"
        ChartControl1.Series(0).LegendText = ""

        seAño.Visible = True
        If nCodigo = 0 Then ChartControl1.Titles(0).Text = ""
        ' Only a zero total hides the chart here. Unlike the reference loader, this one has no
        ' separate row-count check.
        If fTotalAnual = 0 Then ChartControl1.Visible = False

        ChartControl1.Animate()

    End Sub

    ''' <summary>
    ''' Takes the year from the editor and reruns whichever loader last ran with its stored
    ''' arguments. A nOpcion other than 1 or 2 does nothing.
    ''' </summary>
    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        nAño = seAño.Text
        Select Case nOpcion
            Case 1 : ComprasVentasRef(sReferencia, nAño, bVentas, nOpcion)
            Case 2 : ComprasVentas(nCdCodigo, nAño, strCliPro, nOpcion)
        End Select
    End Sub
    ''' <summary>
    ''' Enter does the same as a click, but ignores an empty editor.
    ''' </summary>
    Private Sub seAño_KeyDown(sender As Object, e As KeyEventArgs) Handles seAño.KeyDown
        If e.KeyCode = Keys.Enter Then
            If seAño.Text = "" Then Exit Sub
            nAño = seAño.Text
            Select Case nOpcion
                Case 1 : ComprasVentasRef(sReferencia, nAño, bVentas, nOpcion)
                Case 2 : ComprasVentas(nCdCodigo, nAño, strCliPro, nOpcion)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Any state other than False, including DefaultBoolean.Default, switches labels to False, so
    ''' the first click on a default chart hides them.
    ''' </summary>
    Private Sub ChartControl1_Click(sender As Object, e As EventArgs) Handles ChartControl1.Click
        If ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else : ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If
    End Sub
    ''' <summary>
    ''' The button has no logic of its own and leaves the action to whoever handles
    ''' RentabilidadClick.
    ''' </summary>
    Private Sub btnRentabilidad_Click(sender As Object, e As EventArgs) Handles btnRentabilidad.Click
        RaiseEvent RentabilidadClick()
    End Sub

    Private Sub ctlGraficoRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
