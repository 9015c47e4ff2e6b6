Imports DevExpress.XtraBars

Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Documento del aviso enfocado según su tipo: {tipo para seguimientos, tipo de incidencias,
    ''' tabla, campo del número, campo del cliente o proveedor}; Nothing si el aviso no tiene documento.
    ''' </summary>
    Private Function DocumentoAviso() As String()
        Dim nFila As Integer = grdEventosView.FocusedRowHandle
        If objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(nFila, "strNumDocumento")) = "" Then Return Nothing
        If grdEventosView.GetRowCellValue(nFila, "bPresuConfirmados") = True Then Return {"Presupuesto Venta", "PRESUPUESTOS VENTAS", "PreClientes", "strNumPresupuesto", "numCdCliente"}
        If grdEventosView.GetRowCellValue(nFila, "bSalidasPend") = True Then Return {"Pedido Venta", "PEDIDOS VENTAS", "PedClientes", "strNumPedido", "numCdCliente"}
        If grdEventosView.GetRowCellValue(nFila, "bDevolPend") = True Then Return {"Albarán Venta", "ALBARANES VENTAS", "AlbClientes", "strNumAlbaran", "numCdCliente"}
        If grdEventosView.GetRowCellValue(nFila, "bRecogidasPend") = True Or grdEventosView.GetRowCellValue(nFila, "bFecDevRecoPend") = True Then Return {"Pedido Compra", "PEDIDOS COMPRAS", "PedProveedores", "strNumPedido", "numCdProvedor"}
        If grdEventosView.GetRowCellValue(nFila, "bEntregasPend") = True Then Return {"Albarán Compra", "ALBARANES COMPRAS", "AlbProveedores", "strNumAlbaran", "numCdProvedor"}
        Return Nothing
    End Function

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim aDoc As String() = DocumentoAviso()
        If aDoc Is Nothing Then Exit Sub
        Dim sNumDoc As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
        Using frm As New frmSeguimiento
            frm.Text = aDoc(0) & " Nº: " & sNumDoc & "            " & objFunciones.QuitarNulo(grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNombre"))
            frm.MostrarSeguimiento(sNumDoc, aDoc(0))
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        grdEventosView_ItemDoubleClick(sender, Nothing)
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim aDoc As String() = DocumentoAviso()
        If aDoc Is Nothing Then Exit Sub
        Dim sNumDoc As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
        MostrarIncidenciasDoc(sNumDoc, aDoc(1), "Incidencias           " & aDoc(0) & " " & sNumDoc, "", True)
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem4.ItemClick, BarButtonItem5.ItemClick
        Dim aDoc As String() = DocumentoAviso()
        If aDoc Is Nothing Then Exit Sub
        Dim sNumDoc As String = grdEventosView.GetRowCellValue(grdEventosView.FocusedRowHandle, "strNumDocumento")
        Dim bImprimir As Boolean = (e.Item Is BarButtonItem5)
        If bImprimir Then Impresora(aDoc(2))
        objInformes.VistaPrevia(aDoc(2), sNumDoc, objFunciones.Vinculo(aDoc(2), aDoc(4), aDoc(3), sNumDoc, NumTipoDato.Texto, NumTipoDato.Numerico),
                                aDoc(3), objFunciones.Vinculo(aDoc(2), "bolAlquiler", aDoc(3), sNumDoc, NumTipoDato.Texto, NumTipoDato.Booleano), "", bImprimir)
    End Sub

    ''' <summary>
    ''' Cada recuadro de la cabecera lista los avisos que cuenta.
    ''' </summary>
    Private Sub lblInfo_Click(sender As Object, e As EventArgs) Handles lblInfoAvisos.Click, lblInfoPresu.Click, lblInfoOrdenCargaSinLeer.Click,
            lblInfoOrdenCargaLeidaParcial.Click, lblInfoOrdenCargaLeidaTotal.Click, lblInfoDevoluciones.Click, lblInfoRecogidas.Click,
            lblInfoEntregas.Click, lblInfoFechaDevol.Click, lblInfoFaltaStock.Click, lblInfoCargarTodo.Click
        Select Case CType(sender, Control).Name
            Case "lblInfoAvisos" : CargarAvisos("WHERE bAvisos = 1 ")
            Case "lblInfoPresu" : CargarAvisos("WHERE bPresuConfirmados = 1 ")
            Case "lblInfoOrdenCargaSinLeer" : CargarAvisos("WHERE bSalidasPend = 1 And bLeidos = 0 And bFaltanLeer = 0 ")
            Case "lblInfoOrdenCargaLeidaParcial" : CargarAvisos("WHERE bFaltanLeer = 1")
            Case "lblInfoOrdenCargaLeidaTotal" : CargarAvisos("WHERE bSalidasPend = 1 And bLeidos = 1")
            Case "lblInfoDevoluciones" : CargarAvisos("WHERE bDevolPend = 1 ")
            Case "lblInfoRecogidas" : CargarAvisos("WHERE bRecogidasPend = 1 ")
            Case "lblInfoEntregas" : CargarAvisos("WHERE bEntregasPend = 1 ")
            Case "lblInfoFechaDevol" : CargarAvisos("WHERE bFecDevRecoPend = 1 ")
            Case "lblInfoFaltaStock" : CargarAvisos("WHERE bFaltaStock = 1 ")
            Case Else : CargarAvisos("")
        End Select
    End Sub

End Class
