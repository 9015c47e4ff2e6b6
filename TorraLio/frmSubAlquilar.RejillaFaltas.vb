' Shows the article lines of the customer order strNumPedido that lack stock, lets the user assign
' a supplier to each, and turns the checked lines into purchase orders. CrearColumnnas must run
' before CargarGrid: it builds the articles table dtRef and the availability table dtDispo inside
' ds and links them by strReferencia, so each article row has an availability detail view.
' CargarGrid refills dtRef through LLenarRejillaArticulos and styles the views only on its first
' call, guarded by bPrimeraVez. Pressing a supplier tile stores its code in nCdProve; a drop on
' the articles grid writes that code to ConPedClientes.nCdProveTmp, and Delete resets it to 0,
' both followed by a reload. cmdCrearPedidos_Click validates the checked rows, sorts them by
' supplier, calls CrearCabecera once per supplier and AltasLineasDetalle once per row, and
' collects the order numbers in sInfoPedidos.
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones.GridCheckMarksSelectionGridView
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views
Imports Informes.RepPedidos
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Campos"

#End Region

#Region "Grid de Disponibilidad de Stock"
    'Tablas
#End Region

#Region "Métodos"
    ''' <summary>
    ''' Each row of sDatosGridView gives caption, field name, width and editor type;
    ''' CrearColumnasGridView builds the view's columns from it and returns the table that is added
    ''' to ds.
    ''' </summary>
    Private Sub CrearColumnnas()
        Dim DatosColumnas As New Funciones.DiseñoGrid, sSQL As String

        '------------------------
        '       ARTICULOS
        '------------------------
        sSQL = "SELECT DISTINCT ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen " & _
               " FROM ControlDisponibles INNER JOIN Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente " & _
               "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strNumPedido='" & strNumPedido & "'" & _
                " ORDER BY ControlDisponibles.strDescripcion "
        ' LLenarRejillaArticulos passes its nine values to dtRef.Rows.Add by position, in this
        ' same order, so this list and that call must change together; PEDIR has no source column
        ' and receives the computed shortfall.
        DatosColumnas.sDatosGridView = {{"Inicio", "fecFechaInicio", "100", "Fecha"}, _
                                        {"Fin", "fecFechaFin", "100", "Fecha"}, _
                                       {"Referencia", "strReferencia", "100", "Texto"}, _
                                       {"Descripción", "strDescripcion", "300", "Memo"}, _
                                       {"nIdLinPedido", "nIdLinPedido", "90", "Entero"}, _
                                       {"Proveedor", "nCdProveTmp", "250", "Entero"}, _
                                       {"Pedidas", "numPedidas", "90", "Entero"}, _
                                       {"PEDIR", "PEDIR", "90", "Entero"}, _
                                       {"Almacén", "nIdAlmacen", "150", "Entero"}}
        dtRef = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdArticulosView, DatosColumnas.sDatosGridView, "Artículos", "ConPedClientes", False, False, False)
        ds.Tables.Add(dtRef)


        '------------------------
        '      DISPONIBILIDAD
        '------------------------
        DatosColumnas.sDatosGridView = {{"Ref.", "strReferencia", "100", "Texto"}, _
                                       {"Descripción", "strDescripcion", "200", "Texto"}, _
                                       {"Fecha", "fecFecha", "90", "Fecha"}, _
                                       {"Stock", "nStock", "90", "Entero"}, _
                                       {" ", "imgNoDisponibles", "25", "Object"}, _
                                       {"FALTAN", "nDispo", "90", "Entero"}, _
                                       {"Pre.", "nPre", "90", "Entero"}, _
                                       {"Pedidas", "nPed", "90", "Entero"}, _
                                       {"Alquiladas", "nAlq", "100", "Entero"}, _
                                       {"Pedidas Proveedor", "nPediProve", "90", "Entero"}, _
                                       {"Alquiladas Proveedor", "nAlquiProve", "100", "Entero"}, _
                                       {"Almacén", "nIdAlmacen", "200", "Entero"}}

        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdDisponibilidadView, DatosColumnas.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, False, False)
        ' Both tables must be in ds before the Dispo relation below links them by strReferencia;
        ' its last argument False creates no constraints, so an availability row needs no matching
        ' article row.
        ds.Tables.Add(dtDispo)


        'Relaciones
        ds.Relations.Add("Dispo", ds.Tables(dtRef.TableName).Columns("strReferencia"), ds.Tables(dtDispo.TableName).Columns("strReferencia"), False)
    End Sub
    ''' <summary>
    ''' Reloads the articles grid from the database; it is called again after every supplier change,
    ''' so the setup below is skipped after the first call.
    ''' </summary>
    Private Sub CargarGrid()

        'Inicializar el dataset del grid de faltantes
        ds.Clear()
        ' dtRef is cleared here because LLenarRejillaArticulos appends to this same table and
        ' returns it; without the Clear every reload would duplicate the rows.
        dtRef.Clear()
        dtDispo.Clear()
        dtRef = LLenarRejillaArticulos()
        grdFaltas.DataSource = dtRef

        ' bPrimeraVez is False only before the first call; lookups, alignment and editing are set
        ' once, since the views keep them across reloads.
        If Not bPrimeraVez Then

            Dim sSQL As String
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Loads warehouse codes and names from Almacenes for the hidden nIdAlmacen column of
            ' the articles view.
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArticulosView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)

            sSQL = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
            ' Same for suppliers, on nCdProveTmp, ordered by code; this is how the supplier number
            ' written by the drop handler shows as a name.
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArticulosView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "nCdProveTmp", False, False, False, "", "", 0, 0, 0)

            grdArticulosView.Columns("nIdLinPedido").Visible = False
            grdArticulosView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdArticulosView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True
            grdArticulosView.Columns("PEDIR").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdArticulosView.Columns("PEDIR").AppearanceCell.Options.UseTextOptions = True
            grdArticulosView.Columns("PEDIR").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Far
            grdArticulosView.Columns("nIdAlmacen").Visible = False

            ' Only PEDIR is explicitly opened for editing, so the user can change the quantity
            ' before orders are created.
            grdArticulosView.OptionsBehavior.Editable = True
            grdArticulosView.Columns("PEDIR").OptionsColumn.AllowEdit = True
            ' Created on the first load only; cmdCrearPedidos_Click reads the checked rows through
            ' the bolSelected column.
            GridCheckGroupGridview = New Funciones.GridCheckMarksSelectionGridView(grdArticulosView)

            'Construir grid de Disponibilidad
            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdDisponibilidadView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)
            grdDisponibilidadView.OptionsView.ShowViewCaption = False
            grdDisponibilidadView.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

            grdFaltas.UseEmbeddedNavigator = False
            grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
            grdDisponibilidadView.Columns("strDescripcion").Visible = False
            grdDisponibilidadView.Columns("nPre").Visible = False
            grdDisponibilidadView.Columns("nStock").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nStock").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nDispo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nDispo").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPre").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nPre").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPed").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nPed").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nAlq").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nAlq").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPediProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nPediProve").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
            grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.DetailHeight = 200
        End If

        ' Opens the availability detail of the first article row through relation index 0, the
        ' only relation added in CrearColumnnas; the flag then stops later reloads from repeating
        ' the setup.
        grdArticulosView.ExpandMasterRow(0, 0)
        bPrimeraVez = True
    End Sub
    ''' <summary>
    ''' Reads only lines flagged sDispo='NO' with numPedidas &gt; 0 for the current strNumPedido,
    ''' doubling any single quote in the order number. Rows go into dtRef, not dt, so the caller
    ''' must clear dtRef first.
    ''' </summary>
    Private Function LLenarRejillaArticulos() As DataTable
        Dim sSQL As String
        Dim dr As DataRow
        Dim nValor As Integer

        sSQL = "SELECT DISTINCT ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen " & _
                " FROM ControlDisponibles INNER JOIN Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente " & _
                "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strNumPedido='" & Replace(strNumPedido, "'", "''") & "'" & _
                " ORDER BY ControlDisponibles.strDescripcion "
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            ' Dates pass through Format and CDate so the time part is dropped before the
            ' availability check.
            For Each dr In dt.Rows
                'Comprobar Disponibilidad
                nValor = AnalizarDisponibilidadReferencia(dr("strReferencia"), dr("strDescripcion"),
                                                              CDate(Format(dr("fecFechaInicio"), "dd/MM/yyyy")),
                                                              CDate(Format(dr("fecFechaFin"), "dd/MM/yyyy")),
                                                              0, dr("nIdAlmacen"), True) ' DESDE LOS PEDIDOS DE COMPRAS NO PUEDE CON BULTIS
                ' The availability result is made positive: -4 becomes 4 and 3 stays 3; this value
                ' becomes the PEDIR quantity.
                If nValor < 0 Then nValor = nValor * (-1)
                ' Dates are stored as dd/MM/yyyy text, and the values follow the column order set
                ' in CrearColumnnas.
                dtRef.Rows.Add(Format(dr("fecFechaInicio"), "dd/MM/yyyy"), Format(dr("fecFechaFin"), "dd/MM/yyyy"), dr("strReferencia"), dr("strDescripcion"), dr("nIdLinPedido"), dr("nCdProveTmp"), dr("numPedidas"), nValor, dr("nIdAlmacen"))
            Next
        End If
        Return dtRef
    End Function
