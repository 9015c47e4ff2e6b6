''' <summary>
''' Lets an operator scan barcodes of items that are currently out (numSalidas above zero) and flags
''' them in OrdenesCargaEAN for sending to the S.A.T. Every flagged row is shown in a grid. Each
''' accepted scan, and each Delete keypress in the grid, writes bolAvisoEnvioSat straight to the
''' database and then calls CargarAvisosEan, which re-queries the table and rebuilds the grid.
''' Activating the form also reloads the grid. bPrimeraVezAlq is the only state carried between
''' reloads.
''' </summary>
Public Class frmEntradaEanSat

    ''' <summary>
    ''' CrearColumnasGrid receives False on the first grid build and True on every later rebuild.
    ''' </summary>
    Private bPrimeraVezAlq As Boolean
    Public sNumPedido As String

    ''' <summary>
    ''' Reloads on every activation, so flags changed while the form was inactive appear when it
    ''' comes back to the front.
    ''' </summary>
    Private Sub frmEntradaEanSat_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        CargarAvisosEan()
        txtCodBarras.Focus()

    End Sub

    Private Sub frmEntradaEanSat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me)

        txtCodBarras.Focus()

    End Sub


    ''' <summary>
    ''' The left join to PedClientes keeps flagged rows that have no matching order, with client
    ''' name and observations left empty.
    ''' </summary>
    Private Sub CargarAvisosEan()
        Dim objDisenoGrid As New Funciones.DiseñoGrid
        Dim dtsDatos As New DataSet

        Dim sQuery As String = "SELECT OrdenesCargaEAN.memDescriAveriaSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, PedClientes.strObserva, PedClientes.strNomCliente " &
            "FROM OrdenesCargaEAN LEFT OUTER JOIN " &
            "PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
            "WHERE OrdenesCargaEAN.bolAvisoEnvioSat=1 " &
                       "ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"

        With objDisenoGrid
            ' Each entry gives caption, field name, width and display type, in the column order
            ' shown.
            .sDatosGridView = {
            {"Nº Pedido", "strNumPedido", "95", "Texto"},
            {"Avería", "memDescriAveriaSat", "300", "Memo"},
            {"Código de Barras", "strEan", "120", "Memo"},
            {"Descripción", "strDescripcion", "210", "Memo"},
            {"Evento", "strObserva", "290", "Texto"},
            {"F. Carga", "fecFechaCarga", "90", "Fecha"},
            {"Hora", "Hora", "80", "Hora"},
            {"Usuario", "strIdOperario", "90", "Texto"},
            {"Almacén", "numCdAlmacen", "100", "Entero"},
            {"Lote", "strLote", "90", "Texto"},
            {"Referencia", "strReferencia", "90", "Texto"},
            {"Alquiladas", "numSalidas", "100", "Entero"},
            {"Cliente", "strNomCliente", "175", "Texto"},
            {"ID", "numID", "80", "Entero"}}

        End With

        ' The flag is passed before being set below, so only the very first call sees False.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", objDisenoGrid.sDatosGridView, "CODIGOS DE BARRAS PREVISTOS DE ENVIAR AL S.A.T.", "OrdenesCargaEAN", sQuery, True, bPrimeraVezAlq, False)
        bPrimeraVezAlq = True

        GridAlquiladoView.OptionsView.ShowViewCaption = True

        sQuery = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Supplies Almacenes code and name, with widths 60 and 150, for the numCdAlmacen column.
        objDesignerGridBand.LlenarSlueEnGrid(sQuery, GridAlquiladoView, "numCdAlmacen", "Código", 60, "strNomAlmacen", "Almacén", 150, "numCdAlmacen")

        ' numID is loaded but kept hidden.
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.ExpandAllGroups()

    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' An empty Enter does nothing but keep focus in the box.
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If

            ' Single quotes are doubled so a barcode containing one stays inside the SQL string
            ' literal.
            Dim sQuery As String = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0 "
            Dim dTable As DataTable = objFunciones.LlenarDataTable(sQuery)
            Dim iContadorLeidos As Integer = dTable.Rows.Count
            ' The row count decides the outcome. With 0, nothing is pending. With 1, the row is
            ' flagged. A barcode matching two pending rows gives 2 and is refused.
            If iContadorLeidos = 0 Then
                objMsgBoxVoz.Show("El Código de Barras no está Pendiente de Devolución o no existe")
            ElseIf iContadorLeidos = 1 Then
                ' Uses the same WHERE clause as the query above, so only the single counted row is
                ' flagged.
                sQuery = "UPDATE OrdenesCargaEAN SET bolAvisoEnvioSat=1 WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0"
                objFunciones.ExecuteSql(sQuery)

                ' The box is cleared only on success, and a rejected code stays visible.
                txtCodBarras.Text = ""
                CargarAvisosEan()
            ElseIf iContadorLeidos > 1 Then
                objMsgBoxVoz.Show("No se Permiten los Artículos de 'Confirmar Cantidad'")
            End If


        End If

    End Sub

    Private Sub GridAlquiladoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAlquiladoView.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Unflags every row with the focused barcode, without the numSalidas filter used when
            ' flagging.
            Dim sQuery As String = "UPDATE OrdenesCargaEAN SET bolAvisoEnvioSat=0 WHERE strEan='" & Replace("" & GridAlquiladoView.GetFocusedRowCellValue("strEan"), "'", "''") & "' "
            objFunciones.ExecuteSql(sQuery)

            CargarAvisosEan()
        End If

    End Sub

    Private Sub frmEntradaEanSat_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub


End Class
