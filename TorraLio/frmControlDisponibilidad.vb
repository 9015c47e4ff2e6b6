' Builds, for the current user, a month-by-day table of ordered quantities per reference over a
' chosen date range, and lists the orders behind any day cell. btnFiltrar_Click validates the
' range and empties this user's rows in MaterialPedido_tmp and MaterialPedidoDocs_tmp. It then
' reads grouped rows from ControlDisponibles and, for each row, adds the quantity into a monthly
' summary row and writes one detail row through InsertarInfoPedido. CargarResumen then binds the
' summary grid. Both tables share a yyyyMMdd day key, which RowCellClick rebuilds from the clicked
' cell to load the matching detail rows.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGantt
Imports DevExpress.XtraExport
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing
Imports System.Math
Imports DevExpress.XtraEditors


Public Class frmControlDisponibilidad

    ''' <summary>
    ''' Read once at load from the ConfiguracionGeneral row with Id 1, as a Boolean.
    ''' </summary>
    Private bNoCalcuPresuDispoActual As Boolean
    ''' <summary>
    ''' Linked at load to grdResumenRef and the scBuscar search control, so searching filters the
    ''' summary grid.
    ''' </summary>
    Private clsControlscBuscar As Funciones.clsBuscarGridSearchControl = New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' False for the first CargarResumen call and True for every later one, when it is passed on to
    ''' CrearColumnasGrid.
    ''' </summary>
    Private bGridSoloconsulta As Boolean
    ''' <summary>
    ''' Plays the same first-call/later-call role for the detail grid that bGridSoloconsulta plays
    ''' for the summary grid.
    ''' </summary>
    Private bPrim As Boolean

    Private Sub frmControlDisponibilidad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdResumenRef, grdResumenRefView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        ' Both grid views are handed to clsEventosBANDEDGRID; the shared variable ends up holding
        ' the instance built for grdInfoPedidosView.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdResumenRefView, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdInfoPedidosView, False)

        ' Both pickers start on today, so filtering straight away covers a single day.
        dtDeFecha.EditValue = Now
        dtAFecha.EditValue = Now

    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal, e.g. AB'C becomes
    ''' AB''C; Nothing and DBNull become an empty string through Convert.ToString.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    ''' <summary>
    ''' Each check reopens the offending picker and stops, so no temp-table work starts until both
    ''' dates are valid and in order.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        If Not IsDate(dtDeFecha.EditValue) Then
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        ' Equal dates pass, which gives a one-day range.
        If CDate(dtDeFecha.EditValue) > CDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        AbrirFrmEspere()

        ' Only this user's rows are removed, so other users' results stay intact; without this
        ' step the UPDATE branch below would keep adding onto totals left by the previous run.
        Dim sSql As String = "DELETE FROM MaterialPedido_tmp WHERE nIdUsuario = " & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)
        sSql = "DELETE FROM MaterialPedidoDocs_tmp WHERE nIdUsuario = " & objFunciones.UsuarioNum
        objFunciones.ExecuteSql(sSql, False, Nothing)


        ' Grouping by store, reference, day and order number makes each result row one order's
        ' quantity of one reference on one day in one store. Only rows with numPedidas > 0 are
        ' read, and the dates are compared as dd/MM/yyyy text literals.
        sSql = String.Format("SELECT fecFecha, nIdAlmacen, SUM(numPresupuestadas) AS nPre, SUM(numPedidas) AS nPed, SUM(numAlquiladas) AS nAlq, SUM(numPedidasProve) AS nPedProv, SUM(numAlquiladasProve) AS nAlqProv, strReferencia, strNumPedido FROM ControlDisponibles WHERE fecFecha >= '{0}' AND fecFecha <= '{1}' AND numPedidas > 0 GROUP BY nIdAlmacen, strReferencia, fecFecha, strNumPedido ORDER BY strReferencia",
                              Format(dtDeFecha.EditValue, "dd/MM/yyyy"), Format(dtAFecha.EditValue, "dd/MM/yyyy"))

        Using dtDisponibles As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtDisponibles.Rows.Count > 0 Then
                For Each dr As DataRow In dtDisponibles.Rows
                    ' Stock comes from a per-store table named from the row's store number, e.g.
                    ' nIdAlmacen 3 reads Almacen3 by IdArticulo; this value is stored as numStock
                    ' when a new summary row is created.
                    Dim nStock As Integer = objFunciones.Vinculo(String.Format("Almacen{0}", dr("nIdAlmacen")), "numStock", "IdArticulo", dr("strReferencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    Dim nRepa As Integer = objFunciones.Vinculo(String.Format("Almacen{0}", dr("nIdAlmacen")), "nReparaciones", "IdArticulo", dr("strReferencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    Dim nSinPasar As Integer = objFunciones.Vinculo(String.Format("Almacen{0}", dr("nIdAlmacen")), "nAgendaPend", "IdArticulo", dr("strReferencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    Dim nAutoAlma As Integer = dr("nIdAlmacen")
                    Dim nStockDisponibleResumen As Integer
                    If Not bNoCalcuPresuDispoActual Then
                        nStockDisponibleResumen = nStock - nRepa - nSinPasar - dr("nPre") - dr("nPed") - dr("nAlq") + dr("nPedProv") + dr("nAlqProv")
                    Else
                        nStockDisponibleResumen = nStock - nRepa - nSinPasar - dr("nPed") - dr("nAlq") + dr("nPedProv") + dr("nAlqProv")
                    End If

                    Dim dFecha As Date = dr("fecFecha")
                    ' The summary holds one row per reference, year, month and user, with day
                    ' columns numDia1 to numDia31; this lookup decides between updating that row
                    ' and creating it.
                    sSql = String.Format("SELECT strReferencia FROM MaterialPedido_tmp WHERE strReferencia='{0}' AND numAño={1} AND numMes={2} AND nIdUsuario={3}", TextoSql(dr("strReferencia")), dFecha.Year, dFecha.Month, objFunciones.UsuarioNum)

                    Using dtMateriales As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        If dtMateriales.Rows.Count > 0 Then
                            ' Adds the order quantity into the day column and stamps that day's
                            ' key, e.g. a row on the 7th of March adds nPed to numDia7 and sets
                            ' strIdDia7 to the year followed by 0307. The store is not part of the
                            ' row key, so quantities from different stores land in the same cell
                            ' and numCdAlma keeps the store of the last row processed.
                            sSql = String.Format("UPDATE MaterialPedido_tmp SET numDia{0}=numDia{1}+{2}, strIdDia{3}='{4}{5:00}{6:00}', numCdAlma={7} WHERE strReferencia='{8}' AND numAño={9} AND numMes={10} AND nIdUsuario={11}", dFecha.Day, dFecha.Day, dr("nPed"), dFecha.Day, dFecha.Year, dFecha.Month, dFecha.Day, nAutoAlma, TextoSql(dr("strReferencia")), dFecha.Year, dFecha.Month, objFunciones.UsuarioNum)
                            objFunciones.ExecuteSql(sSql, False, Nothing)
                            ' Called in both branches, so every grouped source row yields exactly
                            ' one detail row, keyed by the same yyyyMMdd text the summary uses.
                            InsertarInfoPedido(dr("strReferencia"), String.Format("{0}{1:00}{2:00}", dFecha.Year, dFecha.Month, dFecha.Day), dr("nPed"), dr("strNumPedido"), nAutoAlma)
                        Else
                            ' A new summary row takes its numID from Contador and its description
                            ' from Articulos by strReferencia, with the stock passed through
                            ' PuntosXComas before it goes into the SQL.
                            Dim nIdTmp As Long = objFunciones.Contador("MaterialPedido_tmp", "A")
                            Dim sDescripcion As String = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", dr("strReferencia"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                            Dim sStock As String = objFunciones.PuntosXComas(nStock, False)

                            ' Only the single day column of this row is filled; the other thirty
                            ' stay unset until later rows for the same month update them.
                            Dim strCamposInsert As String = String.Format("numID, numStock, strReferencia, strDescripcion, numAño, numMes, strMes, numDia{0}, strIdDia{1}, nIdUsuario, numCdAlma", dFecha.Day, dFecha.Day)
                            ' strMes holds the month name in upper case, as given by MonthName for
                            ' the current culture.
                            Dim strValoresInsert As String = String.Format("{0}, {1}, '{2}', '{3}', {4}, {5}, '{6}', {7}, '{8}{9:00}{10:00}', {11}, {12}", nIdTmp, sStock, TextoSql(dr("strReferencia")), TextoSql(sDescripcion), dFecha.Year, dFecha.Month, UCase(MonthName(dFecha.Month, False)), dr("nPed"), dFecha.Year, dFecha.Month, dFecha.Day, objFunciones.UsuarioNum, nAutoAlma)
                            objFunciones.ExecuteSql(String.Format("INSERT INTO MaterialPedido_tmp ({0}) VALUES ({1})", strCamposInsert, strValoresInsert), False, Nothing)

                            InsertarInfoPedido(dr("strReferencia"), String.Format("{0}{1:00}{2:00}", dFecha.Year, dFecha.Month, dFecha.Day), dr("nPed"), dr("strNumPedido"), nAutoAlma)
                        End If
                    End Using

                Next

            End If
        End Using


        CargarResumen()

        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Always inserts the user, day key, quantity, reference, order number and store. When the
    ''' order number is found in PedClientes, it also adds the event text from strObserva, the
    ''' client name and three dates. When the order is not found, the row is still written without
    ''' them.
    ''' </summary>
    Private Sub InsertarInfoPedido(sRef As String, strIdDia As String, nCPedidas As Integer, strNumPedido As String, nCdalma As Integer)
        Dim lId As Long = objFunciones.Contador("MaterialPedidoDocs_tmp", "A")
        Dim strValoresInsert As String
        Dim strCamposInsert As String = "numID, nIdUsuario, strIdDia, numCantidad, strReferencia, strNumPedido, numCdAlma"
        strValoresInsert = String.Format("{0}, {1}, '{2}', {3}, '{4}', '{5}', {6}", lId, objFunciones.UsuarioNum, strIdDia, objFunciones.PuntosXComas(nCPedidas, False), TextoSql(sRef), TextoSql(strNumPedido), nCdalma)
        Dim sSql As String = String.Format("SELECT strNomCliente, fecFecha, fecFechaEntrega, fecFechaSolicitud, strObserva, strNumPedido, memNotas FROM PedClientes WHERE strNumPedido='{0}'", TextoSql(strNumPedido))
        Using dtPedido As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtPedido.Rows.Count > 0 Then
                Dim drPed As DataRow = dtPedido.Rows(0)
                ' Pads the request month to two digits, e.g. 3 becomes 03; that text is then
                ' placed inside the date format pattern below.
                Dim sMes As String = If(drPed("fecFechaSolicitud").Month <= 9, String.Format("0{0}", drPed("fecFechaSolicitud").Month), drPed("fecFechaSolicitud").Month.ToString)
                Dim strIdDiaInicio As String = String.Format("{0}{1}{2:00}", drPed("fecFechaSolicitud").Year, sMes, drPed("fecFechaSolicitud").Day)
                ' The field list and the value list grow together here so that columns and values
                ' stay in the same order.
                strCamposInsert += ",strEvento, strNomCliente, fFechaInicio, fFechaFin, fFecha"
                ' fFechaInicio comes from the request date, fFechaFin from the delivery date and
                ' fFecha from the order date, all written as dd/MM/yyyy text.
                strValoresInsert += String.Format(", '{0}', '{1}', '{2}', '{3}', '{4}'", TextoSql(drPed("strObserva")), TextoSql(drPed("strNomCliente")),
                                                  Format(drPed("fecFechaSolicitud"), $"dd/{sMes}/yyyy"), Format(drPed("fecFechaEntrega"), "dd/MM/yyyy"), Format(drPed("fecFecha"), "dd/MM/yyyy"))
            End If
        End Using

        objFunciones.ExecuteSql(String.Format("INSERT INTO MaterialPedidoDocs_tmp ({0}) VALUES ({1})", strCamposInsert, strValoresInsert), False, Nothing)
    End Sub

    ''' <summary>
    ''' Rebuilds the summary grid from this user's MaterialPedido_tmp rows with 36 columns: five
    ''' identifying columns followed by one column per day of the month, the day columns typed as
    ''' text.
    ''' </summary>
    Private Sub CargarResumen()
        Dim sSql As String
        Dim DConfi As Funciones.DiseñoGrid
        ' Unbinding first makes the grid drop its old rows before CrearColumnasGrid supplies the
        ' new source.
        grdResumenRef.DataSource = Nothing

        sSql = "SELECT * FROM MaterialPedido_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum

        DConfi.sDatosGridView = New String(,) {{"Ref.", "strReferencia", "90", "Texto"},
                                                   {"Descripción", "strDescripcion", "200", "Texto"},
                                                   {"Stock", "numStock", "80", "Entero"},
                                                   {"Año", "numAño", "70", "Entero"},
                                                   {"Mes", "strMes", "90", "Texto"},
                                                   {"1", "numDia1", "55", "Texto"},
                                                   {"2", "numDia2", "55", "Texto"},
                                                   {"3", "numDia3", "55", "Texto"},
                                                   {"4", "numDia4", "55", "Texto"},
                                                   {"5", "numDia5", "55", "Texto"},
                                                   {"6", "numDia6", "55", "Texto"},
                                                   {"7", "numDia7", "55", "Texto"},
                                                   {"8", "numDia8", "55", "Texto"},
                                                   {"9", "numDia9", "55", "Texto"},
                                                   {"10", "numDia10", "65", "Texto"},
                                                   {"11", "numDia11", "65", "Texto"},
                                                   {"12", "numDia12", "65", "Texto"},
                                                   {"13", "numDia13", "65", "Texto"},
                                                   {"14", "numDia14", "65", "Texto"},
                                                   {"15", "numDia15", "65", "Texto"},
                                                   {"16", "numDia16", "65", "Texto"},
                                                   {"17", "numDia17", "65", "Texto"},
                                                   {"18", "numDia18", "65", "Texto"},
                                                   {"19", "numDia19", "65", "Texto"},
                                                   {"20", "numDia20", "65", "Texto"},
                                                   {"21", "numDia21", "65", "Texto"},
                                                   {"22", "numDia22", "65", "Texto"},
                                                   {"23", "numDia23", "65", "Texto"},
                                                   {"24", "numDia24", "65", "Texto"},
                                                   {"25", "numDia25", "65", "Texto"},
                                                   {"26", "numDia26", "65", "Texto"},
                                                   {"27", "numDia27", "65", "Texto"},
                                                   {"28", "numDia28", "65", "Texto"},
                                                   {"29", "numDia29", "65", "Texto"},
                                                   {"30", "numDia30", "65", "Texto"},
                                                   {"31", "numDia31", "65", "Texto"}}

        grdResumenRef.DataSource = objDesignerGridBand.CrearColumnasGrid(grdResumenRef, grdResumenRefView, "Resumen", DConfi.sDatosGridView, "FALTAS DISPONIBILIDAD", "MaterialPedido_tmp", sSql, False, bGridSoloconsulta, False, False, False, Nothing)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Shows numCdAlma as the store name by using Almacenes as a lookup, mapping numCdAlmacen
        ' to strNomAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdResumenRefView, "numCdAlmacen", "Almacén", 80, "strNomAlmacen", "Almacen", 150, "numCdAlma", False, False, False, "", "", 0, False, Nothing)

        bGridSoloconsulta = True
    End Sub
    ''' <summary>
    ''' Turns a day cell red with white text when that day's ordered quantity exceeds the row's
    ''' stock, e.g. stock 5 and numDia12 = 7 turns day 12 red; both values go through QuitarNuloN
    ''' before they are compared.
    ''' </summary>
    Private Sub grdResumenRefView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdResumenRefView.RowCellStyle
        For i As Integer = 1 To 31
            If e.Column.FieldName = "numDia" & i Then
                If objFunciones.QuitarNuloN(grdResumenRefView.GetRowCellValue(e.RowHandle, "numStock")) < objFunciones.QuitarNuloN(grdResumenRefView.GetRowCellValue(e.RowHandle, "numDia" & i)) Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

    End Sub

    Private Sub grdResumenRefView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdResumenRefView.CustomDrawCell

        ' Empty cells and cells that parse to zero keep their default look; non-numeric text that
        ' is not blank still gets the icon.
        If e.CellValue Is Nothing OrElse String.IsNullOrWhiteSpace(e.CellValue.ToString()) Then
            Exit Sub
        End If
        Dim nValue As Decimal
        If Decimal.TryParse(e.CellValue.ToString(), nValue) Then
            If nValue = 0 Then
                Exit Sub
            End If
        End If

        ' The icon is disposed when the handler ends, after it has been drawn into any matching
        ' day cell.
        Using imgPresupuesto As Bitmap = My.Resources.Presupuesto
            Dim imagenAncho As Integer = imgPresupuesto.Width
            Dim imagenAlto As Integer = imgPresupuesto.Height

            For i As Integer = 1 To 31
                ' The new-item row is skipped, so it never shows the icon.
                If e.RowHandle <> GridControl.NewItemRowHandle Then
                    If e.Column.FieldName = "numDia" & i Then
                        ' The default text is drawn first, and the icon is painted over it 10 px
                        ' from the left edge and centred vertically, e.g. a 20 px cell with a 16
                        ' px icon puts the icon at Y + 2.
                        e.DefaultDraw()

                        Dim posicionX As Integer = e.Bounds.X + 10
                        Dim posicionY As Integer = e.Bounds.Y + (e.Bounds.Height - imagenAlto) \ 2

                        e.Cache.DrawImage(imgPresupuesto, posicionX, posicionY)
                    End If
                End If
            Next
        End Using

    End Sub

    ''' <summary>
    ''' Turns the clicked cell into the yyyyMMdd key written in btnFiltrar_Click and loads this
    ''' user's detail rows for that key and reference.
    ''' </summary>
    Private Sub grdResumenRefView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdResumenRefView.RowCellClick
        grdInfoPedidos.DataSource = Nothing

        Dim sSql As String

        ' The day number comes from the column name, e.g. numDia7 gives 7, which is then padded to
        ' 07.
        Dim sDia As String = Replace(e.Column.FieldName, "numDia", "")

        If sDia.Length = 1 Then sDia = "0" & sDia

        ' numMes comes from the bound MaterialPedido_tmp row, even though it is not one of the
        ' grid's defined columns.
        Dim numMes As Integer = grdResumenRefView.GetRowCellValue(e.RowHandle, "numMes")

        Dim sMesresumen As String = If(numMes <= 9, "0" & numMes.ToString, numMes.ToString)

        ' Year, padded month and padded day are joined as text, e.g. month 3 and numDia7 give the
        ' year followed by 0307, matching strIdDia in MaterialPedidoDocs_tmp.
        Dim strIdDia As String = grdResumenRefView.GetRowCellValue(e.RowHandle, "numAño") & sMesresumen & sDia
        Dim strRef As String = objFunciones.QuitarNulo(grdResumenRefView.GetRowCellValue(e.RowHandle, "strReferencia"))

        sSql = "SELECT strIdDia, numCantidad, strEvento, strNomCliente, strNumPedido, fFecha, fFechaInicio, fFechaFin, numCdAlma FROM MaterialPedidoDocs_tmp " &
                " WHERE strIdDia='" & strIdDia & "' AND strReferencia='" & TextoSql(strRef) & "' AND nIdUsuario=" & objFunciones.UsuarioNum & " ORDER BY strNumPedido"

        Dim DConfi As Funciones.DiseñoGrid
        DConfi.sDatosGridView = New String(,) {{"Evento", "strEvento", "350", "Texto"},
                                                   {"Cliente", "strNomCliente", "350", "Texto"},
                                                   {"Cantidad", "numCantidad", "95", "Entero"},
                                                   {"Nº Pedido", "strNumPedido", "110", "Texto"},
                                                   {"Fecha", "fFecha", "90", "Fecha"},
                                                   {"Inicio", "fFechaInicio", "90", "Fecha"},
                                                   {"Fin", "fFechaFin", "90", "Fecha"},
                                                   {"Almacen", "numCdAlma", "150", "Entero"}}

        ' Rows are ordered by order number and shown with the event, the client, the quantity and
        ' the three dates taken from PedClientes.
        grdInfoPedidos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdInfoPedidos, grdInfoPedidosView, "Pedidos", DConfi.sDatosGridView, "PEDIDOS", "MaterialPedidoDocs_tmp", sSql, False, bPrim, False, False, False, Nothing)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdInfoPedidosView, "numCdAlmacen", "Almacén", 80, "strNomAlmacen", "Almacen", 150, "numCdAlma", False, False, False, "", "", 0, False, Nothing)


        ' The orders panel is shown only when the clicked day has detail rows, so clicking a cell
        ' with no matching rows hides it.
        If grdInfoPedidosView.RowCount = 0 Then
            PanelPedidos.Visible = False
        Else
            PanelPedidos.Visible = True
        End If

        bPrim = True

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Dim frm As New frmDisponibilidadMultiAlmacen

        frm.ShowDialog()
    End Sub


End Class
