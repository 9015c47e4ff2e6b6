''' <summary>
''' Draws a bar chart of one year's invoiced amounts month by month, either from invoice lines for a
''' single reference or from invoice totals for one customer or supplier. Each public entry point
''' stores its arguments in fields and builds a SQL query grouped by month. It runs the query
''' through objFunciones.LlenarDataTable and copies each month's sum into a 13-slot array, then adds
''' twelve points labelled Ene to Dic to the first series and adds up the year for the chart title.
''' The year editor seAño reruns whichever entry point nOpcion selects (1 for reference, 2 for
''' customer or supplier), using the stored fields. So an entry point must run first to fill those
''' fields. Clicking the chart toggles the point labels on the first series.
''' </summary>
Public Class ctlGraficoRef
    ''' <summary>
    ''' Reference and year of the last ComprasVentasRef call, reused when seAño asks for another
    ''' year.
    ''' </summary>
    Private sReferencia As String = ""
    Private nAño As Integer = 0

    Private nCdCliente As Long = 0
    Private nCdProve As Long = 0
    Private strCliPro As String = ""
    ''' <summary>
    ''' Customer or supplier code of the last ComprasVentas call, reused by the seAño handlers.
    ''' </summary>
    Private nCdCodigo As Long = 0
    ''' <summary>
    ''' Selects which entry point the seAño handlers rerun: 1 calls ComprasVentasRef, 2 calls
    ''' ComprasVentas, and any other value makes them do nothing.
    ''' </summary>
    Private nOpcion As Integer

    ''' <summary>
    ''' Stores bolVentas from the last ComprasVentasRef call so a rerun queries the same side,
    ''' customers or suppliers.
    ''' </summary>
    Private bVentas As Boolean

    ''' <summary>
    ''' Series are added in this order so index 0 is "Ventas" and index 1 is "Compras". Both entry
    ''' points put all their points in Series(0).
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        Dim VentasSeriesRef As New DevExpress.XtraCharts.Series("Ventas", DevExpress.XtraCharts.ViewType.Bar)
        Dim ComprasSeriesRef As New DevExpress.XtraCharts.Series("Compras", DevExpress.XtraCharts.ViewType.Bar)

        ChartControl1.Series.Add(VentasSeriesRef)
        ChartControl1.Series.Add(ComprasSeriesRef)
    End Sub
    ''' <summary>
    ''' Fills Series(0) with twelve monthly sums of invoice-line amounts for sRef in year sAño.
    ''' Lines come from customer invoices when bolVentas is True and from supplier invoices
    ''' otherwise.
    ''' </summary>
    Public Sub ComprasVentasRef(ByVal sRef As String, ByVal sAño As Integer, ByVal bolVentas As Boolean, ByVal numOpcion As Integer)
        Dim strSql As String
        Dim numTotalAnual As Single
        Dim sVector() As Single

        sReferencia = sRef
        nAño = sAño
        nOpcion = numOpcion
        bVentas = bolVentas

        ' Old points are removed first so repeated calls, such as a year change from seAño, do not
        ' add a second set of twelve bars.
        If ChartControl1.Series(0).Points.Count > 0 Then
            ChartControl1.Series(0).Points.Clear()
        End If

        If ChartControl1.Series(1).Points.Count > 0 Then
            For Each graphPoint As DevExpress.XtraCharts.SeriesPoint In ChartControl1.Series(1).Points
                ChartControl1.Series(1).Points.Remove(graphPoint)
            Next
        End If

        ChartControl1.Visible = True
        seAño.Visible = True

        ' Writing the year into seAño lets its Click and KeyDown handlers read it back as the year
        ' for the next run.
        seAño.Text = sAño

        If bolVentas Then
            ' Doubling single quotes keeps the reference inside the SQL literal, so A'B is sent as
            ' 'A''B'. The date bounds are the text 01/01/yyyy and 31/12/yyyy built from sAño.
            strSql = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(dbo.ConFacClientes.numImporte) AS Suma, 
            ConFacClientes.strReferencia FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura 
            WHERE FacClientes.fecFecha>='01/01/" & sAño & "' AND FacClientes.fecFecha <='31/12/" & sAño & "' AND ConFacClientes.strReferencia ='" & Replace(sRef, "'", "''") & "'" _
             & " GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha), ConFacClientes.strReferencia ORDER BY Año, Mes"
        Else
            strSql = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(ConFacProveedores.numImporte) AS Suma, 
            ConFacProveedores.strReferencia FROM FacProveedores INNER JOIN ConFacProveedores ON FacProveedores.strNumFactura = ConFacProveedores.strNumFactura 
            WHERE FacProveedores.fecFecha>='01/01/" & sAño & "' AND FacProveedores.fecFecha <='31/12/" & sAño & "' AND ConFacProveedores.strReferencia ='" & Replace(sRef, "'", "''") & "' " _
            & " GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha), ConFacProveedores.strReferencia ORDER BY Año, Mes"
        End If

        Dim dt As DataTable

        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' Slots 0 to 12 let month numbers 1 to 12 index directly. Slot 0 stays unused, and months
        ' with no rows stay 0.
        ReDim sVector(12)

        Dim dr As DataRow

        ' The query groups by year, month and reference for a single reference and year, so each
        ' month number appears in at most one row.
        For Each dr In dt.Rows
            sVector(dr("Mes")) = dr("Suma")
        Next

        ' Every month gets a point even when its sum is 0, so the chart always shows twelve bars
        ' in calendar order. Each point's value is the two-decimal formatted text of its slot.
        For i As Integer = 1 To 12
            Select Case i
                Case 1
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", Format(sVector(i), "#,##0.00")))
                Case 2
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", Format(sVector(i), "#,##0.00")))
                Case 3
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", Format(sVector(i), "#,##0.00")))
                Case 4
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", Format(sVector(i), "#,##0.00")))
                Case 5
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", Format(sVector(i), "#,##0.00")))
                Case 6
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", Format(sVector(i), "#,##0.00")))
                Case 7
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", Format(sVector(i), "#,##0.00")))
                Case 8
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", Format(sVector(i), "#,##0.00")))
                Case 9
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", Format(sVector(i), "#,##0.00")))
                Case 10
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", Format(sVector(i), "#,##0.00")))
                Case 11
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", Format(sVector(i), "#,##0.00")))
                Case 12
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", Format(sVector(i), "#,##0.00")))
            End Select

            ' Adds up the twelve slots for the title total. With Jan = 100 and Mar = 50,
            ' numTotalAnual ends at 150.
            numTotalAnual = numTotalAnual + sVector(i)
        Next

        ' The chart is hidden when the year has no invoice lines for the reference.
        If dt.Rows.Count = 0 Then
            ChartControl1.Visible = False
        Else
            ChartControl1.Visible = True
        End If

        ' The chart is also hidden when rows exist but cancel out. For example, +100 in one month
        ' and -100 in another give a total of 0.
        If numTotalAnual = 0 Then
            ChartControl1.Visible = False
        End If

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True

        ChartControl1.Titles(0).Text = "Facturación"
        ChartControl1.Series(0).LegendText = ""
        ChartControl1.Series(1).LegendText = ""

        ' Shows the year's total in euros as the title. seAño stays visible so another year can be
        ' picked.
        ChartControl1.Titles(0).Text = "Total Facturación Anual: " & Format(numTotalAnual, "#,##0.00") & " €"
        ChartControl1.Titles(0).TextColor = Color.DimGray


        ChartControl1.Animate()
    End Sub
    ''' <summary>
    ''' Same monthly chart as ComprasVentasRef, but it sums whole-invoice totals for one customer
    ''' (sCliPro = "Cliente") or one supplier (any other value).
    ''' </summary>
    Public Sub ComprasVentas(ByVal nCodigo As Long, ByVal sAño As Integer, ByVal sCliPro As String, ByVal numOpcion As Integer)
        Dim strSql As String
        Dim numTotalAnual As Single = 0
        Dim sVector() As Single

        ' A zero code returns before any field or display changes, so the chart keeps whatever it
        ' last showed.
        If nCodigo = 0 Then
            Exit Sub
        End If

        ' Only Series(0) is cleared here, because this method adds points to nothing else.
        If ChartControl1.Series(0).Points.Count > 0 Then
            ChartControl1.Series(0).Points.Clear()
        End If

        seAño.Text = sAño
        nAño = sAño
        nOpcion = numOpcion
        strCliPro = sCliPro
        nCdCodigo = nCodigo

        ChartControl1.Visible = True
        seAño.Visible = True

        If sCliPro = "Cliente" Then
            ' nCodigo is appended as a number. The join to Clientes, or to Proveedores below,
            ' keeps only invoices whose code exists in that table.
            strSql = "SELECT YEAR(FacClientes.fecFecha) AS Año, DATEPART(mm, FacClientes.fecFecha) AS Mes, SUM(FacClientes.numTotalImporte) As Suma FROM FacClientes " _
                & "INNER JOIN Clientes ON FacClientes.numCdCliente = Clientes.numCdCliente WHERE FacClientes.fecFecha >='01/01/" & sAño _
                & "' AND FacClientes.fecFecha <='31/12/" & sAño & "' AND (FacClientes.numCdCliente = " & nCodigo & ") " _
                & "GROUP BY YEAR(FacClientes.fecFecha), DATEPART(mm, FacClientes.fecFecha) ORDER BY Año, Mes"

        Else
            strSql = "SELECT YEAR(FacProveedores.fecFecha) AS Año, DATEPART(mm, FacProveedores.fecFecha) AS Mes, SUM(FacProveedores.numTotalImporte) As Suma " _
                & "FROM FacProveedores INNER JOIN Proveedores ON FacProveedores.numCdProvedor = Proveedores.numCdProveedor WHERE FacProveedores.fecFecha >='01/01/" & sAño _
                & "' AND FacProveedores.fecFecha <='31/12/" & sAño & "' AND (FacProveedores.numCdProvedor = " & nCodigo & ") " _
                & "GROUP BY YEAR(FacProveedores.fecFecha), DATEPART(mm, FacProveedores.fecFecha) ORDER BY Año, Mes"

        End If

        Dim dt As DataTable

        dt = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ReDim sVector(12)

        Dim dr As DataRow

        For Each dr In dt.Rows
            ' Suma is passed through Format before it is stored, so the slot holds the two-decimal
            ' text converted back to Single.
            sVector(dr("Mes")) = Format(dr("Suma"), "#,##0.00")
        Next

        For i As Integer = 1 To 12
            Select Case i
                Case 1
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ene", Format(sVector(i), "#,##0.00")))
                Case 2
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Feb", Format(sVector(i), "#,##0.00")))
                Case 3
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Mar", Format(sVector(i), "#,##0.00")))
                Case 4
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Abr", Format(sVector(i), "#,##0.00")))
                Case 5
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("May", Format(sVector(i), "#,##0.00")))
                Case 6
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jun", Format(sVector(i), "#,##0.00")))
                Case 7
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Jul", Format(sVector(i), "#,##0.00")))
                Case 8
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Ago", Format(sVector(i), "#,##0.00")))
                Case 9
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Sep", Format(sVector(i), "#,##0.00")))
                Case 10
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Oct", Format(sVector(i), "#,##0.00")))
                Case 11
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Nov", Format(sVector(i), "#,##0.00")))
                Case 12
                    ChartControl1.Series(0).Points.Add(New DevExpress.XtraCharts.SeriesPoint("Dic", Format(sVector(i), "#,##0.00")))
            End Select

            numTotalAnual = numTotalAnual + sVector(i)
        Next

        ChartControl1.CrosshairOptions.ShowArgumentLabels = True
        ChartControl1.CrosshairOptions.ShowValueLabels = True
        ChartControl1.CrosshairOptions.ShowValueLine = True
        ' Labels start visible on each run. ChartControl1_Click then flips them.
        ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

        ' FormatNumber rounds the total to two decimals for the title.
        ChartControl1.Titles(0).Text = "Total Facturación Anual: " & FormatNumber(numTotalAnual, 2) & " €"
        ChartControl1.Series(0).LegendText = ""
        seAño.Visible = True

        If nCodigo = 0 Then
            ChartControl1.Titles(0).Text = ""
        End If

        ' A zero total covers both no invoices and sums that cancel, and in either case the chart
        ' is hidden.
        If numTotalAnual = 0 Then
            ChartControl1.Visible = False
        End If

        ChartControl1.Animate()
    End Sub

    ''' <summary>
    ''' Reads the year typed into seAño and reruns the last chart for that year with the stored
    ''' reference or code. The conversion of seAño.Text to Integer assumes the editor holds a whole
    ''' number.
    ''' </summary>
    Private Sub seAño_Click(sender As Object, e As EventArgs) Handles seAño.Click
        nAño = seAño.Text

        Select Case nOpcion
            Case 1
                ComprasVentasRef(sReferencia, nAño, bVentas, nOpcion)
            Case 2
                ComprasVentas(nCdCodigo, nAño, strCliPro, nOpcion)
        End Select
    End Sub
    Private Sub seAño_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles seAño.KeyDown
        ' Only Enter triggers the rerun, so typing a year does not query the database on every
        ' key.
        If e.KeyCode = Keys.Enter Then
            nAño = seAño.Text
            Select Case nOpcion
                Case 1
                    ComprasVentasRef(sReferencia, nAño, bVentas, nOpcion)
                Case 2
                    ComprasVentas(nCdCodigo, nAño, strCliPro, nOpcion)
            End Select
        End If
    End Sub

    Private Sub ChartControl1_Click(sender As Object, e As EventArgs) Handles ChartControl1.Click
        ' Any state other than False, including Default, switches the labels off, so the first
        ' click on a freshly drawn chart hides them.
        If ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False Then
            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
        Else
            ChartControl1.Series(0).LabelsVisibility = DevExpress.Utils.DefaultBoolean.False
        End If
    End Sub

    Public Event DobleClick()
End Class
