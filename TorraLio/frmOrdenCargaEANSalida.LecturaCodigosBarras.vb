' Handles barcode scans on a load-order form and records the results in OrdenesCargaEAN. Pressing
' Enter in the barcode box looks up the article, then either asks for a quantity first, expands a
' code starting with "83" into its member barcodes, or searches the single code and, when lots are
' enabled, every barcode of that lot. The Codigo* check functions each return True when a scanned
' code is blocked and warn the operator through the process list, a voice alert and an error
' sound. State is shared through the form's controls: txtCodBarras.Text carries the current
' barcode, txtCantidad.EditValue carries the quantity, and sAgrupacion is set on each scan and
' written by InsertarLineaOrdenCarga. The grid styling and the create-all button work off the same
' order data.
Imports DevExpress.Data
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when any OrdenesCargaEAN row for this EAN has numLeidos equal to 1. The query
    ''' does not filter by txtNumPedido, so it can match a row from any order. Only the first match
    ''' is reported, and the UI is reset so the next scan starts clean.
    ''' </summary>
    Private Function CodigoBarrasLeidoEnOtroPedido() As Boolean
        ' Single quotes are doubled so the scanned text stays inside the SQL literal. The test is
        ' exactly numLeidos=1, so a row with numLeidos=3 does not match.
        Dim strSql As String = "SELECT strEan, strNumPedido FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numLeidos=1"
        Dim Rs As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If Rs.Rows.Count >= 1 Then
            Dim DR As DataRow = Rs.Rows(0)
            lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " está Preparado en el Pedido Nº: " & DR("strNumPedido"))
            ' Selecting the last item scrolls the list to the newest message.
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            objMsgBoxVoz.Alerta("Este Código de Barras " & txtCodBarras.Text & " está Preparado en el Pedido Nº: " & DR("strNumPedido"), Nothing)
            objMsgBoxVoz.AlertaSonoraError("")
            ResetUI()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Looks for a row of this EAN with numSalidas=1. When the user's bolAutoDevEan setting is on,
    ''' the unit is returned automatically and the function still returns False, so the scan is not
    ''' blocked. When the setting is off, the operator is warned and True is returned.
    ''' </summary>
    Private Function CodigoBarrasAlquiladoEnEstePedido() As Boolean
        Dim bDevolverCantidad As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bolAutoDevEan", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        Dim sSql As String = "SELECT numCdAlmacen, numID, strEan, fecFinPedido, strNumPedido, strReferencia FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas=1"
        Dim Rs As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If Rs.Rows.Count >= 1 Then
            Dim DR As DataRow = Rs.Rows(0)
            Dim sReferencia As String = DR("strReferencia")

            ' Automatic return adjusts both the warehouse stock and the order line, one unit each.
            If bDevolverCantidad Then
                'Modificaciones Automaticas
                sSql = "UPDATE Almacen" & DR("numCdAlmacen") & " SET numAlquiladasVen=numAlquiladasVen-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' Matching on EAN, reference, order and numID updates only the row found above.
                ' numSalidas drops from 1 to 0, so a second scan of the same code no longer
                ' matches numSalidas=1.
                sSql = "UPDATE OrdenesCargaEAN SET numDevueltas=numDevueltas+1, numSalidas=numSalidas-1 " &
                    "WHERE strEan='" & Replace(objFunciones.QuitarNulo(DR("strEan")), "'", "''") & "' AND strReferencia='" & Replace(sReferencia, "'", "''") & "' " &
                    "AND strNumPedido='" & Replace(objFunciones.QuitarNulo(DR("strNumPedido")), "'", "''") & "' AND numID=" & DR("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)
            Else
                ' Unlike the other checks, this branch does not call ResetUI or select the last
                ' list item.
                lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " está Alquilado en este Pedido Nº: " & DR("strNumPedido"))
                objMsgBoxVoz.Alerta("El Código de Barras " & txtCodBarras.Text & " está Alquilado en este Pedido Nº: " & DR("strNumPedido"), Nothing)
                objMsgBoxVoz.AlertaSonoraError("")
                Rs.Clear()
                Rs.Dispose()
                Return True
            End If
        End If
        ' Also reached after an automatic return, so callers see that case as not blocked.
        Return False
    End Function

    Private Function CodigoBarrasEnReparacion() As Boolean
        ' The extra condition restricts the OrdenReparacion lookup to pending repairs. A non-empty
        ' result means the code has an open repair.
        Dim sEanReparado As String = objFunciones.Vinculo("OrdenReparacion", "strEan", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, " AND strEstado='Pendiente'", False, Nothing)

        If sEanReparado <> "" Then
            lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " se Encuentra en el " & "S.A.T.")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            objMsgBoxVoz.Alerta("El Código de Barras " & txtCodBarras.Text & " se Encuentra en el " & "S.A.T.", Nothing)
            objMsgBoxVoz.AlertaSonoraError("")
            ResetUI()
            Return True
        Else
            Return False
        End If
    End Function

    Private Function CodigoBarrasEnAgendaPerdidos() As Boolean
        ' No state filter is passed, so any AgendaPendienteDev row for this EAN blocks the scan.
        Dim sCodAgenda As String = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        If sCodAgenda <> "" Then
            lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " se Encuentra en " &
                                  "Agenda de Pérdidas")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            objMsgBoxVoz.Alerta("El Código de Barras " & txtCodBarras.Text & " se Encuentra en " & "Agenda de Pérdidas", Nothing)
            objMsgBoxVoz.AlertaSonoraError("")
            ResetUI()
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Hides the quantity panel and clears both inputs so the next scan starts from the barcode
    ''' box.
    ''' </summary>
    Private Sub ResetUI()
        ' El foco vuelve al campo txtCodBarras
        lblAvisoRef.Visible = False
        txtCantidad.Visible = False
        cmdCancel.Visible = False
        ' EditValue is set to 1 before Text is cleared. txtCantidad_KeyDown treats an empty Text
        ' as 1 anyway, so either state gives a quantity of 1.
        txtCantidad.EditValue = 1
        txtCodBarras.Text = ""
        txtCantidad.Text = ""
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the quantity box runs the search for the barcode still held in txtCodBarras, which
    ''' was left there when MostrarControlesCantidad took over.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.Text = "" Then
                txtCantidad.EditValue = 1
            End If

            ' Quantities above 10000 are ignored; for example 15000 returns without searching and
            ' leaves the value in the box for correction.
            If txtCantidad.EditValue > 10000 Then
                Exit Sub
            End If

            ' The box is disabled during the search so a repeated Enter cannot start a second
            ' search. DoEvents lets the disabled state repaint first.
            txtCantidad.Enabled = False
            Application.DoEvents()
            BuscarCodigoBarras()
            txtCantidad.Enabled = True
        End If
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If

            ' The article reference comes from the EAN table and drives the confirmation and lot
            ' flags below. The grouping description is read for the scanned code itself.
            Dim sRef As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            Dim bConfCant As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            Dim bGestILote As Boolean
            sAgrupacion = objFunciones.Vinculo("ArticulosAgrupacionEan", "strDescripcion", "strCodBarrasAgrupacion", txtCodBarras.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

            If chkLotesAso.Checked Then
                ' The lot flag is read only while chkLotesAso is checked, so otherwise bGestILote
                ' stays False.
                bGestILote = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sRef, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            End If

            'Pedimos la cantidad por pantalla grande
            If bConfCant Then
                ' Stops here and waits for a quantity; txtCantidad_KeyDown later runs the search.
                ' sAgrupacion is not cleared on this path, and the focus goes to the quantity box
                ' instead of the barcode box.
                MostrarControlesCantidad()
                Exit Sub
            End If

            ' A code such as "8312345" is treated as a grouping. Lot expansion is not attempted
            ' for grouping codes.
            If Strings.Left(txtCodBarras.Text, 2) = "83" Then
                'Buscar en Tabla de Agrupaciones Si es agrupación
                ProcesarCodigosAgrupacion()
            Else
                BuscarCodigoBarras()

                ' The scanned code is searched first, then its lot. The article reference is
                ' passed as the lot key, matching strLote in Lotes_Eans_Relacion.
                If chkLotesAso.Checked AndAlso bGestILote Then
                    '1.-Buscaremos Los Eans de este lote en nuestra tabla temporal Lotes_Eans_Relacion
                    ProcesarCodigosLote(sRef)
                End If
            End If

            ' Cleared so later single scans insert lines without a grouping description.
            sAgrupacion = ""
        End If

        ' Grouping expansion hides the box, and it is shown again here.
        txtCodBarras.Visible = True
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Shows the large quantity entry, plays the transfer sound and moves the focus there.
    ''' </summary>
    Private Sub MostrarControlesCantidad()
        lblAvisoRef.Visible = True
        txtCantidad.Visible = True
        cmdCancel.Visible = True
        objMsgBoxVoz.AlertaSonoraTraspaso("")
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Runs BuscarCodigoBarras once per member of the grouping. BuscarCodigoBarras takes no
    ''' arguments, so each member EAN is placed in txtCodBarras before the call.
    ''' </summary>
    Private Sub ProcesarCodigosAgrupacion()
        Dim Rs As DataTable
        Dim DR As DataRow
        Dim Ean As String
        Dim bConfirCant As Boolean
        Dim sSql As String = "SELECT strEan, bolConfirCantLaser, nCantiAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion='" & Replace(txtCodBarras.Text, "'", "''") & "'"
        Rs = objFunciones.LlenarDataTable(sSql, False, Nothing)

        If Rs.Rows.Count > 0 Then
            txtCodBarras.Visible = False
            For Each DR In Rs.Rows
                Ean = DR("strEan")
                txtCodBarras.Text = Ean

                ' Only members flagged for quantity confirmation set txtCantidad here. Other
                ' members are searched with whatever value the box already holds, such as a
                ' previous member's quantity.
                bConfirCant = DR("bolConfirCantLaser")
                If bConfirCant Then
                    'Intro tiene Preferencia
                    Dim bOrden As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bAgrupacionesPararArtCant", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                    ' The general setting in the row with Id 1 decides whether to prompt. The
                    ' prompt defaults to the member's nCantiAgrupacion.
                    If bOrden Then
                        txtCantidad.EditValue = objFunciones.QuitarNuloN(InputBox("Cantidad", "Introduzca la Cantidad", CType(objFunciones.QuitarNuloN(DR("nCantiAgrupacion")), String)))
                        ' An entered 0 becomes 1, so a member is never searched with quantity
                        ' zero.
                        If txtCantidad.EditValue = 0 Then
                            txtCantidad.EditValue = 1
                        End If
                    Else
                        txtCantidad.EditValue = objFunciones.QuitarNuloN(DR("nCantiAgrupacion"))
                    End If

                End If

                'Llamada a BuscarCódigoBarras
                BuscarCodigoBarras()
            Next
        End If

        ' After the loop txtCodBarras still holds the last member's EAN; it is not cleared here.
        Rs.Clear()
        Rs.Dispose()

        txtCodBarras.Visible = True
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Runs BuscarCodigoBarras for each EAN whose strLote equals the given reference. An empty
    ''' result only restores the focus.
    ''' </summary>
    Private Sub ProcesarCodigosLote(sReferencia As String)
        Dim strSql As String = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strLote='" & Replace(sReferencia, "'", "''") & "'"
        Dim RsL As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)

        If RsL.Rows.Count > 0 Then

            For Each DRL As DataRow In RsL.Rows
                txtCodBarras.Text = DRL("strEan")

                BuscarCodigoBarras()
            Next
        End If

        RsL.Clear()
        RsL.Dispose()
        ' El foco vuelve al campo txtCodBarras
        txtCodBarras.Visible = True
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Builds the column list and the value list in parallel and inserts one scanned line for the
    ''' current order, warehouse and dates.
    ''' </summary>
    Private Sub InsertarLineaOrdenCarga(sEan As String, sReferencia As String, nCdAlmaDelegacion As Integer, sDescri As String)
        Dim bConfCantidad As Boolean
        Dim bSubCon As Boolean = objFunciones.Vinculo("Articulos", "bolSubAlquiler", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        bConfCantidad = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        Dim bRevisar As Boolean
        Dim sCampos As String = "numID"
        ' The new line's numID comes from the counter helper over OrdenesCargaEAN.numID.
        Dim nIdOrdenCarga As Long = objFunciones.ContadorPorMaximo("OrdenesCargaEAN", "numID")
        Dim sValores As String = CStr(nIdOrdenCarga)

        sCampos &= ",strReferencia"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(sReferencia), "'", "''") & "'"

        sCampos &= ",strNumPedido"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(txtNumPedido.Text), "'", "''") & "'"

        sCampos &= ",strEan"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(sEan), "'", "''") & "'"

        sCampos &= ",numCantidad"
        sValores &= "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        ' numLeidos is set to the same quantity as numCantidad, so a line added this way starts
        ' complete and shows green in the grid.
        sCampos &= ",numLeidos"
        sValores &= "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)

        sCampos &= ",strDescripcion"
        sValores &= ",'" & Replace(objFunciones.QuitarNulo(sDescri), "'", "''") & "'"

        sCampos &= ",numCdAlmacen"
        sValores &= "," & nCdAlmaDelegacion

        sCampos &= ",fecInicioPedido"
        sValores &= ",'" & dtFechaInicio.EditValue & "'"

        sCampos &= ",fecFinPedido"
        sValores &= ",'" & dtFechaFin.EditValue & "'"

        ' bAñadido=1 marks the line as added by scanning; the grid highlights that column in gold.
        sCampos &= ",bAñadido"
        sValores &= ",1"

        ' The optional flag columns are added only when set, so unset flags keep the table's own
        ' value.
        If bConfCantidad Then
            sCampos &= ",bolConfirCantLaser"
            sValores &= ",1"
        End If

        bRevisar = objFunciones.Vinculo("Articulos", "bolRevision", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
        If bRevisar Then
            sCampos &= ",bolRevision"
            sValores &= ",1"
        End If

        If bSubCon Then
            sCampos &= ",bolSubAlquiler"
            sValores &= ",1"
        End If

        sCampos &= ",strAgrupacion"
        ' Realizamos la inserción del registro
        sValores &= ",'" & objFunciones.CaracterNoValido(sAgrupacion) & "'"
        ' The two lists must stay in the same order; any new field has to be appended to both.
        Dim sSql As String = "INSERT INTO OrdenesCargaEAN (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)
    End Sub

    ''' <summary>
    ''' Runs for every visible cell, so the row values are read again per cell. Later rules override
    ''' earlier colors for their own columns.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridDetallesView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        Dim nCdAlmacen As Integer = View.GetRowCellValue(e.RowHandle, "numCdAlmacen")

        ' Rows from a warehouse other than the one selected in slueAlmaDelegacion get a pale
        ' background on every cell.
        If nCdAlmacen <> slueAlmaDelegacion.EditValue Then
            e.Appearance.BackColor = Color.LemonChiffon
        End If

        Dim nLeidos As Integer = View.GetRowCellValue(e.RowHandle, "numLeidos")
        Dim nCantidad As Integer = View.GetRowCellValue(e.RowHandle, "numCantidad")

        ' Example: 2 read of 5 shows red, and 5 of 5 shows green.
        If e.Column.FieldName = "numLeidos" Then
            If nLeidos = nCantidad Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        Dim sLote As String = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote"))

        ' Lines that carry a lot get an orange description cell.
        If sLote <> "" And e.Column.FieldName = "strDescripcion" Then
            e.Appearance.BackColor = Color.Orange
            e.Appearance.ForeColor = Color.Black
        End If

        Dim sEan As String = View.GetRowCellValue(e.RowHandle, "strEan")
        ' A "FALTA" placeholder is hidden by painting the text in the background color.
        If sEan = "FALTA" And e.Column.FieldName = "strEan" Then
            e.Appearance.ForeColor = e.Appearance.BackColor
        End If

        Dim bIsAdd As Boolean = View.GetRowCellValue(e.RowHandle, "bAñadido")
        If bIsAdd And e.Column.FieldName = "bAñadido" Then
            e.Appearance.BackColor = Color.Gold
        End If

        Dim bConfirCant As Boolean = View.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")
        If bConfirCant And e.Column.FieldName = "bolConfirCantLaser" Then
            e.Appearance.BackColor = Color.Turquoise
        End If

        Dim fieldType As System.Type = e.Column.ColumnType

        ' Only Single, Decimal, Int32 and Double columns get the zero and negative styling.
        If fieldType = System.Type.GetType("System.Single") _
            OrElse fieldType = System.Type.GetType("System.Decimal") _
            OrElse fieldType = System.Type.GetType("System.Int32") _
            OrElse fieldType = System.Type.GetType("System.Double") Then

            If e.Column.ColumnType <> System.Type.GetType("System.String") Then

                If Not IsDBNull(e.CellValue) Then

                    ' Zeros are made invisible to reduce clutter.
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If

                    If e.CellValue < 0 Then

                        ' Under the Sharpness palette the background is also forced to white so
                        ' the red text stays readable.
                        If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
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

    Private Sub cmdCrearTodos_Click(sender As Object, e As System.EventArgs) Handles cmdCrearTodos.Click
        ' Does nothing with an empty grid. An existing delivery note for this order selects which
        ' output process runs.
        If GridDetallesView.RowCount = 0 Then Exit Sub
        Dim sNumAlb As String = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", txtNumPedido.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        If sNumAlb = "" Then
            'Proceso 1 : Generamos Traspaso y liberamos eans y tambien generamos las lineas interpedidos
            SalidaCreandoAlbaran()
        Else
            'Proceso 2 : Solo liberamos Eans, y generamos traspasos con 1 albaran
            SalidaConAlbaranExistente()
        End If
    End Sub
End Class
