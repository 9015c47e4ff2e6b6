' Event handlers for the order screen's detail grid, side navigation bar, maintenance toolbar and
' footer entry fields. Most handlers check CtlBarraMtoGestion1.ModoBarra and do nothing, or only
' hide controls, while it reads "CONSULTAS", so edits happen only in the other modes. Grid events
' store the focused row, column and clicked field in shared fields (eRow, eCol, nRow, sColActiva,
' nNumLineaDocumento) for use by other routines. Clicking a grid cell picks the NavigationFramePie
' page: 2 for line text formatting, 1 for special prices, 0 otherwise. Toolbar clicks go to the
' Altas, Editar, Eliminar, Cancelar, Validar and Imprimir routines.
Imports System.ComponentModel
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Sets up the linked-documents form while the wait form is showing, then closes the wait form
    ''' before the modal dialog opens, so the dialog is never covered. The grid is made read-only,
    ''' and the client and supplier document tabs are hidden.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        AbrirFrmEspere()
        Dim frmPertenencias As New frmDocVinculados
        frmPertenencias.CtlDocumentosVinculos.chkArchivados.Visible = False
        frmPertenencias.CtlDocumentosVinculos.lblCli.Visible = False
        frmPertenencias.CtlDocumentosVinculos.lblPro.Visible = False
        frmPertenencias.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frmPertenencias.CtlDocumentosVinculos.tnpDocProve.Visible = False
        frmPertenencias.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = System.Drawing.Color.LimeGreen
        frmPertenencias.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = System.Drawing.Color.White
        frmPertenencias.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        ' The SQL filter matches the current order number, with any single quote doubled so the
        ' literal stays well formed.
        frmPertenencias.CtlDocumentosVinculos.sFiltro = " WHERE PedClientes.strNumPedido='" & Replace(txtNumeroDoc, "'", "''") & "'"
        frmPertenencias.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        frmPertenencias.CtlDocumentosVinculos.nCodCliPro = CLng(objFunciones.QuitarNuloN(txtCodigo.EditValue))
        ' The filter, number and client code are assigned first because InicializaRejillaPedidoV
        ' is called after them.
        frmPertenencias.CtlDocumentosVinculos.InicializaRejillaPedidoV()
        frmPertenencias.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        frmPertenencias.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frmPertenencias.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        CerrarFrmEspere()
        frmPertenencias.ShowDialog()
    End Sub

    ''' <summary>
    ''' The follow-up form is disposed by Using once its dialog closes. NotificacionesBarra runs
    ''' whether or not anything changed.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbConversa.ElementClick
        Using frmSeg As New frmSeguimiento
            frmSeg.Text = "Pedido Nº: " & txtNumeroDoc & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
            frmSeg.MostrarSeguimiento(txtNumeroDoc, "Pedido Venta")
            frmSeg.ShowDialog()
            ' Only when the follow-up form reports changes on a rental order are the rental alerts
            ' refreshed and a control line written with the current user and toolbar mode.
            If frmSeg.bHayCambios = True Then
                If chkAlquiler.Checked = True Then
                    objAvisosAlquiler.PedidosClientes(txtNumeroDoc, False)
                    InsertarLineaControlAlquiler(txtNumeroDoc, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
            End If
        End Using
        NotificacionesBarra()
    End Sub

    Private Sub nbAdjuntos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAdjuntos.ElementClick
        ' Attachments need an existing document number, so an order that has never been numbered
        ' is skipped.
        If txtNumeroDoc = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Pedido Venta", txtNumeroDoc, False, False)
    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
            Exit Sub
        End If

        ' Special prices are recalculated before CalcularIva, so the tax pass uses the updated
        ' prices.
        CalcularPreciosEspeciales()
        CalcularIva()
    End Sub

    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
        ' Stores the cell's display text from before the edit, for use elsewhere.
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText()
        Dim tipoCampo As Type
        'Si No esta visible la Barra de Filtro
        If gridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            ' Any failure while reading the column editor is ignored, and the column-type check
            ' below still runs.
            Try
                Dim gridLookupEdit As RepositoryItem = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If gridLookupEdit IsNot Nothing Then
                    If gridLookupEdit.EditorTypeName = "LookUpEdit" Then
                        SendKeys.Send("{ENTER}")
                    End If
                End If
            Catch ex As Exception

            End Try
            tipoCampo = e.Column.ColumnType
            Select Case tipoCampo
                Case GetType(System.DateTime)
                    SendKeys.Send("{ENTER}")
                Case GetType(System.Boolean)
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub

    Private Sub DDGridDetallesView_EndDragDrop(ByVal sender As Object, ByVal e As EndDragDropEventArgs) Handles DDGridDetallesView.EndDragDrop
        ' After a drag-and-drop reorder, the line numbers are rebuilt to match the new row order.
        RenumerarLineas(True)
    End Sub

    Private Sub DDGridDetallesView_BeginDragDrop(ByVal sender As Object, ByVal e As BeginDragDropEventArgs) Handles DDGridDetallesView.BeginDragDrop
        ' Desordenar los datos de la cuadrícula
        gridDetallesView.ClearSorting()
    End Sub

    ''' <summary>
    ''' Returns True if modifiedCells already holds an entry for this row handle and this same
    ''' column object. The column is compared by reference, not by field name.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, col As GridColumn) As Boolean
        Return modifiedCells.FirstOrDefault(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col) IsNot Nothing
    End Function

    ''' <summary>
    ''' Fills the unbound "imgNoDisponibles" column from each row's sDispo value: "NO" gives a GIF
    ''' warning image and "SI" gives the completed image. Any other value leaves the cell empty.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) _
        Handles gridDetallesView.CustomUnboundColumnData
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        Using imagen As Image = My.Resources.NoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imagen, System.Drawing.Imaging.ImageFormat.Gif)
                        End Using
                        ' A single unavailable row is enough to make the availability-check button
                        ' visible. It is not hidden again here.
                        cmdComprobarDispo.Visible = True
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub GridDetallesView_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles gridDetallesView.LostFocus
        ' The discounts button stays as it is only while the formatting footer page is open in an
        ' editing mode. In every other case it is hidden when the grid loses focus.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        cmdDescuentos.Visible = False
    End Sub

    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown
        ' Delete removes the selected lines only when the grid has rows and the screen is not in
        ' CONSULTAS mode.
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            EliminarLineasSeleccionadas()
        End If
    End Sub

    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
        ' The document line number is read from the focused row, which matches the clicked row
        ' once the grid has moved focus there.
        nNumLineaDocumento = CLng(gridDetallesView.GetFocusedRowCellValue("nNumLineaDocumento"))
    End Sub

    ''' <summary>
    ''' Shared colour pickers are reset to black on white first, so a cell that does not load
    ''' formatting does not keep the previous row's colours.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        sColActiva = e.Column.FieldName
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        Select Case e.Column.FieldName
            ' In editing modes, clicking the description loads that line's formatting into the
            ' footer page 2 controls and records the row in nRow.
            Case "strDescripcion"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    NavigationFramePie.SelectedPageIndex = 2
                    nRow = e.RowHandle
                    chkNegrita.Checked = CBool(view.GetRowCellValue(e.RowHandle, "bolNegrita"))
                    chkItalica.Checked = CBool(view.GetRowCellValue(e.RowHandle, "bolItalica"))
                    chkTachado.Checked = CBool(view.GetRowCellValue(e.RowHandle, "bolTachado"))
                    chkSubrayado.Checked = CBool(view.GetRowCellValue(e.RowHandle, "bolSubRayado"))
                    feFuenteLinea.Text = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
                    ' Stored empty fonts, sizes of 0 and colours of 0 are treated as unset and
                    ' replaced by defaults: Segoe UI, size 8, black text, white background.
                    If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
                    seTamaño.EditValue = view.GetRowCellValue(e.RowHandle, "numFuenteSize")
                    If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

                    Dim ColorLetra As Integer = CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFuente")))

                    If ColorLetra = 0 Then
                        ColorFuente.Color = System.Drawing.Color.Black
                    Else
                        ' Colours are stored as packed ARGB integers. Because 0 means unset,
                        ' transparent black can never be kept as a real colour.
                        ColorFuente.Color = System.Drawing.Color.FromArgb(ColorLetra)
                    End If

                    Dim ColorF As Integer = CInt(objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numColorFondo")))
                    If ColorF = 0 Then
                        ColorFondo.Color = System.Drawing.Color.White
                    Else
                        ColorFondo.Color = System.Drawing.Color.FromArgb(ColorF)
                    End If
                End If

            Case "numDto"

                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    cmdDescuentos.Visible = True
                Else
                    cmdDescuentos.Visible = False
                End If

            ' Any other column shows the special-prices footer page when chkUtilPREesp is checked,
            ' and the main page otherwise.
            Case Else
                If chkUtilPREesp.Checked = False Then
                    NavigationFramePie.SelectedPageIndex = 0
                Else
                    NavigationFramePie.SelectedPageIndex = 1
                End If

        End Select

    End Sub

    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gridDetallesView.ShowingEditor
        Dim view As GridView = TryCast(sender, GridView)
        ' With availability control on and a rental order, the start and end dates of a line
        ' cannot be edited once it has served units.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then

            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(CType(view, BandedGridView), view.FocusedRowHandle) = True Then
                    e.Cancel = True
                End If
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(CType(view, BandedGridView), view.FocusedRowHandle) = True Then
                    e.Cancel = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Locks a row when its numServidas value converts to a number greater than 0. For example, "2"
    ''' locks the row, while "0" or a value that fails to convert does not. The same configuration
    ''' check is repeated here so the function can be called on its own.
    ''' </summary>
    Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            Try
                Dim value As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return CDbl(value) > 0
            Catch
                Return False
            End Try
        End If
        Return False
    End Function

    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim Respuesta As Boolean
        ' A new record starts only if ControlLicencia passes. The later steps assume the ALTAS
        ' layout set by Altas.
        Respuesta = ControlLicencia()
        If Respuesta = False Then Exit Sub

        NavigationMAIN.SelectedPageIndex = 1
        nbModoBarra.Caption = "ALTAS"
        Altas(False)
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        ControlInfoModo()
        chkGastosGenerales.Visible = True
        aceBuscar.Visible = False
    End Sub

    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        ' The container is notified before the local cancel runs, and Buscar then returns the
        ' screen to searching.
        RaiseEvent ClickCancelar()
        Cancelar()
        Buscar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub

    Private Sub acePreciosEspeciales_ElementClick(sender As Object, e As NavElementEventArgs) Handles acePreciosEspeciales.ElementClick
        ' Users who are not allowed to see prices cannot open the special-prices page. For other
        ' users, this element opens and closes that footer page. Opening it also selects the first
        ' middle tab.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
            Exit Sub
        Else
            If NavigationFramePie.SelectedPageIndex = 1 Then
                NavigationFramePie.SelectedPageIndex = 0
            Else
                NavigationFramePie.SelectedPageIndex = 1
                TabPaneMedio.SelectedPageIndex = 0
            End If
        End If

    End Sub

    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        ' The information tab pane is shown only while a reference has been typed.
        If txtReferencia.Text = "" Then
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If
    End Sub

    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim sReferencia As String
        ' Checks the typed reference against the Articulos table through Vinculo. A non-empty
        ' result loads that article's information, and an empty result clears the entry fields.
        sReferencia = CStr(objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing))
        If sReferencia <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If
    End Sub

    Private Sub chkDtoPorImp_CheckedChanged(sender As Object, e As EventArgs) Handles chkDtoPorImp.CheckedChanged
        ' Switches the commercial discount between percentage and amount. Both values are set to 0
        ' and IVA is recalculated, so a value entered in the old form is not carried over. Nothing
        ' happens in CONSULTAS mode.
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If chkDtoPorImp.Checked = False Then
                txtImpDtoComercial.Enabled = False
                txtPorDtoComerial.Enabled = True
            Else
                txtImpDtoComercial.Enabled = True
                txtImpDtoComercial.Properties.ReadOnly = False
                txtPorDtoComerial.Enabled = False
            End If
            txtPorDtoComerial.EditValue = 0
            txtImpDtoComercial.EditValue = 0
            CalcularIva()

        End If
    End Sub

    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        ' Enter moves focus between the freight field and the discount field in both directions.
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub

    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        ' Only users whose group id is 0 can jump to a document by number. In CONSULTAS mode,
        ' Enter builds the number from series, year and number and loads it.
        If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))
            CargarDocumento()
        End If
    End Sub

    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        ' These flags hide themselves once unchecked, so each one is seen only while it is set.
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        ' Changing the rental flag or the number of days refreshes the days information through
        ' InfoDias.
        InfoDias()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub

    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        ' A quantity of 0 becomes the article's minimum sale quantity when one is set, and the
        ' amount is recalculated.
        If txtCantidad.EditValue = 0 Then
            If struControlArticulo.nMinimoVenta <> 0 Then
                txtCantidad.EditValue = struControlArticulo.nMinimoVenta
                txtImporte.EditValue = objFunciones.CalculaImporte(CSng(txtPrecio.EditValue), CSng(txtCantidad.EditValue), CSng(txtPorDto.EditValue))
            End If
        Else
            ' A minimum of 0 is written back to the shared article state as 1.
            If struControlArticulo.nMinimoVenta = 0 Then struControlArticulo.nMinimoVenta = 1
            If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = struControlArticulo.nMinimoVenta
            End If
            ' Quantities are rounded up to a multiple of the minimum. For example, with a minimum
            ' of 6, 14 gives 14/6 = 2.33, which rounds up to 3 lots, so 18. A quantity of 12
            ' divides exactly and stays 12.
            If struControlArticulo.nMinimoVenta > 1 Then
                Dim numero As Decimal = CDec(txtCantidad.EditValue) / CDec(struControlArticulo.nMinimoVenta)
                Dim parteEntera As Decimal = Math.Floor(numero)
                Dim parteDecimal As Decimal = numero - parteEntera
                If parteDecimal = 0 Then
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * CSng(parteEntera)
                Else
                    txtCantidad.EditValue = struControlArticulo.nMinimoVenta * CSng(parteEntera + 1)
                End If

            End If
            ' The amount is always recalculated from price, rounded quantity and line discount.
            txtImporte.EditValue = objFunciones.CalculaImporte(CSng(txtPrecio.EditValue), CSng(txtCantidad.EditValue), CSng(txtPorDto.EditValue))
        End If
    End Sub

    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' Does nothing when the grid has no rows. The two general-expense discount columns are
        ' shown only to users allowed to see prices, and are hidden when the box is unchecked.
        If gridDetallesView.RowCount = 0 Then Exit Sub
        If chkGastosGenerales.Checked Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                gridDetallesView.Columns("numPorDtoGasto1").Visible = True
                gridDetallesView.Columns("numPorDtoGasto2").Visible = True
                chkGastosGenerales.Visible = True
            End If

        Else
            gridDetallesView.Columns("numPorDtoGasto1").Visible = False
            gridDetallesView.Columns("numPorDtoGasto2").Visible = False
        End If

    End Sub

    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged

        ' Availability is checked only when both dates are valid, a reference is entered and the
        ' toolbar mode is set and not CONSULTAS. The check uses the entered quantity and the
        ' selected warehouse. This handler runs on start-date changes.
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub

        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), CSng(txtCantidad.EditValue), CInt(slueAlmacen.EditValue))
            End If
        End If
    End Sub

End Class
