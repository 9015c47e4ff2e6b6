' Keeps a customer delivery note's header, grid lines and linked sales order in step with each
' other. When an event is linked, empty observations and event type are filled in from the event.
' The notification bar captions show counts of attachments, conversations and incidents. The
' totals panel is recalculated and the total discount is saved back. A changed grid line is
' validated and written to the order's served quantity, to stock movements and to prices, then the
' totals are refreshed. The delivery note number in txtNumeroDoc is the shared key for every
' query.
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub CapturarEvento()
        ' Nothing is written until the note has a number, because every UPDATE below filters on
        ' strNumAlbaran.
        If txtNumeroDoc = "" Then Exit Sub
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) > 0 Then
            ' Only empty fields are filled, so text the user typed is never overwritten. The
            ' UPDATE runs even when the event has no client name, which writes an empty
            ' strObserva.
            If memObservaciones.Text = "" Then
                Dim sOb As String
                sOb = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Texto, "", False, Nothing)
                objFunciones.ExecuteSql("UPDATE AlbClientes SET strObserva='" & objFunciones.CaracterNoValido(sOb) & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
                If sOb <> "" Then memObservaciones.Text = sOb
            End If

            ' The event's nCdEvento becomes the note's nCdTipoEvento, both in the table and in the
            ' lookup editor. Refresh makes the editor show the new value.
            If slueEvento.Text = "" Then
                Dim nIdtipo As Integer
                nIdtipo = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                objFunciones.ExecuteSql("UPDATE AlbClientes SET nCdTipoEvento='" & objFunciones.QuitarNuloN(nIdtipo) & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", False, Nothing)
                If nIdtipo <> Nothing Then slueEvento.EditValue = nIdtipo
                slueEvento.Refresh()
            End If
        End If
    End Sub
    Private Sub NotificacionesBarra()

        Dim sSQL As String
        ' Each of the three queries counts matching rows for this note. A non-zero count is added
        ' to the translated caption, so 3 photo rows give "Adjuntos (3)" before translation, and
        ' zero rows leave the plain caption.
        sSQL = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Albarán Venta' AND strNumDoc='" & Replace(txtNumeroDoc, "'", "''") & "' "
        Dim dtNot As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dtNot.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " " & "(" & dtNot.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        sSQL = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND strTipoDoc='Albarán Venta' "
        dtNot = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dtNot.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " " & "(" & dtNot.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If


        ' Incidents are matched on the label 'ALBARANES VENTAS', not 'Albarán Venta' as the other
        ' two tables use.
        sSQL = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc, "'", "''") & "' AND strTipoDocumento='ALBARANES VENTAS' "
        dtNot = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        If dtNot.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " " & "(" & dtNot.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        dtNot.Dispose()

    End Sub
    ''' <summary>
    ''' Shows "Crear Factura" as soon as any line's served quantity differs from its ordered
    ''' quantity. Each matching row hides the button, and the loop stops at the first row that
    ''' differs. The last row checked therefore decides visibility.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        Dim nRow As Integer
        nRow = gridDetallesView.RowCount

        For n = 0 To nRow
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(n, "numCantidad"))) Then
                cmdFacturarDoc.Visible = True
                cmdFacturarDoc.Caption = "Crear Factura"
                Exit For
            Else
                cmdFacturarDoc.Visible = False
            End If
        Next

    End Sub
    Private Sub MostrarTotales()

        Dim sNumPresu As String

        ' A note with no number yet is totalled under the value from UsuarioNum.
        ' ControlModificarLineas assigns that same value to txtNumeroDoc, so the lines can be
        ' found under it.
        If txtNumeroDoc <> "" Then
            sNumPresu = txtNumeroDoc
        Else
            sNumPresu = objFunciones.UsuarioNum
        End If
        ' CalcularResumenIva is given the header and line tables, the key column and the price
        ' column. Its inputs are portes, single-VAT, commercial discount, rental, surcharge and
        ' retention. txtPortes and txtImpDtoComercial are both inputs here and are overwritten
        ' with the control's results just below.
        CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Ven", sNumPresu, "AlbClientes", "ConAlbClientes", "strNumAlbaran", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio", CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' Only the material discount total is written back. PuntosXComas formats the value for the
        ' SQL text.
        objFunciones.ExecuteSql("UPDATE AlbClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumAlbaran='" & Replace(sNumPresu, "'", "''") & "'", False, Nothing)
    End Sub
    ''' <summary>
    ''' Returns True only when the line passed every check and was applied. Any early Exit Function
    ''' returns the Boolean default, False.
    ''' </summary>
    Private Function ControlModificarLineas(nRow As Integer) As Boolean

        Dim nModLeidas As Single

        ' The quantity checks against read, served and rental-returned amounts apply only while
        ' the bar is in EDIT mode. A line with a null quantity or null served amount is rejected
        ' at once.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Exit Function
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Exit Function
            ' Reads the linked order line's numLeidas. Once any quantity has been read, the
            ' quantity may no longer be edited.
            nModLeidas = objFunciones.Vinculo("ConPedClientes", "numLeidas", "nIdConPedCliente", gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
            If nModLeidas > 0 Then
                objMsgBoxVoz.Show("No puede Modificar la Cantidad de un Articulo con Cantidades Leídas", False, False, False, "Introduzca la Referencia en una Línea aparte ó introduzca la Referencia mediante el Lector de Códigos de Barras", "")
                ' Each rejection reloads the details through MostrarDetalles, so the grid shows
                ' the stored values again instead of the rejected edit.
                MostrarDetalles()
                Return False
            End If

            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Facturadas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
            ' The rental-returned check runs only when the UtilEan setting is off.
            If objConfiguracion.struConfiGeneral.UtilEan = False Then
                If CSng(gridDetallesView.GetRowCellValue(nRow, "numDevAlq")) > CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                    objMsgBoxVoz.Show("No puede introducir una Cantidad Inferior a las Devueltas de Alquiler ", False, False, False, "", "")
                    MostrarDetalles()
                    Return False
                End If
            End If
        End If

        ' A lot line may not be left at quantity zero. This check applies in every bar mode.
        If CBool(gridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
            Exit Function
        End If
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum()

        ' Validating against the linked order comes first, so a rejected quantity never reaches
        ' the stock movement. After a successful move, prices and then totals are recalculated in
        ' that order.
        Dim bolVinculo As Boolean = ControlLineaDocVinculado(nRow)
        If bolVinculo = False Then
            Return False
        Else
            objFunciones.MoverAlmacenMODIFICAR("Albarán Venta", gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")), gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numDto"), gridDetallesView.GetRowCellValue(nRow, "numPrecio"), txtNumeroDoc, "ConAlbClientes", "strNumAlbaran", "nIdConAlbCliente", gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"), objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")), objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")), chkAlquiler.Checked)
            RecalcularPrecios("Select strReferencia FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'", "strNumAlbaran", "nIdConAlbCliente", txtNumeroDoc, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
            MostrarTotales()
            Return True
        End If

    End Function
    ''' <summary>
    ''' Compares the grid quantity with the quantity stored for the same line. For a line linked to
    ''' an order, it checks the change against what the order still has to serve and then updates
    ''' numServidas. For an unlinked lot line, it passes the change to ModificarCantidadLoteAlbaran.
    ''' </summary>
    Public Function ControlLineaDocVinculado(nRow As Integer) As Boolean

        Dim sSQL As String, nCantidadGuardada As Single, nCantMax As Single

        ''Buscamos Cantidad de Albarán de Cliente
        sSQL = "SELECT numCantidad FROM ConAlbClientes" _
            & " WHERE nIdConAlbCliente= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) _
            & " AND strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"

        Dim dtCantno As DataTable = objFunciones.LlenarDataTable(sSQL, False, Nothing)

        ' If several rows match, the last one wins. If none match, nCantidadGuardada stays 0, so
        ' the whole grid quantity counts as new.
        For Each row As DataRow In dtCantno.Rows
            nCantidadGuardada = row("numCantidad")
        Next

        ''Comprobamos que tiene Documento Vinculado
        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) = "" _
            And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) = 0 Then

            ' Unlinked lines are always accepted. Only lot lines need extra work, because the lot
            ' is given both the new quantity and the stored quantity.
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then 'Verificamos que es un Lote

                sSQL = "SELECT numCantidad, nIdConAlbCliente FROM ConAlbClientes" _
                & " WHERE nIdConAlbCliente= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente")) _
                & " AND strNumAlbaran ='" & Replace(txtNumeroDoc, "'", "''") & "'"

                dtCantno = objFunciones.LlenarDataTable(sSQL, False, Nothing)

                For Each row As DataRow In dtCantno.Rows
                    nCantidadGuardada = objFunciones.QuitarNuloN(row("numCantidad"))
                Next

                ModificarCantidadLoteAlbaran(txtNumeroDoc, gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidadGuardada, objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))

            End If
            Return True
        Else
            ''Buscamos Cantidad Solicitada del Pedido

            sSQL = "SELECT numCantidad, numServidas FROM ConPedClientes" _
                & " WHERE nIdConPedCliente= " & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")) _
                & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "'"

            dtCantno = objFunciones.LlenarDataTable(sSQL, False, Nothing)

            For Each row As DataRow In dtCantno.Rows
                ' nCantMax is what the order line can still serve. For example, ordered 10 and
                ' served 6 gives 4.
                nCantMax = row("numCantidad") - row("numServidas")
            Next

            Dim nCantidadDiferencia As Single

            ' Only the change is checked. With 3 stored, a new quantity of 8 gives a difference of
            ' 5, which is over 4 and rejected. A new quantity of 6 gives 3, which is allowed. A
            ' negative difference always passes and lowers numServidas.
            nCantidadDiferencia = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidadGuardada

            If nCantidadDiferencia > nCantMax Then
                ' The message depends on whether anything is left to serve. With nothing left, the
                ' user is told to put the reference on another line. Otherwise the maximum that
                ' can be added is shown.
                If nCantMax = 0 Then
                    ''Cantidad Máxima a Añadir es la del Pedido
                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Pedido Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", False, False, False, "Introduzca la misma Referencia en otra Línea.", "")
                    Return False
                Else
                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Pedido Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea", False, False, False, "Máxima Cantidad a Añadir: " & nCantMax, "")
                    Return False
                End If

            Else

                ' Adds the signed difference to numServidas. Continuing the example, served goes
                ' from 6 to 9, and going from 3 down to 1 takes it from 6 to 4. The line is
                ' matched by reference, order number and order line id.
                sSQL = "UPDATE ConPedClientes SET numServidas=numServidas+(" & objFunciones.PuntosXComas(nCantidadDiferencia, False) &
               ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND strNumPedido='" & Replace(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")), "'", "''") & "' AND " _
                & "nIdConPedCliente" & "=" & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"))

                objFunciones.ExecuteSql(sSQL, False, Nothing)
                Return True

            End If

        End If

    End Function

End Class
