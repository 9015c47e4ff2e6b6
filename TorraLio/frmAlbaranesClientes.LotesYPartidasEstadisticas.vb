' Keeps a delivery note's lines and derived figures in step with the database, building every
' statement as SQL text with values escaped by TextoSql. ModificarCantidadLoteAlbaran rescales the
' quantity of the note lines that carry a given lot and order-lot id. For rental notes under
' availability control, it also re-books stock availability through objDisponibilidad.
' RenumerarLineas writes the grid's current row order back as line numbers.
' CalcularPartidasEstadisticas sums amount, weight, watts, volume and pallets per statistical
' category into PartEstad_Docu, then puts the note's totals in PartEstad_Total, AlbClientes and
' the form's total boxes.
Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Scales each matching line's quantity by the ratio nCanti / nCantiActual and writes it back;
    ''' nCantiActual must be non-zero for the ratio to be usable.
    ''' </summary>
    Private Sub ModificarCantidadLoteAlbaran(ByVal sNumeroAlbaran As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiActual As Single, ByVal numIdLoteConPed As Long)
        '21/02/2012
        Dim sSql As String
        Dim nCantidad As Single
        ' The lot and nIdLoteCon filter can return several rows, and the loop handles each one on
        ' its own.
        sSql = "SELECT nIdConAlbCliente, numServidas, strReferencia, strDescripcion, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon, numCdAlmacen, strLote, sNumPedido, nIdConPedCliente " &
            "FROM ConAlbClientes WHERE strNumAlbaran='" & TextoSql(sNumeroAlbaran) & "' " &
            "AND strLote='" & TextoSql(sLote) & "' AND nIdLoteCon=" & numIdLoteConPed
        Dim IdConAlbCliente As Integer
        Dim dtLinea As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim drPed As DataRow
        For Each dr As DataRow In dtLinea.Rows
            'Calculo la cantidad que se va a servir.
            nCantidad = (dr.Item("numCantidad") / nCantiActual) * nCanti
            nCantidad = CInt(nCantidad)  'Solo cogo la cantidad completa.
            ' A line is never cut below what it has already served; with 6 served and 5 computed,
            ' the line keeps 6.
            If dr.Item("numServidas") > nCantidad Then nCantidad = dr.Item("numServidas")
            'Actualizo la cantidad servida del lote de pedido.
            sSql = "UPDATE ConAlbClientes SET numCantidad=" & objFunciones.PuntosXComas(nCantidad, False) & "  WHERE " &
                   "strNumAlbaran='" & TextoSql(sNumeroAlbaran) & "' " &
                    "AND strReferencia='" & TextoSql(dr.Item("strReferencia")) & "' AND nIdConAlbCliente=" & dr.Item("nIdConAlbCliente") &
                    " AND nIdLoteCon=" & numIdLoteConPed
            IdConAlbCliente = objFunciones.Vinculo("ConAlbClientes", "numCantidad", "nIdConAlbCliente", dr.Item("nIdConAlbCliente"))
            objFunciones.ExecuteSql(sSql)

            ' All three conditions must hold: availability control switched on in the general
            ' configuration, a reference other than ".", and the rental box ticked. With Option
            ' Strict off, this And evaluates every part.
            If CBool(objConfiguracion.struConfiGeneral.ControlDisponibilidad And dr.Item("strReferencia") <> "." And chkAlquiler.Checked) Then
                '21/07/2020
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente " &
                    "FROM ConPedClientes WHERE strNumPedido = '" & TextoSql(dr.Item("sNumPedido")) & "' AND nIdConPedCliente=" & dr.Item("nIdConPedCliente")
                ' Reassigning dtLinea does not disturb the For Each, which enumerates the rows of
                ' the table fetched before the loop began.
                dtLinea = objFunciones.LlenarDataTable(sSql)
                If dtLinea.Rows.Count = 1 Then
                    drPed = dtLinea.Rows(0)
                    ' The order line's booking of its pending quantity, ordered minus served, is
                    ' taken off here and made again below.
                    objDisponibilidad.CrearDisponibilidad("Pedido", drPed.Item("strNumPedido"), drPed.Item("strReferencia"), drPed.Item("nIdConPedCliente"),
                    drPed.Item("numCdAlmacen"), drPed.Item("fecFechaInicio"), drPed.Item("fecFechaFin"), drPed.Item("numCantidad") - drPed.Item("numServidas"), "ELIMINAR")
                End If
                ' The served quantity comes from the row read before the UPDATE above.
                objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, dr.Item("strReferencia"), dr.Item("nIdConAlbCliente"),
                dr.Item("numCdAlmacen"), dr.Item("fecFechaInicio"), dr.Item("fecFechaFin"), nCantidad - dr.Item("numServidas"), "MODIFICAR")

                ' After the note's booking changes by nCantidad minus the previously served amount
                ' (6 − 4 = 2, for example), the order line is read again and its pending booking
                ' is recreated from those values.
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente " &
                    "FROM ConPedClientes WHERE strNumPedido = '" & TextoSql(dr.Item("sNumPedido")) & "' AND nIdConPedCliente=" & dr.Item("nIdConPedCliente")
                dtLinea = objFunciones.LlenarDataTable(sSql)
                If dtLinea.Rows.Count = 1 Then
                    drPed = dtLinea.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", drPed.Item("strNumPedido"), drPed.Item("strReferencia"), drPed.Item("nIdConPedCliente"),
                    drPed.Item("numCdAlmacen"), drPed.Item("fecFechaInicio"), drPed.Item("fecFechaFin"), drPed.Item("numCantidad") - drPed.Item("numServidas"), "CREAR")
                End If
            End If
        Next
    End Sub

    Private Sub RenumerarLineas(Optional ByVal bNoSalirModo As Boolean = False)
        '04/11/2019
        '14/10/2021 Nuevo parámetro
        Dim oView As DevExpress.XtraGrid.Views.Grid.GridView
        Dim nPos As Integer
        Dim sSql As String

        oView = gridDetallesView
        If gridDetallesView.RowCount = 0 Then Exit Sub
        If gridDetallesView.RowCount > 40 Then AbrirFrmEspere()
        ' Every line of the note is cleared to 0 first, so any line not shown in the grid ends up
        ' with 0 rather than a stale number.
        sSql = "UPDATE ConAlbClientes Set nNumLineaDocumento=0 WHERE strNumAlbaran='" & TextoSql(txtNumeroDoc) & "'"
        objFunciones.ExecuteSql(sSql)
        For nPos = 0 To gridDetallesView.RowCount - 1
            ' Each row is read by moving the grid focus to it, so the last row is left focused.
            ' Row handle 0 gets number 1.
            oView.FocusedRowHandle = nPos
            If txtNumeroDoc <> "" Then
                sSql = "UPDATE ConAlbClientes SET nNumLineaDocumento=" & nPos + 1 & " WHERE nIdConAlbCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente") &
                            " AND strNumAlbaran='" & TextoSql(txtNumeroDoc) & "'"
            Else
                ' When the document box holds no number, lines are matched by
                ' objFunciones.UsuarioNum in strNumAlbaran instead.
                sSql = "UPDATE ConAlbClientes SET nNumLineaDocumento=" & nPos + 1 & " WHERE nIdConAlbCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente") &
                  " AND strNumAlbaran='" & TextoSql(objFunciones.UsuarioNum) & "'"
            End If
            objFunciones.ExecuteSql(sSql)
        Next nPos
        If bNoSalirModo = False Then
        End If
        If gridDetallesView.RowCount > 40 Then CerrarFrmEspere()
        ' Leaving line-moving mode re-enables dropping on the grid.
        If bNoSalirModo = False Then
            bMoverLineasActivado = False
            gridDetalles.AllowDrop = True
        End If
    End Sub

    ''' <summary>
    ''' The lines are read by txtNumeroDoc, while the category rows and totals are written under
    ''' sNumero.
    ''' </summary>
    Private Sub CalcularPartidasEstadisticas(ByVal sNumero As String)
        '31/05/2024
        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String

        Dim dtPartEst As DataTable

        Dim nPeso As Single
        Dim nVolumen As Single
        Dim nPallets As Single
        Dim nVatios As Single

        'Sacamos las partidas estadisticas del albarán
        sSql = "SELECT Articulos.strCdPartEstad, PartEstad.strDescripcion, ROUND(Sum(ConAlbClientes.numImporte),2) AS Importe, ROUND(Sum(Articulos.numPeso*ConAlbClientes.numCantidad),2) AS Peso, ROUND(Sum(Articulos.numVatios*ConAlbClientes.numCantidad),2) AS Vatios, ROUND(Sum(ConAlbClientes.numCantidad*Articulos.numVolumen),2) AS Volumen, ROUND(Sum(ConAlbClientes.numCantidad * Articulos.numBultosPalets / (Articulos.numBultosPalets + 0.00001) / (Articulos.numBultosPalets + 0.00001)), 0) As Pallets FROM PartEstad RIGHT OUTER JOIN Articulos ON PartEstad.strCdPartEstad = Articulos.strCdPartEstad RIGHT OUTER JOIN ConAlbClientes ON Articulos.strReferencia = ConAlbClientes.strReferencia
           WHERE ConAlbClientes.strNumAlbaran='" & TextoSql(txtNumeroDoc) & "' GROUP BY Articulos.strCdPartEstad,PartEstad.strDescripcion"

        ' The right outer joins keep lines whose article or category is missing, grouped under a
        ' null code. Pallets is quantity × b ÷ (b + 0.00001)², which is about quantity ÷ b and is
        ' 0 when b is 0. For example, 120 units at 40 per pallet rounds to 3.
        dtPartEst = objFunciones.LlenarDataTable(sSql)
        ' A note with no lines writes no category row and stores its totals as zero.
        If dtPartEst.Rows.Count > 0 Then
            Dim dt As DataTable
            For Each dr As DataRow In dtPartEst.Rows
                sSql = "SELECT * FROM PartEstad_Docu WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Alb Ven' AND strCdPartEstad='" & TextoSql(dr.Item("strCdPartEstad")) & "'"
                dt = objFunciones.LlenarDataTable(sSql)
                'hay que mirar si existe, si es asi actualizarla y si no existe insertarla
                If dt.Rows.Count > 0 Then
                    sCampos = "Importe = " & objFunciones.PuntosXComas(dr.Item("Importe"), False) & ", Peso = " & objFunciones.PuntosXComas(dr.Item("Peso"), False) &
                    ", Volumen = " & objFunciones.PuntosXComas(dr.Item("Volumen"), False) & ", Pallets = " & objFunciones.PuntosXComas(dr.Item("Pallets"), False) &
                    ", Vatios = " & objFunciones.PuntosXComas(dr.Item("Vatios"), False)
                    sSql = "UPDATE PartEstad_Docu SET " & sCampos & " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Alb Ven' AND strCdPartEstad='" & TextoSql(dr.Item("strCdPartEstad")) & "'"
                Else
                    sCampos = "strNumDocumento, sTipoDoc, strCdPartEstad, strDescripcion, Importe, Peso, Volumen, Pallets, Vatios"
                    sValores = "'" & TextoSql(sNumero) & "', 'Alb Ven', '" & TextoSql(objFunciones.QuitarNulo(dr.Item("strCdPartEstad"))) & "', '" & TextoSql(objFunciones.QuitarNulo(dr.Item("strDescripcion"))) & "', " &
                    objFunciones.PuntosXComas(dr.Item("Importe"), False) & ", " & objFunciones.PuntosXComas(dr.Item("Peso"), False) & ", " &
                    objFunciones.PuntosXComas(dr.Item("Volumen"), False) & ", " & objFunciones.PuntosXComas(dr.Item("Pallets"), False) &
                    ", " & objFunciones.PuntosXComas(dr.Item("Vatios"), False)
                    sSql = "INSERT INTO PartEstad_Docu (" & sCampos & ") VALUES (" & sValores & ")"
                End If
                objFunciones.ExecuteSql(sSql)
                ' The note's running totals add up the per-category sums.
                nVatios += objFunciones.QuitarNuloN(dr.Item("Vatios"))
                nPeso += objFunciones.QuitarNuloN(dr.Item("Peso"))
                nVolumen += objFunciones.QuitarNuloN(dr.Item("Volumen"))
                nPallets += objFunciones.QuitarNuloN(dr.Item("Pallets"))
            Next
        End If

            nPeso = objFunciones.Redondear(nPeso, 2)
            nVatios = objFunciones.Redondear(nVatios, 2)
            nVolumen = objFunciones.Redondear(nVolumen, 2)
            nPallets = objFunciones.Redondear(nPallets, 2)
            ' This is an UPDATE only, so a PartEstad_Total row for the note must already exist for
            ' the totals to be stored.
            sSql = "UPDATE PartEstad_Total SET Peso = " & objFunciones.PuntosXComas(nPeso, False) & ", Volumen = " & objFunciones.PuntosXComas(nVolumen, False) &
                                               ", Pallets = " & objFunciones.PuntosXComas(nPallets, False) & ", Vatios = " & objFunciones.PuntosXComas(nVatios, False) &
                                               " WHERE strNumDocumento='" & TextoSql(sNumero) & "' AND sTipoDoc='Alb Ven'"
            objFunciones.ExecuteSql(sSql)
            txtPeso.EditValue = nPeso
            ' The pallet total is shown as the number of packages, and it is also stored in
            ' numBultos below.
            txtBultos.EditValue = nPallets
            txtTotVatios.EditValue = nVatios
            sSql = "UPDATE AlbClientes SET numVatios=" & objFunciones.PuntosXComas(nVatios, False) & ", numPeso=" & objFunciones.PuntosXComas(nPeso, False) & ", numBultos=" & objFunciones.PuntosXComas(nPallets, False) & " WHERE strNumAlbaran='" & TextoSql(sNumero) & "'"
            objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Doubles every single quote so that the value can sit inside a quoted SQL literal.
    ''' Convert.ToString accepts any object, including Nothing and DBNull.
    ''' </summary>
    Private Function TextoSql(ByVal oValor As Object) As String
        Return Convert.ToString(oValor).Replace("'", "''")
    End Function

End Class
