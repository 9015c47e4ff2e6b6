Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Tone.Forms
Imports DevExpress.LookAndFeel
Imports DevExpress.Pdf
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars


Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles the search action according to the bar mode. In browse mode it reloads the
    ''' purchase-note search list only when Validar has set bModificaciones since the last reload,
    ''' then shows the first navigation page. In add mode Cancelar is called whether or not there
    ''' are lines. In edit mode with lines, the note is validated without continuing and then
    ''' cancelled.
    ''' </summary>
    Private Sub Buscar()

        Select Case CtlBarraMtoGestion1.ModoBarra

            Case "CONSULTAS"
                ' The flag is cleared before the reload, so a second search with no new save does
                ' not reload again.
                If bModificaciones = True Then
                    bModificaciones = False
                    CtlBusquedasDoc1.AlbaranC()
                End If

                NavigationMAIN.SelectedPageIndex = 0

            Case "ALTAS"
                ' With no lines Cancelar is called directly. With lines, the method leaves when
                ' Cancelar returns True; nothing follows in either case.
                If gridDetallesView.RowCount = 0 Then
                    Call Cancelar()
                    Exit Sub
                Else
                    If gridDetallesView.RowCount > 0 Then

                        Dim bCancelación As Boolean
                        bCancelación = Cancelar()
                        If bCancelación = True Then Exit Sub

                    End If

                End If

            Case "EDITAR"
                ' In edit mode with no lines nothing happens here. With lines, Validar(False)
                ' saves the note and returns it to browse mode before Cancelar runs.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Call Validar(False)
                    Call Cancelar()
                    Exit Sub
                End If
        End Select

    End Sub

    Private Sub Incidencias()

        ' With a supplier code of 0 no incidents are shown.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        MostrarIncidenciasDoc(txtNumeroDoc, "ALBARANES COMPRAS",
                              "Incidencias           Albarán " & txtNumeroDoc & "     Proveedor " & slueNombre.Text,
                              "", True)

    End Sub

    ''' <summary>
    ''' Syncs the note with its CRM event and does nothing when the note has no number. The CRM
    ''' button is shown only when an event id is set. The event's client name then fills empty
    ''' observations and the event's type fills an empty event selector, each saved straight to the
    ''' header row.
    ''' </summary>
    Private Sub CapturarEvento()

        If txtNumeroDoc = "" Then Exit Sub

        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            nbCrm.Visible = False
        Else

            nbCrm.Visible = True
            'Mete las obserbaciones del evento en Albarán proveedores
            If memObservaciones.Text = "" Then
                Dim strObservaciones As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue,
                                                                      Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' The header is updated even when the looked-up name is empty, in which case
                ' strObserva is set to an empty string; the memo is filled only when a name was
                ' found.
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET strObserva='" & objFunciones.CaracterNoValido(strObservaciones) & "' WHERE strNumAlbaran='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'", False, Nothing)
                If strObservaciones <> "" Then
                    memObservaciones.Text = strObservaciones
                End If
            End If

            'Mete el evento que tiene asignado el documento en el albarán proveedor
            If slueEvento.Text = "" Then
                Dim numCdEvento As Integer = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue,
                                                                  Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                ' The type code is written into nCdTipoEvento as quoted text. An event with no
                ' type writes '0' and leaves the selector as it was.
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET nCdTipoEvento='" & objFunciones.QuitarNuloN(numCdEvento) & "' WHERE strNumAlbaran='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'", False, Nothing)
                If Not numCdEvento = 0 Then
                    slueEvento.EditValue = numCdEvento
                End If

                slueEvento.Refresh()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Shows counts of attachments, conversations and incidents on three navigation buttons, for
    ''' example "Adjuntos (3)" when three rows exist, or the plain translated label when there are
    ''' none. Each query names the note with its own type label, 'Albarán Compra' or 'ALBARANES
    ''' COMPRAS'. These labels must match what the code that writes those tables stores.
    ''' </summary>
    Private Sub NotificacionesBarra()

        Dim strsql As String = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Albarán Compra' AND strNumDoc='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "' "

        Dim Resultado As DataTable = objFunciones.LlenarDataTable(strsql, False, Nothing)
        If Resultado.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & CStr(Resultado.Rows.Count) & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        strsql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "' AND strTipoDoc='Albarán Compra' "

        Resultado = objFunciones.LlenarDataTable(strsql, False, Nothing)
        If Resultado.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & CStr(Resultado.Rows.Count) & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        strsql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "' AND strTipoDocumento='ALBARANES COMPRAS' "

        Resultado = objFunciones.LlenarDataTable(strsql, False, Nothing)
        If Resultado.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & CStr(Resultado.Rows.Count) & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        Resultado.Dispose()

    End Sub


    ''' <summary>
    ''' Shows the "Crear Factura" button as soon as one line has a served amount different from its
    ''' quantity, and hides it when every line checked has the two equal. For example, lines at 5/5
    ''' and 3/2 show it. The loop runs from 0 up to RowCount inclusive.
    ''' </summary>
    Private Sub ComprobarBotonDoc()

        Dim numfin As Integer = gridDetallesView.RowCount
        Dim numInicio As Integer = 0

        For icont As Integer = numInicio To numfin

            ' QuitarNuloN turns null cells into 0, so a line with both cells empty counts as fully
            ' served.
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(icont, "numServidas"))) = CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(icont, "numCantidad"))) Then
                cmdFacturarDoc.Visible = False
            Else
                cmdFacturarDoc.Visible = True
                cmdFacturarDoc.Caption = "Crear Factura"
                Exit For
            End If

        Next

    End Sub

    ''' <summary>
    ''' Recalculates the note totals through CtlResumenIva1 and copies them into the header fields.
    ''' The lines of an unsaved note are stored under the user's temporary number, so that number is
    ''' passed when txtNumeroDoc is empty. Portes and the commercial discount amount are inputs to
    ''' the calculation and are then overwritten with the values it returns.
    ''' </summary>
    Private Sub MostrarTotales()

        Dim Cadena As String = If(Not txtNumeroDoc = "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))
        CtlResumenIva1.CalcularResumenIva("numTotalAlbaran", "Alb Com", Cadena, "AlbProveedores", "ConAlbProveedores",
                                          "strNumAlbaran", txtPortes.EditValue, chkMonoIva.Checked(), 0, 0, 0, txtPorDtoComerial.EditValue,
                                          chkAlquiler.Checked, "numCoste", CtlResumenIva1.txtPorRecargoFin.EditValue,
                                          CtlResumenIva1.txtPorRetencion.EditValue, CtlResumenIva1.txtPorIrpf.EditValue,
                                          False, txtImpDtoComercial.EditValue)

        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento
        ' Only numDtoTotal is saved here; the other totals reach the header when AltaCabecera
        ' inserts it. If no header row exists yet, the statement changes nothing.
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) &
                   " WHERE strNumAlbaran='" & objFunciones.CaracterNoValido(Cadena) & "'", False, Nothing)
    End Sub

    ''' <summary>
    ''' Accepts or rejects an edited line. True means the line was applied: the linked order's
    ''' served amount was adjusted, stock was moved, prices were recalculated and totals were
    ''' refreshed. ControlLineaDocVinculado runs before MoverAlmacenMODIFICAR, so a rejected
    ''' quantity returns False before any stock is moved.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean

        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Return False
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Return False
            ' In edit mode a quantity may not drop below what was already invoiced. With 4 served,
            ' entering 3 is rejected, and MostrarDetalles is called before False is returned.
            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Facturadas", False, False, False, "", "")

                Call MostrarDetalles()
                Return False
            End If
        End If

        ' The lines of an unsaved note are kept under the user's temporary number, so the link
        ' check and the stock move use that number.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If

        Dim bControlLinea As Boolean = ControlLineaDocVinculado(nRow)

        If Not bControlLinea Then Return False

        Call objFunciones.MoverAlmacenMODIFICAR("Albarán Compra", gridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"),
            CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad"))),
            gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numDto"),
            gridDetallesView.GetRowCellValue(nRow, "numCoste"), txtNumeroDoc, "ConAlbProveedores",
            "strNumAlbaran", "nIdConAlbProve", gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve"),
            objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")),
            objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")),
            chkAlquiler.Checked)

        ' Prices are recalculated for every line of the note, not only the edited one, before the
        ' totals are recomputed from them.
        RecalcularPrecios("SELECT strReferencia FROM ConAlbProveedores WHERE strNumAlbaran='" &
                          objFunciones.CaracterNoValido(txtNumeroDoc) & "'", "strNumAlbaran", "nIdConAlbProve", txtNumeroDoc,
                          "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
        Call MostrarTotales()

        Return True

    End Function

    ''' <summary>
    ''' Checks an edited line against its supplier order line and, when it passes, adds the change
    ''' in quantity to the order's numServidas. Lines with no order number and no order line id
    ''' always pass. For a linked line on an order of 10 with 6 served, 4 remain. Changing the line
    ''' from 2 to 5 adds 3, which fits, so served becomes 9. Changing it to 7 adds 5, which exceeds
    ''' 4 and is rejected with 4 given as the maximum.
    ''' </summary>
    Function ControlLineaDocVinculado(ByVal nRow As Integer) As Boolean

        'CONTROLAR QUE LA LINEA A AÑADIR NO SUPERA LA CANTIDAD DEL PEDIDO VINCULADO
        'CONTROLAR QUE LA LINEA VINCULADA PERTENECE AL MISMO PEDIDO

        Dim Cadena As String = "SELECT numCantidad FROM ConAlbProveedores WHERE nIdConAlbProve= " &
            gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve") & " AND strNumAlbaran='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'"
        Dim Resultado As DataTable = objFunciones.LlenarDataTable(Cadena, False, Nothing)
        Dim Fila As DataRow
        Dim CantidadAntigua As Single

        ' This is the stored quantity from before the edit. If the line is not in the database yet
        ' it stays 0, so the whole grid quantity counts as new.
        For Each Fila In Resultado.Rows
            CantidadAntigua = Fila.Item("numCantidad")
        Next

        If objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) = "" And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) = 0 Then
            'Comprobar si es Lote y si es lote pillar el valor numCantidad

            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then

                Cadena = "SELECT numCantidad, nIdConAlbProve FROM ConAlbProveedores WHERE nIdConAlbProve= " &
                        gridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve") & " AND strNumAlbaran ='" & objFunciones.CaracterNoValido(txtNumeroDoc) & "'"
                Dim ResultadoLote As DataTable = objFunciones.LlenarDataTable(Cadena, False, Nothing)
                Dim FilaLote As DataRow

                For Each FilaLote In ResultadoLote.Rows

                    CantidadAntigua = objFunciones.QuitarNuloN(FilaLote.Item("numCantidad"))

                Next

            End If

            Return True

        Else

            Cadena = "SELECT numCantidad, numServidas FROM ConPedProveedores WHERE nIdConPedProve= " &
                    objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve")) & " AND strNumPedido='" &
                    objFunciones.CaracterNoValido(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido"))) & "'"
            Dim Resultado_Ped As DataTable = objFunciones.LlenarDataTable(Cadena, False, Nothing)
            Dim Fila_Ped As DataRow
            Dim Resta As Single

            ' If the order line is not found, Resta stays 0, so any increase is rejected while a
            ' decrease still passes.
            For Each Fila_Ped In Resultado_Ped.Rows
                Resta = Fila_Ped.Item("numCantidad") - Fila_Ped.Item("numServidas")
            Next

            ' When the quantity is lowered the result is negative; it passes the check and lowers
            ' numServidas by that amount.
            Dim NuevaCantidad As Single = gridDetallesView.GetRowCellValue(nRow, "numCantidad") - CantidadAntigua

            If NuevaCantidad > Resta Then

                ' When nothing is left on the order line, the message suggests using another line;
                ' otherwise it states the remaining amount.
                If Resta = 0 Then

                    objMsgBoxVoz.Show("No Puede Añadir una Cantidad Mayor a la del Artículo del Pedido Nº: " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea",
                                  False, False, False, "Introduzca la misma Referencia en otra Línea.", "")

                    Return False

                Else

                    objMsgBoxVoz.Show("La Cantidad Máxima a Añadir no puede ser Superior a la del Artículo del Pedido Nº:  " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido")) & " Vinculado a esta Línea",
                                  False, False, False, "Máxima Cantidad a Añadir: " & Resta, "")

                    Return False

                End If

            Else

                ' The update also requires the reference to match, so an order line whose
                ' reference differs from the grid line stays unchanged, while True is still
                ' returned.
                Cadena = "UPDATE ConPedProveedores SET numServidas=numServidas+(" &
                    objFunciones.PuntosXComas(NuevaCantidad, False) & ") WHERE strReferencia='" &
                    objFunciones.CaracterNoValido(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "strReferencia"))) & "' AND strNumPedido='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(nRow, "sNumPedido"))) & "' AND " &
                    "nIdConPedProve" & "=" & objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdConPedProve"))

                objFunciones.ExecuteSql(Cadena, False, Nothing)

                Return True

            End If

        End If

    End Function

End Class
