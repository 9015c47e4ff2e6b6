Imports Funciones

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Runs only for an order that has a number and a linked event id above 0, and fills only the
    ''' observations or event type that are still empty.
    ''' </summary>
    Private Sub CapturarEvento()
        If txtNumeroDoc = "" Then Exit Sub
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) > 0 Then
            If memObservaciones.Text = "" Then
                ' The customer name stored on the event becomes the order's observations.
                Dim sDato As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto)
                ' The order row is updated even when the event has no name, but the on-screen memo
                ' changes only when a name was found.
                objFunciones.ExecuteSql("UPDATE PedClientes SET strObserva='" & objFunciones.CaracterNoValido(sDato) & "' WHERE strNumPedido='" & txtNumeroDoc & "'")
                If sDato <> "" Then
                    memObservaciones.Text = sDato
                End If
            End If

            If slueEvento.Text = "" Then
                Dim nEvento As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico)
                ' The event type is written to the order even when the lookup gives 0, but the
                ' lookup editor is set only for a nonzero type.
                objFunciones.ExecuteSql("UPDATE PedClientes SET nCdTipoEvento='" & objFunciones.QuitarNuloN(nEvento) & "' WHERE strNumPedido='" & txtNumeroDoc & "'")
                If nEvento <> 0 Then slueEvento.EditValue = nEvento
                slueEvento.Refresh()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Each caption shows a count only when matching rows exist, so 3 attachments give the
    ''' translated "Adjuntos (3)" and none gives plain "Adjuntos".
    ''' </summary>
    Public Sub NotificacionesBarra()
        Dim sSql As String = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Pedido Venta' AND strNumDoc='" & txtNumeroDoc & "' "
        Dim dtConNumDocFotos As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtConNumDocFotos.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos") & " (" & dtConNumDocFotos.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos")
        End If

        sSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtNumeroDoc & "' AND strTipoDoc='Pedido Venta' "
        Dim dtConNumDocSeg As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtConNumDocSeg.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones") & " (" & dtConNumDocSeg.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones")
        End If

        ' Incidents are matched on nNumDocumento and the type 'PEDIDOS VENTAS', while attachments
        ' and conversations use 'Pedido Venta'.
        sSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtNumeroDoc & "' AND strTipoDocumento='PEDIDOS VENTAS' "
        Dim dtConNumDoc As DataTable = objFunciones.LlenarDataTable(sSql)
        If dtConNumDoc.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias") & " (" & dtConNumDoc.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias")
        End If

        dtConNumDoc.Dispose()
    End Sub

    ''' <summary>
    ''' The button is shown as soon as a row has a served quantity different from its ordered
    ''' quantity, and the loop stops there; a matching row hides it.
    ''' </summary>
    Public Sub ComprobarBotonDoc()
        Dim nFilas As Integer = gridDetallesView.RowCount
#Disable Warning BC42016 ' Conversión de "Double" a "Single".
        For i As Integer = 0 To nFilas
            If CType(gridDetallesView.GetRowCellValue(i, "numServidas"), Single) <> CType(gridDetallesView.GetRowCellValue(i, "numCantidad"), Single) Then
                cmdFacturarDoc.Visible = True
                Exit For
            Else
                cmdFacturarDoc.Visible = False
            End If
        Next
