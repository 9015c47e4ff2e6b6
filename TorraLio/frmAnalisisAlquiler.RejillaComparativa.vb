' Builds and drives a master-detail comparison grid: non-generic articles form the master rows,
' and each article's per-year, per-warehouse monthly rental figures from Analisis_Alquiler form
' the banded detail rows, linked by strReferencia. Clicking a month, total or annual-amount cell
' in the detail view queries Analisis_Alquiler_Docs for the documents behind that figure and loads
' them into the tab for that document type. The two analysis buttons set the form fields sTablaCon
' and sInfoDoc before each AnalizarAlquileres call, one call per checked document type, and then
' rebuild the grid with CargarRejilla. InsertarDoc adds one document line to
' Analisis_Alquiler_Docs unless that line is already recorded. The form field bPrimera makes the
' sparkline column be added only on the first build, and nrow carries the analysed row so focus
' can be restored after a rebuild.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"
#End Region

#Region "Gestion de Generacion de Documentos Selecivvo"

    ''' <summary>
    ''' Only the twelve month columns, the quantity total and the annual amount react to a click; a
    ''' click on any other column leaves without querying.
    ''' </summary>
    Private Sub BandedGridViewComparativa_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles BandedGridViewComparativa.RowCellClick

        Dim gv As BandedGridView = TryCast(sender, BandedGridView)

        Dim sSql As String
        Dim sTabla As String
        Dim sNumDoc As String
        Dim sFiltroMes As String

        Select Case e.Column.Name
            Case "colnumMes1", "colnumMes2", "colnumMes3", "colnumMes4", "colnumMes5", "colnumMes6", "colnumMes7", "colnumMes8", "colnumMes9", "colnumMes10", "colnumMes11", "colnumMes12"
                ' The month number comes from the column name itself. For example, "colnumMes7"
                ' becomes "7", then 7, giving the filter " AND Analisis_Alquiler_Docs.numMes=7".
                Dim MES As Integer = CInt(Replace(e.Column.Name, "colnumMes", ""))
                sFiltroMes = " AND Analisis_Alquiler_Docs.numMes=" & MES
            Case "colnumTotal", "colnumImporteAnual"
                ' The total and annual columns cover the whole year, so no month condition is
                ' added.
                sFiltroMes = ""
            Case Else
                Exit Sub
        End Select

        ' The row's sTipoDoc picks the header table and that table's document-number column, which
        ' are used for the join and the sort below.
        Select Case gv.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                sTabla = "PreClientes"
                sNumDoc = "strNumPresupuesto"
            Case "Pedidos"
                sTabla = "PedClientes"
                sNumDoc = "strNumPedido"
            Case "Alquilados"
                sTabla = "AlbClientes"
                sNumDoc = "strNumAlbaran"
            Case "Facturados"
                sTabla = "FacClientes"
                sNumDoc = "strNumFactura"
        End Select

        ' The LEFT OUTER JOIN keeps every matching analysis line even when no header row has that
        ' number; such rows come back with empty customer, remarks and notes. The year, warehouse,
        ' type and reference all come from the clicked row. Only the reference has its single
        ' quotes doubled before it is placed inside the literal.
        sSql = "SELECT Analisis_Alquiler_Docs.strNumeroDoc, Analisis_Alquiler_Docs.nImporte, Analisis_Alquiler_Docs.numCdAlmacen," &
                    " " & sTabla & ".strNomCliente, " & sTabla & ".strObserva, " & sTabla & ".memNotas, Analisis_Alquiler_Docs.sTipoDoc," &
                    " " & sTabla & "." & sNumDoc & " FROM Analisis_Alquiler_Docs" &
                    " LEFT OUTER JOIN " & sTabla & " ON Analisis_Alquiler_Docs.strNumeroDoc = " & sTabla & "." & sNumDoc &
                    " WHERE Analisis_Alquiler_Docs.numAño=" & gv.GetRowCellValue(e.RowHandle, "numAño") & sFiltroMes &
                    " AND Analisis_Alquiler_Docs.numCdAlmacen=" & gv.GetRowCellValue(e.RowHandle, "numCdAlmacen") &
                    " And Analisis_Alquiler_Docs.sTipoDoc='" & gv.GetRowCellValue(e.RowHandle, "sTipoDoc") & "'" &
                    " AND Analisis_Alquiler_Docs.strReferencia='" & Replace(gv.GetRowCellValue(e.RowHandle, "strReferencia") & "", "'", "''") & "'" &
                    " ORDER BY " & sTabla & "." & sNumDoc

        ' The same type value then sends the query to the loader for that document type. Tab pages
        ' 0 to 3 follow the order Presupuestados, Pedidos, Alquilados, Facturados.
        Select Case gv.GetRowCellValue(e.RowHandle, "sTipoDoc")
            Case "Presupuestados"
                Presupuestos(sSql)
                TabPane.SelectedPageIndex = 0
            Case "Pedidos"
                Pedidos(sSql)
                TabPane.SelectedPageIndex = 1
            Case "Alquilados"
                Albaranes(sSql)
                TabPane.SelectedPageIndex = 2
            Case "Facturados"
                Facturas(sSql)
                TabPane.SelectedPageIndex = 3
        End Select
        ' The detail tabs and their exit button are shown only after a list has been loaded.
        TabPane.Visible = True
        cmdSalirDetalles.Visible = True

    End Sub

    ''' <summary>
    ''' A line counts as already recorded when reference, year, document type, document number and
    ''' line id all match. Month, warehouse and amount are not part of that check, so a second call
    ''' that differs only in those values is skipped and nothing is updated.
    ''' </summary>
    Private Sub InsertarDoc(ByVal sRef As String, ByVal numAño As Integer, ByVal numMes As Integer, ByVal numCdAlmacen As Integer, ByVal nImporte As Single, ByVal sTipoDoc As String, ByVal strNumeroDoc As String, ByVal IdLinea As Long)

        Dim sSql As String
        Dim rowCount As Integer
        Dim sCampos As String
        Dim sValores As String
        ' Quotes are doubled once here, so the same escaped text serves both the existence query
        ' and the INSERT.
        sRef = Replace(sRef, "'", "''")
        strNumeroDoc = Replace(strNumeroDoc, "'", "''")
        sSql = "SELECT strReferencia FROM Analisis_Alquiler_Docs" &
               " WHERE strReferencia='" & sRef & "' AND numAño=" & numAño & " AND sTipoDoc='" & sTipoDoc & "'" &
               " AND strNumeroDoc='" & strNumeroDoc & "' AND nIdLinea=" & IdLinea
        rowCount = objFunciones.LlenarDataTable(sSql, False, Nothing).Rows.Count
        If rowCount > 0 Then Exit Sub
        Dim sCampoId As String = "numId"
        ' The new numId comes from objFunciones.ContadorPorMaximo over this table's numId column,
        ' and it is taken only after the duplicate check has passed.
        Dim numId As Long = objFunciones.ContadorPorMaximo("Analisis_Alquiler_Docs", "numId")
        ' Field names and values are built as two parallel comma lists, starting with the id.
        ' Every later step appends to both, so each value stays in the same position as its
        ' column.
        sValores = numId

        sCampos = sCampoId

        sCampos += ",strReferencia"
        sValores += ",'" & sRef & "'"
        sCampos += ",numAño"
        sValores += "," & numAño
        sCampos += ",numMes"
        sValores += "," & numMes
        sCampos += ",numCdAlmacen"
        sValores += "," & numCdAlmacen
        sCampos += ",nImporte"
        ' The Single amount goes through PuntosXComas instead of the implicit string conversion
        ' used for the other numbers. That implicit conversion follows the current culture's
        ' decimal separator.
        sValores += "," & objFunciones.PuntosXComas(nImporte, False)
        sCampos += ",sTipoDoc"
        sValores += ",'" & sTipoDoc & "'"
        sCampos += ",strNumeroDoc"
        sValores += ",'" & strNumeroDoc & "'"
        sCampos += ",nIdLinea"
        sValores += "," & IdLinea


        sSql = "INSERT INTO Analisis_Alquiler_Docs (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

    End Sub

#End Region


#Region "Funciones"

    ''' <summary>
    ''' The master table, its lookup editors and grouping are rebuilt on every call. The sparkline
    ''' column and its summary are added only while bPrimera is False.
    ''' </summary>
    Sub CargarRejilla()

        Dim sSql As String
        Dim DataSet As New DataSet
        Dim TablaCentral As DataTable
        Dim TablaHija As DataTable
        Dim oDesignerGridColum As New DiseñoGrid

        ' Each row is caption, field name, width and data kind, in that order.
        oDesignerGridColum.sDatosGridView = {
            {" ", "imgToolTip", "25", "Object"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "600", "Texto"},
            {"Familia", "strCodFamilia", "300", "Texto"},
            {"SubFamilia", "strCodSubFamilia", "400", "Texto"}
            }
        sSql = "SELECT strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia, numPVP, numTarifa1, numTarifa2, " &
               "numTarifa3, numTarifa4, numCdProveedor FROM Articulos WHERE bolGenerico=0 ORDER BY strReferencia "
        ' This reads every non-generic article ordered by reference to form the master level. Its
        ' table must carry strReferencia for the relation below.
        TablaCentral = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Listado de Referencias", oDesignerGridColum.sDatosGridView, "ARTICULOS", "Articulos", sSql, False, bPrimera, False, False, False, Nothing)

        grdAuxiliarView.OptionsView.ShowViewCaption = False
        DataSet.Tables.Add(TablaCentral)

        'A PARTIR DE AQUI HAY MODIFICACIONES PARA EL DISEÑO DE COLUMNAS EN FORMA DE TABLA COMPRA
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' These calls attach code-to-name lookup editors to the master view's warehouse, family,
        ' subfamily and supplier columns, keyed on the code field passed last.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT strCdFamilia, strDescripcion FROM Familias ORDER BY strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAuxiliarView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "numCdProveedor", False, False, False, "", "", 0, False, Nothing)

        ' The detail rows are read ordered by year and then by warehouse. One row holds twelve
        ' monthly quantities plus the year's total and amount for one document type.
        sSql = "SELECT numId, numAño, strReferencia, strDescripcion, numCdAlmacen, numMes1, numMes2, numMes3, numMes4, numMes5, numMes6, numMes7, numMes8, numMes9, numMes10, numMes11, numMes12, numTotal, sTipoDoc, fUltAnalisis, numImporteAnual FROM Analisis_Alquiler ORDER BY numAño, numCdAlmacen"

        oDesignerGridColum.sDatosGridView = {
            {"Año", "numAño", "60", "Entero"},
            {"Cantidad Anual", "numTotal", "90", "Entero"},
            {"Importe Anual", "numImporteAnual", "100", "Importe"},
            {"Enero", "numMes1", "95", "Entero"},
            {"Febrero", "numMes2", "95", "Entero"},
            {"Marzo", "numMes3", "95", "Entero"},
            {"Abril", "numMes4", "95", "Entero"},
            {"Mayo", "numMes5", "95", "Entero"},
            {"Junio", "numMes6", "95", "Entero"},
            {"Julio", "numMes7", "95", "Entero"},
            {"Agosto", "numMes8", "95", "Entero"},
            {"Septiembre", "numMes9", "100", "Entero"},
            {"Octubre", "numMes10", "95", "Entero"},
            {"Noviembre", "numMes11", "95", "Entero"},
            {"Diciembre", "numMes12", "95", "Entero"},
            {"F. Último Analisis", "fUltAnalisis", "100", "Fecha"},
            {"Documento", "sTipoDoc", "100", "Texto"},
            {"Almacén", "numCdAlmacen", "90", "Entero"}
            }

        TablaHija = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, BandedGridViewComparativa, "Comparativa de Alquileres", oDesignerGridColum.sDatosGridView, "Comparativa", "Analisis_Alquiler", sSql, False, bPrimera, False, False, False, Nothing)

        DataSet.Tables.Add(TablaHija)

        ' The relation links master and detail on strReferencia. Passing False creates no
        ' constraints, so detail rows without a matching article, or repeated article references,
        ' do not raise errors.
        DataSet.Relations.Add("Comparativa", DataSet.Tables(TablaCentral.TableName).Columns("strReferencia"), DataSet.Tables(TablaHija.TableName).Columns("strReferencia"), False)

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, BandedGridViewComparativa, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Only the master table is bound. The grid reaches the detail rows through the relation in
        ' the same DataSet.
        grdAuxiliar.DataSource = TablaCentral
        ' The detail view is grouped by warehouse.
        objFunciones.CrearGrupoGRID(grdAuxiliar, BandedGridViewComparativa, "numCdAlmacen", True, 1)
        BandedGridViewComparativa.DetailHeight = 300

        ' bPrimera is set True at the end of this method. Later rebuilds therefore reuse the
        ' existing CampoSparkLine column instead of adding a second column and a second group
        ' summary.
        If bPrimera = False Then
            Dim numIndex As Integer = 0        'Asignación BandOptions
            ' With numIndex at 0 the array holds one column and the loop runs once.
            Dim clmA(numIndex) As BandedGridColumn 'En numIndex se le asigna el valor del total de bandas que llevan opciones
            With BandedGridViewComparativa
                For i = 0 To numIndex
                    ' CampoSparkLine is unbound, so its values come from CustomUnboundColumnData
                    ' rather than from the table.
                    clmA(i) = .Columns.AddField("CampoSparkLine")
                    clmA(i).Caption = "Gráfico"
                    clmA(i).Width = 180                                     'Dar ancho visible
                    clmA(i).UnboundType = DevExpress.Data.UnboundColumnType.Decimal
                    clmA(i).OwnerBand = .Bands(0)
                    clmA(i).Visible = True                                  'Que esta visible
                    clmA(i).OptionsColumn.ReadOnly = False                                 'Opcíon por si no quieres que se abran otras celdas de dentro
                    clmA(i).OptionsColumn.AllowEdit = False
                    clmA(i).OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Contains
                Next
                ' The editor marks the first, last, highest and lowest of the twelve monthly
                ' points.
                Dim editor As DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit 'Diseño de las columnas Sparkline con puntos max min etc.
                editor = New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit

                Dim view As DevExpress.Sparkline.SparklineViewBase = editor.View
                view.HighlightEndPoint = True
                view.HighlightMaxPoint = True
                view.HighlightMinPoint = True
                view.HighlightStartPoint = True

                ' This summary counts CampoSparkLine values in each warehouse group and shows them
                ' with the "Total Año:" display format.
                Dim gridGroupSparklineSummary1 As DevExpress.XtraGrid.GridGroupSummaryItem = New DevExpress.XtraGrid.GridGroupSummaryItem() 'Diseño de sumatorio al final de cada campo seleccionado
                gridGroupSparklineSummary1.FieldName = "CampoSparkLine"
                gridGroupSparklineSummary1.SummaryType = DevExpress.Data.SummaryItemType.Count
                gridGroupSparklineSummary1.DisplayFormat = "Total Año:"
                gridGroupSparklineSummary1.ShowInGroupColumnFooter = BandedGridViewComparativa.Columns("CampoSparkLine")
                BandedGridViewComparativa.GroupSummary.Add(gridGroupSparklineSummary1)

                clmA(0).ColumnEdit = editor
                ' The chart column is moved to zero-based visible position 3.
                BandedGridViewComparativa.Columns("CampoSparkLine").ColVIndex = 3
                Dim checkMarksSelection1 As GridCheckMarksSelection = New GridCheckMarksSelection(grdAuxiliarView)
            End With
        End If

        BandedGridViewComparativa.ViewCaption = "Comparativa           (Las Cantidades se Obtienen de las Fechas de Inicio y Fin de las Líneas de Detalle de los Documentos)"


        ' The master view is grouped by family and then by subfamily. All groups in both views are
        ' then expanded so every row is visible straight after loading.
        objFunciones.CrearDOSGruposGRID(grdAuxiliar, grdAuxiliarView, "strCodFamilia", "strCodSubFamilia", False, 2, 2)

        ' ************************************************************
        ' Hacemos que se expanda automáticamente
        ' ************************************************************
        grdAuxiliarView.ExpandAllGroups()
        BandedGridViewComparativa.ExpandAllGroups()

        ' ************************************************************
        grdAuxiliarView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never


        grdAuxiliarView.OptionsView.ShowViewCaption = True
        ' From here on, rebuilds skip the one-time sparkline setup.
        bPrimera = True

        ' nrow holds the row analysed by cmdAnalizarRef. Refocusing it and expanding its detail
        ' shows the newly computed figures straight after the rebuild.
        grdAuxiliarView.FocusedRowHandle = nrow
        grdAuxiliarView.ExpandMasterRow(nrow)

    End Sub

#End Region

    ''' <summary>
    ''' The sparkline receives a list of twelve Doubles in month order, January first, so the line
    ''' reads left to right through the year. Each month value is converted to Double as it is
    ''' added.
    ''' </summary>
    Private Sub BandedGridViewComparativa_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles BandedGridViewComparativa.CustomUnboundColumnData
        If (e.IsGetData) Then
            Dim key As Collections.Generic.List(Of Double) = New Collections.Generic.List(Of Double)()
            Dim rowView As DataRowView = CType(e.Row, DataRowView)
            key.Add(rowView("numMes1"))
            key.Add(rowView("numMes2"))
            key.Add(rowView("numMes3"))
            key.Add(rowView("numMes4"))
            key.Add(rowView("numMes5"))
            key.Add(rowView("numMes6"))
            key.Add(rowView("numMes7"))
            key.Add(rowView("numMes8"))
            key.Add(rowView("numMes9"))
            key.Add(rowView("numMes10"))
            key.Add(rowView("numMes11"))
            key.Add(rowView("numMes12"))
            e.Value = key

        End If
    End Sub

    ''' <summary>
    ''' The caption text doubles as the state flag: the layout collapses to 24 pixels when graphs
    ''' are hidden and grows to 200 when they are shown.
    ''' </summary>
    Private Sub lcgGraficos_Click(sender As Object, e As EventArgs) Handles lcgGraficos.Click
        If lcgGraficos.Text = "Ocultar Gráficos" Then
            lcgGraficos.Text = "Mostrar Gráficos"
            LayoutControl1.Height = 24
        Else
            lcgGraficos.Text = "Ocultar Gráficos"
            LayoutControl1.Height = 200
        End If
    End Sub
    ''' <summary>
    ''' At least one document type must be checked, and the user must confirm. The focused row is
    ''' stored in nrow so CargarRejilla can return to it.
    ''' </summary>
    Private Sub cmdAnalizarRef_Click(sender As Object, e As EventArgs) Handles cmdAnalizarRef.Click

        If chkPre.Checked = False And chkPed.Checked = False And chkAlb.Checked = False And chkFac.Checked = False Then
            objMsgBoxVoz.Show("Seleccione un Tipo de Documento", False, False, False, "", "")
            Exit Sub
        End If

        Dim nRespuesta As MsgBoxResult
        nRespuesta = objMsgBoxVoz.Show("Desea Analizar la Referencia Seleccionada?", False, True, False, "", "")
        If nRespuesta <> MsgBoxResult.Yes Then Exit Sub
        nrow = grdAuxiliarView.FocusedRowHandle
        AbrirFrmEspere()
        ' sTablaCon and sInfoDoc are set just before each AnalizarAlquileres call, so each call
        ' sees the type being processed. The checked types run in the order Presupuestados,
        ' Pedidos, Alquilados, Facturados.
        If chkPre.Checked = True Then
            sTablaCon = "ConPreClientes"
            sInfoDoc = "Presupuestados"
            AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(nrow, "strReferencia"))
        End If
        If chkPed.Checked = True Then
            sTablaCon = "ConPedClientes"
            sInfoDoc = "Pedidos"
            AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(nrow, "strReferencia"))
        End If
        If chkAlb.Checked = True Then
            sTablaCon = "ConAlbClientes"
            sInfoDoc = "Alquilados"
            AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(nrow, "strReferencia"))
        End If
        If chkFac.Checked = True Then
            sTablaCon = "ConFacClientes"
            sInfoDoc = "Facturados"
            AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(nrow, "strReferencia"))
        End If
        ' The grid is rebuilt once, after all checked types have been analysed, and the wait form
        ' stays open until the rebuild is done.
        CargarRejilla()
        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' This runs the same per-type analysis as cmdAnalizarRef, but for every master row whose
    ''' bolSelected cell is True.
    ''' </summary>
    Private Sub cmdAnalizarSeleccion_Click(sender As Object, e As EventArgs) Handles cmdAnalizarSeleccion.Click

        If chkPre.Checked = False And chkPed.Checked = False And chkAlb.Checked = False And chkFac.Checked = False Then
            objMsgBoxVoz.Show("Seleccione un Tipo de Documento", False, False, False, "", "")
            Exit Sub
        End If
        Dim result As MsgBoxResult = objMsgBoxVoz.Show("Esta opción analizará todas las referencias seleccionadas. ATENCIÓN: Este proceso puede tardar en función de la cantidad de artículos, tipos de documentos y años seleccionados. ¿Desea continuar?", False, True, False, "", "")
        If result <> MsgBoxResult.Yes Then Exit Sub

        AbrirFrmEspere()
        Dim nRowCount As Integer = grdAuxiliarView.RowCount
        For i As Integer = 0 To nRowCount
            If grdAuxiliarView.GetRowCellValue(i, "bolSelected") = True Then
                ' The row being processed is selected, and its reference and description are
                ' written to the label.
                grdAuxiliarView.SelectRow(i)
                lblAnalizando.Text = "Analizando la Referencia: " & grdAuxiliarView.GetRowCellValue(i, "strReferencia") & " (" & grdAuxiliarView.GetRowCellValue(i, "strDescripcion") & ") por favor espere...    "
                ' DoEvents lets the label and wait form repaint between the long-running analyses.
                System.Windows.Forms.Application.DoEvents()
                ' The type fields are reset before each call for every selected row, so each
                ' reference goes through all checked types in the same fixed order.
                If chkPre.Checked = True Then
                    sTablaCon = "ConPreClientes"
                    sInfoDoc = "Presupuestados"
                    AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
                If chkPed.Checked = True Then
                    sTablaCon = "ConPedClientes"
                    sInfoDoc = "Pedidos"
                    AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
                If chkAlb.Checked = True Then
                    sTablaCon = "ConAlbClientes"
                    sInfoDoc = "Alquilados"
                    AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
                If chkFac.Checked = True Then
                    sTablaCon = "ConFacClientes"
                    sInfoDoc = "Facturados"
                    AnalizarAlquileres(grdAuxiliarView.GetRowCellValue(i, "strReferencia"))
                End If
            End If
        Next
        ' The grid is rebuilt only after every selected row has been processed, and then the label
        ' returns to its default caption.
        CargarRejilla()
        lblAnalizando.Text = "ESTADISTICA DE ARTICULOS"
        CerrarFrmEspere()
    End Sub


End Class
