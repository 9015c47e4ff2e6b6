' A form that lists the items of one customer order's load order in a grid, colours cells by their
' state, and prints the order. CrearColumnas must run before CargarControlOrden. CrearColumnas
' gives dtTablas its columns, and LLenarGrid then adds rows to that table by position.
' CargarControlOrden stores the order number in strNumPedido and binds the grid to the refilled
' dtTablas. The print handler later reuses that number to filter the report and to reset the
' order's numUltimasDev values. RowCellStyle compares each row's warehouse with the one chosen in
' slueAlmaDelegacion, which CrearColumnas sets from the user configuration.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmVerOrdenCarga
    ''' <summary>
    ''' Holds the grid's rows. It is replaced by the table CrearColumnas builds, is cleared on each
    ''' load, and is returned by LLenarGrid, so it is the same object the grid is bound to.
    ''' </summary>
    Dim dtTablas As DataTable = New DataTable
    ''' <summary>
    ''' The order last loaded by CargarControlOrden. The print handler uses it for the report filter
    ''' and for the numUltimasDev reset.
    ''' </summary>
    Dim strNumPedido As String
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Fills the format lookup with the reports of group 'Ordenes de Carga' flagged as formats,
    ''' showing and storing each report's name.
    ''' </summary>
    Private Sub LlenarFormatos()
        Dim strSql As String
        Dim objDiseñoSlue As New Funciones.DiseñoGrid
        strSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Ordenes de Carga'"
        objDiseñoSlue.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                                        {"Descripción", "sDescripcion", "200", "Texto"}}
        modInicio.objDesignerGridBand.EnviarDiseñorComboSearch(objDiseñoSlue, slueViewFormatoFac, slueFormatos, strSql, "InformesNew", "Listado de Formatos de Documentos", 600, 300, False, Nothing)

        'Lladar el Valor
        With slueFormatos.Properties
            .DisplayMember = "sNombreReport"
            .ValueMember = "sNombreReport"
            If Not .DataSource Is Nothing Then

                Dim dt As DataTable = .DataSource
                ' A format is preselected only when the query returned rows, and it is the first
                ' one. Otherwise EditValue is left as it was.
                If dt.Rows.Count > 0 Then
                    slueFormatos.EditValue = dt.Rows(0)("sNombreReport")
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills the warehouse lookup, selects the user's default warehouse, and builds the grid
    ''' columns from the design array. Each entry of the array gives a caption, field name, width
    ''' and editor type. The order of the entries is the column order that the Rows.Add calls in
    ''' LLenarGrid rely on, with 23 values per row.
    ''' </summary>
    Public Sub CrearColumnas()

        'Lladar el Valor
        Call modInicio.objSlueGrid.CargarAlmacen(slueAlmaDelegacionView, slueAlmaDelegacion, "")
        ' RowCellStyle compares every row's numCdAlmacen against this value, so changing it
        ' recolours the grid on the next repaint.
        slueAlmaDelegacion.EditValue = modInicio.objConfiguracion.struConfiUsuarios.AlmaPredetV

        Dim strSql As String
        Dim objDiseño As New Funciones.DiseñoGrid
        objDiseño.sDatosGridView = {{"Nº Pedido", "strNumPedido", "90", "Texto"},
            {"Almacén", "numCdAlmacen", "80", "Entero"},
            {"Referencia", "strReferencia", "80", "Texto"},
            {"Descripción", "strDescripcion", "200", "Memo"},
            {"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
            {"EAN", "strEan", "100", "Texto"},
            {"Artículo Añadido", "bAñadido", "90", "CheckBox"},
            {"Operario (Salida)", "strIdOperario", "120", "Texto"},
            {"F. Carga", "fecFechaCarga", "90", "Fecha"},
            {"Hora", "Hora", "60", "Hora"},
            {"Usuario Descarga", "strIdOperarioDev", "120", "Texto"},
            {"F. Descarga", "fecFechaDev", "100", "Fecha"},
            {"Hora Descarga", "HoraDev", "90", "Hora"},
            {"Cantidad", "numCantidad", "80", "Entero"},
            {"Pendientes Devolución", "numSalidas", "80", "Entero"},
            {"Leidas", "numLeidos", "80", "Entero"},
            {"Ultimas Devoluciones", "numUltimasDev", "120", "Entero"},
            {"Devueltas", "bDevueltas", "135", "CheckBox"},
            {"Evento", "strEvento", "120", "Texto"},
            {"Observaciones", "strObservaciones", "100", "Memo"},
            {"Nº de Serie Interno", "strNumSerie", "90", "Texto"},
            {"Nº de Serie Fabricante", "strNumSerieFabrica", "90", "Texto"},
            {"Lote", "strLote", "90", "Texto"}}
        ' dtTablas becomes the table returned here. LLenarGrid adds rows to it by position, so its
        ' columns must follow the design order above.
        dtTablas = modInicio.objDesignerGridBand.CrearColumnasGridView(Me.GridMaterial, Me.GridMaterialView, objDiseño.sDatosGridView, "ARTICULOS INCLUIDOS EN ESTA ORDEN DE CARGA", "Articulos", False, True, False)
        Me.GridMaterialView.Tag = "PedClientes"
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Gives the numCdAlmacen column a lookup built from the Almacenes query, pairing each
        ' warehouse code with strNomAlmacen.
        modInicio.objDesignerGridBand.LlenarSlueEnGridView(strSql, Me.GridMaterialView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)
        Me.GridMaterialView.OptionsView.ShowViewCaption = True

    End Sub

    ''' <summary>
    ''' Loads an order into the grid. bMostrarTodo is passed unchanged to LLenarGrid. The order is
    ''' flagged strTieneOrden='SI' only when at least one line was found.
    ''' </summary>
    Public Sub CargarControlOrden(sNumPedido As String, Optional bMostrarTodo As Boolean = False)
        strNumPedido = sNumPedido
        Me.GridMaterial.DataSource = Nothing
        ' dtTablas is reused from call to call, so the previous order's rows are removed before
        ' LLenarGrid appends the new ones.
        dtTablas.Clear()
        Me.GridMaterial.DataSource = LLenarGrid(sNumPedido, bMostrarTodo)
        If Me.GridMaterialView.RowCount > 0 Then
            ' Single quotes are doubled so the order number stays a string literal inside the SQL.
            modInicio.objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido ='" & Replace(sNumPedido, "'", "''") & "'", False, Nothing)
        End If
        Me.GridMaterialView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Builds the rows in two passes. By default the first query takes lines still out
    ''' (numSalidas&gt;0), and the second takes lines fully returned (numDevueltas&gt;0 and
    ''' numSalidas=0). With bMostrarTodo, one query takes every line of the order and marks each one
    ''' as not returned. Lines with both counters at zero appear only with bMostrarTodo.
    ''' </summary>
    Private Function LLenarGrid(sNumPedido As String, Optional bMostrarTodo As Boolean = False) As DataTable
        Dim strSql As String
        If bMostrarTodo = False Then
            strSql = "SELECT OrdenesCargaEAN.numUltimasDev, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numDevueltas, " &
                        "OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, " &
                        "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
                        "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
                        "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
                        "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, " &
                        "Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones" &
                            " FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan" &
                            " WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND OrdenesCargaEAN.numSalidas>0 "
        Else
            strSql = "SELECT OrdenesCargaEAN.numUltimasDev, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numDevueltas, " &
                        "OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, " &
                        "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
                        "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
                        "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
                        "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, " &
                        "Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones" &
                            " FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan" &
                            " WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "'  "
        End If

        Dim dtDatos As DataTable = modInicio.objFunciones.LlenarDataTable(strSql, False, Nothing)
        Dim drRow As DataRow
        Dim strObserva As String
        ' Each row's strNumPedido is looked up in PedClientes to get strObserva, passed through
        ' QuitarNulo, and shown in the Evento column.
        If dtDatos.Rows.Count > 0 Then
            drRow = dtDatos.Rows(0)
            For Each drRow In dtDatos.Rows
                strObserva = modInicio.objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drRow("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' Values follow the column order of CrearColumnas. Cantidad is
                ' numDevueltas+numSalidas and Pendientes Devolución is numSalidas; for example, 3
                ' returned and 2 still out gives 5 and 2. Devueltas is False.
                dtTablas.Rows.Add(drRow("strNumPedido"), drRow("numCdAlmacen"), drRow("strReferencia"),
                                  drRow("strDescripcion"), drRow("bolConfirCantLaser"), drRow("strEan"),
                                  drRow("bAñadido"), drRow("strIdOperario"), drRow("fecFechaCarga"),
                                  drRow("Hora"), drRow("strIdOperarioDev"), drRow("fecFechaDev"),
                                  drRow("HoraDev"), drRow("numDevueltas") + drRow("numSalidas"), drRow("numSalidas"),
                                  drRow("numLeidos"), drRow("numUltimasDev"), False, modInicio.objFunciones.QuitarNulo(strObserva),
                                  drRow("strObservaciones"), drRow("strNumSerie"), drRow("strNumSerieFabrica"), drRow("strLote"))
            Next drRow
        End If

        If bMostrarTodo = False Then
            ' Second pass, run only without bMostrarTodo: it adds the lines with nothing left out
            ' and at least one unit returned.
            strSql = "SELECT OrdenesCargaEAN.numUltimasDev, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numSalidas, " &
                        "OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, " &
                        "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
                        "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
                        "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
                        "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, Articulos_Ean.strNumSerieFabrica, Articulos_Ean.strObservaciones" &
                            " FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan" &
                            " WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND numDevueltas>0 AND OrdenesCargaEAN.numSalidas = 0"
            dtDatos = modInicio.objFunciones.LlenarDataTable(strSql, False, Nothing)
            If dtDatos.Rows.Count > 0 Then
                drRow = dtDatos.Rows(0)
                For Each drRow In dtDatos.Rows
                    strObserva = modInicio.objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", drRow("strNumPedido"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    ' Here Cantidad is numDevueltas alone, which equals the total because
                    ' numSalidas is 0. Devueltas is True, so these rows show green in that column.
                    dtTablas.Rows.Add(drRow("strNumPedido"), drRow("numCdAlmacen"), drRow("strReferencia"),
                                  drRow("strDescripcion"), drRow("bolConfirCantLaser"), drRow("strEan"),
                                  drRow("bAñadido"), drRow("strIdOperario"), drRow("fecFechaCarga"),
                                  drRow("Hora"), drRow("strIdOperarioDev"), drRow("fecFechaDev"),
                                  drRow("HoraDev"), drRow("numDevueltas"), drRow("numSalidas"),
                                  drRow("numLeidos"), drRow("numUltimasDev"), True, modInicio.objFunciones.QuitarNulo(strObserva),
                                  drRow("strObservaciones"), drRow("strNumSerie"), drRow("strNumSerieFabrica"), drRow("strLote"))
                Next drRow
            End If
        End If

        ' Returns the field itself, not a copy, so binding the result binds dtTablas.
        Return dtTablas
    End Function

    ''' <summary>
    ''' Runs for each cell drawn. The row-wide rule comes first and the column rules follow, so a
    ''' later assignment overrides an earlier one for that cell.
    ''' </summary>
    Private Sub GridMaterialView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridMaterialView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        'Colorear en el Delegación
        If modInicio.objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCdAlmacen")) <> slueAlmaDelegacion.EditValue Then
            ' Applied to every cell of a row whose warehouse differs from the selected one, so the
            ' whole row looks pale yellow. The later rules still recolour their own columns on top
            ' of it.
            e.Appearance.BackColor = Color.LemonChiffon
            e.Appearance.ForeColor = Color.Black
        End If
        'Colorear Serie de varios con Serie
        If modInicio.objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            ' A row with a lot value is marked only in its description cell.
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        'Colorear Añadido
        If CBool(modInicio.objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bAñadido"))) = True Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        'Colorear ConfirmaCant
        If CBool(modInicio.objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser"))) = True Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        'Colorear Columanas CheckBox
        If Not CBool(modInicio.objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "bDevueltas"))) = True Then
            ' The Devueltas cell is red when the flag is not True and green when it is, so pending
            ' and returned lines stand apart at a glance.
            If e.Column.FieldName = "bDevueltas" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        Else
            If e.Column.FieldName = "bDevueltas" Then
                e.Appearance.BackColor = Color.MediumSeaGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If
        'Colorear Según Valor
        If e.Column.ColumnType = Type.GetType("System.Single") OrElse e.Column.ColumnType = Type.GetType("System.Decimal") OrElse e.Column.ColumnType = Type.GetType("System.Int32") OrElse e.Column.ColumnType = Type.GetType("System.Double") Then
            If e.Column.ColumnType <> Type.GetType("System.String") Then
                If IsDBNull(e.CellValue) = False Then
                    ' A zero in a numeric column is drawn in its background colour, so it looks
                    ' blank. For example, a Pendientes Devolución of 0 shows as an empty cell.
                    If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                    If e.CellValue < 0 Then
                        ' Negative values get red text. Under the Sharpness palette the background
                        ' is also set to white.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wires the search box to the grid, initialises the form, attaches the grid colouring events
    ''' and fills the format lookup. Order data comes in only through CargarControlOrden.
    ''' </summary>
    Private Sub frmVerOrdenCarga_Load(sender As Object, e As EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(Me.GridMaterial, Me.GridMaterialView, Me.Name, scBuscar, False)
        modInicio.objFunciones.InicializaForm(Me, "")
        ' Assigns a field shared through modInicio, so it now refers to this form's grid until
        ' something reassigns it.
        modInicio.clsColorearRejillaGrid = New clsEventosGRIDVIEW(Me.GridMaterialView, False)
        LlenarFormatos()
    End Sub

    Private Sub frmVerOrdenCarga_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' On every activation, focus returns to the search box and the form is pinned near the top
        ' of the screen.
        Me.scBuscar.Focus()
        Me.Top = 5
    End Sub

    Private Sub frmVerOrdenCarga_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Releases the form's controls through DisposeAll and then the form itself once it has
        ' closed.
        modInicio.objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the report formats for this order, filtered by strNumPedido, and then asks whether to
    ''' reset the temporary return counters.
    ''' </summary>
    Private Sub nbImprimir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImprimir.ElementClick
        modInicio.objInformes.MuestraFormatos("Orden de Carga", "Ordenes de Carga", " WHERE OrdenesCargaEAN.strNumPedido ='" & Replace(strNumPedido, "'", "''") & "'", False, "")
        Dim msgRes As MsgBoxResult = modInicio.objMsgBoxVoz.Show("¿Desea Reinicializar los Datos Temporales para la Siguiete Devolución.", False, True, False, "", "")
        If msgRes = MsgBoxResult.Yes Then
            Dim sSql As String
            ' Zeroes numUltimasDev (the Ultimas Devoluciones column) on every line of the order so
            ' the next return starts from nothing. The form closes only after this reset;
            ' answering no leaves it open.
            sSql = "UPDATE OrdenesCargaEAN SET numUltimasDev=0 WHERE strNumPedido='" & Replace(strNumPedido, "'", "''") & "'"
            modInicio.objFunciones.ExecuteSql(sSql, False, Nothing)
            Me.Close()
        End If
    End Sub

End Class
