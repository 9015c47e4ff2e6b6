' These routines drive the return side of rented barcodes. CargarOrdenAlquilada fills
' GridAlquilado with order lines that still have units out (numSalidas>0). FaltanPorleer adds
' those units up into VisorDevol. TraspasarCodigoAuto moves the scanned barcode's stock from an
' origin warehouse to the one picked in slueAlmaDelegacion. All three read sNumPedido: when it is
' set they work on that order's lines only; when it is empty, the first two apply a wider filter
' and the transfer looks across all orders. txtCodBarras supplies the barcode for the transfer.
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Does nothing while bNoCargarOrden is True. Otherwise it rebuilds the pending-return grid
    ''' from a fresh query on every call.
    ''' </summary>
    Private Sub CargarOrdenAlquilada()
        If bNoCargarOrden = True Then Exit Sub
        Dim objDisenoGrid As New Funciones.DiseñoGrid
        Dim SqlBorrar As String
        Dim ds As New DataSet

        Dim sCondi As String
        ' With an order number, only that order's lines are shown, with single quotes doubled so
        ' the value stays inside the SQL literal. Without one, only lines that are neither
        ' subrented nor quantity-confirmed are listed.
        If sNumPedido <> "" Then
            sCondi = String.Format(" AND OrdenesCargaEAN.strNumPedido='{0}' ", Replace(sNumPedido, "'", "''"))
        Else
            sCondi = " AND OrdenesCargaEAN.bolSubAlquiler=0 AND OrdenesCargaEAN.bolConfirCantLaser=0 "
        End If

        'Pendiente de Devolver
        SqlBorrar = String.Format("SELECT OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente, PedClientes.numIdEvento, Articulos_Ean.strNumSerie, CRM_Eventos.sLugar FROM CRM_Eventos RIGHT OUTER JOIN PedClientes ON CRM_Eventos.numID = PedClientes.numIdEvento RIGHT OUTER JOIN OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE OrdenesCargaEAN.numSalidas>0 {0} ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC", sCondi)
        GridAlquilado.DataSource = Nothing
        ' Each entry is {caption, field, width, editor type}. The "Object" entries
        ' (imgDevolSubAlquiler, imgAñadir, imgEliminarEan, imgOrdenRepa) have no column in the
        ' query.
        objDisenoGrid.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "110", "Texto"},
        {"Evento", "strObserva", "187", "Texto"}, {"Lugar", "sLugar", "187", "Texto"},
        {"Articulo SubAlquilado", "bolSubAlquiler", "80", "CheckBox"},
        {" ", "imgDevolSubAlquiler", "25", "Object"}, {"Envío S.A.T.", "bolAvisoEnvioSat", "120", "CheckBox"},
        {" ", "imgAñadir", "25", "Object"},
        {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "210", "Memo"},
        {"Añadido", "bAñadido", "100", "CheckBox"}, {"Confirm. Cant.", "bolConfirCantLaser", "130", "CheckBox"},
        {" ", "imgEliminarEan", "25", "Object"}, {" ", "imgOrdenRepa", "25", "Object"},
        {"Código Barras", "strEan", "130", "Memo"}, {"Alquiladas", "numSalidas", "100", "Entero"}, {"Nº Serie", "strNumSerie", "120", "Memo"},
        {"Cliente", "strNomCliente", "273", "Texto"},
        {"Revisión", "bolRevision", "100", "CheckBox"},
        {"Lote", "strLote", "80", "Texto"},
        {"Carga", "fecFechaCarga", "85", "Fecha"},
        {"Hora", "Hora", "80", "Hora"}, {"Usuario", "strIdOperario", "90", "Texto"},
        {"Almacén", "numCdAlmacen", "120", "Entero"}, {"Nº Evento", "numIdEvento", "120", "Entero"}, {"ID", "numID", "80", "Entero"}
        }
        ' The outer joins keep every OrdenesCargaEAN row even when no order, event or
        ' Articulos_Ean row matches, so those columns come back null. bPrimeraVezAlq is passed
        ' through so the helper knows whether this is the first build.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", objDisenoGrid.sDatosGridView, "CODIGOS DE BARRAS PENDIENTES DE DEVOLUCION", "OrdenesCargaEAN", SqlBorrar, True, bPrimeraVezAlq, False, False, False, Nothing)

        'OBTENER EL ALMACEN-----------------------------------------------------------------------------------------------------------------------------------
        SqlBorrar = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches the Almacenes code/name list to the numCdAlmacen column of the view.
        objDesignerGridBand.LlenarSlueEnGrid(SqlBorrar, GridAlquiladoView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' These columns stay in the data source, so row values such as numID remain readable while
        ' hidden.
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.Columns("numIdEvento").Visible = False
        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False

        ' bPrimeraVezAlq becomes True at the end of this method, so the stored column
        ' configuration is loaded only on the first call.
        If bPrimeraVezAlq = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
        End If

        ' In the no-order view the query already limits rows to bolConfirCantLaser=0 and
        ' bolSubAlquiler=0, so those two columns are hidden there.
        If sNumPedido <> "" Then
            memObservaciones.Text = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", sNumPedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            lblCliente.Text = objFunciones.Vinculo("PedClientes", "strNomCliente", "strNumPedido", sNumPedido, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        Else
            GridAlquiladoView.Columns("bolConfirCantLaser").Visible = False
            GridAlquiladoView.Columns("imgDevolSubAlquiler").Visible = False
        End If
        GridAlquiladoView.OptionsView.ShowViewCaption = True
        bPrimeraVezAlq = True
    End Sub

    ''' <summary>
    ''' Shows in VisorDevol how many units remain out and hides PanelVisorSalir when none do. For
    ''' one order, every line with units out counts, confirmed or not. Without an order, only
    ''' unconfirmed lines count and subrented lines are not excluded. For example, two lines with 3
    ''' and 2 units out display "5".
    ''' </summary>
    Private Sub FaltanPorleer()
        Dim objDataRow As DataRow
        Dim sSqlConsulta As String
        Dim sCondicion As String

        If sNumPedido <> "" Then
            sCondicion = String.Format("WHERE OrdenesCargaEAN.strNumPedido='{0}' AND OrdenesCargaEAN.numSalidas>0", Replace(sNumPedido, "'", "''"))
        Else
            sCondicion = "WHERE OrdenesCargaEAN.numSalidas>0 AND bolConfirCantLaser=0"
        End If

        'Piden cuantos faltan por Leer
        sSqlConsulta = String.Format("SELECT SUM(numSalidas) AS nFaltan FROM OrdenesCargaEAN {0}", sCondicion)
        ' An SQL SUM over no rows still returns one row holding NULL. That value goes through
        ' QuitarNuloN, and anything not above zero hides the panel.
        Using objTabla As DataTable = objFunciones.LlenarDataTable(sSqlConsulta, False, Nothing)
            If objTabla.Rows.Count > 0 Then
                objDataRow = objTabla.Rows(0)
                If objFunciones.QuitarNuloN(objDataRow("nFaltan")) > 0 Then
                    VisorDevol.Text = objDataRow("nFaltan").ToString
                    PanelVisorSalir.Visible = True
                Else
                    PanelVisorSalir.Visible = False
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Moves stock for the barcode in txtCodBarras from AlmacenOrigen to the destination warehouse.
    ''' It first checks the barcode has units out, then logs the move, then rewrites the stock
    ''' counters in both warehouses' Almacen&lt;n&gt; tables and in Articulos_Ean.
    ''' </summary>
    Private Sub TraspasarCodigoAuto(AlmacenOrigen As Integer, sReferencia As String, sDescripcion As String, nCanti As Integer, bPorCantidad As Boolean)
        Dim sSqlConsulta As String
        Dim objDataTable As DataTable
        Dim sAlmacenOrigenNomb As String
        Dim sCondicion As String

        ' When there is no order, sCondicion stays Nothing, and VB concatenation treats that as an
        ' empty string, so no order filter is added.
        If sNumPedido <> "" Then sCondicion = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        sSqlConsulta = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0 " & sCondicion
        objDataTable = objFunciones.LlenarDataTable(sSqlConsulta, False, Nothing)
        ' A barcode with no rented line ends the method with a message before anything is written.
        If objDataTable.Rows.Count = 0 Then
            objMsgBoxVoz.Show("Este Código de Barras no está Alquilado", False, False, False, "", "")
            Exit Sub
        Else
            objMsgBoxVoz.AlertaSonoraTraspaso("")
        End If
        ' A quantity of 0 is treated as one unit.
        If nCanti = 0 Then nCanti = 1

        sAlmacenOrigenNomb = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", AlmacenOrigen, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' Called with the destination warehouse and reference before any update touches that
        ' warehouse.
        objFunciones.AltaAlmacen(slueAlmaDelegacion.EditValue, sReferencia)

        Dim sTextoControl As String
        sTextoControl = "Traspaso del Código de Barras " & txtCodBarras.Text & " del Almacén: " & sAlmacenOrigenNomb & " al Almacén: " & slueAlmaDelegacion.Text & " (" & sReferencia & " " & sDescripcion & ")" & _
        vbCrLf & "Proceso Realizado Desde la Delegación de: " & slueAlmaDelegacion.Text & " En el Proceso de Devolución de Material"
        ' The log entry under "TRASPASO EANS" is written before the stock updates run.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "TRASPASO EANS", sReferencia, sTextoControl)

        ' For a single unit, the barcode's Articulos_Ean row is reassigned to the destination only
        ' if it is still in the origin warehouse.
        If bPorCantidad = False Then
            sSqlConsulta = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueAlmaDelegacion.EditValue & "  WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & AlmacenOrigen
            objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)
        End If
        ' For a quantity move, if exactly one rented line matches, its numSalidas replaces the
        ' quantity passed in and is shown in txtCantidad. For example, a line with numSalidas 4
        ' moves 4 units. With several matching lines, the passed quantity is kept.
        If bPorCantidad = True Then
            If sNumPedido <> "" Then sCondicion = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
            sSqlConsulta = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0 " & sCondicion
            objDataTable = objFunciones.LlenarDataTable(sSqlConsulta, False, Nothing)
            If objDataTable.Rows.Count = 1 Then
                Dim objFilaDataTable As DataRow
                objFilaDataTable = objDataTable.Rows(0)
                txtCantidad.EditValue = objFilaDataTable("numSalidas")
                nCanti = objFilaDataTable("numSalidas")
            End If
        End If
        ' The table name comes from the warehouse number, so AlmacenOrigen 3 updates Almacen3.
        ' Rented and stock counts fall by the same amount.
        sSqlConsulta = "UPDATE Almacen" & AlmacenOrigen & " SET numAlquiladasVen=numAlquiladasVen-" & nCanti & ", numStock=numStock-" & nCanti & " WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)
        ' Decrements numStock on every Articulos_Ean row of this reference in the origin
        ' warehouse.
        sSqlConsulta = "UPDATE Articulos_Ean SET numStock=numStock-" & nCanti & " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numCdAlmacen=" & AlmacenOrigen
        objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)

        ' Must run after the decrement above. For example, with stock 10, rented 4, repairs 1,
        ' agenda 0 and revision 1, two units moved give 8-2-1-0-1 = 4. That equals the value
        ' before the move, since stock and rented fall together.
        sSqlConsulta = "UPDATE Almacen" & AlmacenOrigen & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)

        ' Mirrors the origin decrement on the destination warehouse's Articulos_Ean rows.
        sSqlConsulta = "UPDATE Articulos_Ean SET numStock=numStock+" & nCanti & " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
        objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)

        ' The destination's rented and stock counts rise by the same amount. Here the quantity
        ' passes through PuntosXComas, unlike in the origin update.
        sSqlConsulta = "UPDATE Almacen" & slueAlmaDelegacion.EditValue & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(nCanti, False) & "), numStock=numStock+(" & objFunciones.PuntosXComas(nCanti, False) & ") WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(sSqlConsulta, False, Nothing)
    End Sub
End Class
