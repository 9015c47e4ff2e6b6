' Maintenance actions behind buttons on the general configuration form, each working directly on
' the database through the shared objFunciones helper and reporting through objMsgBoxVoz. One
' action empties ControlDisponibles and rebuilds it through objDisponibilidad.CrearDisponibilidad,
' first from delivery-note lines, then from order lines, then from quote lines. Another action
' marks each CRM event with whether an order points to it, and a third strips punctuation and
' spaces from tax-ID columns across client, supplier and document tables. The long loops use the
' button's own caption as a progress counter and call Application.DoEvents so the form keeps
' repainting while they run.
Imports Funciones
Imports Informes

Partial Public Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds availability from scratch: every entry is deleted, then recreated with action
    ''' "MODIFICAR" in three passes (delivery notes, orders, quotes). The pass order follows the
    ''' code; each pass reuses dtb, dwR and the counter Salir.
    ''' </summary>
    Private Sub cmdInicializarDispo_Click(sender As Object, e As EventArgs) Handles cmdInicializarDispo.Click
        Dim strSQL As String
        Dim dtb, dtb2 As DataTable
        Dim dwR, dwR2 As DataRow
        Dim Salir As MsgBoxResult
        Dim bolTodas As Boolean

        ' Answering No here leaves the method before anything is deleted, so cancelling at this
        ' prompt changes nothing.
        Salir = objMsgBoxVoz.Show("¿Desea Inicializar el Control de Disponibilidad?", , True)
        If Salir = MsgBoxResult.No Then Exit Sub

        ' Only Yes sets bolTodas. Any other answer leaves it False, which limits the order and
        ' quote passes to future unserved rental lines; the delivery-note pass below is not
        ' affected by this choice.
        Salir = objMsgBoxVoz.Show("NO = Sólo desde el día de Hoy - SI = TODOS", , True)
        If Salir = MsgBoxResult.Yes Then bolTodas = True
        objMsgBoxVoz.Show("No Toque el sistema hasta que salga un mensaje de información")
        ' The table is emptied before any rows are read, so until all three passes finish it holds
        ' only what has been recreated so far.
        objFunciones.ExecuteSql("DELETE FROM ControlDisponibles")

        ' Only EAN loading-order rows with at least one exit are used; each one drives a lookup of
        ' the delivery-note lines for the same order number, reference and warehouse.
        strSQL = "SELECT strNumPedido, numCdAlmacen, strReferencia, numID FROM OrdenesCargaEAN WHERE numSalidas > 0 ORDER BY strNumPedido, numID"
        dtb = objFunciones.LlenarDataTable(strSQL)
        ' From here Salir is reused as a plain row counter for the progress caption rather than as
        ' a dialog answer.
        Salir = 0

        If dtb.Rows.Count > 0 Then
            dwR = dtb.Rows(0)
            For Each dwR In dtb.Rows
                ' Order number and reference have apostrophes doubled so they stay inside their
                ' SQL text literals; the warehouse code is concatenated unquoted as a number.
                strSQL = "Select strNumAlbaran, strReferencia, nIdConAlbCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad " &
                     "FROM ConAlbClientes WHERE        sNumPedido = '" & dwR("strNumPedido").ToString().Replace("'", "''") & "' AND strReferencia = '" & dwR("strReferencia").ToString().Replace("'", "''") & "' AND numCdAlmacen=" & dwR("numCdAlmacen")
                dtb2 = objFunciones.LlenarDataTable(strSQL)
                If dtb2.Rows.Count > 0 Then
                    dwR2 = dtb2.Rows(0)
                    For Each dwR2 In dtb2.Rows
                        ' References of four characters or fewer are skipped, e.g. "AB12" (length
                        ' 4) creates nothing while "AB123" (length 5) does.
                        If Len(dwR2("strReferencia")) > 4 Then
                            ' Each qualifying delivery-note line becomes an "Albarán" entry
                            ' carrying its note number, line id, warehouse, start and end dates
                            ' and quantity.
                            objDisponibilidad.CrearDisponibilidad("Albarán", dwR2("strNumAlbaran"), dwR2("strReferencia"), dwR2("nIdConAlbCliente"), dwR2("numCdAlmacen"), dwR2("fecFechaInicio"), dwR2("fecFechaFin"), dwR2("numCantidad"),
                                                              "MODIFICAR")
                        End If
                    Next
                End If
                ' The counter advances once per EAN row, not per delivery-note line, so
                ' "Analizando Albaranes 3 de 120" means the third of 120 loading-order rows.
                Salir = Salir + 1 : cmdInicializarDispo.Text = "Analizando Albaranes " & Salir & " de " & dtb.Rows.Count
                ' DoEvents lets the caption repaint and the window respond during the loop, which
                ' is why the user was told not to touch the system until the final message.
                Application.DoEvents()
            Next
        End If

#Region "Pedidos"
        ' With bolTodas every order line joined to its header is taken, with no date, served,
        ' rental or reference filter and no ORDER BY.
        If bolTodas Then
            strSQL = "SELECT ConPedClientes.strNumPedido, ConPedClientes.nIdConPedCliente, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, PedClientes.bolAlquiler FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido "
        Else
            ' Otherwise only lines starting today or later, with nothing served, on rental headers
            ' and whose reference is not "." are taken, ordered by line id; today's date is sent
            ' as a dd/MM/yyyy text literal, so the comparison relies on the database reading that
            ' format as a date.
            strSQL = "SELECT ConPedClientes.strNumPedido, ConPedClientes.nIdConPedCliente, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas, ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, PedClientes.bolAlquiler FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " &
                "WHERE ConPedClientes.fecFechaInicio >= '" & Format(Now(), "dd/MM/yyyy") & "' AND ConPedClientes.numServidas = 0 AND PedClientes.bolAlquiler = 1 AND ConPedClientes.strReferencia <> '.' ORDER BY ConPedClientes.nIdConPedCliente"
        End If
        ' The counter restarts so the caption counts only order lines in this pass.
        Salir = 0
        dtb = objFunciones.LlenarDataTable(strSQL)

        If dtb.Rows.Count > 0 Then
            dwR = dtb.Rows(0)
            For Each dwR In dtb.Rows
                ' The same length rule as the delivery-note pass applies; filtered rows still
                ' advance the counter below.
                If Len(dwR("strReferencia")) > 4 Then
                    ' Order lines are recorded as "Pedido" entries keyed by order number and order
                    ' line id.
                    objDisponibilidad.CrearDisponibilidad("Pedido", dwR("strNumPedido"), dwR("strReferencia"), dwR("nIdConPedCliente"), dwR("numCdAlmacen"), dwR("fecFechaInicio"), dwR("fecFechaFin"), dwR("numCantidad"),
                                                      "MODIFICAR")
                End If
                Salir = Salir + 1 : cmdInicializarDispo.Text = "Analizando Pedidos " & Salir & " de " & dtb.Rows.Count
                Application.DoEvents()
            Next
        End If
#End Region
#Region "Presupuestos"
        ' The counter restarts for the quote pass.
        Salir = 0
        If bolTodas Then
            ' The quote queries mirror the order ones, joining quote lines to quote headers by
            ' quote number.
            strSQL = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.nIdConPreCliente, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, PreClientes.bolAlquiler
            FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto "
        Else
            ' Same restriction as the order pass: future start, nothing served, rental header,
            ' reference not ".", ordered by line id.
            strSQL = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.nIdConPreCliente, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, PreClientes.bolAlquiler
            FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto " &
                "WHERE ConPreClientes.fecFechaInicio >= '" & Format(Now(), "dd/MM/yyyy") & "' AND ConPreClientes.numServidas = 0 AND PreClientes.bolAlquiler = 1 AND ConPreClientes.strReferencia <> '.' ORDER BY ConPreClientes.nIdConPreCliente"
        End If
        dtb = objFunciones.LlenarDataTable(strSQL)

        If dtb.Rows.Count > 0 Then
            dwR = dtb.Rows(0)
            For Each dwR In dtb.Rows
                If Len(dwR("strReferencia")) > 4 Then
                    ' Quote lines are recorded as "Presupuesto" entries keyed by quote number and
                    ' quote line id.
                    objDisponibilidad.CrearDisponibilidad("Presupuesto", dwR("strNumPresupuesto"), dwR("strReferencia"), dwR("nIdConPreCliente"), dwR("numCdAlmacen"), dwR("fecFechaInicio"), dwR("fecFechaFin"), dwR("numCantidad"),
                                                      "MODIFICAR")
                End If
                Salir = Salir + 1 : cmdInicializarDispo.Text = "Analizando Presupuestos " & Salir & " de " & dtb.Rows.Count
                Application.DoEvents()
            Next
        End If
#End Region

        dtb.Dispose()

        ' The final message is the signal the user was told to wait for; the caption is reset only
        ' after it is dismissed.
        objMsgBoxVoz.Show("Proceso Finalizado")
        cmdInicializarDispo.Text = "Inicializar control de Disponibilidad"
    End Sub

    ''' <summary>
    ''' Sets CRM_Eventos.strTienePedido to "SI" or "NO" for every event depending on whether a
    ''' customer order refers to it through numIdEvento.
    ''' </summary>
    Private Sub cmdMarcarPediCRM_Click(sender As Object, e As EventArgs) Handles cmdMarcarPediCRM.Click
        Dim strSQL As String
        Dim intID As Long
        Dim intContador As Integer
        Dim dtb As DataTable
        Dim dwR As DataRow

        strSQL = "SELECT numId FROM CRM_Eventos "
        dtb = objFunciones.LlenarDataTable(strSQL)

        If dtb.Rows.Count > 0 Then
            dwR = dtb.Rows(0)
            For Each dwR In dtb.Rows
                ' The code treats a result of 0 from Vinculo as "no order points to this event"
                ' and any other value as a linked order.
                intID = objFunciones.Vinculo("PedClientes", "numIdEvento", "numIdEvento", dwR("numId"))
                If intID = 0 Then
                    strSQL = "UPDATE CRM_Eventos SET strTienePedido='NO' WHERE numId=" & dwR("numId")
                Else
                    strSQL = "UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & dwR("numId")
                End If
                ' The counter feeds the caption below, e.g. "Evento: 5 de 40"; the caption is
                ' updated after DoEvents, so the latest value shows on the next repaint.
                intContador = intContador + 1
                objFunciones.ExecuteSql(strSQL)
                Application.DoEvents()
                cmdMarcarPediCRM.Text = "Evento: " & intContador & " de " & dtb.Rows.Count
            Next
            ' The success message appears only when CRM_Eventos had rows; with an empty table the
            ' method ends with no message.
            objMsgBoxVoz.Show("Proceso Realizado con éxito, Reinicie el C.R.M.")
        End If
        dtb.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the database utility form modally; this handler waits until that dialog is closed.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim frmUtil As New frmUtilBD
        frmUtil.ShowDialog()
    End Sub

    ''' <summary>
    ''' Makes SimpleButton1, the button that opens the database utility dialog, visible.
    ''' </summary>
    Private Sub PictureEdit4_DoubleClick(sender As Object, e As EventArgs)
        SimpleButton1.Visible = True
    End Sub

    ''' <summary>
    ''' Normalises tax IDs by removing ".", "-", "_", "/", "\" and spaces, one UPDATE per character
    ''' per table; e.g. "B-12.345 678" ends as "B12345678". Repeating the process leaves already
    ''' cleaned values unchanged.
    ''' </summary>
    Private Sub btnIgualarCif_Click(sender As Object, e As EventArgs) Handles btnIgualarCif.Click
        ' These UPDATEs have no WHERE clause, so every row of each table is rewritten, not only
        ' those containing the character.
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, ' ', '')")

        ' Client shipping addresses use the same strNif column name as the client table.
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, ' ', '')")

        'Proveedores 
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, ' ', '')")

        'Domicilio de recogidas de proveedor
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, ' ', '')")

        'Presupuestos, pedidos y albaranes
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")


        ' Supplier-side documents (quotes, orders, delivery notes, invoices) get the same
        ' treatment as the client-side ones above.
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        ' The success message is shown once every statement above has been issued; nothing in this
        ' method checks individual results before showing it.
        objMsgBoxVoz.Show("Proceso realizado con éxito")
    End Sub
End Class
