' Handles the EAN load-order screen: bulk reading of 'confirm quantity' articles, editing
' descriptions on sub-rental lines, an EAN catalogue listing, warehouse notes, delivery-note
' printing and cancelling every pending line. Almost every query is keyed by the order number in
' txtNumPedido, so that box must hold the current order before any handler runs. Text values go
' into SQL with single quotes doubled, or through objFunciones.CaracterNoValido. After changing
' data, handlers call CargarOrden so the detail grid shows the new counts.
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports System.ComponentModel
Imports TorraLio.PedidoEtiquetasRFID
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnAutoLeer_Click(sender As Object, e As EventArgs) Handles btnAutoLeer.Click

        Dim sSql As String
        Dim dtArticulos As DataTable
        Dim dr As DataRow
        Dim sReferencia As String
        Dim vResultado As MsgBoxResult
        Dim dtRfId As DataTable
        Dim drRfId As DataRow
        Dim sEan As String
        Dim iCantidadPedido As Integer


        ' Lets the detail grid take edits; the ShowingEditor handler still limits which cells
        ' open.
        GridDetallesView.OptionsBehavior.Editable = True

        vResultado = objMsgBoxVoz.Show("¿Desea Realizar la Lectura Automática de Todos los Artículos de 'Confirmar Cantidad'?", False, True)
        If vResultado = MsgBoxResult.No Then Exit Sub

        ' Only lines flagged bolConfirCantLaser = 1 are read automatically; any other line keeps
        ' its current count.
        sSql = "SELECT numID, strReferencia, numCantidad, numLeidos FROM OrdenesCargaEAN WHERE strNumPedido = '" & Replace(txtNumPedido.Text, "'", "''") & "' AND bolConfirCantLaser = 1"
        dtArticulos = objFunciones.LlenarDataTable(sSql)

        If dtArticulos.Rows.Count > 0 Then
            dr = dtArticulos.Rows(0)
            For Each dr In dtArticulos.Rows
                ' Looks up the article's EAN by reference, so the order line stores the same code
                ' a scan would have given.
                sEan = objFunciones.Vinculo("Articulos_Ean", "strEan", "strReferencia", dr.Item("strReferencia"))

                'Actualizo la Tabla ORDENESDECARGAEAN con la cantidad leida y EAN
                sSql = "UPDATE OrdenesCargaEAN SET numLeidos=numCantidad, strEan='" & Replace(sEan, "'", "''") & "' WHERE numID=" & dr.Item("numID")
                ' Marks the order-load line as fully read in one step, whatever its earlier count.
                objFunciones.ExecuteSql(sSql)

                sReferencia = dr.Item("strReferencia")
                'Leemos la Cantidad que resta por Leer en la Tabla Pedidos de Clientes

                iCantidadPedido = dr.Item("numCantidad") - dr.Item("numLeidos") '(solo las que me faltan por leer)
                For i As Integer = 1 To iCantidadPedido

                    ' Picks, for each missing unit, one customer-order line for this reference
                    ' that still has units left, lowest numLeidas first. This spreads the units
                    ' over duplicate lines instead of filling one line past its quantity.
                    sSql = "SELECT nIdConPedCliente FROM ConPedClientes WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCantidad-numLeidas<>0 ORDER BY numLeidas "
                    dtRfId = objFunciones.LlenarDataTable(sSql)
                    ' Once every matching customer line is complete, no row comes back and the
                    ' unit is not counted there.
                    If dtRfId.Rows.Count > 0 Then
                        drRfId = dtRfId.Rows(0)
                        sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas+1 WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND nIdConPedCliente=" & drRfId.Item("nIdConPedCliente")
                        objFunciones.ExecuteSql(sSql)
                    End If
                    dtRfId.Clear() : dtRfId.Dispose()
                Next i

            Next
        End If

        dtArticulos.Clear() : dtArticulos.Dispose()
        ' Reloads the order so the grids show the counts just written.
        CargarOrden()

    End Sub
    ''' <summary>
    ''' Reads the bolSubAlquiler cell of a grid row as a Boolean. It lets the editor and painting
    ''' handlers treat sub-rental lines differently.
    ''' </summary>
    Private Function bSubAlquiler(ByVal view As GridView, ByVal row As Integer) As Boolean
        Dim oValue As Boolean
        Dim oColumn As GridColumn

        oColumn = view.Columns("bolSubAlquiler")
        oValue = Convert.ToBoolean(view.GetRowCellValue(row, oColumn))

        bSubAlquiler = oValue
    End Function
    Private Sub GridDetallesView_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GridDetallesView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        ' The description cell can be edited only on sub-rental rows. Any other column is left to
        ' the grid's normal rules.
        If view.FocusedColumn.FieldName = "strDescripcion" AndAlso Not bSubAlquiler(view, view.FocusedRowHandle) Then e.Cancel = True
    End Sub
    Private Sub GridDetallesView_CustomDrawCell(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs) Handles GridDetallesView.CustomDrawCell
        Dim view As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "strDescripcion" Then
            ' Only sub-rental descriptions get the edit icon, which marks the cells the
            ' ShowingEditor handler lets users change.
            If view.GetRowCellValue(e.RowHandle, "bolSubAlquiler") = True Then
                ' The default text is drawn first so that the icon is painted over it rather than
                ' hidden by it.
                e.DefaultDraw()
                e.Cache.DrawImage(My.Resources.EditDataSource_16x16, e.Bounds.X + 1, e.Bounds.Y + 4)
            End If
        End If
    End Sub
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridDetallesView.CellValueChanged
        Dim sSql As String

        If e.Column.FieldName = "strDescripcion" Then

            'guardamos el valor 
            Select Case e.Column.ColumnType
                ' Only string or date columns are saved; a description column of any other type is
                ' ignored.
                Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                    ' Writes the new description to every customer-order line with this reference
                    ' and order, not just one row. The next statement does the same on the
                    ' load-order table so the two tables stay in step.
                    sSql = "UPDATE ConPedClientes SET strDescripcion='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)
                    sSql = "UPDATE OrdenesCargaEAN SET strDescripcion='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strReferencia ='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)


            End Select
        End If
    End Sub
    ''' <summary>
    ''' Leaves the quantity prompt without saving anything: it hides the quantity box and warning,
    ''' clears both inputs and returns focus to the barcode box for the next scan.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        txtCantidad.Visible = False
        cmdCancel.Visible = False
        lblAvisoRef.Visible = False
        txtCodBarras.Text = ""
        txtCantidad.Text = ""
        txtCodBarras.Focus()
    End Sub
    ''' <summary>
    ''' Builds the EAN catalogue grid from Articulos_Ean with lookups for family, sub-family and
    ''' warehouse, grouped and expanded by warehouse.
    ''' </summary>
    Private Sub CargarListadoEan()
        Dim sSql As String
        Dim dsListado As New DataSet
        Dim sDatosGoToGridView As String = ""
        Dim dtListado As DataTable

        'cargamos el Grid de Datos
        Dim mDiseñoGrid As New Funciones.DiseñoGrid
        sSql = "SELECT numID, strReferencia, strDescripcion, strEan, sTagRfid, strNumSerie, strCodFamilia, strCodSubFamilia, strObservaciones, nAgendaPend, nReparaciones, fecFechaRevision, fecFechaCompra, numCoste, strNumSerieFabrica, bLoteAsociado, bolConfirCantLaser, numStock, bMostrar, fFechaInventario, numCdAlmacen FROM Articulos_Ean ORDER BY numCdAlmacen, strReferencia, strEan"
        ' Each row is caption, field name, column width and editor type, in that order.
        mDiseñoGrid.sDatosGridView = New String(,) {
            {"Almacén", "numCdAlmacen", "110", "Entero"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "250", "Texto"},
            {"EAN", "strEan", "90", "Texto"},
            {"TAG RFID", "sTagRfid", "200", "Texto"},
            {"Inventario", "fFechaInventario", "100", "Fecha"},
            {"Nº Serie", "strNumSerie", "130", "Memo"},
            {"Nº Serie Fabricante", "strNumSerieFabrica", "150", "Memo"},
            {"Observaciones", "strObservaciones", "250", "Memo"},
            {"Perdidas", "nAgendaPend", "110", "Entero"},
            {"S.A.T.", "nReparaciones", "110", "Entero"},
            {"Revisión", "fecFechaRevision", "90", "Fecha"},
            {"Compra", "fecFechaCompra", "90", "Fecha"},
            {"Coste", "numCoste", "90", "Precio"},
            {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
            {"Familia", "strCodFamilia", "200", "Texto"},
            {"Sub Familia", "strCodSubFamilia", "300", "Texto"}}
        'creamos las columnas del grid
        dtListado = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN", mDiseñoGrid.sDatosGridView, "LISTADO DE CODIGOS DE BARRAS", "Articulos_Ean", sSql, False, bPrimeraListado, False, False, False)

        GridListado.DataSource = dtListado


        'cargamos Slue de Familia y SubFamilia
        sSql = "SELECT strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia")

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia")


        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridListadoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        ' The RFID tag column is shown only when RFID tags are in use.
        If Not bTagsRfid Then GridListadoView.Columns.Item("sTagRfid").Visible = False


        'cuadro de busqueda
        If Not bPrimeraListado Then clsControlCtlBuscarGridListado.CargarConfiguracionColumnasGrid()

        bPrimeraListado = True


        'CREAR Y AGRUPAR GRUPOS POR ALMACEN
        objFunciones.CrearGrupoGRID(GridListado, GridListadoView, "numCdAlmacen", False, 2)

        GridListadoView.OptionsView.ShowViewCaption = True

        'expandir grupos
        GridListadoView.ExpandAllGroups()

    End Sub
    ''' <summary>
    ''' Double-clicking a catalogue row feeds its EAN into the barcode box as if it had been
    ''' scanned.
    ''' </summary>
    Private Sub GridListadoView_DoubleClick(sender As Object, e As EventArgs) Handles GridListadoView.DoubleClick

        If GridListadoView.RowCount = 0 Then Exit Sub
        ' Rows without an EAN are ignored, so an empty code is never processed.
        If GridListadoView.GetFocusedRowCellValue("strEan") = "" Then Exit Sub

        txtCodBarras.Text = GridListadoView.GetFocusedRowCellValue("strEan").ToString
        TabPane.SelectedPageIndex = 0
        txtCodBarras.Focus()
        ' Lets the tab switch and focus change finish before the Enter key is sent. Otherwise the
        ' key could reach another control.
        Application.DoEvents()
        ' Enter fires the barcode box's own handling, the same path as a real scan.
        SendKeys.Send("{ENTER}")

    End Sub
    ''' <summary>
    ''' Saves the warehouse notes to the customer order each time the memo loses focus, so no
    ''' separate save button is needed.
    ''' </summary>
    Private Sub memNotasAlma_LostFocus(sender As Object, e As EventArgs) Handles memNotasAlma.LostFocus

        Dim sSql As String
        sSql = "UPDATE PedClientes SET strNotasAlma='" & objFunciones.CaracterNoValido(memNotasAlma.Text) & "' WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)
    End Sub
    Private Sub cmdSalir_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()
    End Sub
    Private Sub cmdImprimeAlba_Click(sender As Object, e As EventArgs) Handles cmdImprimeAlba.Click

        Dim sSql As String
        ' Finds the delivery note made from this order. An empty result means none exists yet, and
        ' nothing is saved or printed.
        Dim c As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text)
        If c <> "" Then
            ' Copies the current warehouse notes onto the delivery note before the preview, so the
            ' printout includes them.
            sSql = "UPDATE AlbClientes SET strNotasAlma='" & objFunciones.CaracterNoValido(memNotasAlma.Text) & "' WHERE strNumAlbaran='" & Replace(c, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)

            ' The customer code is read from the delivery note itself and passed to the report
            ' preview with the note number.
            Dim numCdCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", c, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico)
            objInformes.VistaPrevia("AlbClientes", c, numCdCliente, "strNumAlbaran")

        End If
    End Sub
    ''' <summary>
    ''' Deletes every pending line of the order and its customer order after two confirmations.
    ''' bSalir True skips the reload and leaves the detail grid disabled.
    ''' </summary>
    Private Sub AnularTodasLasPendientesdeSalir(bSalir As Boolean)


        Dim bolConfirCantLaser As Boolean, numIDOrdenLector As Long
        Dim numCantidad As Single, numLeidos As Single
        Dim strReferencia As String

        Dim vResultado As MsgBoxResult
        vResultado = objMsgBoxVoz.Show("¿Desea Eliminar TODAS Referencias Pendientes de Salir de la Orden de Carga y el Pedido?", False, True)
        If vResultado = MsgBoxResult.No Then Exit Sub

        vResultado = objMsgBoxVoz.Show("¡ATENCIÓN! Este proceso es irreversible. ¿Desea continuar?", False, True)
        If vResultado = MsgBoxResult.No Then Exit Sub

        ' Disables the grid during the loop so it cannot be changed while rows are read by index.
        ' DoEvents repaints it first.
        GridDetalles.Enabled = False
        Application.DoEvents()

        For i As Integer = 0 To GridDetallesView.RowCount

            ' Rows with no reference, such as a handle outside the data, are skipped.
            If GridDetallesView.GetRowCellValue(i, "strReferencia") <> "" Then
                numIDOrdenLector = GridDetallesView.GetRowCellValue(i, "numID")
                numCantidad = GridDetallesView.GetRowCellValue(i, "numCantidad")
                numLeidos = GridDetallesView.GetRowCellValue(i, "numLeidos")
                strReferencia = GridDetallesView.GetRowCellValue(i, "strReferencia")

                ' The confirm-quantity flag comes from the article master, not from the grid, and
                ' is passed to EliminarLinea together with the row's counts and warehouse.
                bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", strReferencia, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano)

                EliminarLinea(bolConfirCantLaser, numIDOrdenLector, numCantidad, numLeidos, strReferencia, GridDetallesView.GetRowCellValue(i, "numCdAlmacen"))

            End If
        Next i

        If Not bSalir Then
            ' Rebuilds both the order and the order grid from fresh data, then enables the grid
            ' again and returns focus to scanning.
            CargarOrden()
            GridOrden.DataSource = Nothing
            dtTablas.Clear()
            GridOrden.DataSource = LLenarGrid()
            GridDetalles.Enabled = True
            txtCodBarras.Focus()
        End If

    End Sub
    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click
        ' Page index 1 holds the rented-items view, which is loaded only when that page is
        ' clicked.
        If TabPane.SelectedPageIndex = 1 Then
            CargarOrdenAlquilada()
        End If
    End Sub
    ''' <summary>
    ''' Copies each entry of the process list as text into a new read-errors form and shows it
    ''' modally.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim fErr As New frmErroresLectura

        For i As Integer = 0 To (lstProcesos.ItemCount - 1)
            fErr.lstProcesos.Items.Add(lstProcesos.Items(i).ToString)
        Next

        fErr.ShowDialog()

    End Sub


End Class
