' Event handlers and loaders for the detail grid and VAT summary of a quote document. In any bar
' mode other than "CONSULTAS", edits to discount, shipping, surcharge, withholding or VAT regime
' call CalcularIva. CalcularIva runs RecalcularIva over the ConPreClientes lines, then reloads the
' grid through MostrarDetalles and the totals through MostrarTotales. In "CONSULTAS" mode the same
' handlers put back the value stored in PreClientes for the document in txtNumeroDoc.
' MostrarDetalles shares bPrimeraVez and nNumLineaDocumento with the rest of the class: the first
' flag limits its column-hiding block to loads where it is False, and the second holds the next
' line position after each load.
Imports DevExpress.XtraGrid.Views.Grid
Imports Google
Imports Newtonsoft.Json
Imports modInicio
Imports modGlobalFunctions
Imports modCalculos
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Emf
Imports DevExpress.XtraUpdateCenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraNavBar
Imports Funciones.clsFunciones
Imports Funciones
Imports System.Net.Mail
Partial Public Class ctlPresuEventos
    Inherits XtraUserControl

    ''' <summary>
    ''' Runs when the financing surcharge field in the VAT summary control loses focus. Outside
    ''' query mode the new percentage feeds a full recalculation. In query mode the edit is
    ''' discarded.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            ' Passes table PreClientes, field numPorRecFin and key strNumPresupuesto with
            ' txtNumeroDoc to objFunciones.Vinculo. The result overwrites whatever the user typed,
            ' so a read-only view keeps showing the saved value.
            Me.CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PreClientes", "numPorRecFin", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the surcharge handler, applied to the withholding percentage.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            ' Restores numPorRetencion from PreClientes for the current document number, undoing
            ' the edit while in query mode.
            Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("PreClientes", "numPorRetencion", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Colours the contract status label by the combo text and copies that text into the
    ''' signed-date editor's label.
    ''' </summary>
    Private Sub cboEstadoContrato_TextChanged(sender As Object, e As EventArgs) Handles cboEstadoContrato.TextChanged
        ' An empty status is forced to "Pendiente". Assigning Text re-raises TextChanged, so the
        ' handler runs again with "Pendiente" and paints the label red on that pass.
        If cboEstadoContrato.Text = "" Then cboEstadoContrato.Text = "Pendiente"
        ' Each known status gets its own colour. Any other text, including a typed value that is
        ' not one of the four, leaves the label transparent.
        Select Case cboEstadoContrato.Text
            Case "Pendiente"
                Me.lblEstadoContrato.Appearance.BackColor = Color.Red
            Case "Firmado / Recibido"
                Me.lblEstadoContrato.Appearance.BackColor = Color.Gold
            Case "Enviado"
                Me.lblEstadoContrato.Appearance.BackColor = Color.LimeGreen
            Case "Rechazado"
                Me.lblEstadoContrato.Appearance.BackColor = Color.Black
            Case Else
                Me.lblEstadoContrato.Appearance.BackColor = Color.Transparent
        End Select


        ' Mirrors the status text onto the date editor's advanced-mode label, so the date field
        ' reads, for example, "Enviado" next to the date.
        Me.dtFContratoFirmado.Properties.AdvancedModeOptions.Label = cboEstadoContrato.Text
    End Sub

    ''' <summary>
    ''' Unlike the contract handler, an empty text is not replaced here. It falls to Case Else and
    ''' gives a transparent label.
    ''' </summary>
    Private Sub cboEstado_TextChanged(sender As Object, e As EventArgs) Handles cboEstado.TextChanged
        Select Case cboEstado.Text
            Case "Pendiente"
                Me.lblEstado.BackColor = Color.Red
            Case "Confirmado"
                Me.lblEstado.BackColor = Color.Gold
            Case "Finalizado"
                Me.lblEstado.BackColor = Color.LimeGreen
            Case "Rechazado"
                Me.lblEstado.BackColor = Color.Black
            Case "En Proceso"
                Me.lblEstado.BackColor = Color.Orange
            Case Else
                Me.lblEstado.BackColor = Color.Transparent
        End Select
    End Sub

    ''' <summary>
    ''' Only shows or hides the selection checkbox column. MostrarDetalles resets the checkbox to
    ''' False on every load, which runs this handler again whenever the value actually changes.
    ''' </summary>
    Private Sub chkSeleccionLineas_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeleccionLineas.CheckedChanged
        If chkSeleccionLineas.Checked Then
            Me.gridDetallesView.Columns.Item("bolSeleccionLinea").Visible = True
        Else
            Me.gridDetallesView.Columns.Item("bolSeleccionLinea").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' QueryCloseUp fires as the regime dropdown is about to close. Outside query mode the VAT
    ''' recalculation runs first and the special prices are recalculated after it.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            ' In query mode the stored strRegiIva for the document is put back, and the user is
            ' told why. e.Cancel is left untouched, so the dropdown still closes.
            Me.cboRegiIva.Text = objFunciones.Vinculo("PreClientes", "strRegiIva", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' The commercial discount amount follows the same rule: recalculate when editable, otherwise
    ''' restore numDescuentoPP from PreClientes.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtImpDtoComercial.EditValue = objFunciones.Vinculo("PreClientes", "numDescuentoPP", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Percentage counterpart of the discount handler above; in query mode it restores numPorDtoPP.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPorDtoComerial.EditValue = objFunciones.Vinculo("PreClientes", "numPorDtoPP", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Shipping cost takes part in the VAT totals, so leaving the field recalculates outside query
    ''' mode and restores numPortes inside it.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs) Handles txtPortes.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            Me.txtPortes.EditValue = objFunciones.Vinculo("PreClientes", "numPortes", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Toggles the cost, supplier-discount and margin columns and the profit panel.
    ''' </summary>
    Private Sub chkCalculoAvanzado_CheckedChanged(sender As Object, e As EventArgs) Handles chkCalculoAvanzado.CheckedChanged
        ' With an empty grid nothing changes. MostrarDetalles repeats the same visibility logic on
        ' every load, so the checkbox state is applied once lines exist.
        If Me.gridDetallesView.RowCount = 0 Then Exit Sub

        If chkCalculoAvanzado.Checked = True Then
            ' Users flagged bNoVerPrecios never get the cost and margin columns, even with the box
            ' ticked. Unticking still hides them for every user.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                Me.gridDetallesView.Columns.Item("numPorDtoProve").Visible = True
                Me.gridDetallesView.Columns.Item("numSubTotal").Visible = True
                Me.gridDetallesView.Columns.Item("numBene").Visible = True
                Me.PanelBeneficio.Visible = True
                Me.chkCalculoAvanzado.Visible = True
            End If
        Else
            Me.gridDetallesView.Columns.Item("numPorDtoProve").Visible = False
            Me.gridDetallesView.Columns.Item("numSubTotal").Visible = False
            Me.gridDetallesView.Columns.Item("numBene").Visible = False
            Me.PanelBeneficio.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' A non-empty invoice number means the quote has already been invoiced. The number and the "go
    ''' to invoice" button appear, and the create-invoice button and its series selector are hidden.
    ''' </summary>
    Private Sub txtNumFactuPresu_TextChanged(sender As Object, e As EventArgs) Handles txtNumFactuPresu.TextChanged
        If Me.txtNumFactuPresu.Text <> "" Then
            Me.txtNumFactuPresu.Visible = True
            Me.cmdIrFactura.Visible = True
            Me.cmdCrearFacDePresu.Visible = False
            Me.slueSerieFac.Visible = False
        Else
            Me.txtNumFactuPresu.Visible = False
            Me.cmdIrFactura.Visible = False
            Me.cmdCrearFacDePresu.Visible = True
            Me.slueSerieFac.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the sales invoice whose number is shown in txtNumFactuPresu; the button is only
    ''' visible when that text is non-empty.
    ''' </summary>
    Private Sub cmdIrFactura_Click(sender As Object, e As EventArgs) Handles cmdIrFactura.Click
        AbrirFacturaVenta(Me.txtNumFactuPresu.Text)
    End Sub

    ''' <summary>
    ''' An event id greater than zero shows the CRM navigation item and the id field; zero or
    ''' negative hides both.
    ''' </summary>
    Private Sub txtIdEvento_TextChanged(sender As Object, e As EventArgs) Handles txtIdEvento.TextChanged
        If Me.txtIdEvento.EditValue > 0 Then
            Me.nbCrm.Visible = True
            Me.txtIdEvento.Visible = True
        Else
            Me.nbCrm.Visible = False
            Me.txtIdEvento.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the follow-up conversation entries of one quote onto a new document recorded as type
    ''' "Pedido Venta".
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)
        Dim strSQL As String
        Dim dTablConver As DataTable
        Dim dRow As DataRow

        ' Single quotes in the document number are doubled before being embedded, so a number such
        ' as O'1 becomes O''1 inside the SQL literal. Rows are read newest first by fecFechaSeg.
        strSQL = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Presupuesto Venta' ORDER BY fecFechaSeg DESC"
        dTablConver = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        ' With no follow-up rows nothing is inserted and the method simply returns.
        If dTablConver.Rows.Count > 0 Then

            For Each dRow In dTablConver.Rows
                ' Only the comment text and the new document number reach InsertaConversa. The
                ' original date, time and user columns are selected but not passed on.
                InsertaConversa(dRow.Item("strComentariosSeg"), strNumDocNew, "Pedido Venta")
            Next
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the detail grid for the current quote and then sets column, tab, panel and button
    ''' visibility from checkboxes, bar mode and user configuration. Ends by setting
    ''' nNumLineaDocumento from the last row.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim strSQL As String
        Dim dsADO As DataSet
        Dim sDatosGridView As DiseñoGrid

        dsADO = New DataSet
        ' When no document number is set, objFunciones.UsuarioNum is stored in txtNumeroDoc
        ' itself. The query below then filters on that value, and it stays in place for later
        ' calls.
        If txtNumeroDoc = "" Then txtNumeroDoc = objFunciones.UsuarioNum
        ' Grid sorting is cleared so the rows keep the ORDER BY of the query. The last-row step at
        ' the end of this method depends on that order.
        gridDetallesView.ClearSorting()

        ' strGrupoRef and strSubGrupoRef are selected twice. The aliased copies GrupoRef and
        ' SubGrupoRef feed separate narrow lookup columns, while the originals stay as plain text
        ' columns.
        strSQL = "SELECT numPrecioTarifa, cHora, cLocal, cPobla, cDura, strFormulaDto, bolSeleccionLinea, sDispo, numPorDtoGasto1, numPorDtoGasto2, nIdConPreCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumPresupuesto, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, numPrecio, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, nNumLineaDocumento, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, strSuministrado, numSubTotal, numBene, numPorDtoProve, bNoImprimirLinea FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(Me.txtNumeroDoc, "'", "''") & "'   ORDER BY nNumLineaDocumento, nIdConPreCliente"

        ' ReDim (48, 3) gives 49 rows by 4 columns. Each row holds caption, field name, width in
        ' pixels and editor type for one grid column.
        ReDim sDatosGridView.sDatosGridView(48, 3)
        sDatosGridView.sDatosGridView(0, 0) = "Nº" : sDatosGridView.sDatosGridView(0, 1) = "nNumLineaDocumento" : sDatosGridView.sDatosGridView(0, 2) = "70" : sDatosGridView.sDatosGridView(0, 3) = "Entero"
        sDatosGridView.sDatosGridView(1, 0) = "Seleccionar Línea" : sDatosGridView.sDatosGridView(1, 1) = "bolSeleccionLinea" : sDatosGridView.sDatosGridView(1, 2) = "140" : sDatosGridView.sDatosGridView(1, 3) = "CheckBox"
        ' Image columns such as imgImagenes, imgNoDisponibles, imgImagen and imgGrupoRef are not
        ' in the SELECT. They are declared as Object columns that the grid helper handles.
        sDatosGridView.sDatosGridView(2, 0) = " " : sDatosGridView.sDatosGridView(2, 1) = "imgImagenes" : sDatosGridView.sDatosGridView(2, 2) = "25" : sDatosGridView.sDatosGridView(2, 3) = "Object"
        sDatosGridView.sDatosGridView(3, 0) = "DISPONIBLES" : sDatosGridView.sDatosGridView(3, 1) = "sDispo" : sDatosGridView.sDatosGridView(3, 2) = "90" : sDatosGridView.sDatosGridView(3, 3) = "Texto"
        sDatosGridView.sDatosGridView(4, 0) = "Referencia" : sDatosGridView.sDatosGridView(4, 1) = "strReferencia" : sDatosGridView.sDatosGridView(4, 2) = "100" : sDatosGridView.sDatosGridView(4, 3) = "Texto"
        sDatosGridView.sDatosGridView(5, 0) = " " : sDatosGridView.sDatosGridView(5, 1) = "imgNoDisponibles" : sDatosGridView.sDatosGridView(5, 2) = "25" : sDatosGridView.sDatosGridView(5, 3) = "Object"
        sDatosGridView.sDatosGridView(6, 0) = "Descripción" : sDatosGridView.sDatosGridView(6, 1) = "strDescripcion" : sDatosGridView.sDatosGridView(6, 2) = "300" : sDatosGridView.sDatosGridView(6, 3) = "Memo"
        sDatosGridView.sDatosGridView(7, 0) = "Cantidad" : sDatosGridView.sDatosGridView(7, 1) = "numCantidad" : sDatosGridView.sDatosGridView(7, 2) = "100" : sDatosGridView.sDatosGridView(7, 3) = "Cantidad"
        sDatosGridView.sDatosGridView(8, 0) = " " : sDatosGridView.sDatosGridView(8, 1) = "imgImagen" : sDatosGridView.sDatosGridView(8, 2) = "25" : sDatosGridView.sDatosGridView(8, 3) = "Object"
        sDatosGridView.sDatosGridView(9, 0) = "Pedidas" : sDatosGridView.sDatosGridView(9, 1) = "numServidas" : sDatosGridView.sDatosGridView(9, 2) = "90" : sDatosGridView.sDatosGridView(9, 3) = "Cantidad"
        sDatosGridView.sDatosGridView(10, 0) = "Precio" : sDatosGridView.sDatosGridView(10, 1) = "numPrecio" : sDatosGridView.sDatosGridView(10, 2) = "80" : sDatosGridView.sDatosGridView(10, 3) = "Precio"
        sDatosGridView.sDatosGridView(11, 0) = "% Dto." : sDatosGridView.sDatosGridView(11, 1) = "numDto" : sDatosGridView.sDatosGridView(11, 2) = "80" : sDatosGridView.sDatosGridView(11, 3) = "Porcentaje"
        sDatosGridView.sDatosGridView(12, 0) = "% Gastos 1" : sDatosGridView.sDatosGridView(12, 1) = "numPorDtoGasto1" : sDatosGridView.sDatosGridView(12, 2) = "100" : sDatosGridView.sDatosGridView(12, 3) = "Porcentaje"
        sDatosGridView.sDatosGridView(13, 0) = "% Gastos 2" : sDatosGridView.sDatosGridView(13, 1) = "numPorDtoGasto2" : sDatosGridView.sDatosGridView(13, 2) = "100" : sDatosGridView.sDatosGridView(13, 3) = "Porcentaje"
        sDatosGridView.sDatosGridView(14, 0) = "Importe" : sDatosGridView.sDatosGridView(14, 1) = "numImporte" : sDatosGridView.sDatosGridView(14, 2) = "90" : sDatosGridView.sDatosGridView(14, 3) = "Importe"
        sDatosGridView.sDatosGridView(15, 0) = "% Dto. Prov." : sDatosGridView.sDatosGridView(15, 1) = "numPorDtoProve" : sDatosGridView.sDatosGridView(15, 2) = "110" : sDatosGridView.sDatosGridView(15, 3) = "Porcentaje"
        sDatosGridView.sDatosGridView(16, 0) = "Coste" : sDatosGridView.sDatosGridView(16, 1) = "numSubTotal" : sDatosGridView.sDatosGridView(16, 2) = "75" : sDatosGridView.sDatosGridView(16, 3) = "Importe"
        sDatosGridView.sDatosGridView(17, 0) = "Imp. Benef. - Dto." : sDatosGridView.sDatosGridView(17, 1) = "numBene" : sDatosGridView.sDatosGridView(17, 2) = "130" : sDatosGridView.sDatosGridView(17, 3) = "Importe"
        sDatosGridView.sDatosGridView(18, 0) = "Días" : sDatosGridView.sDatosGridView(18, 1) = "numDiasAlq" : sDatosGridView.sDatosGridView(18, 2) = "90" : sDatosGridView.sDatosGridView(18, 3) = "Entero"
        sDatosGridView.sDatosGridView(19, 0) = "Coef." : sDatosGridView.sDatosGridView(19, 1) = "numCoeficiente" : sDatosGridView.sDatosGridView(19, 2) = "80" : sDatosGridView.sDatosGridView(19, 3) = "Cantidad"
        sDatosGridView.sDatosGridView(20, 0) = "F. Inicio" : sDatosGridView.sDatosGridView(20, 1) = "fecFechaInicio" : sDatosGridView.sDatosGridView(20, 2) = "90" : sDatosGridView.sDatosGridView(20, 3) = "Fecha"
        sDatosGridView.sDatosGridView(21, 0) = "F. Fin" : sDatosGridView.sDatosGridView(21, 1) = "fecFechaFin" : sDatosGridView.sDatosGridView(21, 2) = "90" : sDatosGridView.sDatosGridView(21, 3) = "Fecha"
        sDatosGridView.sDatosGridView(22, 0) = "L" : sDatosGridView.sDatosGridView(22, 1) = "bolLote" : sDatosGridView.sDatosGridView(22, 2) = "30" : sDatosGridView.sDatosGridView(22, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(23, 0) = "ID Lote" : sDatosGridView.sDatosGridView(23, 1) = "nIdLoteCon" : sDatosGridView.sDatosGridView(23, 2) = "70" : sDatosGridView.sDatosGridView(23, 3) = "Entero"
        sDatosGridView.sDatosGridView(24, 0) = "ID Línea" : sDatosGridView.sDatosGridView(24, 1) = "nIdConPreCliente" : sDatosGridView.sDatosGridView(24, 2) = "30" : sDatosGridView.sDatosGridView(24, 3) = "Entero"
        ' The GrupoRef and SubGrupoRef entries bind to the aliased query columns and later receive
        ' the lookup editors filled from the GrupoRef and SubGrupoRef tables.
        sDatosGridView.sDatosGridView(25, 0) = "ↆ" : sDatosGridView.sDatosGridView(25, 1) = "GrupoRef" : sDatosGridView.sDatosGridView(25, 2) = "20" : sDatosGridView.sDatosGridView(25, 3) = "Memo"
        sDatosGridView.sDatosGridView(26, 0) = "Grupo Referencia" : sDatosGridView.sDatosGridView(26, 1) = "strGrupoRef" : sDatosGridView.sDatosGridView(26, 2) = "200" : sDatosGridView.sDatosGridView(26, 3) = "Memo"
        sDatosGridView.sDatosGridView(27, 0) = " " : sDatosGridView.sDatosGridView(27, 1) = "imgGrupoRef" : sDatosGridView.sDatosGridView(27, 2) = "25" : sDatosGridView.sDatosGridView(27, 3) = "Object"
        sDatosGridView.sDatosGridView(28, 0) = "ↆ" : sDatosGridView.sDatosGridView(28, 1) = "SubGrupoRef" : sDatosGridView.sDatosGridView(28, 2) = "20" : sDatosGridView.sDatosGridView(28, 3) = "Memo"
        sDatosGridView.sDatosGridView(29, 0) = "SubGrupo Referencia" : sDatosGridView.sDatosGridView(29, 1) = "strSubGrupoRef" : sDatosGridView.sDatosGridView(29, 2) = "200" : sDatosGridView.sDatosGridView(29, 3) = "Memo"
        ' bNoImprimirLinea gets a blank caption here because its header shows a printer icon
        ' instead. The icon is set only in the first-load block below.
        sDatosGridView.sDatosGridView(30, 0) = " " : sDatosGridView.sDatosGridView(30, 1) = "bNoImprimirLinea" : sDatosGridView.sDatosGridView(30, 2) = "80" : sDatosGridView.sDatosGridView(30, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(31, 0) = "Alternativa / Suministrado por" : sDatosGridView.sDatosGridView(31, 1) = "strSuministrado" : sDatosGridView.sDatosGridView(31, 2) = "200" : sDatosGridView.sDatosGridView(31, 3) = "Memo"
        sDatosGridView.sDatosGridView(32, 0) = "Lote" : sDatosGridView.sDatosGridView(32, 1) = "strLote" : sDatosGridView.sDatosGridView(32, 2) = "80" : sDatosGridView.sDatosGridView(32, 3) = "Texto"
        sDatosGridView.sDatosGridView(33, 0) = "Almacén" : sDatosGridView.sDatosGridView(33, 1) = "numCdAlmacen" : sDatosGridView.sDatosGridView(33, 2) = "120" : sDatosGridView.sDatosGridView(33, 3) = "Entero"
        sDatosGridView.sDatosGridView(34, 0) = "Nº Presupueto" : sDatosGridView.sDatosGridView(34, 1) = "strNumPresupuesto" : sDatosGridView.sDatosGridView(34, 2) = "90" : sDatosGridView.sDatosGridView(34, 3) = "Texto"
        sDatosGridView.sDatosGridView(35, 0) = "N" : sDatosGridView.sDatosGridView(35, 1) = "bolNegrita" : sDatosGridView.sDatosGridView(35, 2) = "30" : sDatosGridView.sDatosGridView(35, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(36, 0) = "S" : sDatosGridView.sDatosGridView(36, 1) = "bolSubRayado" : sDatosGridView.sDatosGridView(36, 2) = "30" : sDatosGridView.sDatosGridView(36, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(37, 0) = "I" : sDatosGridView.sDatosGridView(37, 1) = "bolItalica" : sDatosGridView.sDatosGridView(37, 2) = "30" : sDatosGridView.sDatosGridView(37, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(38, 0) = "T" : sDatosGridView.sDatosGridView(38, 1) = "bolTachado" : sDatosGridView.sDatosGridView(38, 2) = "30" : sDatosGridView.sDatosGridView(38, 3) = "CheckBox"
        sDatosGridView.sDatosGridView(39, 0) = "Fuente" : sDatosGridView.sDatosGridView(39, 1) = "strFuenteDescri" : sDatosGridView.sDatosGridView(39, 2) = "90" : sDatosGridView.sDatosGridView(39, 3) = "Texto"
        sDatosGridView.sDatosGridView(40, 0) = "FuenteSize" : sDatosGridView.sDatosGridView(40, 1) = "numFuenteSize" : sDatosGridView.sDatosGridView(40, 2) = "70" : sDatosGridView.sDatosGridView(40, 3) = "Cantidad"
        sDatosGridView.sDatosGridView(41, 0) = "ColorFuente" : sDatosGridView.sDatosGridView(41, 1) = "numColorFuente" : sDatosGridView.sDatosGridView(41, 2) = "70" : sDatosGridView.sDatosGridView(41, 3) = "Entero"
        sDatosGridView.sDatosGridView(42, 0) = "ColorFondo" : sDatosGridView.sDatosGridView(42, 1) = "numColorFondo" : sDatosGridView.sDatosGridView(42, 2) = "70" : sDatosGridView.sDatosGridView(42, 3) = "Entero"
        sDatosGridView.sDatosGridView(43, 0) = "Ref. Proveedor" : sDatosGridView.sDatosGridView(43, 1) = "strRefFabricante" : sDatosGridView.sDatosGridView(43, 2) = "140" : sDatosGridView.sDatosGridView(43, 3) = "Texto"
        sDatosGridView.sDatosGridView(44, 0) = "Hora" : sDatosGridView.sDatosGridView(44, 1) = "cHora" : sDatosGridView.sDatosGridView(44, 2) = "80" : sDatosGridView.sDatosGridView(44, 3) = "Memo"
        sDatosGridView.sDatosGridView(45, 0) = "Localización" : sDatosGridView.sDatosGridView(45, 1) = "cLocal" : sDatosGridView.sDatosGridView(45, 2) = "120" : sDatosGridView.sDatosGridView(45, 3) = "Memo"
        sDatosGridView.sDatosGridView(46, 0) = "Población" : sDatosGridView.sDatosGridView(46, 1) = "cPobla" : sDatosGridView.sDatosGridView(46, 2) = "100" : sDatosGridView.sDatosGridView(46, 3) = "Memo"
        sDatosGridView.sDatosGridView(47, 0) = "Duración" : sDatosGridView.sDatosGridView(47, 1) = "cDura" : sDatosGridView.sDatosGridView(47, 2) = "100" : sDatosGridView.sDatosGridView(47, 3) = "Memo"
        sDatosGridView.sDatosGridView(48, 0) = "Precio Tarifa" : sDatosGridView.sDatosGridView(48, 1) = "numPrecioTarifa" : sDatosGridView.sDatosGridView(48, 2) = "120" : sDatosGridView.sDatosGridView(48, 3) = "Precio"

        ' Clearing DataSource first drops the previous binding, so CrearColumnasGrid works on an
        ' empty grid before returning the new source.
        gridDetalles.DataSource = Nothing
        ' CrearColumnasGrid receives the column spec, the table ConPreClientes, the SQL and
        ' bPrimeraVez, and returns the data source bound to the grid.
        gridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(gridDetalles, gridDetallesView, "", sDatosGridView.sDatosGridView, "", "ConPreClientes", strSQL, False, bPrimeraVez, False, False, False, Nothing)

        ' The availability check button is hidden on every reload.
        Me.cmdComprobarDispo.Visible = False

        strSQL = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Attaches lookup editors to the GrupoRef and SubGrupoRef columns, both showing and
        ' storing the description text.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        strSQL = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        strSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The warehouse column stores numCdAlmacen but displays strNomAlmacen taken from the
        ' Almacenes table.
        objDesignerGridBand.LlenarSlueEnGrid(strSQL, gridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The caption shows the loaded row count; 12 lines give "12 ARTICULOS".
        gridDetallesView.ViewCaption = gridDetallesView.RowCount & " ARTICULOS"
        ' This block runs only while bPrimeraVez is False. Bolding, font, colour, key and lot
        ' columns are hidden and the column configuration is loaded here, and the flag is set True
        ' further down.
        If bPrimeraVez = False Then
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
            Me.gridDetallesView.Columns.Item("bolLote").Visible = False
            Me.gridDetallesView.Columns.Item("nIdLoteCon").Visible = False

            Me.gridDetallesView.Columns.Item("bolNegrita").Visible = False
            Me.gridDetallesView.Columns.Item("bolSubRayado").Visible = False
            Me.gridDetallesView.Columns.Item("bolItalica").Visible = False
            Me.gridDetallesView.Columns.Item("bolTachado").Visible = False
            Me.gridDetallesView.Columns.Item("strFuenteDescri").Visible = False
            Me.gridDetallesView.Columns.Item("numFuenteSize").Visible = False
            Me.gridDetallesView.Columns.Item("numColorFuente").Visible = False
            Me.gridDetallesView.Columns.Item("numColorFondo").Visible = False

            Me.gridDetallesView.Columns.Item("nNumLineaDocumento").Visible = False

            ' The print-exclusion column shows a right-aligned printer icon in its header instead
            ' of caption text.
            Me.gridDetallesView.Columns.Item("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
            Me.gridDetallesView.Columns.Item("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
            Me.gridDetallesView.Columns.Item("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far

            Me.gridDetallesView.Columns.Item("strNumPresupuesto").Visible = False
            Me.gridDetallesView.Columns.Item("nIdConPreCliente").Visible = False

            ' For users allowed to see prices, the two general-expense percentage columns follow
            ' chkGastosGenerales. Otherwise every price column is switched off and the footer
            ' frame hidden.
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                If Me.chkGastosGenerales.Checked = True Then
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = True
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = True
                Else
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = False
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = False
                End If
            Else
                objDesignerGridBand.ApagarColumnasPrecios(gridDetalles)
                Me.NavigationFramePie.Visible = False
            End If
            Me.gridDetallesView.Columns.Item("sDispo").Visible = False
        End If

        ' Rental quotes show coefficient, rental days and start and end dates. Non-rental quotes
        ' hide all four, and this runs on every load.
        If Me.chkAlquiler.Checked = False Then
            Me.gridDetallesView.Columns.Item("numCoeficiente").Visible = False
            Me.gridDetallesView.Columns.Item("numDiasAlq").Visible = False
            Me.gridDetallesView.Columns.Item("fecFechaFin").Visible = False
            Me.gridDetallesView.Columns.Item("fecFechaInicio").Visible = False
        Else
            Me.gridDetallesView.Columns.Item("numCoeficiente").Visible = True
            Me.gridDetallesView.Columns.Item("numDiasAlq").Visible = True
            Me.gridDetallesView.Columns.Item("fecFechaFin").Visible = True
            Me.gridDetallesView.Columns.Item("fecFechaInicio").Visible = True
        End If

        ' The not-available marker is shown only when availability control is enabled in the
        ' general configuration and the quote is a rental.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And Me.chkAlquiler.Checked = True Then
            Me.gridDetallesView.Columns.Item("imgNoDisponibles").Visible = True
        Else
            Me.gridDetallesView.Columns.Item("imgNoDisponibles").Visible = False
        End If

        ' An empty quote hides the VAT summary, contract and invoicing tabs; any row brings them
        ' back.
        If Me.gridDetallesView.RowCount = 0 Then
            Me.TabResumenIva.PageVisible = False
            Me.TabContrato.PageVisible = False
            Me.TabFacturacion.PageVisible = False
        Else
            Me.TabResumenIva.PageVisible = True
            Me.TabContrato.PageVisible = True
            Me.TabFacturacion.PageVisible = True
        End If
        ' Users without price access lose the VAT summary tab even when lines exist; this
        ' overrides the row-count rule just above.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then Me.TabResumenIva.PageVisible = False

        ' From here on, later calls skip the first-load block and pass True to CrearColumnasGrid.
        bPrimeraVez = True

        Me.scBuscarDetalles.Visible = True
        ' This makes the footer visible again even if the first-load block hid it for no-price
        ' users. The check further down hides it once more, so the order of these steps decides
        ' the final state.
        Me.NavigationFramePie.Visible = True
        ' In "ALTAS" mode the form is passed False while no lines exist and True once there is at
        ' least one.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If Me.gridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        ' The selection column is made editable but hidden. Unticking chkSeleccionLineas next
        ' keeps the checkbox consistent with the hidden column.
        Me.gridDetallesView.Columns.Item("bolSeleccionLinea").OptionsColumn.AllowEdit = True
        Me.gridDetallesView.Columns.Item("bolSeleccionLinea").Visible = False

        Me.chkSeleccionLineas.Checked = False

        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            Me.NavigationFramePie.Visible = False
            Me.nbInfoPendientes.Visible = False
        End If

        ' Repeats the advanced-calculation visibility rule of the checkbox handler, so a reload
        ' applies the current checkbox state even though the handler exits early on an empty grid.
        If Me.chkCalculoAvanzado.Checked = True Then
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                Me.gridDetallesView.Columns.Item("numPorDtoProve").Visible = True
                Me.gridDetallesView.Columns.Item("numSubTotal").Visible = True
                Me.gridDetallesView.Columns.Item("numBene").Visible = True
                Me.PanelBeneficio.Visible = True
                Me.chkCalculoAvanzado.Visible = True
            End If
        Else
            Me.gridDetallesView.Columns.Item("numPorDtoProve").Visible = False
            Me.gridDetallesView.Columns.Item("numSubTotal").Visible = False
            Me.gridDetallesView.Columns.Item("numBene").Visible = False
            Me.PanelBeneficio.Visible = False
        End If

        ' The expense columns are only turned on here, when the box is ticked and prices are
        ' visible. With the box unticked this block leaves them as earlier steps set them.
        If Me.chkGastosGenerales.Checked = True Then
            If Not objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                If Me.chkGastosGenerales.Checked = True Then
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = True
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = True
                Else
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto1").Visible = False
                    Me.gridDetallesView.Columns.Item("numPorDtoGasto2").Visible = False
                End If
            End If
        End If
        ' Focus moves to the last row so its handle gives the next line position. With 5 rows the
        ' handles run 0 to 4, the last is 4, and nNumLineaDocumento becomes 5.
        Me.gridDetallesView.MoveLast()
        If Me.gridDetallesView.IsValidRowHandle(Me.gridDetallesView.FocusedRowHandle) Then
            nNumLineaDocumento = Me.gridDetallesView.FocusedRowHandle + 1
        Else
            nNumLineaDocumento = 0
        End If
    End Sub

    ''' <summary>
    ''' Needs a selected VAT type and a non-empty regime. Without either, nothing is recalculated
    ''' and the grid is not reloaded.
    ''' </summary>
    Private Sub CalcularIva()
        If Not slueTipoIva.EditValue Is Nothing And cboRegiIva.Text <> "" Then
            ' RecalcularIva is skipped when the customer code converts to 0, but the grid and
            ' totals are still reloaded below. It receives the line table, key columns and the
            ' Clientes table to rewrite line VAT for the current document.
            If CInt(txtCodigo.EditValue) <> 0 Then
                RecalcularIva(txtCodigo.EditValue, cboRegiIva.Text, chkMonoIva.EditValue, txtNumeroDoc, chkAlquiler.Checked, "ConPreClientes", "strNumPresupuesto", "nIdConPreCliente", slueTipoIva.EditValue, "Clientes", "numCdCliente", "numPrecio")
            End If
            ' Details are reloaded before the totals, so MostrarTotales runs after the grid shows
            ' the recalculated lines.
            MostrarDetalles()
            MostrarTotales()
        End If
    End Sub

End Class
