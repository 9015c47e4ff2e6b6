' Builds a per-year invoicing summary for customers (sales) or suppliers (purchases) and shows the
' invoices behind any yearly total. A navigation click sets sCliPro, clears the FacturacionPorAños
' work table and refills it with one row per code and one n#### amount column per year in the
' chosen range, then reloads the summary grid from that table. The Ventas/Compras builders call
' AñadirRegistro for a code's first year and an UPDATE for later years, then set numTotal to the
' sum of the year columns. Clicking a year cell reads sCliPro to query the matching invoice table
' and fills the lower details grid, which the next navigation click hides.
Imports DevExpress.XtraGrid
Imports Funciones

Public Class frmFacturacionPorAños
    Dim bPrimeraVez As Boolean
    ''' <summary>
    ''' Search helpers: this one is bound to the invoice-details grid in Load, the next to the
    ''' yearly summary grid.
    ''' </summary>
    Dim clsControlscBuscarFactu As New clsBuscarGridSearchControl()
    Dim clsControlscBuscarAños As New clsBuscarGridSearchControl()
    ''' <summary>
    ''' Set to "CLIENTES" or "PROVEEDORES" by the navigation clicks; the row-click handler uses it
    ''' to pick tables and fields, and any other value is handled as suppliers.
    ''' </summary>
    Dim sCliPro As String
    ''' <summary>
    ''' Caption text built by the row-click handler; CargarRegistros and CreaColumnsGrid also pass
    ''' it in upper case when building the summary grid.
    ''' </summary>
    Dim sInfo As String
    ''' <summary>
    ''' Starts False and is set True after the first invoice-details grid build; it is passed to
    ''' CrearColumnasGrid on each click.
    ''' </summary>
    Dim bPrimera As Boolean

    Private Sub frmFacturacionPorAños_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both grids get a search box; the last argument is False for each.
        clsControlscBuscarFactu.VincularControlBuscar(grdFacturas, grdFacturasView, Me.Name, scBuscarFactu, False)
        clsControlscBuscarAños.VincularControlBuscar(grdFacturacion, grdFacturacionView, Me.Name, scBuscarAños, False)
        objFunciones.InicializaForm(Me)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturacionView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturasView, False)

        ' Loads the customer invoice series into the series lookup; a chosen series is later
        ' excluded from every query.
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie)
        ' Both year spinners start at the current year, so the first build covers one year.
        spDeAño.EditValue = Year(Now)
        spAaño.EditValue = Year(Now)

        ' The summary grid is read-only; its cells only open invoice details through RowCellClick.
        grdFacturacionView.OptionsBehavior.Editable = False
    End Sub

    ''' <summary>
    ''' Switches the summary to customers: sets the mode, hides any open invoice details, rebuilds
    ''' the table, then highlights this button and resets the other one to suit the active skin
    ''' palette.
    ''' </summary>
    Private Sub nbVentas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVentas.ElementClick
        sCliPro = "CLIENTES"
        ' The wait form stays open while Ventas runs its per-year queries, and CerrarFrmEspere
        ' closes it after the buttons are recolored.
        AbrirFrmEspere()

        ' The details panel still holds invoices from the previous mode, so it is hidden before
        ' the rebuild.
        PanelFacturas.Visible = False
        Ventas()
        ' Only the "Calmness" and "Sharpness" palettes restyle the other button; under any other
        ' palette it keeps its current colors.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbCompras.Appearance.BackColor = Color.WhiteSmoke
            nbCompras.Appearance.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbCompras.Appearance.BackColor = Color.Transparent
            nbCompras.Appearance.ForeColor = Color.White
        End If
        nbVentas.Appearance.BackColor = Color.LimeGreen
        nbVentas.Appearance.ForeColor = Color.White
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Mirror of nbVentas_ElementClick for suppliers: sets PROVEEDORES mode, rebuilds through
    ''' Compras and swaps the button highlight.
    ''' </summary>
    Private Sub nbCompras_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCompras.ElementClick
        sCliPro = "PROVEEDORES"
        AbrirFrmEspere()
        PanelFacturas.Visible = False
        Compras()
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
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' Rebuilds FacturacionPorAños from customer invoices for each year from spDeAño to spAaño. It
    ''' empties the table, sums numTotalImporte per customer per year, inserts or updates one row
    ''' per customer, then sets numTotal to the sum of the year columns and reloads the grid.
    ''' </summary>
    Public Sub Ventas()
        Dim strSql As String
        Dim strColums As String = String.Empty
        Dim strWhereSerie As String
        Dim strWhereComercial As String = ""

        ' A selected series is excluded (<>), not used as a filter; its quotes are doubled before
        ' it goes into the SQL text.
        strWhereSerie = If(Me.slueSerie.Text <> "", String.Format(" AND FacClientes.strSerie<>'{0}'", Replace(Me.slueSerie.Text, "'", "''")), String.Empty)

        ' The work table is emptied first, so each build starts fresh and holds only codes with
        ' invoices in the range.
        strSql = "DELETE FROM FacturacionPorAños"
        objFunciones.ExecuteSql(strSql)

        Dim desdeAño As Decimal = Me.spDeAño.Value
        Dim hastaAño As Decimal = Me.spAaño.Value

        ' Descripcion is the year; it is formatted into both the YEAR() filter and the n####
        ' column name, so a year outside 2010–2040 has no column to update.
        For Descripcion As Decimal = desdeAño To hastaAño
            strSql = String.Format("SELECT FacClientes.numCdCliente, SUM(FacClientes.numTotalImporte) AS TOTALIMPORTE " &
                                       "FROM FacClientes WHERE YEAR(FacClientes.fecFecha) = {0} {1} ", Descripcion, strWhereSerie)

            ' Users in a group (group id not 0) only see invoices of the sales reps of that group;
            ' this lookup is repeated on every year of the loop.
            If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then
                Dim strConsultaComercial As String = String.Format("SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo = {0}", objConfiguracion.struConfiUsuarios.nIdGrupoUsuario)
                Dim listaComerciales As New List(Of Integer)

                Dim cmd As New SqlClient.SqlCommand(strConsultaComercial, Conexion)
                Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    listaComerciales.Add(reader("numIdComercial"))
                End While
                reader.Close()

                ' With no reps in the group the filter becomes representative = 0 instead of being
                ' dropped, so the user does not see every invoice.
                If listaComerciales.Count > 0 Then
                    strWhereComercial = String.Format(" AND FacClientes.numCdRepresentante IN ({0})", String.Join(",", listaComerciales))
                Else
                    strWhereComercial = " AND FacClientes.numCdRepresentante = 0"
                End If
            End If

            ' The rep filter sits after the WHERE text and before GROUP BY, so it joins the year
            ' and series conditions with AND.
            strSql = strSql & strWhereComercial & " GROUP BY FacClientes.numCdCliente ORDER BY FacClientes.numCdCliente"

            Using dtRes As DataTable = objFunciones.LlenarDataTable(strSql)
                If dtRes.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtRes.Rows
                        ' The code treats Vinculo's result as whether a row with this customer
                        ' code already exists in the work table from an earlier year.
                        Dim bInsertado As Boolean = objFunciones.Vinculo(
                        "FacturacionPorAños", "numCodigo", "numCodigo", dRow("numCdCliente"),
                        NumTipoDato.Numerico, NumTipoDato.Numerico
                        )

                        If Not bInsertado Then
                            ' First year with sales for this customer: AñadirRegistro inserts the
                            ' full row with the name, this year's amount and 0 in the other years.
                            AñadirRegistro(dRow("numCdCliente"), dRow("TOTALIMPORTE"), Convert.ToInt32(Descripcion), "Clientes", "numCdCliente")
                        Else
                            ' Later years only set their own column; numTotal is left as is here
                            ' and recomputed after the loop.
                            strSql = String.Format("UPDATE FacturacionPorAños SET n{0}={1} WHERE numCodigo={2}",
                                Descripcion, objFunciones.PuntosXComas(dRow("TOTALIMPORTE")), dRow("numCdCliente"))
                            objFunciones.ExecuteSql(strSql)
                        End If
                    Next
                End If
            End Using

            ' Builds the total formula; for 2022 to 2024 it grows to "n2022+n2023+n2024", with "+"
            ' added after every year except the last.
            strColums = strColums & String.Format("n{0}", Descripcion)
            If Descripcion < Me.spAaño.Value Then strColums = strColums & "+"
        Next
        strSql = String.Format("UPDATE FacturacionPorAños SET numTotal={0}", strColums)
        ' If the start year is above the end year the loop never runs, strColums stays empty and
        ' the UPDATE is skipped.
        If strColums <> String.Empty Then objFunciones.ExecuteSql(strSql)
        CargarRegistros("Clientes")
        grdFacturacionView.ViewCaption = "LISTADO DE CLIENTES"
    End Sub

    ''' <summary>
    ''' Same build as Ventas over FacProveedores, grouped by supplier code, with no sales-rep
    ''' filter.
    ''' </summary>
    Public Sub Compras()
        Dim strSql As String
        Dim strColums As String = String.Empty
        Dim strWhereSerie As String

        ' As in Ventas, the selected series is excluded from the supplier sums.
        strWhereSerie = If(Me.slueSerie.Text <> "", String.Format(" AND FacProveedores.strSerie<>'{0}'", Replace(Me.slueSerie.Text, "'", "''")), String.Empty)

        strSql = "DELETE FROM FacturacionPorAños"
        objFunciones.ExecuteSql(strSql)
        Dim desdeAño As Decimal = Me.spDeAño.Value
        Dim hastaAño As Decimal = Me.spAaño.Value
        ' For each year, the series filter sits inside the SQL before its GROUP BY.
        For Descripcion As Decimal = desdeAño To hastaAño
            strSql = String.Format("SELECT FacProveedores.numCdProvedor, SUM(FacProveedores.numTotalImporte) AS TOTALIMPORTE " &
                                       "FROM FacProveedores WHERE YEAR(FacProveedores.fecFecha) = {0} {1} GROUP BY FacProveedores.numCdProvedor ORDER BY FacProveedores.numCdProvedor",
                                       Descripcion, strWhereSerie)
            Using dtRes As DataTable = objFunciones.LlenarDataTable(strSql)
                If dtRes.Rows.Count > 0 Then
                    For Each dRow As DataRow In dtRes.Rows
                        Dim bInsertado As Boolean = objFunciones.Vinculo(
                        "FacturacionPorAños", "numCodigo", "numCodigo", dRow("numCdProvedor"),
                        NumTipoDato.Numerico, NumTipoDato.Numerico
                        )

                        If Not bInsertado Then
                            AñadirRegistro(dRow("numCdProvedor"), dRow("TOTALIMPORTE"), Convert.ToInt32(Descripcion), "Proveedores", "numCdProveedor")
                        Else
                            strSql = String.Format("UPDATE FacturacionPorAños SET n{0}={1} WHERE numCodigo={2}",
                                Descripcion, objFunciones.PuntosXComas(dRow("TOTALIMPORTE")), dRow("numCdProvedor"))
                            objFunciones.ExecuteSql(strSql)
                        End If
                    Next
                End If
            End Using
            ' Same running formula as in Ventas, with "+" after each year below spAaño.
            strColums = strColums & String.Format("n{0}", Descripcion)
            If Descripcion < Me.spAaño.Value Then strColums = strColums & "+"
        Next
        strSql = String.Format("UPDATE FacturacionPorAños SET numTotal={0}", strColums)
        If strColums <> String.Empty Then objFunciones.ExecuteSql(strSql)
        CargarRegistros("Proveedores")
        grdFacturacionView.ViewCaption = "LISTADO DE PROVEEDORES"
    End Sub
    ''' <summary>
    ''' Binds the summary grid to FacturacionPorAños. It declares every year column from 2010 to
    ''' 2040, hides them all, then shows only the spinner range with a sum footer, and stores sTipo
    ''' in the view's Tag.
    ''' </summary>
    Private Sub CargarRegistros(sTipo As String)
        Dim lSql As String
        Dim defColumnas As New DiseñoGrid

        lSql = "SELECT * FROM FacturacionPorAños ORDER BY numCodigo"

        With defColumnas
            ' Each entry is caption, field, width and format type; the year fields must match the
            ' n#### columns that AñadirRegistro writes.
            .sDatosGridView = {{"Código", "numCodigo", "100", "Entero"},
                                       {"Nombre", "strNombre", "350", "Texto"},
                               {"2010", "n2010", "100", "Importe"},
                               {"2011", "n2011", "100", "Importe"},
                               {"2012", "n2012", "100", "Importe"},
                               {"2013", "n2013", "100", "Importe"},
                               {"2014", "n2014", "100", "Importe"},
                               {"2015", "n2015", "100", "Importe"},
                               {"2016", "n2016", "100", "Importe"},
                               {"2017", "n2017", "100", "Importe"},
                               {"2018", "n2018", "100", "Importe"},
                               {"2019", "n2019", "100", "Importe"},
                               {"2020", "n2020", "100", "Importe"},
                               {"2021", "n2021", "100", "Importe"},
                               {"2022", "n2022", "100", "Importe"},
                               {"2023", "n2023", "100", "Importe"},
                               {"2024", "n2024", "100", "Importe"},
                               {"2025", "n2025", "100", "Importe"},
                               {"2026", "n2026", "100", "Importe"},
                               {"2027", "n2027", "100", "Importe"},
                               {"2028", "n2028", "100", "Importe"},
                               {"2029", "n2029", "100", "Importe"},
                               {"2030", "n2030", "100", "Importe"},
                               {"2031", "n2031", "100", "Importe"},
                               {"2032", "n2032", "100", "Importe"},
                               {"2033", "n2033", "100", "Importe"},
                               {"2034", "n2034", "100", "Importe"},
                               {"2035", "n2035", "100", "Importe"},
                               {"2036", "n2036", "100", "Importe"},
                               {"2037", "n2037", "100", "Importe"},
                               {"2038", "n2038", "100", "Importe"},
                               {"2039", "n2039", "100", "Importe"},
                               {"2040", "n2040", "100", "Importe"},
                               {"Total", "numTotal", "100", "Importe"}
                            }
        End With

        Dim dRes As DataTable = objDesignerGridBand.CrearColumnasGrid(grdFacturacion, grdFacturacionView, "Listado de Facturación", defColumnas.sDatosGridView,
                             UCase(sInfo), "FacturacionPorAños", lSql, , bPrimeraVez)

        grdFacturacion.DataSource = dRes

        ' All year columns are hidden first so columns from an earlier, wider range do not stay
        ' visible.
        For Año As Integer = 2010 To 2040
            If grdFacturacionView.Columns("n" & Año) IsNot Nothing Then
                grdFacturacionView.Columns("n" & Año).Visible = False
            Else
                Debug.WriteLine($"Columna 'n{Año}' no encontrada.")
            End If
        Next

        Dim desdeAño As Decimal = Me.spDeAño.Value
        Dim hastaAño As Decimal = Me.spAaño.Value

        ' For 2023 to 2024 only n2023 and n2024 are shown, each with a currency sum in the footer;
        ' Summary.Clear keeps rebuilds from stacking duplicate totals.
        For Año As Decimal = desdeAño To hastaAño
            If grdFacturacionView.Columns("n" & Año) IsNot Nothing Then
                grdFacturacionView.Columns("n" & Año).Visible = True
                grdFacturacionView.Columns("n" & Año).Summary.Clear()
                grdFacturacionView.Columns("n" & Año).Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "n" & Año, "{0:c2}"))
            Else
                Debug.WriteLine($"Columna 'n{Año}' no encontrada.")
            End If
        Next

        ' numTotal always gets a footer sum, whatever the range.
        grdFacturacionView.Columns("numTotal").Summary.Clear()
        grdFacturacionView.Columns("numTotal").Summary.Add(New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotal", "{0:c2}"))
        grdFacturacionView.Tag = sTipo
        grdFacturacionView.OptionsView.ShowFooter = True
    End Sub
    ''' <summary>
    ''' Builds the same summary columns from the given SQL, hides every year column and shows the
    ''' grid, without adding footer sums.
    ''' </summary>
    Private Sub CreaColumnsGrid(ByVal lSql As String)
        Dim defColumnas As New DiseñoGrid

        With defColumnas
            .sDatosGridView = {{"Código", "numCodigo", "80", "Entero"},
                               {"Nombre", "strNombre", "350", "Texto"},
                               {"2010", "n2010", "100", "Importe"},
                               {"2011", "n2011", "100", "Importe"},
                               {"2012", "n2012", "100", "Importe"},
                               {"2013", "n2013", "100", "Importe"},
                               {"2014", "n2014", "100", "Importe"},
                               {"2015", "n2015", "100", "Importe"},
                               {"2016", "n2016", "100", "Importe"},
                               {"2017", "n2017", "100", "Importe"},
                               {"2018", "n2018", "100", "Importe"},
                               {"2019", "n2019", "100", "Importe"},
                               {"2020", "n2020", "100", "Importe"},
                               {"2021", "n2021", "100", "Importe"},
                               {"2022", "n2022", "100", "Importe"},
                               {"2023", "n2023", "100", "Importe"},
                               {"2024", "n2024", "100", "Importe"},
                               {"2025", "n2025", "100", "Importe"},
                               {"2026", "n2026", "100", "Importe"},
                               {"2027", "n2027", "100", "Importe"},
                               {"2028", "n2028", "100", "Importe"},
                               {"2029", "n2029", "100", "Importe"},
                               {"2030", "n2030", "100", "Importe"},
                               {"2031", "n2031", "100", "Importe"},
                               {"2032", "n2032", "100", "Importe"},
                               {"2033", "n2033", "100", "Importe"},
                               {"2034", "n2034", "100", "Importe"},
                               {"2035", "n2035", "100", "Importe"},
                               {"2036", "n2036", "100", "Importe"},
                               {"2037", "n2037", "100", "Importe"},
                               {"2038", "n2038", "100", "Importe"},
                               {"2039", "n2039", "100", "Importe"},
                               {"2040", "n2040", "100", "Importe"},
                               {"Total", "numTotal", "100", "Importe"}
                            }
        End With
        Dim dRes As DataTable = objDesignerGridBand.CrearColumnasGrid(grdFacturacion, grdFacturacionView, "Listado de Facturación", defColumnas.sDatosGridView,
                       UCase(sInfo), "FacturacionPorAños", lSql, , bPrimeraVez)

        grdFacturacion.DataSource = dRes

        For Año As Integer = 2010 To 2040
            If grdFacturacionView.Columns("n" & Año) IsNot Nothing Then
                grdFacturacionView.Columns("n" & Año).Visible = False
            Else
                Debug.WriteLine($"Columna 'n{Año}' no encontrada.")
            End If
        Next
        grdFacturacion.Visible = True
    End Sub
    ''' <summary>
    ''' Inserts a new work-table row for a code seen for the first time. It looks up the name in the
    ''' given table and field, writes the amount under n{nAño} and 0 in every other year, and starts
    ''' numTotal at the same amount. For code 15, amount 1200.5 in 2023, n2023 and numTotal get
    ''' 1200.5 and the other 30 year columns get 0.
    ''' </summary>
    Private Sub AñadirRegistro(nCodCliPro As Integer, nImporte As Double, nAño As Integer, sTablaCliPro As String, sNombreCampo As String)
        Dim strSql As String
        Dim strCampos As String
        Dim strDatos As String

        'Añadimos el registro
        strCampos = "numCodigo"
        strDatos = nCodCliPro

        strCampos = strCampos & ",strNombre"
        ' The name is read from the customer or supplier master table by code, and
        ' CaracterNoValido is applied to it before it goes inside the quoted SQL literal.
        Dim strNombre As String = objFunciones.Vinculo(sTablaCliPro, "strNombre", sNombreCampo, nCodCliPro, , NumTipoDato.Texto)
        strDatos = strDatos & ",'" & objFunciones.CaracterNoValido(strNombre) & "'"

        ' The column list always covers all 31 years from 2010 to 2040, so a nAño outside that
        ' range puts its amount only in numTotal.
        For nAñoActual As Integer = 2010 To 2040
            strCampos = strCampos & ",n" & nAñoActual
            If nAñoActual = nAño Then
                strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporte)
            Else
                strDatos = strDatos & ",0"
            End If
        Next

        strCampos = strCampos & ",numTotal"
        strDatos = strDatos & "," & objFunciones.PuntosXComas(nImporte)
        strSql = "INSERT INTO FacturacionPorAños (" & strCampos & ") VALUES (" & strDatos & ")"
        objFunciones.ExecuteSql(strSql)
    End Sub
    ''' <summary>
    ''' Opens the invoices behind a clicked yearly amount. The column name gives the year, sCliPro
    ''' picks the invoice and address tables, and the row's numCodigo picks the customer or
    ''' supplier; the result fills the details grid, whose panel is shown only when it has rows.
    ''' </summary>
    Private Sub BandedGridView1_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdFacturacionView.RowCellClick
        Dim sFecdesde As String
        Dim sFechasta As String
        Dim sCampoCliPro As String
        Dim sNombre As String
        Dim sTabla As String
        Dim sTablaDom As String
        Dim sCampoCodDom As String
        Dim sWhereSerie As String
        Dim sAño As String = e.Column.FieldName
        Dim sSql As String

        ' Code, name and total cells have no single year behind them, so clicks on them are
        ' ignored.
        If e.Column.FieldName = "strNombre" Or e.Column.FieldName = "numCodigo" Or e.Column.FieldName = "numTotal" Then Exit Sub

        If Me.slueSerie.Text <> "" Then sWhereSerie = " AND strSerie<>'" & Replace(slueSerie.Text, "'", "''") & "'"

        ' The year comes from the field name: "n2023" becomes "2023".
        sAño = Replace(sAño, "n", "")

        If sCliPro = "CLIENTES" Then
            sCampoCliPro = "numCdCliente"
            sNombre = "strNomCliente"
            sTabla = "FacClientes"
            sTablaDom = "DomEnvioClien"
            sCampoCodDom = "numIdDomEnvio"
        Else
            sCampoCliPro = "numCdProvedor"
            sNombre = "strNomProve"
            sTabla = "FacProveedores"
            sTablaDom = "DomRecoProv"
            sCampoCodDom = "numIdDomReco"
        End If
        ' The year range is sent as day/month/year text from 1 January to 31 December, so the
        ' query depends on the server reading that date order.
        sFecdesde = "01/01/" & sAño
        sFechasta = "31/12/" & sAño
        ' sInfo also becomes the caption of the details view.
        sInfo = grdFacturacionView.GetRowCellValue(e.RowHandle, "strNombre") & " -  " & "Listado de Facturas del Año: " & sAño
        ' The INNER JOIN with the delivery (customers) or pickup (suppliers) address table brings
        ' in its strNombre, shown as "Concejalía"; invoices with no matching address row do not
        ' appear.
        sSql = "SELECT " & sTabla & ".strNumFactura, " & sTabla & ".fecFecha, " & sTabla & ".strSuDocumento, " & sTabla & ".memNotas, " & sTabla & ".strObserva, " & sTabla & ".strInfo, " & sTabla & "." & sCampoCliPro & ", " & sTabla & "." & sNombre & ", " & sTabla & ".strNifCif, " & sTabla & ".numTotalImporte, " & sTabla & ".numTotalIva, " & sTabla & ".numTotalFactura, " & sTablaDom & ".strNombre FROM " & sTabla &
              " INNER JOIN " & sTablaDom & " ON " & sTabla & "." & sCampoCodDom & " = " & sTablaDom & "." & sCampoCodDom &
              " WHERE " & sTabla & ".fecFecha>='" & sFecdesde & "' AND " & sTabla & ".fecFecha <='" & sFechasta & "' " &
        " AND " & sTabla & "." & sCampoCliPro & "=" & grdFacturacionView.GetRowCellValue(e.RowHandle, "numCodigo") & sWhereSerie & " ORDER BY " & sTabla & ".strNumFactura"

        Dim defColumnas As New DiseñoGrid
        With defColumnas
            ' The "Nombre" column uses sNombre, so it binds to the customer or supplier name field
            ' according to the mode.
            .sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
                               {"Su Nº Documento", "strSuDocumento", "140", "Texto"},
                               {"F. Factura", "fecFecha", "100", "Fecha"},
                               {"Base Imponible", "numTotalImporte", "120", "Importe"},
                               {"IVA", "numTotalIva", "100", "Importe"},
                               {"Importe Total", "numTotalFactura", "120", "Importe"},
                               {"Evento", "strObserva", "300", "Memo"},
                               {"Nombre", sNombre, "300", "Memo"},
                               {"Concejalía", "strNombre", "300", "Memo"},
                               {"Notas", "memNotas", "300", "Memo"},
                               {"Información", "strInfo", "300", "Memo"},
                               {"C.I.F.", "strNifCif", "100", "Texto"}
                            }
        End With
        Dim dRes As DataTable = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, sInfo, defColumnas.sDatosGridView,
                             UCase(sInfo), sTabla, sSql, , bPrimera)

        grdFacturas.DataSource = dRes

        grdFacturasView.OptionsView.ShowViewCaption = True

        ' Footer sums are cleared before being added again, otherwise each click would add another
        ' total to the base and invoice amount columns.
        grdFacturasView.Columns("numTotalImporte").Summary.Clear()
        grdFacturasView.Columns("numTotalFactura").Summary.Clear()

        Dim sum1 As GridSummaryItem = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")

        grdFacturasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {sum1})

        Dim sum2 As GridSummaryItem = New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")

        grdFacturasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {sum2})

        grdFacturasView.OptionsView.ShowFooter = True
        ' Both the details panel and its search panel are hidden when the year has no matching
        ' invoices.
        If grdFacturasView.RowCount = 0 Then
            PanelFacturas.Visible = False
            PanelBuscar.Visible = False
        Else
            PanelFacturas.Visible = True
            PanelBuscar.Visible = True
        End If
        bPrimera = True
    End Sub
    ''' <summary>
    ''' Draws an icon at the left of each nonzero amount in year columns. Null, non-numeric and zero
    ''' cells keep normal drawing; for n#### fields the default cell is drawn first and the image
    ''' goes on top, 1 px from the left and centered vertically.
    ''' </summary>
    Private Sub grdFacturacionView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdFacturacionView.CustomDrawCell
        Dim valor As Decimal

        ' Values like a name fail TryParse and leave at once; code and numTotal cells still pass
        ' this check but are not year columns.
        If e.CellValue IsNot Nothing AndAlso Decimal.TryParse(e.CellValue.ToString(), valor) Then
            If valor = 0 Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        Using imgPresupuesto As Bitmap = My.Resources.Presupuesto
            Dim anchoImagen As Integer = imgPresupuesto.Width
            Dim altoImagen As Integer = imgPresupuesto.Height
            ' The field must be "n" followed by a number, so year columns qualify while numTotal
            ' and numCodigo do not.
            If e.RowHandle <> GridControl.NewItemRowHandle AndAlso e.Column.FieldName.StartsWith("n") AndAlso IsNumeric(e.Column.FieldName.Substring(1)) Then
                e.DefaultDraw()
                Dim x As Integer = e.Bounds.X + (1)
                ' Integer centering: a 20 px cell with a 16 px image puts the image 2 px below the
                ' cell top.
                Dim y As Integer = e.Bounds.Y + (e.Bounds.Height - altoImagen) \ 2
                e.Cache.DrawImage(imgPresupuesto, x, y)
            End If
        End Using
    End Sub
    ''' <summary>
    ''' The end year is capped at 2040, the last year column in the work table and grid.
    ''' </summary>
    Private Sub spAaño_TextChanged(sender As Object, e As EventArgs) Handles spAaño.TextChanged
        If Me.spAaño.EditValue > 2040 Then Me.spAaño.EditValue = 2040
    End Sub
    ''' <summary>
    ''' The start year is raised to at least 2010, the first year column in the work table and grid.
    ''' </summary>
    Private Sub spDeAño_TextChanged(sender As Object, e As EventArgs) Handles spDeAño.TextChanged
        If Me.spDeAño.EditValue < 2010 Then Me.spDeAño.EditValue = 2010
    End Sub
    ''' <summary>
    ''' Form resources go through DisposeAll before the form disposes itself on close.
    ''' </summary>
    Private Sub frmFacturacionPorAños_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
