' Loads the load-order EAN lines into the rented-goods grid, colours its cells, and keeps the grid
' current through a SQL Server query notification. RefrescaGrid rebuilds the grid and re-registers
' the notification through CrearDependencia. EventoRecibeDependenciaSQL queues RefrescaGrid back
' onto the UI thread when the watched table changes. The Delete key and the automatic-return
' button move quantities from outputs to returns and reload through CargarOrdenAlquilada. The
' handlers share the fields dt, dep, bNoRefrescarGrid and bNoCargarOrden.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation
Imports System.Data.SqlClient

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once per painted cell, and the rules apply in sequence, so a later rule overrides an
    ''' earlier colour on the same cell. For example, a numLeidos cell on a row from another
    ''' warehouse is first tinted LemonChiffon, then repainted green or red.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridAlquiladoView.RowCellStyle

        ' Condición: cambio de color si el numCdAlmacen no corresponde con el seleccionado
        Dim View As GridView = TryCast(sender, GridView)
        ' Tints every cell of a row whose warehouse differs from the one picked in
        ' slueAlmaDelegacion.
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCdAlmacen")) <> slueAlmaDelegacion.EditValue Then
            e.Appearance.BackColor = Color.LemonChiffon
            e.Appearance.ForeColor = Color.Black
        End If
        If e.Column.FieldName = "numLeidos" Then
            ' Green when the read count matches the ordered quantity. With numLeidos 3 and
            ' numCantidad 5 the cell turns red instead.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numLeidos")) = objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numCantidad")) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If
        ' For rows carrying a lot, only the description cell is highlighted, not the whole row.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        '29/10/2024, AVISO DE ENVIO A SAT
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolAvisoEnvioSat")) = True Then
            If e.Column.FieldName = "bolAvisoEnvioSat" Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If

        '09/06/2025, SE HA AÑADIDO UNIDADES CON PISTOLA EAN SIN TENER SALIDAS
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bAñadido")) = True Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        '09/06/2025, INCIDENCIA LASER - EAN
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If


        '07/01/2026
        If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolRevision")) = True Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If

        ' For numeric columns, a zero is hidden by painting the text in the background colour.
        ' Negatives are shown in red, and the Sharpness palette also gets a white background.
        Select Case e.Column.ColumnType
            Case GetType(Single), GetType(Decimal), GetType(Integer), GetType(Double)
                If Not e.Column.ColumnType Is GetType(String) Then
                    If Not IsDBNull(e.CellValue) Then
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub
    Private Sub RefrescaGrid()

        Dim strFiltro As String
        Dim sql As String

        ' This is a one-shot skip: the flag is cleared here, so only a single refresh is
        ' suppressed and the next call runs normally.
        If bNoRefrescarGrid = True Then
            bNoRefrescarGrid = False : Exit Sub
        End If

        ' Filtro de Pedido o Referencia
        If sNumPedido <> "" Then
            ' With an order number, only that order's lines are shown, with single quotes doubled
            ' for the SQL literal.
            strFiltro = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        Else
            ' Without an order, all lines that are neither sub-rental nor laser-confirmed are
            ' shown.
            strFiltro = " AND OrdenesCargaEAN.bolSubAlquiler=0 AND OrdenesCargaEAN.bolConfirCantLaser=0 "
        End If

        ProgressPanel1.Visible = True
        Application.DoEvents()

        ' Scroll position and focused row are saved before rebinding and restored after the new
        ' DataSource is set, so the user keeps their place.
        Dim visibleRowIndex As Integer = GridAlquiladoView.TopRowIndex
        Dim FocusRowHandler = GridAlquiladoView.FocusedRowHandle
        GridAlquilado.BeginUpdate()
        ' The notification fires only once, so each refresh must register a new one. Without this
        ' call, later table changes would not refresh the grid.
        Call CrearDependencia()
        ' Actualizar Orden Carga: 09/06/2025, numID ES NECESARIO SU VALOR PARA EL TEMA DE ELIMINAR LA LINEA DEL GRID
        sql = "SELECT OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente, Articulos_Ean.strNumSerie FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido WHERE OrdenesCargaEAN.numSalidas>0 " & strFiltro & " ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        ' The query returns only lines with outstanding outputs (numSalidas>0), and it includes
        ' numID, which the Delete handler uses to target one row. The previous table is disposed
        ' before being replaced.
        If Not dt Is Nothing Then
            dt.Dispose()
            dt = Nothing
        End If
        dt = objFunciones.LlenarDataTable(sql, False, Nothing)
        GridAlquilado.DataSource = dt
        Application.DoEvents()
        GridAlquiladoView.FocusedRowHandle = FocusRowHandler
        GridAlquiladoView.TopRowIndex = visibleRowIndex
        GridAlquilado.EndUpdate()
        ' Groups are expanded after every reload so grouped lines stay visible.
        GridAlquiladoView.ExpandAllGroups()

        Call FaltanPorleer()

        ProgressPanel1.Visible = False
        Application.DoEvents()
        GC.Collect()
        GC.WaitForPendingFinalizers()

    End Sub
    Public Sub CrearDependencia()

        ' Only numDevueltas is selected, so the notification is tied to this query's result set.
        ' Updates such as the Delete handler's change to numDevueltas trigger it.
        Dim sql As String = "SELECT dbo.[OrdenesCargaEAN].numDevueltas " & _
            " FROM dbo.[OrdenesCargaEAN] "
        dep = ExecuteSqlConSqlDependency(sql)
        AddHandler dep.OnChange, New OnChangeEventHandler(AddressOf EventoRecibeDependenciaSQL)

    End Sub
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlNotificationEventArgs)

        ' dep is set to Nothing once a notification has been handled, so a late callback with no
        ' active dependency does nothing.
        If dep Is Nothing Then Exit Sub

        ' Notifications arrive on a worker thread, so the refresh is queued asynchronously onto
        ' the grid's UI thread.
        If Me.InvokeRequired Then
            GridAlquilado.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If
        Dim depRecibida As SqlDependency = DirectCast(sender, SqlDependency)
        ' The handler is detached from the dependency that fired. CompareExchange clears dep only
        ' if it still holds that same object, so a newer dependency registered meanwhile is kept.
        RemoveHandler depRecibida.OnChange, AddressOf EventoRecibeDependenciaSQL
        System.Threading.Interlocked.CompareExchange(dep, Nothing, depRecibida)

    End Sub
    Private Sub cmdAutoDevol_Click(sender As Object, e As EventArgs) Handles cmdAutoDevol.Click

        ' FUNCION DE DEVOLUCION AUTOMÁTICA PARA TODAS LAS REFERENCIAS
        Dim numClickAux As Int32
        Dim contraseña As String

        contraseña = InputBox("Introduzca Contraseña", "Proceso de devolución automatizado")
        ' The typed text must equal the fixed string exactly; anything else, including Cancel,
        ' stops the process.
        If contraseña <> "CAMBIAR_CLAVE" Then
            Call objMsgBoxVoz.Show("PROCESO CANCELADO", False, False, False, "", "")
            Exit Sub
        End If

        ' The warning appears only when there are more than 10 rows.
        If GridAlquiladoView.RowCount > 10 Then
            Call objMsgBoxVoz.Show("NO TOQUES NADA HASTA QUE ACABE", False, False, False, "", "")
        End If

        ' The flag stays raised for the whole loop and is cleared before the single
        ' CargarOrdenAlquilada call at the end.
        bNoCargarOrden = True

        ' For each row handle, the barcode and quantity boxes are filled from the row as if typed,
        ' then BuscarCodigoBarras runs with False. Rows with an empty EAN are skipped.
        For numClickAux = 0 To GridAlquiladoView.RowCount
            txtCodBarras.Text = CStr(GridAlquiladoView.GetRowCellValue(numClickAux, "strEan"))
            txtCantidad.EditValue = GridAlquiladoView.GetRowCellValue(numClickAux, "numSalidas")
            If txtCodBarras.Text <> "" Then
                Call BuscarCodigoBarras(False)
            End If
        Next

        bNoCargarOrden = False
        Call CargarOrdenAlquilada()
        Call FaltanPorleer()

    End Sub
    Private Sub cmdSalir_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        ' Hides the quantity entry and warning, clears both inputs, and returns focus to the
        ' barcode box for the next scan.
        txtCantidad.Visible = False
        cmdCancel.Visible = False
        lblAvisoRef.Visible = False
        txtCodBarras.Text = ""
        txtCantidad.Text = ""
        txtCodBarras.Focus()

    End Sub
    Private Sub GridAlquiladoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAlquiladoView.KeyDown
        Dim answer As MsgBoxResult
        Dim sql As String

        If e.KeyCode = Keys.Delete Then
            answer = objMsgBoxVoz.Show("¿Desea Eliminar este Código de Barras de la Orden de Carga?", False, True, False, "", "")
            If answer = MsgBoxResult.Yes Then
                ' 30/05/2023 BORRAR EL CODIGO EAN DE LA ORDEN DE CARGA Y LO METEMOS EN STOCK
                sql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+(" & objFunciones.PuntosXComas(GridAlquiladoView.GetFocusedRowCellValue("numSalidas"), False) & "), numSalidas=numSalidas-(" & objFunciones.PuntosXComas(GridAlquiladoView.GetFocusedRowCellValue("numSalidas"), False) & "),  strIdOperarioDev='" & Replace(slueUsuario.Text, "'", "''") & "', fecFechaDev='" & Format(Now, "dd/MM/yyyy") & "', HoraDev='" & Format(Now, "HH:mm") & "' WHERE strEan='" & Replace(GridAlquiladoView.GetFocusedRowCellValue("strEan") & "", "'", "''") & "' AND  strReferencia='" & Replace(GridAlquiladoView.GetFocusedRowCellValue("strReferencia") & "", "'", "''") & "' AND strNumPedido='" & Replace(GridAlquiladoView.GetFocusedRowCellValue("strNumPedido") & "", "'", "''") & "' AND numID=" & GridAlquiladoView.GetFocusedRowCellValue("numID") & " AND numCdAlmacen=" & GridAlquiladoView.GetFocusedRowCellValue("numCdAlmacen")
                ' The focused row's whole numSalidas is moved into numDevueltas: numSalidas 4 and
                ' numDevueltas 1 become 0 and 5. The row is matched by EAN, reference, order,
                ' numID and warehouse, and the operator, date and time of the return are recorded.
                Call objFunciones.ExecuteSql(sql, False, Nothing)
                ' Refrescamos el grid
                Call CargarOrdenAlquilada()
                ' Dejamos el foco en el campo
                txtCodBarras.Focus()
            End If
        End If


    End Sub
    Private Sub frmOrdenCargaEANEntrada_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' A control entry for the albarán is written on close only when bAvisarControlAvisos was
        ' set.
        If bAvisarControlAvisos = True Then
            Call InsertarLineaControlAlquiler(lblNumAlbaran.Text, "Albarán Venta", objFunciones.Usuario, "EDITAR")
        End If
        Call objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
    Private Sub nbImprimir_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbImprimir.ElementClick

        Dim result As MsgBoxResult
        Dim sql As String

        ' Shows the report formats for the current order. Afterwards the user may reset
        ' numUltimasDev to 0 on every line of that order.
        objInformes.MuestraFormatos("Orden de Carga", "Ordenes de Carga", " WHERE OrdenesCargaEAN.strNumPedido ='" & Replace(sNumPedido, "'", "''") & "'", False, "")
        ' 06/11/2023 , Borrar las cantidades pasadas en esta orden de carga
        result = objMsgBoxVoz.Show("¿Desea Reinicializar los Datos Temporales para la Siguiete Devolución.", False, True, False, "", "")
        If result <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        sql = "UPDATE OrdenesCargaEAN SET numUltimasDev=0 WHERE strNumPedido='" & Replace(sNumPedido, "'", "''") & "'"
        Call objFunciones.ExecuteSql(sql, False, Nothing)

    End Sub
    Private Sub LlenarFormatos()
        Dim dtFormatos As DataTable
        Dim strSent As String
        Dim struct As Funciones.DiseñoGrid

        strSent = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=1 AND sGrupo='Ordenes de Carga'"
        With struct
            ' Each entry gives caption, field name, width and data type for one column of the
            ' search dropdown.
            .sDatosGridView = New String(,) {{"Nombre", "sNombreReport", "200", "Texto"}, {"Descripción", "sDescripcion", "200", "Texto"}}
        End With

        Call objDesignerGridBand.EnviarDiseñorComboSearch(struct, slueViewFormatoFac, slueFormatos, strSent, "InformesNew", "Listado de Formatos de Documentos", 600, 300, False, Nothing)

        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"

        ' Buscamos Prioridad Formato Factura
        If slueFormatos.Properties.DataSource IsNot Nothing Then
            dtFormatos = slueFormatos.Properties.DataSource
            ' The first format returned becomes the default. An empty list leaves EditValue
            ' unchanged.
            If dtFormatos.Rows.Count > 0 Then slueFormatos.EditValue = dtFormatos.Rows(0).Item("sNombreReport")
        End If

    End Sub
End Class
