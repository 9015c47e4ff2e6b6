' Loads a bundle (lot or pack) and its component lines from the Lotes table into the detail grid,
' shows its cost and sale totals, and lets the user add one line at a time. CargarLote fills the
' header fields from Articulos and Articulos_Ean, builds the grid columns and lookup editors, then
' calls TotalizarLote and sets panel visibility from the row counts. Adding a line runs from
' slueRef_QueryCloseUp, which prefills from the chosen article, through the quantity, price and
' discount KeyDown handlers, which recompute txtImporte, to cmdAceptar_Click, which inserts, logs,
' reloads through CargarLote and clears the entry fields. txtLote holds the bundle key that the
' totals and insert queries read, so CargarLote must set it first. ListadoEan lists the rows of
' Lotes_Eans_Relacion in a separate grid.
Imports Funciones

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    'Carga del Lote / Pack
    Public Sub CargarLote(ByVal sLote As String)
        Dim strSql As String
        Dim Tabla As DataTable
        Dim fila As DataRow
        Dim sSql As String
        Dim objDesign As New DiseñoGrid
        ' Both flags are read from the Articulos row whose strReferencia equals the bundle key, so
        ' the bundle is itself an article.
        chkLote.Checked = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sLote, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        'Referencias habitual o Pack / Lote
        chkPack.Checked = objFunciones.Vinculo("Articulos", "bolPack", "strReferencia", sLote, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)

        'Cargamos el grid de Pedido
        Dim Cadena As String
        ' GrupoRef and SubGrupoRef are aliases of the same columns, so the grid can show each
        ' value twice: once as a narrow lookup column and once as the wide text column. Doubling
        ' each quote keeps the key inside the SQL string literal, so a key such as O'Neil is sent
        ' as O''Neil.
        Cadena = "SELECT nNumLineaDocumento, nIdLote, strLote, strDescriLote, strReferencia, strDescripcion, numCdAlmacen, numCantidad, " & _
                 "numCoste, numDto, numPrecio, numImporte, numPrecioLote, strEan, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, " & _
                 "bolNegrita, bolSubRayado, bolItalica, bolTachado, numFuenteSize, numColorFuente, numColorFondo, strFuenteDescri FROM Lotes " & _
                 "WHERE strLote='" & Replace(sLote, "'", "''") & "' " & _
                 " ORDER BY nNumLineaDocumento"

        ' Each row gives caption, field name, width and display format. imgImagenes has no
        ' matching column in the query above.
        objDesign.sDatosGridView = {{"ID", "nIdLote", "8", "Entero"},
                                   {"Posición", "nNumLineaDocumento", "100", "Entero"},
                                   {" ", "imgImagenes", "25", "Object"},
                                   {"Lote", "strLote", "95", "Texto"},
                                   {"Descripción Lote", "strDescriLote", "200", "Memo"},
                                   {"Referencia", "strReferencia", "100", "Texto"},
                                   {"Descripción", "strDescripcion", "420", "Memo"},
                                   {"Coste", "numCoste", "90", "Precio"},
                                   {"Cantidad", "numCantidad", "90", "Cantidad"},
                                   {"% Dto.", "numDto", "70", "Porcentaje"},
                                   {"Precio", "numPrecio", "100", "Precio"},
                                   {"Importe", "numImporte", "120", "Importe"},
                                   {" ", "GrupoRef", "20", "Memo"},
                                   {"Grupo Referencia", "strGrupoRef", "250", "Memo"},
                                   {" ", "SubGrupoRef", "20", "Memo"},
                                   {"SubGrupo Referencia", "strSubGrupoRef", "250", "Memo"},
                                   {"Almacén", "numCdAlmacen", "150", "Entero"},
                                   {"N", "bolNegrita", "30", "CheckBox"},
                                   {"S", "bolSubRayado", "30", "CheckBox"},
                                   {"I", "bolItalica", "30", "CheckBox"},
                                   {"T", "bolTachado", "30", "CheckBox"},
                                   {"Fuente", "strFuenteDescri", "90", "Texto"},
                                   {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                                   {"ColorFuente", "numColorFuente", "70", "Entero"},
                                   {"ColorFondo", "numColorFondo", "70", "Entero"}}

        ' bPrimeraDetalles is still False on the first load and True on every reload from
        ' cmdAceptar_Click, so CrearColumnasGrid can tell a first build from a rebuild.
        grdDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDetalles, grdDetallesView, "Articulos", objDesign.sDatosGridView, "COMPOSICION DEL LOTE / PACK", "Lotes", Cadena, False, bPrimeraDetalles, False, False, False, Nothing)
        bPrimeraDetalles = True

        'Llenamos las columnas Desplegables o SearchLookUp
        Cadena = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns numCdAlmacen into a lookup that shows the store code and name from Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(Cadena, grdDetallesView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'Llenamos las columnas Desplegables o SearchLookUp
        Cadena = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' This lookup and the next one are attached to the narrow alias columns GrupoRef and
        ' SubGrupoRef. The wide strGrupoRef and strSubGrupoRef columns keep showing the plain
        ' text.
        objDesignerGridBand.LlenarSlueEnGrid(Cadena, grdDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        Cadena = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(Cadena, grdDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        ' The ID and the line number are loaded but hidden. The rows stay ordered by
        ' nNumLineaDocumento through the query.
        grdDetallesView.Columns("nIdLote").Visible = False
        grdDetallesView.OptionsBehavior.Editable = True
        grdDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("nNumLineaDocumento").Visible = False
        ' The font and colour fields are hidden as columns. They are still loaded with each row
        ' for the cell-format panel shown at the end.
        grdDetallesView.Columns("bolNegrita").Visible = False
        grdDetallesView.Columns("bolSubRayado").Visible = False
        grdDetallesView.Columns("bolItalica").Visible = False
        grdDetallesView.Columns("bolTachado").Visible = False
        grdDetallesView.Columns("strFuenteDescri").Visible = False
        grdDetallesView.Columns("numFuenteSize").Visible = False
        grdDetallesView.Columns("numColorFuente").Visible = False
        grdDetallesView.Columns("numColorFondo").Visible = False

        'Cargamos el campo Descripcion
        txtDescriLote.Text = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sLote, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        'Cargamos el Codigo de Barras
        txtEan.Text = objFunciones.Vinculo("Articulos_Ean", "strEan", "strReferencia", sLote, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

        txtLote.Text = sLote
        ' The cost total weighs each line by its quantity, while the price total sums the stored
        ' line amounts. For example, lines with cost 2 × qty 3 and cost 5 × qty 1 give Coste 11.
        strSql = "SELECT SUM(numCoste*numCantidad) AS Coste, SUM(numImporte) AS Precio FROM Lotes WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
        Tabla = objFunciones.LlenarDataTable(strSql, False, Nothing)

        ' An aggregate without GROUP BY returns one row even for a bundle with no lines, so this
        ' branch runs and the totals become DBNull.
        If Tabla.Rows.Count > 0 Then
            fila = Tabla.Rows(0)
            txtImpoVenta.EditValue = fila.Item("Precio")
            txtImpoCoste.EditValue = fila.Item("Coste")
        End If

        ' With an empty key the grid is grouped by bundle description. With a key, every row has
        ' the same bundle, so the bundle columns are hidden.
        If sLote = "" Then
            objFunciones.CrearGrupoGRID(GridLotes, grdDetallesView, "strDescriLote", False, 1)
        Else
            grdDetallesView.Columns("strDescriLote").Visible = False
            grdDetallesView.Columns("strLote").Visible = False
        End If
        slueRef.Focus()

        ' TotalizarLote reads txtLote, which was set above, and recomputes the same totals.
        TotalizarLote()

        ' Users configured not to see prices lose the cost, discount, price and amount columns and
        ' the GridLotes footer.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            GridLotesView.Columns("numCoste").Visible = False
            grdDetallesView.Columns("numCoste").Visible = False
            grdDetallesView.Columns("numDto").Visible = False
            grdDetallesView.Columns("numPrecio").Visible = False
            grdDetallesView.Columns("numImporte").Visible = False
            GridLotesView.OptionsView.ShowFooter = False
        End If

        If bPrimeraDetalles = False Then
            clsControlscDetalles.CargarConfiguracionColumnasGrid()
        End If

        ' GridLotes and the search panel are shown only when GridLotes has rows.
        If GridLotesView.RowCount > 0 Then
            GridLotes.Visible = True
            PanelBuscar.Visible = True
            ' The bundle's barcode is copied onto its lines when they have none yet.
            If objFunciones.QuitarNulo(grdDetallesView.GetRowCellValue(0, "strEan")) = "" Then
                ' Only the first line's barcode is checked, but the UPDATE writes the header
                ' barcode onto every line of the bundle. Nothing is written when the bundle has no
                ' barcode.
                If txtEan.Text <> "" Then
                    sSql = "UPDATE Lotes SET strEan='" & Replace(txtEan.Text, "'", "''") & "' WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If
            End If
        Else
            GridLotes.Visible = False
            PanelBuscar.Visible = False
        End If

        ' The cell-format panel is shown only when the bundle has at least one line.
        If grdDetallesView.RowCount = 0 Then
            PanelFormatoCelda.Visible = False
        Else
            PanelFormatoCelda.Visible = True
        End If
        grdDetallesView.OptionsView.ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Recomputes the header totals from the Lotes rows of the bundle in txtLote, with the same
    ''' formula as CargarLote, and reopens quantity, price and discount for editing in the detail
    ''' grid.
    ''' </summary>
    Public Sub TotalizarLote()
        Dim strSql As String
        Dim Tabla As DataTable
        Dim fila As DataRow

        strSql = "SELECT SUM(numCoste*numCantidad) As Coste, SUM(numImporte) As Precio FROM Lotes WHERE strLote='" & Replace(txtLote.Text, "'", "''") & "'"
        Tabla = objFunciones.LlenarDataTable(strSql, False, Nothing)
        ' The aggregate yields a single row, so the loop body runs once.
        For Each fila In Tabla.Rows
            txtImpoVenta.EditValue = fila.Item("Precio")
            txtImpoCoste.EditValue = fila.Item("Coste")
        Next
        grdDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        grdDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
    End Sub

    ''' <summary>
    ''' Fills the barcode list from every row of Lotes_Eans_Relacion, not only the current bundle,
    ''' sorted by reference and then by barcode.
    ''' </summary>
    Private Sub ListadoEan()
        Dim sSql As String
        Dim objDesign As New DiseñoGrid

        sSql = "SELECT numID, strLote, strDescriLote, strReferencia, strDescripcion, strEan, strNumSerie, strNumSerieFabrica, numCdAlmacen FROM Lotes_Eans_Relacion ORDER BY strReferencia, strEan "

        objDesign.sDatosGridView = {{"Lote", "strLote", "95", "Texto"},
                                    {" ", "imgImagenes", "25", "Object"},
                       {"Descripción Lote", "strDescriLote", "300", "Memo"},
                       {"Referencia", "strReferencia", "100", "Texto"},
                       {"Descripción", "strDescripcion", "400", "Memo"},
                       {"Códigos Asociados", "strEan", "150", "Texto"},
                       {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
                       {"Almacén", "numCdAlmacen", "100", "Entero"},
                       {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"}}

        grdListdoEan.DataSource = objDesignerGridBand.CrearColumnasGrid(grdListdoEan, grdListdoEanView, "Códigos de Barras Asociados", objDesign.sDatosGridView, "LISTADO DE CODIGOS DE BARRAS ASOCIADOS", "Lotes_Eans_Relacion", sSql, False, False, False, False, False, Nothing)
        ' The filter panel is never shown for this list.
        grdListdoEanView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        'Llenamos las columnas Desplegables o SearchLookUp
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The store column gets the same Almacenes code/name lookup as the detail grid, through
        ' the GridView variant of the helper.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, grdListdoEanView, "numCdAlmacen", "Código", 80, "strNomAlmacen", "Almacén", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        grdListdoEanView.OptionsView.ShowViewCaption = True
    End Sub

    ''' <summary>
    ''' Appends the line typed in the entry fields to the bundle in txtLote, records the change,
    ''' then rebuilds the grid and totals.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As System.Object, e As System.EventArgs) Handles cmdAceptar.Click
        Dim sSql As String
        Dim sDatos As String
        Dim sValores As String
        Dim lCodigo As Long

        ' An empty reference cancels the insert and puts the focus back on the reference box.
        If slueRef.Text = "" Then
            slueRef.Focus()
            Exit Sub
        End If

        'Comprobamos que la Referencia exista en Articulos
        sSql = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", slueRef.Text, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        If sSql = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe, Introduzca una Referencia Válida", False, False, False, "", "")
            Exit Sub
        End If

        ' The column list and the value list are built in step, so each added column must add its
        ' value in the same position.
        sDatos = "strLote"
        sValores = "'" & Replace(txtLote.Text, "'", "''") & "'"

        ' The new line's nIdlote comes from the "Lotes" counter, not from the database.
        lCodigo = objFunciones.Contador("Lotes", "A")
        sDatos = sDatos & ",nIdlote"
        sValores = sValores & "," & lCodigo

        sDatos = sDatos & ",strDescriLote"
        sValores = sValores & ",'" & Replace(txtDescriLote.Text, "'", "''") & "'"

        sDatos = sDatos & ",strReferencia"
        sValores = sValores & ",'" & Replace(slueRef.Text, "'", "''") & "'"

        sDatos = sDatos & ",strDescripcion"
        ' The description goes through CaracterNoValido rather than the quote doubling used for
        ' the other text values.
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

        sDatos = sDatos & ",numCdAlmacen"
        ' The store code and the numbers below go in without quotes. The numbers pass through
        ' PuntosXComas first.
        sValores = sValores & "," & slueAlmacen.EditValue

        sDatos = sDatos & ",numCantidad"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        sDatos = sDatos & ",numPrecio"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPrecio.EditValue, False)

        sDatos = sDatos & ",numDto"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtPorDto.EditValue, False)

        sDatos = sDatos & ",numImporte"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtImporte.EditValue, False)

        sDatos = sDatos & ",numCoste"
        sValores = sValores & "," & objFunciones.PuntosXComas(txtCoste.EditValue, False)

        sSql = "INSERT INTO Lotes (" & sDatos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        'Guardamos el cambio hecho en Controlcambios
        Dim cMensaje As String
        ' The log text records the bundle, the article and the quantity, price, discount and
        ' amount as typed, under the LOTES category keyed by the bundle.
        cMensaje = "Lote: " & txtLote.Text & " - Artículo Añadido: " & slueRef.Text & " " & txtDescripcion.Text
        cMensaje = cMensaje & vbCrLf & " ( Cantidad:" & txtCantidad.EditValue & "  Precio: " & txtPrecio.EditValue & "  % Descuento: " & txtPorDto.EditValue & " por un Importe de: " & txtImporte.EditValue & ")"
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, cMensaje)

        ' Reloading rebuilds the grid, so the new line appears in position order and the totals
        ' include it.
        CargarLote(txtLote.Text)
        cmdAceptar.Visible = False
        cmdCancelar.Visible = False
        LimpiaLinea()
    End Sub

    Private Sub cmdCancelar_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelar.Click
        LimpiaLinea()
    End Sub

    ''' <summary>
    ''' Resets the line entry to an empty reference and zero amounts, and hides the accept and
    ''' cancel buttons until another article is picked. The store and cost fields keep their last
    ''' values.
    ''' </summary>
    Private Sub LimpiaLinea()
        GridLotes.Enabled = True
        slueRef.Text = ""
        txtDescripcion.Text = ""
        txtCantidad.EditValue = 0.0
        txtPrecio.EditValue = 0.0
        txtPorDto.EditValue = 0.0
        txtImporte.EditValue = 0.0

        cmdCancelar.Visible = False
        cmdAceptar.Visible = False
        slueRef.Focus()
    End Sub

    ''' <summary>
    ''' On Enter, blank discount or price is treated as 0 before the amount is recalculated from
    ''' price, quantity and discount. Focus then moves to the accept button.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            cmdAceptar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Recalculates the amount the same way but leaves the focus where it is.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrecio.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    Private Sub txtCantidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A quantity of zero becomes 1 before the amount is recalculated, so a new line never
            ' starts with an empty quantity.
            If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1
            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

        End If
    End Sub

    ''' <summary>
    ''' Popup handling is passed to the shared helper with the same sender and arguments.
    ''' </summary>
    Private Sub slueRef_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles slueRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' When the article lookup closes, its focused row prefills the description, store, cost and
    ''' price, then the accept and cancel buttons appear.
    ''' </summary>
    Private Sub slueRef_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueRef.QueryCloseUp

        txtDescripcion.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueAlmacen.EditValue = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCdAlmacen"))
        ' An article with no store gets store code 1.
        If slueAlmacen.Text = "" Then slueAlmacen.EditValue = 1
        txtCoste.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numCoste"))

        ' The tariff picks the price column: 0 uses numPVP and 1 to 4 use numTarifa1 to
        ' numTarifa4. Any other value leaves txtPrecio unchanged.
        Select Case txtTarifa.EditValue
            Case 0
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numPVP"))
            Case 1
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa1"))
            Case 2
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa2"))
            Case 3
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa3"))
            Case 4
                txtPrecio.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("numTarifa4"))
        End Select

        cmdAceptar.Visible = True
        cmdCancelar.Visible = True
        ' The focus goes to quantity so Enter there fills in the amount before the line is
        ' accepted.
        txtCantidad.Focus()
    End Sub

End Class
