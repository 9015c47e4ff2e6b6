' Lets the CRM event form choose a shipping address and link pending sales and purchase documents
' to the current event. Picking an address builds a one-line summary from the lookup row. If an
' event is loaded, that summary and the address key are written into every client document table
' and the event row, and the event's documents are then reloaded. Choosing a document type fills
' the pending-document lookup with rows whose numIdEvento is 0. The link button checks the inputs,
' dispatches to the Añadir routine for that type, reloads the payments and the pending list, and
' restores the tab that was selected. The nIdEvento and slueCliente values are shared across these
' handlers.
Imports System.ComponentModel

Imports system.IO

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraGrid
Imports Funciones.clsFun

Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGantt
Imports NodaTime
Imports DevExpress.XtraSpreadsheet

Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Opcion 2
    Private Sub slueDomiEnvio_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        'Si vamos a una Ficha de Presupuesto, Pedido, Albaran o Factura o una intervencion del SAT, aqui se debe almacenar asi como en la tabla de pedidos

        If nIdEvento <> 0 And objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) <> 0 Then

            ' Runs only when an event is loaded and the focused address key is nonzero; the else
            ' branch only refreshes the text box, without writing anything.
            Dim sSQL As String
            ' Looks up the full data row by the focused key; the summary below is built from it,
            ' and a Nothing result leaves the summary empty.
            Dim dvFila As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))

            If dvFila Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' Joins columns 1, 3, 4, 5 and 6 of the row with three spaces, skipping column 2.
                ' For values A, B, C, D, E the text becomes "A   B   C   D   E".
                txtInfoDomicilio.Text = CStr(CType(dvFila, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(6)
            End If

            ' Single quotes are doubled so the summary fits inside the SQL literal, for example
            ' O'Neill becomes O''Neill. The same key and text go to quotes, orders, delivery notes
            ' and invoices, matched by numIdEvento, so every client document of the event shows
            ' the same address.
            sSQL = "UPDATE PreClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            sSQL = "UPDATE PedClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            sSQL = "UPDATE AlbClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            sSQL = "UPDATE FacClientes SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' The event row itself is matched by its own numId rather than numIdEvento.
            sSQL = "UPDATE CRM_Eventos SET numIdDomEnvio=" & slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") & ", strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE numId=" & nIdEvento
            objFunciones.ExecuteSql(sSQL, False, Nothing)

            ' Called after all five updates so that the reload runs on the stored values.
            CargarDocumentosEvento()

        Else
            ' Reached when no event is loaded or the key is 0. The result is used directly as a
            ' condition, so only a nonzero key fills the summary here, and nothing is saved to the
            ' database.
            If objFunciones.QuitarNuloN(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio")) Then
                Dim dvFila As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio"))

                If dvFila Is Nothing Then
                    txtInfoDomicilio.Text = ""
                Else
                    txtInfoDomicilio.Text = CStr(CType(dvFila, DataRowView).Row.ItemArray(1))
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(3)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(4)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(5)
                    txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dvFila, DataRowView).Row.ItemArray(6)
                End If
            End If
        End If
    End Sub
    'Fin Opcion 2

    Private Sub cmdCancelarVincular_Click(sender As Object, e As EventArgs) Handles cmdCancelarVincular.Click
        ' Restores the panel pair to the same state a successful link leaves at its end.
        hccVincularDocs.Visible = True
        hccSelecDocVin.Visible = False
    End Sub

    ''' <summary>
    ''' Fills the pending-document lookup for one document type. Every query selects only rows with
    ''' numIdEvento=0, meaning documents not yet linked to any event, ordered by number in
    ''' descending order.
    ''' </summary>
    Private Sub CargarDocPendientes(sTipoDoc As String, nCodigoCli As Long)
        Dim cSQL As String
        ' An empty type leaves the lookup as it was.
        If sTipoDoc = "" Then Exit Sub

        Select Case sTipoDoc
            Case "Presupuesto"
                Dim Adic As String
                ' The four client types also filter by nCodigoCli. The supplier types and the
                ' "Otros Clientes" types ignore that parameter and list every unlinked row.
                Adic = " AND numIdEvento=0"
                cSQL = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PreClientes WHERE numCdCliente = " & nCodigoCli & Adic & "  ORDER BY strNumPresupuesto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
            Case "Pedido"
                Dim Adic As String
                Adic = " AND numIdEvento=0"
                cSQL = "SELECT DISTINCT strNumPedido, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PedClientes WHERE numCdCliente = " & nCodigoCli & Adic & " ORDER BY strNumPedido DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumPedido", "Pedido", "numCdCliente", "strNomCliente", "Pedidos del Cliente", "numTotalImporte")
            Case "Albarán"
                Dim Adic As String
                Adic = " AND numIdEvento=0"
                cSQL = "SELECT DISTINCT strNumAlbaran, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM AlbClientes WHERE numCdCliente = " & nCodigoCli & Adic & " ORDER BY strNumAlbaran DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumAlbaran", "Albaran", "numCdCliente", "strNomCliente", "Albaranes del Cliente", "numTotalImporte")
            Case "Factura"
                Dim Adic As String
                Adic = " AND numIdEvento=0"
                cSQL = "SELECT DISTINCT strNumFactura, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM FacClientes WHERE numCdCliente = " & nCodigoCli & Adic & " ORDER BY strNumFactura DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumFactura", "Factura", "numCdCliente", "strNomCliente", "Facturas del Cliente", "numTotalImporte")

            Case "Presupuesto Proveedor"
                cSQL = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM PreProveedores WHERE numIdEvento=0 ORDER BY strNumPresupuesto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumPresupuesto", "Presupuesto", "numCdProvedor", "strNomProve", "Presupuestos de Proveedores", "numTotalImporte")
            Case "Pedido Proveedor"
                cSQL = "SELECT DISTINCT strNumPedido, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM PedProveedores WHERE numIdEvento=0 ORDER BY strNumPedido DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumPedido", "Pedido", "numCdProvedor", "strNomProve", "Pedidos de Proveedores", "numTotalImporte")
            Case "Albarán Proveedor"
                cSQL = "SELECT DISTINCT strNumAlbaran, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM AlbProveedores WHERE numIdEvento=0 ORDER BY strNumAlbaran DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumAlbaran", "Albaran", "numCdProvedor", "strNomProve", "Albaranes de Proveedores", "numTotalImporte")
            Case "Factura Proveedor"
                cSQL = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM FacProveedores WHERE numIdEvento=0 ORDER BY strNumFactura DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

            ' Lists supplier due dates rather than invoices, joined to FacProveedores on the
            ' invoice number. Only the due date's numIdEvento is tested, and the rows are keyed by
            ' receipt number with numImporteVto as the amount.
            Case "Compras Compartidas"
                cSQL = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura WHERE VtosProveedores.numIdEvento=0 ORDER BY VtosProveedores.fecFechaVto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumRecibo", "Nº Recibo", "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

            Case "Facturas Otros Clientes"
                cSQL = "SELECT DISTINCT strNumFactura, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM FacClientes WHERE numIdEvento=0 ORDER BY strNumFactura DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumFactura", "Factura", "numCdCliente", "strNomCliente", "Facturas del Cliente", "numTotalImporte")
            Case "Presupuestos Otros Clientes"
                cSQL = "SELECT DISTINCT strNumPresupuesto, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PreClientes WHERE numIdEvento=0 ORDER BY strNumPresupuesto DESC"
                objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, cSQL, "strNumPresupuesto", "Presupuesto", "numCdCliente", "strNomCliente", "Presupuestos del Cliente", "numTotalImporte")
        End Select

        ' Runs for any type, including a text that matches no Case and so loads nothing.
        slueDocPendientesView.OptionsView.ShowFooter = False
    End Sub

    ''' <summary>
    ''' Links the selected pending document to the current event. The checks run in a fixed order
    ''' (client, then type, then document), and the first one that fails shows a message and moves
    ''' focus or opens the matching popup.
    ''' </summary>
    Private Sub cmdVincularDoc_Click(sender As Object, e As EventArgs) Handles cmdVincularDoc.Click
        Dim iPos As Integer

        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Para Seleccionar un Documento antes debe asignar un Cliente", False, False, False, "", "")
            slueCliente.Focus()
        ElseIf cboTipoDoc.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Tipo de Documento", False, False, False, "", "")
            cboTipoDoc.ShowPopup()
        ElseIf slueDocPendientes.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
            slueDocPendientes.ShowPopup()
        Else
            ' The linking branch runs only when nIdEvento is not zero.
            If nIdEvento = Nothing Then
            Else
                'Añadir a la tabla CRM_DocEvento, si es pedido pasar a la tabla PedCliCRM_Eventos ( ya existe o se crea ) el estado pedido Confirmado, el estado del presupuesto "Confirmado"
                iPos = TabPaneDocumentos.SelectedPageIndex
                ' Each type passes the table chain from its own document onward, for example a
                ' quote passes its order, delivery note and invoice tables and their Con tables.
                ' Client and supplier types share routines and differ only in table names.
                Select Case cboTipoDoc.Text
                    Case "Presupuesto"
                        AñadirPresupuestoCliPro("PreClientes", "ConPedClientes", "PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes", False)
                    Case "Pedido"
                        AñadirPedido("PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes")
                    Case "Albarán"
                        AñadirAlbaran("AlbClientes", "ConFacClientes", "FacClientes")
                    Case "Factura"
                        AñadirFactura("FacClientes", False)
                    Case "Presupuesto Proveedor"
                        AñadirPresupuestoCliPro("PreProveedores", "ConPedProveedores", "PedProveedores", "ConAlbProveedores", "AlbProveedores", "ConFacProveedores", "FacProveedores", False)
                    Case "Pedido Proveedor"
                        AñadirPedido("PedProveedores", "ConAlbProveedores", "AlbProveedores", "ConFacProveedores", "FacProveedores")
                    Case "Albarán Proveedor"
                        AñadirAlbaran("AlbProveedores", "ConFacProveedores", "FacProveedores")
                    Case "Factura Proveedor"
                        AñadirFactura("FacProveedores", False)

                    ' Due dates of a supplier invoice can be linked before the invoice itself is
                    ' linked.
                    Case "Compras Compartidas"
                        'CASO ESPECIAL
                        'aUn no llego la factura y la puedo vincular, puedo vincular un vencimiento de un proveedor que ha solicitado esperara por la factura.
                        AñadirVtos("VtosProveedores")
                    ' True as the last argument is passed only for the "Otros Clientes" cases. The
                    ' same tables with False serve the plain client types.
                    Case "Facturas Otros Clientes"
                        'Buscar en facturas de clientes donde no hay evento sin codigo de cliente
                        AñadirFactura("FacClientes", True)
                    Case "Presupuestos Otros Clientes"
                        'Buscar en Presupuesto de clientes donde no hay evento sin codigo de cliente
                        AñadirPresupuestoCliPro("PreClientes", "ConPedClientes", "PedClientes", "ConAlbClientes", "AlbClientes", "ConFacClientes", "FacClientes", True)
                End Select

                ' The pending list is reloaded with the same type and client, so the lookup is
                ' rebuilt after the link.
                CargarControlPagos()
                CargarDocPendientes(cboTipoDoc.Text, slueCliente.EditValue)

                ' The tab index was read before linking. A value of -1, meaning no page was
                ' selected, becomes the first page, and the range check skips restoring when the
                ' index is beyond the current page count.
                If iPos = -1 Then iPos = 0
                If iPos >= 0 AndAlso iPos < TabPaneDocumentos.Pages.Count Then
                    TabPaneDocumentos.SelectedPage = TabPaneDocumentos.Pages(iPos)
                    TabPaneDocumentos.SelectedPage.Refresh()
                    TabPaneDocumentos.Refresh()
                End If
                hccVincularDocs.Visible = True
                hccSelecDocVin.Visible = False

                ' Processes pending window messages so the tab and panel changes are drawn before
                ' the handler returns.
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' bPrimeraDocus False suppresses reloading, so changes to the type before that flag is set
    ''' leave the lookup untouched.
    ''' </summary>
    Private Sub cboTipoDoc_TextChanged(sender As Object, e As EventArgs) Handles cboTipoDoc.TextChanged
        If bPrimeraDocus = False Then Exit Sub
        If slueCliente.Text = "" Then
            ' With no client chosen, code 0 is passed. The supplier and "Otros" types ignore the
            ' code in any case.
            CargarDocPendientes(cboTipoDoc.Text, 0)
        Else
            CargarDocPendientes(cboTipoDoc.Text, slueCliente.EditValue)
        End If
    End Sub

    Private Sub slueEspacio_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles slueEspacio.ButtonClick
        ' Only the button at index 1 is handled; any other button on the editor does nothing here.
        If e.Button.Index = 1 Then 'on enter the "+" edit
            Dim frm As New frmEspaciosCRM
            ' Altas is called before the form is shown, and the form is shrunk to a strip with its
            ' search and navigation elements hidden while it is used from outside.
            frm.Altas()
            frm.bLlamaDesdeFuera = True
            frm.Height = 270
            frm.Width = 1762
            frm.ControlBox = False
            frm.aceBuscar.Visible = False
            frm.nbAdjuntos.Visible = False
            frm.nbConversa.Visible = False
            frm.nbIncidencias.Visible = False
            ' The dialog is modal, so the lookup reload below runs only after the form closes,
            ' which lets a space created there appear in slueEspacio.
            frm.ShowDialog()

            objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        End If
    End Sub

End Class
