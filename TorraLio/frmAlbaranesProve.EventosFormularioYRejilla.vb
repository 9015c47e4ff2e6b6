' Event handlers for a purchase delivery-note form, keyed on the document number held in
' txtNumeroDoc, whose behaviour depends on the mode string in CtlBarraMtoGestion1.ModoBarra
' ("CONSULTAS", "ALTAS", "EDITAR" and others). Navigation-bar items open dialogs for linked
' documents, follow-up notes and attachments, and activation, closing and toolbar clicks route to
' the form's Altas, Editar, Validar, Cancelar and CargarDocumento routines. The detail grid
' handlers record the focused row, column and pre-edit text in form fields (eRow, eCol,
' nRowMultiple, sColActiva, sAntiguoValor) for other code to read. When availability control is on
' and the rental box is checked, they also lock the date cells of lines that already have served
' quantities. The remaining handlers keep dependent fields, visibility and focus in step with
' lookup and date editors.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Charts.Model
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Spreadsheet.Model
Imports DevExpress.XtraCharts.Native
Imports DevExpress.Export.Xl

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the linked-documents dialog limited to this delivery note: the client and supplier
    ''' tabs are hidden, and the filter matches strNumAlbaran with single quotes doubled, so a
    ''' number such as A'1 becomes the literal 'A''1'. The grid is initialised after the number,
    ''' code and filter are assigned, and only then made read-only. The wait form is closed before
    ''' ShowDialog so it does not stay up while the modal dialog is open.
    ''' </summary>
    Private Sub nbVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbVinculos.ItemClick
        ModInicio.AbrirFrmEspere()
        Dim f As New frmDocVinculados
        f.CtlDocumentosVinculos.chkArchivados.Visible = False
        f.CtlDocumentosVinculos.lblCli.Visible = False
        f.CtlDocumentosVinculos.lblPro.Visible = False
        f.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        f.CtlDocumentosVinculos.tnpDocProve.Visible = False
        f.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        f.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        f.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        f.CtlDocumentosVinculos.sNumDoc = txtNumeroDoc
        f.CtlDocumentosVinculos.nCodCliPro = ModInicio.objFunciones.QuitarNuloN(txtCodigo.EditValue)
        f.CtlDocumentosVinculos.sFiltro = " WHERE AlbProveedores.strNumAlbaran='" & Replace(txtNumeroDoc, "'", "''") & "'"
        f.CtlDocumentosVinculos.InicializaRejillaAlbaranC()
        f.CtlDocumentosVinculos.BandedGridView1.OptionsBehavior.Editable = False
        f.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        f.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = True
        ModInicio.CerrarFrmEspere()
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' After the follow-up dialog closes, a reported change on a rental document refreshes the
    ''' supplier's pending returns and adds a control line stamped with the current user and bar
    ''' mode. The notification bar is refreshed in every case, after the dialog has been disposed.
    ''' </summary>
    Private Sub nbConversa_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbConversa.ElementClick

        Using f As New frmSeguimiento
            f.Text = "Albarán Nº: " & txtNumeroDoc & "            Proveedor: " & ModInicio.objFunciones.QuitarNulo(slueNombre.EditValue)

            f.MostrarSeguimiento(txtNumeroDoc, "Albarán Compra")
            f.ShowDialog()

            If f.bHayCambios Then
                If chkAlquiler.Checked Then
                    ModInicio.objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc, False)
                    ModCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc, "Albarán Compra", ModInicio.objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
            End If
        End Using
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' Attachments need a document number, so nothing happens while txtNumeroDoc is still empty.
    ''' </summary>
    Private Sub nbAdjuntos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAdjuntos.ElementClick
        If txtNumeroDoc = "" Then Exit Sub
        ModInicio.objSuite.AdjuntarFicheros("Albarán Compra", txtNumeroDoc, False, False)
    End Sub

    ''' <summary>
    ''' The VAT breakdown may only be recalculated in edit or add mode; in read-only query mode a
    ''' message is shown and nothing changes.
    ''' </summary>
    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            ModInicio.objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
            Exit Sub
        End If
        CalcularIva()
    End Sub

    ''' <summary>
    ''' Disables the detail search box while the form is inactive; Activated turns it back on.
    ''' </summary>
    Private Sub frmPedidosProve_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        scBuscarDetalles.Enabled = False
    End Sub

    ''' <summary>
    ''' The search box gets focus before the bNoActivatedForm check, so it is focused even when the
    ''' rest of activation is skipped. With no document, add mode with an empty supplier loads the
    ''' supplier lookup and opens it. Otherwise edit-type modes redraw lines and totals from the
    ''' in-memory state, while query mode reloads the document.
    ''' </summary>
    Private Sub frmPedidosProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If NavigationMAIN.SelectedPageIndex = 0 Then CtlBusquedasDoc1.scBuscar.Focus()
        If ModInicio.bNoActivatedForm Then Exit Sub
        scBuscarDetalles.Enabled = True
        If txtNumeroDoc = "" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
                ModInicio.objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
                slueNombre.ShowPopup()
            End If
            Exit Sub
        End If
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            MostrarDetalles()
            MostrarTotales()
            ComprobarBotonDoc()
        Else
            If txtNumeroDoc <> "" Then CargarDocumento()
        End If
        NotificacionesBarra()
        txtNumero.Focus()
    End Sub

    ''' <summary>
    ''' Releases every control on the form via DisposeAll, then disposes the form itself once it has
    ''' closed.
    ''' </summary>
    Private Sub frmPedidosProve_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ModInicio.objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' While bNoCerrar is set, this cancels the close and FormClosing also returns at once.
    ''' </summary>
    Private Sub frmPedidosProve_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        e.Cancel = bNoCerrar
    End Sub

    ''' <summary>
    ''' Closing mid-edit: an add with no lines is discarded and the form closes. An add with lines
    ''' closes only if Cancelar returns False, since its result becomes e.Cancel. In edit mode with
    ''' lines the document is validated and the close goes ahead. Any other mode closes with no
    ''' action.
    ''' </summary>
    Private Sub frmPedidosProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If bNoCerrar Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
                Cancelar()
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                Validar(False)
            Else
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Stores the focused cell's display text from before the change in sAntiguoValor. Nothing else
    ''' happens while the auto-filter row is shown. Lookup, date and Boolean editors get a simulated
    ''' Enter so the choice is committed at once; a missing column lookup is ignored.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging

        sAntiguoValor = gridDetallesView.GetFocusedDisplayText()

        If gridDetallesView.OptionsView.ShowAutoFilterRow Then Exit Sub
        Try
            Dim editBox As DevExpress.XtraEditors.Repository.RepositoryItem = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
            If editBox IsNot Nothing AndAlso editBox.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{ENTER}")
        Catch ex As Exception
        End Try

        Select Case e.Column.ColumnType
            Case GetType(Date), GetType(Boolean)
                SendKeys.Send("{ENTER}")
        End Select

    End Sub

    ''' <summary>
    ''' A cell counts as modified only when modifiedCells holds an entry with the same row handle
    ''' and the very same GridColumn instance. A different column object with the same field name
    ''' does not match.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
        Dim gridCell As GridCell = modifiedCells.FirstOrDefault(Function(x) x.RowHandle = sourceRowIndex AndAlso Object.ReferenceEquals(x.Column, col))
        Return gridCell IsNot Nothing
    End Function

    ''' <summary>
    ''' Supplies the unbound availability icon from each line's sDispo value. "NO" gives the
    ''' not-available GIF as bytes and reveals cmdComprobarDispo, and "SI" gives the completed
    ''' image. Any other value leaves the cell empty, and errors are swallowed so drawing the grid
    ''' never fails here.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gridDetallesView.CustomUnboundColumnData
        Dim bandedView As BandedGridView = TryCast(sender, BandedGridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If ModInicio.objFunciones.QuitarNulo(bandedView.GetListSourceRowCellValue(e.ListSourceRowIndex, bandedView.Columns("sDispo"))) = "NO" Then

                        Dim imgNoDisponible As Image = My.Resources.NoDisponibles
                        e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imgNoDisponible, System.Drawing.Imaging.ImageFormat.Gif)
                        cmdComprobarDispo.Visible = True
                    End If
                    If ModInicio.objFunciones.QuitarNulo(bandedView.GetListSourceRowCellValue(e.ListSourceRowIndex, bandedView.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If

                End If

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles gridDetallesView.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

        End If
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected lines, but only when the grid has rows and the form is
    ''' not in query mode.
    ''' </summary>
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then Exit Sub
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            EliminarLineasSeleccionadas()
        End If
    End Sub

    ''' <summary>
    ''' Tracks the focused column in eCol for other form code.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    ''' <summary>
    ''' eRow follows keyboard focus; RowClick below also sets it from mouse clicks.
    ''' </summary>
    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    ''' <summary>
    ''' A click records the row in both eRow and nRowMultiple.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
        nRowMultiple = e.RowHandle
    End Sub

    ''' <summary>
    ''' sColActiva keeps the field name of the last clicked cell.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim band As BandedGridView = TryCast(sender, BandedGridView)
        sColActiva = e.Column.FieldName
    End Sub

    ''' <summary>
    ''' When availability control is on and the document is a rental, editing fecFechaInicio or
    ''' fecFechaFin is refused on lines that BloquearCelda reports as locked. All other columns
    ''' always open their editor.
    ''' </summary>
    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gridDetallesView.ShowingEditor
        Dim v As GridView = TryCast(sender, GridView)
        If ModInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            If v.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(CType(v, BandedGridView), v.FocusedRowHandle) Then e.Cancel = True
            ElseIf v.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(CType(v, BandedGridView), v.FocusedRowHandle) Then e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A line is locked once numServidas is above zero: 2 gives True, 0 gives False. An empty or
    ''' non-numeric value makes CDbl throw, and the catch returns False. When the rental and
    ''' availability conditions are not met, the function ends without a Return and yields the
    ''' Boolean default False.
    ''' </summary>
    Private Function BloquearCelda(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        If ModInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
            Try
                Dim sValor As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return (CDbl(sValor) > 0)
            Catch
                Return False
            End Try
        Else
        End If
    End Function

    ''' <summary>
    ''' A new document is started only after the licence check passes. It then sets the mode
    ''' caption, runs Altas(False), moves to the first middle tab, and shows the detail panel
    ''' instead of the search panel.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bLicOK As Boolean = ModInicio.ControlLicencia()
        If bLicOK = False Then Exit Sub

        nbModoBarra.Caption = "ALTAS"
        Altas(False)
        TabPaneMedio.SelectedPageIndex = 0
        MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        ControlInfoModo()
        aceBuscar.Visible = False
    End Sub

    ''' <summary>
    ''' When the financing-surcharge field in the VAT summary raises its key event, focus moves to
    ''' the freight field.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
        Exit Sub
    End Sub

    ''' <summary>
    ''' The withholding field's key event moves focus to the freight field in the same way.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
        Exit Sub
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        Eliminar()
    End Sub

    ''' <summary>
    ''' After cancelling, Buscar returns the form to the document search.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Cancelar()
        Buscar()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Validar(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Imprimir()
    End Sub

    ''' <summary>
    ''' The info panel is shown only while a reference is entered.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
        If txtReferencia.Text = "" Then
            TabPaneInfo.Visible = False
        Else
            TabPaneInfo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from freight to the commercial discount, and the handler below sends it
    ''' back, so the two fields alternate.
    ''' </summary>
    Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPorDtoComerial.Focus()
        End If
    End Sub
    Private Sub txtPorDtoComerial_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDtoComerial.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPortes.Focus()
        End If
    End Sub

    ''' <summary>
    ''' In query mode, Enter builds the document number from series, year and number, then loads
    ''' that document.
    ''' </summary>
    Private Sub txtNumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumero.KeyDown
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
            txtNumeroDoc = ModInicio.objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            CargarDocumento()
        End If
    End Sub

    ''' <summary>
    ''' Unchecking hides the box, so the printed flag is visible only while it is set.
    ''' </summary>
    Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
        If chkImpreso.Checked = True Then
            chkImpreso.Visible = True
        Else
            chkImpreso.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Likewise, the sent flag is visible only while checked.
    ''' </summary>
    Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
        If chkEnviado.Checked = True Then
            chkEnviado.Visible = True
        Else
            chkEnviado.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The rental-days info is recomputed when the rental flag changes.
    ''' </summary>
    Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
        InfoDias()
    End Sub

    ''' <summary>
    ''' The rental-days info is also recomputed when the days text changes.
    ''' </summary>
    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        InfoDias()
    End Sub
    ''' <summary>
    ''' On leaving quantity, the line amount is recalculated from price, quantity and discount.
    ''' </summary>
    Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
        txtImporte.EditValue = ModInicio.objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
    End Sub


    ''' <summary>
    ''' Availability is checked only when both dates are valid, a reference is entered, and the bar
    ''' mode is set and not query mode. The IsNothing test keeps the mode comparison from running
    ''' before the bar has a mode.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same availability check as for the start date, triggered by the end date.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' With a reference entered, Enter in the rental-days field accepts the line by calling
    ''' btnOK_Click directly, passing on the key event arguments.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Re-checks availability with the warehouse code from the popup's focused row, whatever the
    ''' close mode or form mode, then moves on to quantity.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Changing the return date re-runs the date checks with False.
    ''' </summary>
    Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
        ControlFechas(False)
    End Sub


    ''' <summary>
    ''' Changing the start date re-runs the same date checks.
    ''' </summary>
    Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
        ControlFechas(False)
    End Sub

    ''' <summary>
    ''' The coefficient selector is shown only while applying coefficients is checked.
    ''' </summary>
    Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
        If chkAplicarCoef.Checked = False Then
            slueCoeficientes.Visible = False
        Else
            slueCoeficientes.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' A normal close reads nColorEvento for the chosen event and treats it as an ARGB integer, so
    ''' -65536 gives opaque red. Any other close mode resets the event to 0 and clears the colour.
    ''' </summary>
    Private Sub slueEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueEvento.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            Dim nColor As Integer = ModInicio.objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, Nothing, Nothing, "", False, Nothing)
            lblColorTipoEvento.BackColor = Color.FromArgb(nColor)
        Else
            Me.slueEvento.EditValue = 0
            lblColorTipoEvento.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The series is read from the popup's focused row before it closes and passed to
    ''' ControlCheckAlquiler.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
    End Sub

    ''' <summary>
    ''' The supplier lookup popup uses the shared sluePopupIntro helper, as do the other lookup
    ''' popups below.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Only in add, duplicate or code-change modes: with no focused supplier the popup reopens;
    ''' otherwise the supplier's data is loaded by its numeric code. DoEvents lets the form repaint
    ''' before add mode reveals the articles tab.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then slueNombre.ShowPopup() : Exit Sub
            MostrarDatosProveedor(" WHERE numCdProveedor =" & slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))
            Application.DoEvents()
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then TabArticulos.PageVisible = True
        End If
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs)
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' A normal close shows the bank name and IBAN separated by a space; any other close mode
    ''' clears the text.
    ''' </summary>
    Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed
        If e.CloseMode = PopupCloseMode.Normal Then
            Me.txtInfoBanco.Text = ModInicio.objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & ModInicio.objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
        Else
            Me.txtInfoBanco.Text = ""
        End If
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        ModInicio.objFunciones.sluePopupIntro(sender, e)
    End Sub
End Class