#End Region

#Region "Proveedores"
    ''' <summary>
    ''' Tiles are sorted by name; TileViewProveedores_ItemPress reads numCdProveedor from the
    ''' pressed tile.
    ''' </summary>
    Public Sub CargarProveedores()
        Dim DatosColumnas As New Funciones.DiseñoGrid, sSQL As String
        Dim dt As DataTable

        '------------------------
        '      PROVEEDORES
        '------------------------
        sSQL = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY strNombre"
        dt = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        TileProveedores.DataSource = dt
    End Sub
    Private Sub DDProveedores_DragEnter(sender As Object, e As DragEnterEventArgs) Handles DDProveedores.DragEnter
        Dim targetItem As TileViewHitInfo = TileViewProveedores.CalcHitInfo(TileProveedores.PointToClient(New Point(e.Location.X, e.Location.Y)))

    End Sub
    ''' <summary>
    ''' Needs a supplier chosen first by pressing a tile; while nCdProve is still 0, it shows that
    ''' value and stops without writing.
    ''' </summary>
    Private Sub DDArticulo_DragDrop(sender As Object, e As DragDropEventArgs) Handles DDArticulo.DragDrop
        Dim sSQL As String, nCodigoLin As Long
        If nCdProve = 0 Then
            MsgBox(nCdProve)
            Exit Sub
        End If
        ' The drop point is converted to grdFaltas client coordinates so the hit test finds the
        ' row under the cursor; its nIdLinPedido identifies the ConPedClientes line.
        Dim targetRow As GridHitInfo = grdArticulosView.CalcHitInfo(grdFaltas.PointToClient(New Point(e.Location.X, e.Location.Y)))
        nCodigoLin = objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(targetRow.RowHandle, "nIdLinPedido"))

        ' Stores the supplier on that order line, and the reload makes the new supplier visible in
        ' the grid.
        sSQL = "UPDATE ConPedClientes SET nCdProveTmp=" & nCdProve & " WHERE nIdConPedCliente=" & nCodigoLin
        objFunciones.ExecuteSql(sSQL, False, Nothing)

        CargarGrid()

    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Delete sets the focused line's supplier back to 0, which makes it green again; an empty grid
    ''' exits before any update.
    ''' </summary>
    Private Sub grdArticulosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdArticulosView.KeyDown
        Dim sSql As String

        If e.KeyCode = Keys.Delete Then
            If grdArticulosView.RowCount = 0 Then Exit Sub

            sSql = "UPDATE ConPedClientes SET nCdProveTmp=0 WHERE nIdConPedCliente=" & grdArticulosView.GetFocusedRowCellValue("nIdLinPedido")
            objFunciones.ExecuteSql(sSql, False, Nothing)

            CargarGrid()
        End If
    End Sub
    ''' <summary>
    ''' The code stays in nCdProve until another tile is pressed, so every later drop assigns this
    ''' same supplier.
    ''' </summary>
    Private Sub TileViewProveedores_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles TileViewProveedores.ItemPress
        nCdProve = TileViewProveedores.GetFocusedRowCellValue("numCdProveedor")
    End Sub
    ''' <summary>
    ''' Colours in green the supplier cells still at 0, the same case cmdCrearPedidos_Click rejects
    ''' for a checked row.
    ''' </summary>
    Private Sub grdArticulosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        If e.Column.FieldName = "nCdProveTmp" Then
            If objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(e.RowHandle, "nCdProveTmp")) = 0 Then e.Appearance.BackColor = Color.LimeGreen
        End If
    End Sub
    ''' <summary>
    ''' Steps run in order: confirm, reject checked rows with no supplier, require at least one
    ''' checked row, sort by supplier, then create headers and lines and close the form.
    ''' </summary>
    Private Sub cmdCrearPedidos_Click(sender As Object, e As EventArgs) Handles cmdCrearPedidos.Click
        Dim oRespuesta As MsgBoxResult, i As Integer
        Dim nProve As Long
        Dim bHayMarcados As Boolean

        'Confirmación
        oRespuesta = objMsgBoxVoz.Show("¿Desea Crear los Pedidos?", False, True, False, "", "")
        If oRespuesta = MsgBoxResult.No Then Exit Sub

        ' This first pass stops the whole operation before anything is written if any checked row
        ' still has supplier 0.
        For i = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(i, "bolSelected") = True And objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(i, "nCdProveTmp")) = 0 Then
                objMsgBoxVoz.Show("Debe Asignar un Proveedor a la Referencia:" & vbCrLf & grdArticulosView.GetRowCellValue(i, "strReferencia") & " " & grdArticulosView.GetRowCellValue(i, "strDescripcion"), False, False, False, "", "")
                Exit Sub
            End If
        Next

        'Control Seleccionadas
        For i = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(i, "bolSelected") = True Then bHayMarcados = True
        Next
        If Not bHayMarcados Then
            objMsgBoxVoz.Show("Debe Seleccionar al menos una Referencia", False, False, False, "", "")
            Exit Sub
        End If


        ' Sorting by nCdProveTmp puts each supplier's rows next to each other, and DoEvents lets
        ' the view apply the sort before rows are read by handle. Example: checked rows with
        ' suppliers 7, 3, 7 become 3, 7, 7, giving two orders.
        grdArticulosView.Columns("nCdProveTmp").SortOrder = ColumnSortOrder.Ascending
        Application.DoEvents()

        'Se Recorre el Grid
        For i = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(i, "bolSelected") = True Then
                ' A new header is opened whenever the supplier differs from the previous checked
                ' row; nProve starts at 0, which forces one for the first row.
                If nProve = 0 Or nProve <> grdArticulosView.GetRowCellValue(i, "nCdProveTmp") Then
                    CrearCabecera(grdArticulosView.GetRowCellValue(i, "nCdProveTmp"))
                    ' sNumPedido holds the number that CrearCabecera just generated for this
                    ' supplier.
                    sInfoPedidos = sInfoPedidos & "Pedido Nº " & sNumPedido & vbCrLf
                End If

                ' One detail line per checked row, using the edited PEDIR quantity and the row's
                ' own dates.
                AltasLineasDetalle(grdArticulosView.GetRowCellValue(i, "strReferencia"), grdArticulosView.GetRowCellValue(i, "strDescripcion"),
                                   grdArticulosView.GetRowCellValue(i, "PEDIR"), grdArticulosView.GetRowCellValue(i, "fecFechaInicio"), grdArticulosView.GetRowCellValue(i, "fecFechaFin"))

                nProve = grdArticulosView.GetRowCellValue(i, "nCdProveTmp")

            End If
        Next

        objMsgBoxVoz.Show("Se han Creado los siguientes Pedidos:" & vbCrLf & vbCrLf & sInfoPedidos, False, False, False, "", "")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Writes one purchase-order header for a supplier. The number comes from a counter keyed by
    ''' "PEDIDOSCOMPRAS" plus the current year and the supplier's series, is composed by
    ''' ComponerNumeroDoc, and is left in sNumPedido for the caller. If the supplier is not found,
    ''' nothing is inserted and sNumPedido keeps its previous value.
    ''' </summary>
    Private Sub CrearCabecera(ByVal nCodProveedor As Long)
        '-----------------------------------------
        '1.- DATOS DEL PROVEEDOR PARA EL PEDIDO
        '-----------------------------------------
        Dim sSQL As String
        Dim dr As DataRow
        Dim sCampos As String, sDatos As String

        sSQL = "SELECT * FROM Proveedores WHERE numCdProveedor=" & nCodProveedor
        Dim dtTmp As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)
        If dtTmp.Rows.Count > 0 Then
            dr = dtTmp.Rows(0)

            '-----------------------------------------
            '2.- GURADAR CABECERA DE PEDIDO POR PROVEDOR
            '-----------------------------------------
            sNumPedido = objFunciones.Contador("PEDIDOSCOMPRAS" & CStr(Year(Now)), dr("strSeriePed"))
            sNumPedido = objFunciones.ComponerNumeroDoc(dr("strSeriePed"), Year(Now), sNumPedido)
            ' sCampos and sDatos grow in step, so each column name pairs with the value at the
            ' same position; text is quoted with inner quotes doubled, and decimals go through
            ' PuntosXComas.
            sCampos = "strNumPedido"
            sDatos = "'" & objFunciones.QuitarNulo(sNumPedido) & "'"
            sCampos = sCampos & ",fecFecha"
            sDatos = sDatos & ",'" & Format(Now, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaSolicitud"
            ' Request and delivery dates come from the form's date editors, not from the per-line
            ' dates.
            sDatos = sDatos & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaEntrega"
            sDatos = sDatos & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",strSerie"
            sDatos = sDatos & ",'" & dr("strSeriePed") & "'"
            sCampos = sCampos & ",numCdProvedor"
            sDatos = sDatos & "," & nCodProveedor
            sCampos = sCampos & ",numCdFormaPago"
            sDatos = sDatos & "," & objFunciones.QuitarNuloN(dr("numCdFormaPago"))
            sCampos = sCampos & ",numCdTransportista"
            sDatos = sDatos & "," & objFunciones.QuitarNuloN(dr("numCdTransportista"))
            sCampos = sCampos & ",strRegiIva"
            sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(dr("strRegiIva")), "'", "''") & "'"
            sCampos = sCampos & ",numTipoIva"
            sDatos = sDatos & "," & objFunciones.PuntosXComas(dr("numTipoIva"), False)
            sCampos = sCampos & ",bolAlquiler"
            ' bolAlquiler is always stored as 1 for the orders created here.
            sDatos = sDatos & ",1"
            sCampos = sCampos & ",numCdCtaBancaria"
            sDatos = sDatos & "," & objFunciones.QuitarNuloN(dr("numCdCtaBancaria"))
            sCampos = sCampos & ",strNomProve"
            sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(dr("strNombre")), "'", "''") & "'"
            sCampos = sCampos & ",numIdDomReco"
            sDatos = sDatos & "," & objFunciones.QuitarNuloN(dr("numCdDomiReco"))
            sCampos = sCampos & ",Hora"
            sDatos = sDatos & ",'" & Format(Now, "HH:mm") & "'"
            sCampos = sCampos & ",strNifCif"
            sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(dr("strNif")), "'", "''") & "'"
            sCampos = sCampos & ",strIdOperario"
            ' The operator and user columns both receive the current user.
            sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            sCampos = sCampos & ",strUsuario"
            sDatos = sDatos & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            sCampos = sCampos & ",numPorIrpf"
            sDatos = sDatos & "," & objFunciones.PuntosXComas(dr("numIrpf"), False)
            sCampos = sCampos & ",numPorRecFin"
            sDatos = sDatos & "," & objFunciones.PuntosXComas(dr("numPorRecFin"), False)
            sSQL = "INSERT INTO PedProveedores (" & sCampos & ") VALUES (" & sDatos & ")"
            objFunciones.ExecuteSql(sSQL, False, Nothing)

        End If
    End Sub
#End Region

End Class