#Enable Warning BC42016 ' Conversión de "Double" a "Single".
    End Sub

    ''' <summary>
    ''' Totals are worked out for the numbered order or, before it has a number, for the lines filed
    ''' under objFunciones.UsuarioNum.
    ''' </summary>
    Public Sub MostrarTotales()
        Dim sNumDoc As String = ""
        If txtNumeroDoc <> "" Then
            sNumDoc = txtNumeroDoc
        Else
            sNumDoc = objFunciones.UsuarioNum
        End If

        ' txtPortes and txtImpDtoComercial go in as inputs and are then overwritten with the
        ' values the summary control returns.
        CtlResumenIva1.CalcularResumenIva("numTotalPedido", "Ped Ven", sNumDoc, "PedClientes", "ConPedClientes", "strNumPedido", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio", CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)

        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe

        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' The material discount total is stored on the order header so it matches the figure
        ' shown.
        objFunciones.ExecuteSql("UPDATE PedClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue) & " WHERE strNumPedido='" & sNumDoc & "'")
    End Sub


    ''' <summary>
    ''' Returns True only when the edited row passes every check and the document has been repriced;
    ''' a False result leaves the grid reloaded or unchanged.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        ' The quantity checks apply only in EDITAR mode. A null ordered or served quantity rejects
        ' the row without a message.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If Not IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                If Not IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                    ' The ordered quantity may not drop below the read quantity or below the
                    ' served quantity. For example, 5 read and 4 ordered is rejected.
                    If CType(gridDetallesView.GetRowCellValue(nRow, "numLeidas"), Single) > CType(gridDetallesView.GetRowCellValue(nRow, "numCantidad"), Single) Then
                        objMsgBoxVoz.Show("La Cantidad no Puede ser Inferior a las Leídas")
                        MostrarDetalles()
                        Return False
                    ElseIf CType(gridDetallesView.GetRowCellValue(nRow, "numCantidad"), Single) < CType(gridDetallesView.GetRowCellValue(nRow, "numServidas"), Single) Then
                        objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas")
                        MostrarDetalles()
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End If

        ' A lot line may not be left at quantity 0. Exit Function returns the Boolean default,
        ' False.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero")
            MostrarDetalles()
            Exit Function
        End If

        ' txtNumeroDoc itself takes the temporary key here, so every later query in this check
        ' uses it.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        Dim bControlVinculo As Boolean = ControlLineaDocVinculado(nRow)

        If bControlVinculo = False Then Return False

        ' Only after the link check passes is the whole document repriced and its totals redrawn.
        RecalcularPrecios("Select strReferencia FROM ConPedClientes WHERE strNumPedido='" & txtNumeroDoc & "'", "strNumPedido", "nIdConPedCliente", txtNumeroDoc, "ConPedClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        MostrarTotales()

        Return True
    End Function

    ''' <summary>
    ''' Compares the grid quantity with the stored one and, for lines that came from a budget, keeps
    ''' the budget line's served count in step with the change.
    ''' </summary>
    Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean
        Dim sSql As String = "SELECT numCantidad FROM ConPedClientes WHERE nIdConPedCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente") & " AND strNumPedido='" & txtNumeroDoc & "'"
        Dim dtCantDoc As DataTable = objFunciones.LlenarDataTable(sSql)

        Dim drCantDoc As DataRow
        Dim cantDoc As Single
        Dim cantPre As Single
        Dim cantModif As Single

        ' When no row is found, cantDoc stays 0, so the whole grid quantity counts as the change.
        For Each drCantDoc In dtCantDoc.Rows
            cantDoc = drCantDoc("numCantidad")
        Next

        ' A line with neither a budget number nor a budget line id does not come from a budget, so
        ' it is accepted and only lot lines are adjusted.
        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) = "" And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) = 0 Then

            'Comprbación de Origen desde Presupuesto
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                sSql = "SELECT numCantidad, nIdConPedCliente FROM ConPedClientes WHERE nIdConPedCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente") & " AND strNumPedido ='" & txtNumeroDoc & "'"
                dtCantDoc = objFunciones.LlenarDataTable(sSql)

                For Each drCantDoc In dtCantDoc.Rows
                    cantDoc = objFunciones.QuitarNuloN(drCantDoc("numCantidad"))
                Next
                ' Gets the new grid quantity and the stored quantity, so the lot can be adjusted
                ' by the difference.
                ModificarCantidadLotePedido(txtNumeroDoc, gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), cantDoc, objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
            Return True
        End If

        sSql = "SELECT numCantidad, numServidas FROM ConPreClientes WHERE nIdConPreCliente= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente")) & " AND strNumPresupuesto='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "'"
        dtCantDoc = objFunciones.LlenarDataTable(sSql)

        For Each drCantDoc In dtCantDoc.Rows
            ' cantPre is what remains unserved on the budget line; for example 10 ordered and 6
            ' served leave 4.
            cantPre = drCantDoc("numCantidad") - drCantDoc("numServidas")
        Next
        ' cantModif is the growth of this line since it was saved; a stored 5 edited to 8 gives 3.
        cantModif = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - cantDoc

        ' With 4 remaining, a growth of 3 passes, but a growth of 7 (5 edited to 12) is rejected.
        ' When nothing remains, the message suggests another line instead of a maximum.
        If cantModif > cantPre Then
            If cantPre = 0 Then
                objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Presupuesto Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                Return False
            Else
                objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Presupuesto Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & cantPre, "")
                Return False
            End If
        Else
            ' The budget's served count moves by the signed change, so lowering a line from 5 to 3
            ' subtracts 2 and hands the quantity back to the budget.
            sSql = "UPDATE ConPreClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(cantModif) & ") WHERE strReferencia='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "' AND strNumPresupuesto='" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPresupuesto")) & "' AND " & "nIdConPreCliente" & "=" & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente"))
            objFunciones.ExecuteSql(sSql)
            Return True
        End If
    End Function

End Class
