Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Data.SqlClient
Imports Informes
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting

Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "FUNCIONES"

    ''' <summary>
    ''' Behaviour depends on the toolbar mode. In CONSULTAS the quote search is reloaded only when
    ''' bModificaciones is set, and page 0 of the navigation frame is shown. In ALTAS, Cancelar
    ''' runs, and the method returns at once when the grid is empty or when Cancelar returns True.
    ''' In EDITAR with at least one line, Validar(False) runs before Cancelar.
    ''' </summary>
    Private Sub Buscar()
        Dim bol As Boolean
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case Is = "CONSULTAS"
                ' The flag is cleared before the reload, so later searches with no new changes
                ' skip rebuilding the search list.
                If bModificaciones = True Then
                    bModificaciones = False
                    CtlBusquedasDoc1.PresupuestoV()
                End If
                NavigationMAIN.SelectedPageIndex = 0
            Case Is = "ALTAS"
                If gridDetallesView.RowCount = 0 Then
                    Me.Cancelar()
                    Exit Sub
                ElseIf gridDetallesView.RowCount > 0 Then
                    bol = Me.Cancelar
                    If bol = True Then
                        Exit Sub
                    End If
                End If
            Case Is = "EDITAR"
                ' This repeats the Case test, so only the row count matters: an edited quote with
                ' no lines does nothing here.
                If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                    Me.Validar(False)
                    Me.Cancelar()
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub Incidencias()
        ' A client code of zero means no client is loaded, so there is nothing to attach incidents
        ' to.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub
        modAbrirForms.MostrarIncidenciasDoc(txtNumeroDoc, "PRESUPUESTOS VENTAS", "Incidencias           Presupuesto " & txtNumeroDoc & "     Cliente " & slueNombre.Text, "", True)
    End Sub

    ''' <summary>
    ''' Copies data from the linked CRM event into the quote, but only into fields that are still
    ''' empty. Observations come from the event's client name and the event type from nCdEvento.
    ''' Each value is written to PreClientes first and then shown on the form.
    ''' </summary>
    Private Sub CapturarEvento()
        If txtNumeroDoc = "" Then Exit Sub
        Dim strDescripcionEvento As String
        Dim nIdEvento As Integer
        If objFunciones.QuitarNuloN(txtIdEvento.EditValue) > 0 Then
            If memObservaciones.Text = "" Then
                strDescripcionEvento = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' The update runs even when the lookup returns an empty text, but the memo is only
                ' changed when there is something to show.
                objFunciones.ExecuteSql("UPDATE PreClientes SET strObserva='" & objFunciones.CaracterNoValido(strDescripcionEvento) & "' WHERE strNumPresupuesto='" & txtNumeroDoc & "'", False, Nothing)
                If strDescripcionEvento <> "" Then memObservaciones.Text = strDescripcionEvento
            End If
            If slueEvento.Text = "" Then
                nIdEvento = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", txtIdEvento.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                objFunciones.ExecuteSql("UPDATE PreClientes SET nCdTipoEvento='" & objFunciones.QuitarNuloN(nIdEvento) & "' WHERE strNumPresupuesto='" & txtNumeroDoc & "'", False, Nothing)
                ' A zero id leaves the selector's current value in place; Refresh redraws it
                ' either way.
                If nIdEvento <> 0 Then slueEvento.EditValue = nIdEvento
                slueEvento.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs three counts by document number: attachments in Docu_Fotos, conversations in
    ''' Documentos_Seg and incidents in Inciden. Each count uses its own type label. A count above
    ''' zero is appended to the translated caption, so 3 photos give "Adjuntos (3)"; a count of zero
    ''' leaves the plain caption.
    ''' </summary>
    Public Sub NotificacionesBarra()
        Dim StrSQL As String
        Dim datAdjuntos As DataTable
        StrSQL = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Presupuesto Venta' AND strNumDoc='" & txtNumeroDoc & "' "
        datAdjuntos = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
        If datAdjuntos.Rows.Count > 0 Then
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False) & " (" & datAdjuntos.Rows.Count & ")"
        Else
            nbAdjuntos.Caption = objFunciones.TraducirTexto("Adjuntos", False)
        End If

        StrSQL = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & txtNumeroDoc & "' AND strTipoDoc='Presupuesto Venta' "
        datAdjuntos = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
        If datAdjuntos.Rows.Count > 0 Then
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False) & " (" & datAdjuntos.Rows.Count & ")"
        Else
            nbConversa.Caption = objFunciones.TraducirTexto("Conversaciones", False)
        End If

        ' The type label matches the one Incidencias passes when it opens the incident list, so
        ' this count and that list cover the same rows.
        StrSQL = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & txtNumeroDoc & "' AND strTipoDocumento='PRESUPUESTOS VENTAS' "
        datAdjuntos = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
        If datAdjuntos.Rows.Count > 0 Then
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False) & " (" & datAdjuntos.Rows.Count & ")"
        Else
            nbIncidencias.Caption = objFunciones.TraducirTexto("Incidencias", False)
        End If

        datAdjuntos.Dispose()
    End Sub

    ''' <summary>
    ''' Scans the lines for the first one whose served quantity differs from its quantity. On that
    ''' line the order and invoice buttons are shown and the scan stops. A fully served line hides
    ''' them, but the scan continues, so one pending line anywhere leaves the buttons visible.
    ''' </summary>
    Public Sub ComprobarBotonDoc()
        Dim i As Integer
        For i = 0 To gridDetallesView.RowCount
            If CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numServidas"))) <> CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(i, "numCantidad"))) Then
                ' The button is set visible and then overridden just below: creating several
                ' orders is offered only on rental quotes.
                nbCrearVariosPed.Visible = True
                cmdFacturarDoc.Visible = True
                cmdCrearFacDePresu.Visible = True
                slueSerieFac.Visible = True
                chkSeleccionLineas.Visible = True
                If chkAlquiler.Checked = True Then
                    nbCrearVariosPed.Visible = True
                Else
                    nbCrearVariosPed.Visible = False
                End If
                ' Once an invoice number exists, that number is shown and the invoice-from-quote
                ' controls are hidden. The same rule is applied in both branches.
                If txtNumFactuPresu.Text <> "" Then
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieFac.Visible = False
                Else
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieFac.Visible = True
                End If
                cmdFacturarDoc.Caption = objFunciones.TraducirTexto("Pedido", False)
                Exit For
            Else
                If txtNumFactuPresu.Text <> "" Then
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieFac.Visible = False
                Else
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieFac.Visible = True
                End If
                nbCrearVariosPed.Visible = False
                cmdFacturarDoc.Visible = False
                chkSeleccionLineas.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Totals are computed by CtlResumenIva1 from the quote lines and copied into the header
    ''' fields. With advanced calculation on, cost and profit are also summed from the lines.
    ''' Finally numDtoTotal is stored on the header.
    ''' </summary>
    Public Sub MostrarTotales()
        Dim strNumDocumento As String
        Dim StrSQL As String
        Dim DatTotales As DataTable
        Dim DatFila As DataRow
        If txtNumeroDoc <> "" Then
            strNumDocumento = txtNumeroDoc
        Else
            ' An unnumbered quote keeps its lines under the user's temporary number;
            ' ControlModificarLineas, RenumerarLineas and the line-adding handlers use the same
            ' fallback.
            strNumDocumento = objFunciones.UsuarioNum
        End If
        CtlResumenIva1.CalcularResumenIva("numTotalPresupuesto", "Pre Ven", strNumDocumento, "PreClientes", "ConPreClientes", "strNumPresupuesto", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio", CtlResumenIva1.txtPorRecargoFin.EditValue, CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        ' Discount and freight are both passed into the calculation and then overwritten with its
        ' results, so they end up as the calculated values.
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento
        If chkCalculoAvanzado.Checked = True Then
            StrSQL = "SELECT SUM(numBene) AS nBene, SUM(numSubTotal) AS nCoste FROM ConPreClientes WHERE strNumPresupuesto='" & strNumDocumento & "'"
            DatTotales = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
            ' An aggregate with no GROUP BY always yields one row; when there are no lines both
            ' sums are DBNull.
            If DatTotales.Rows.Count > 0 Then
                DatFila = DatTotales.Rows(0)
                txtTotalCosteCA.EditValue = DatFila("nCoste")
                txtTotalBeneCA.EditValue = DatFila("nBene")
            End If
        End If

        objFunciones.ExecuteSql("UPDATE PreClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumPresupuesto='" & strNumDocumento & "'", False, Nothing)
    End Sub

    ''' <summary>
    ''' Validates one edited line. If it passes, lot components are rescaled, prices are
    ''' recalculated for the whole quote and the totals are refreshed, and True is returned. Every
    ''' early Exit Function returns False, the Boolean default, and skips the recalculation.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        Dim ncantidad As Single
        If Me.CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) = True Then
                Exit Function
            End If
            If IsDBNull(gridDetallesView.GetRowCellValue(nRow, "numServidas")) = True Then
                Exit Function
            End If
            ' In edit mode a quantity cannot drop below what has already been served into orders.
            If CSng(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(gridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Pedidas", False, False, False, "", "")
                Me.MostrarDetalles()
                Return False
            End If
        End If
        If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True And objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "numCantidad")) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            Me.MostrarDetalles()
            Exit Function
        End If
        If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
            Dim StrSQL As String
            Dim dtLote As DataTable
            Dim drLote As DataRow
            Dim strNumPresu As String
            If txtNumeroDoc = "" Then
                strNumPresu = objFunciones.UsuarioNum
            Else
                strNumPresu = txtNumeroDoc
            End If
            If gridDetallesView.GetRowCellValue(nRow, "bolLote") = True Then
                ' The quantity stored in the database is taken as the old quantity and the grid
                ' value as the new one. Their ratio scales the lot's components.
                StrSQL = "SELECT numCantidad, nIdConPreCliente FROM ConPreClientes WHERE nIdConPreCliente= " & gridDetallesView.GetRowCellValue(nRow, "nIdConPreCliente") & " AND strNumPresupuesto ='" & strNumPresu & "'"
                dtLote = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
                For Each drLote In dtLote.Rows
                    ncantidad = objFunciones.QuitarNuloN(drLote("numCantidad"))
                Next
                Me.ModificarCantidadLotePresupuesto(strNumPresu, gridDetallesView.GetRowCellValue(nRow, "strReferencia"), gridDetallesView.GetRowCellValue(nRow, "numCantidad"), ncantidad, objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(nRow, "nIdLoteCon")))
            End If
        End If
        ' The document number field itself takes the temporary number, so the recalculation below
        ' targets the stored lines.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If
        modCalculos.RecalcularPrecios("SELECT strReferencia FROM ConPreClientes WHERE strNumPresupuesto='" & txtNumeroDoc & "'", "strNumPresupuesto", "nIdConPreCliente", txtNumeroDoc, "ConPreClientes", chkAlquiler.Checked, "numPrecio", False)
        MostrarTotales()
        Return True
    End Function

    ''' <summary>
    ''' Rescales every component line of a lot, matched on strLote and nIdLoteCon, to the lot's new
    ''' quantity. Each component becomes its quantity / nCantiOld * nCanti, rounded by CInt. For
    ''' example, 6 with a lot going from 2 to 3 gives 9, and 5 gives 7.5, which CInt rounds to 8.
    ''' </summary>
    Private Sub ModificarCantidadLotePresupuesto(ByVal sNumeroPresu As String, ByVal sLote As String, ByVal nCanti As Single, ByVal nCantiOld As Single, ByVal numIdLoteConPre As Long)
        Dim StrSQL As String
        Dim DatLotes As DataTable
        Dim DatFila As DataRow
        Dim nCantTmp As Single

        StrSQL = "SELECT nIdConPreCliente, numServidas, strReferencia, numCantidad, fecFechaFin, fecFechaInicio, nIdLoteCon FROM ConPreClientes WHERE strNumPresupuesto='" & sNumeroPresu & "' AND strLote='" & sLote & "' AND nIdLoteCon=" & numIdLoteConPre
        DatLotes = objFunciones.LlenarDataTable(StrSQL, False, Nothing)
        For Each DatFila In DatLotes.Rows
            nCantTmp = DatFila("numCantidad") / nCantiOld * nCanti
            ' CInt rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
            nCantTmp = CInt(nCantTmp)
            ' A component is never left below its served quantity, even when the lot shrinks.
            If DatFila("numServidas") > nCantTmp Then
                nCantTmp = DatFila("numServidas")
            End If
            StrSQL = "UPDATE ConPreClientes SET numCantidad=" & objFunciones.PuntosXComas(nCantTmp, False) & "  WHERE strNumPresupuesto='" & sNumeroPresu & "' AND strReferencia='" & DatFila("strReferencia") & "' AND nIdConPreCliente=" & DatFila("nIdConPreCliente") & " AND nIdLoteCon=" & numIdLoteConPre

            objFunciones.ExecuteSql(StrSQL, False, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Line numbers are rewritten to follow the grid's current order. All numbers are first reset
    ''' to 0, then 1 to n are written row by row. A wait form is shown for more than 40 rows.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)
        Dim StrSQL As String
        Dim i As Integer

        With gridDetallesView
            If gridDetallesView.RowCount = 0 Then Exit Sub
            If gridDetallesView.RowCount > 40 Then
                modInicio.AbrirFrmEspere()
            End If
            StrSQL = "UPDATE ConPreClientes Set nNumLineaDocumento=0 WHERE strNumPresupuesto='" & txtNumeroDoc & "'"
            objFunciones.ExecuteSql(StrSQL, False, Nothing)
            For i = 0 To gridDetallesView.RowCount - 1
                ' Each row is focused so its id can be read with GetFocusedRowCellValue; the last
                ' row stays focused afterwards.
                .FocusedRowHandle = i
                If txtNumeroDoc <> "" Then
                    StrSQL = "UPDATE ConPreClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente") & " AND strNumPresupuesto='" & txtNumeroDoc & "'"
                Else
                    StrSQL = "UPDATE ConPreClientes SET nNumLineaDocumento=" & i + 1 & " WHERE nIdConPreCliente=" & gridDetallesView.GetFocusedRowCellValue("nIdConPreCliente") & " AND strNumPresupuesto='" & objFunciones.UsuarioNum & "'"
                End If
                objFunciones.ExecuteSql(StrSQL, False, Nothing)
            Next
            If gridDetallesView.RowCount > 40 Then
                modInicio.CerrarFrmEspere()
            End If
        End With
        ' Unless the caller asks to stay, line-moving mode ends and drag and drop is re-enabled.
        If Not bNoSalirModo Then
            bMoverLineasActivado = False
            gridDetalles.AllowDrop = True
        End If
    End Sub


#End Region

End Class
