' Handles the form-level and field-level events of the document form, with nearly every decision
' keyed on the mode string in CtlBarraMtoGestion1.ModoBarra ("CONSULTAS", "ALTAS", "EDITAR" and
' others). Activation reloads or refreshes the current document depending on that mode, and
' closing picks between Cancelar and Validar. Grid handlers record the focused row, column and
' clicked field into the shared fields eRow, eCol, nRowMultiple and sColActiva, and can block date
' edits on lines. Lookup handlers copy values from the focused row of each popup view into
' read-only info boxes and trigger availability checks.
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.Mask
Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Gesture
Imports DevExpress.Utils.Drawing

Partial Public Class frmPedidosProve
	Inherits XtraForm


	Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click

		' Only CONSULTAS blocks recalculation; every other mode value, not just ALTAS and EDITAR,
		' reaches CalcularIva.
		If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
			objMsgBoxVoz.Show("Para Cambiar el IVA debe estar en MODO EDICION ó ALTAS", False, False, False, "", "")
		Else
			CalcularIva()
		End If

	End Sub

	Private Sub frmPedidosProve_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
		' Disabled while the form is inactive and re-enabled by Activated, unless bNoActivatedForm
		' makes Activated exit before that step.
		scBuscarDetalles.Enabled = False

	End Sub

	Private Sub frmPedidosProve_Activated(sender As Object, e As EventArgs) Handles Me.Activated
		' Focusing the search box happens before the bNoActivatedForm check, so it runs even when
		' the rest of the refresh is suppressed.
		If NavigationMAIN.SelectedPageIndex = 0 Then
			CtlBusquedasDoc1.scBuscar.Focus()
		End If

		If bNoActivatedForm = True Then Exit Sub

		scBuscarDetalles.Enabled = True

		' An empty txtNumeroDoc means no document is loaded; in ALTAS with no supplier chosen, the
		' "Proveedores" lookup is filled and opened so a supplier is picked first.
		If ((txtNumeroDoc = "")) Then
			If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And slueNombre.Text = "" Then
				objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
				slueNombre.ShowPopup()
			End If

		Else
			' In CONSULTAS the document is loaded again through CargarDocumento; in any other mode
			' the form calls MostrarDetalles, MostrarTotales and ComprobarBotonDoc instead.
			If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
				If txtNumeroDoc <> "" Then
					CargarDocumento()
				End If

			Else
				MostrarDetalles()
				MostrarTotales()
				ComprobarBotonDoc()
			End If
			NotificacionesBarra()
			txtNumero.Focus()

		End If
	End Sub

	Private Sub frmPedidosProve_Closed(sender As Object, e As EventArgs) Handles Me.Closed
		' DisposeAll receives the form before the form disposes itself.
		objFunciones.DisposeAll(Me)
		Me.Dispose()
	End Sub

	Private Sub frmPedidosProve_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
		' While bNoCerrar is set, closing is cancelled here, and FormClosing exits early on the
		' same flag, so neither Cancelar nor Validar runs.
		e.Cancel = bNoCerrar
	End Sub

	Private Sub frmPedidosProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		If bNoCerrar Then Exit Sub

		If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
			' ALTAS with no lines ignores Cancelar's result, so the close goes ahead; with lines,
			' Cancelar's Boolean decides whether the close is cancelled.
			If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then
				Cancelar()
				Exit Sub
			End If
			If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
				e.Cancel = Cancelar()
				Exit Sub
			End If

			' EDITAR with lines validates and then lets the close proceed whatever Validar
			' returns; EDITAR with no lines and other modes close with no action.
			If CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
				Validar(False)
				Exit Sub

			End If
		Else

		End If

	End Sub

#Region "Grid"
	Private Sub GridDetallesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
		' Keeps the display text from before the change in sAntiguoValor.
		sAntiguoValor = gridDetallesView.GetFocusedDisplayText()

		'Si estÃ¡ activado el Autofilter, es para que no haga nada cuando 'hay algo escrito
		If gridDetallesView.OptionsView.ShowAutoFilterRow = False Then
			' Errors while looking up the column are swallowed so that the date and Boolean check
			' below still runs.
			Try
				Dim col As GridColumn = gridDetallesView.Columns(e.Column.FieldName)
				If Not col Is Nothing Then
					If col.ColumnEdit IsNot Nothing Then
						If col.ColumnEdit.EditorTypeName = "LookUpEdit" Then
							SendKeys.Send("{ENTER}")
						End If
					End If
				End If
			Catch ex As Exception

			End Try

			Dim tipodato As Type = e.Column.ColumnType

			' Date and Boolean cells, like LookUpEdit cells, get a simulated Enter so the new
			' value is committed at once; none of this happens while the auto-filter row is shown.
			If tipodato = GetType(DateTime) OrElse tipodato = GetType(Boolean) Then
				SendKeys.Send("{ENTER}")
			End If
		End If
	End Sub

	Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
		' Row handles are compared by value but columns by reference, so an equal column from
		' another view does not match.
		Dim cell As GridCell = modifiedCells.Where(Function(c) c.RowHandle.Equals(sourceRowIndex) AndAlso c.Column Is col).FirstOrDefault()
		Return cell IsNot Nothing
	End Function

	Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gridDetallesView.CustomUnboundColumnData

		Dim viewx As BandedGridView = TryCast(sender, BandedGridView)

		' The unbound column imgNoDisponibles is worked out from the sDispo value of the same
		' source row.
		If e.IsGetData Then
			Try
				If e.Column.FieldName = "imgNoDisponibles" Then
					If objFunciones.QuitarNulo(viewx.GetListSourceRowCellValue(e.ListSourceRowIndex, viewx.Columns("sDispo"))) = "NO" Then

						Dim byteArray As Byte()
						Dim img As Image = My.Resources.NoDisponibles
						' "NO" gives the NoDisponibles image as GIF bytes and shows
						' cmdComprobarDispo; nothing here hides that button again.
						byteArray = ByteImageConverter.ToByteArray(img, System.Drawing.Imaging.ImageFormat.Gif)

						e.Value = byteArray
						cmdComprobarDispo.Visible = True

					End If

					' "SI" gives the Completado resource itself rather than bytes; any other
					' sDispo value leaves e.Value unset, and errors are swallowed.
					If objFunciones.QuitarNulo(viewx.GetListSourceRowCellValue(e.ListSourceRowIndex, viewx.Columns("sDispo"))) = "SI" Then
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

	Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown

		' Delete removes the selected lines only when the grid has rows and the mode is not
		' CONSULTAS.
		If e.KeyCode = Keys.Delete Then
			If gridDetallesView.RowCount = 0 Then Exit Sub
			If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

			EliminarLineasSeleccionadas()

		End If
	End Sub

	Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
		'Posicionamiento en la celda(columna-fila) despuÃ©s de una operaciÃ³n
		eCol = e.FocusedColumn
	End Sub

	Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
		'Posicionamiento en la celda(columna-fila) despuÃ©s de una operaciÃ³n
		eRow = e.FocusedRowHandle


	End Sub

	Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridDetallesView.RowClick
		' Lo usamos para borrar multiples filas a la vez
		eRow = e.RowHandle
		' RowClick writes the same handle to both eRow and nRowMultiple.
		nRowMultiple = e.RowHandle

	End Sub
	Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
		'Columna donde se hace clic
		Dim view As BandedGridView = TryCast(sender, BandedGridView)

		' sColActiva holds the field name of the last clicked column.
		sColActiva = e.Column.FieldName


	End Sub

	Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gridDetallesView.ShowingEditor
		Dim view As GridView = TryCast(sender, GridView)

		Dim bHayDisponibilidad As Boolean = False

		' Editing fecFechaInicio or fecFechaFin is cancelled when the ControlDisponibilidad
		' setting is on, chkAlquiler is checked and BloquearCelda reports the line as blocked.
		If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
			If view.FocusedColumn.FieldName = "fecFechaInicio" Then
				bHayDisponibilidad = BloquearCelda(view, view.FocusedRowHandle)
				If bHayDisponibilidad = True Then e.Cancel = True

			End If
			If view.FocusedColumn.FieldName = "fecFechaFin" Then
				bHayDisponibilidad = BloquearCelda(view, view.FocusedRowHandle)
				If bHayDisponibilidad = True Then e.Cancel = True

			End If
		End If
	End Sub

	Private Function BloquearCelda(view As BandedGridView, row As Integer) As Boolean
		' The setting and checkbox test is repeated here, so the function also returns False when
		' called on its own with either one off.
		If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
			Try

				' The value becomes a String and is then compared with 0, which VB converts back
				' to a number: "2" gives True, "0" gives False, and null or non-numeric text
				' throws and ends in the Catch, which returns False.
				Dim strNumServido As String = CStr(view.GetRowCellValue(row, "numServidas"))

				If strNumServido > 0 Then
					Return True
				Else
					Return False
				End If
			Catch
				Return False
			End Try

		Else
			Return False
		End If

	End Function


#End Region

	Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
		' A failed license check leaves the form untouched; otherwise the caption, Altas(False),
		' the first TabPaneMedio page, the lines, the ALTAS buttons and the panels are set in that
		' order.
		Dim bControlLicencia As Boolean = ControlLicencia()

		If bControlLicencia = False Then
			Exit Sub
		End If

		nbModoBarra.Caption = "ALTAS"

		Altas(False)

		TabPaneMedio.SelectedPageIndex = 0

		MostrarDetalles()
		VisualizacionBotonesBarra("ALTAS")
		aceDetalles.Visible = True
		ControlInfoModo()

		aceBuscar.Visible = False

	End Sub

#Region "EVENTOS CONTROLES INTERNOS"

	Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
		' Both key events raised by the summary control send focus back to txtPortes.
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
		' After cancelling, Buscar runs so the form returns to searching.
		Cancelar()
		Buscar()
	End Sub

	Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
		Validar(False)
	End Sub

	Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
		Imprimir()
	End Sub


#End Region

	Private Sub txtReferencia_TextChanged(sender As Object, e As EventArgs) Handles txtReferencia.TextChanged
		' TabPaneInfo is shown only while a reference is typed.
		If txtReferencia.Text = "" Then
			TabPaneInfo.Visible = False
		Else
			TabPaneInfo.Visible = True
		End If

	End Sub

	Private Sub txtPortes_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPortes.KeyDown
		' Enter in txtPortes and in txtPorDtoComerial moves focus between the two boxes, back and
		' forth.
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
		' In CONSULTAS, Enter builds the document number from series, year and number and then
		' loads it.
		If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And e.KeyCode = Keys.Enter Then
			txtNumeroDoc = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)

			CargarDocumento()
		End If
	End Sub

	Private Sub chkImpreso_CheckedChanged(sender As Object, e As EventArgs) Handles chkImpreso.CheckedChanged
		' Each of these two checkboxes hides itself when unchecked, so it is visible only while
		' checked.
		If chkImpreso.Checked Then
			chkImpreso.Visible = True
		Else
			chkImpreso.Visible = False
		End If
	End Sub

	Private Sub chkEnviado_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviado.CheckedChanged
		If chkEnviado.Checked Then
			chkEnviado.Visible = True
		Else
			chkEnviado.Visible = False
		End If
	End Sub

	Private Sub chkAlquiler_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiler.CheckedChanged
		InfoDias()
	End Sub

	Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
		InfoDias()
	End Sub

	Private Sub txtCantidad_LostFocus(sender As Object, e As EventArgs) Handles txtCantidad.LostFocus
		' The amount is recalculated from price, quantity and discount when the quantity box loses
		' focus.
		txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)

	End Sub

	Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
		' Availability is analysed only with two valid dates, a non-empty reference and a mode
		' that is set and not CONSULTAS; dtFin_TextChanged below applies the same rules.
		If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub

		If txtReferencia.Text = "" Then Exit Sub
		If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then
			If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
				CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
			End If
		End If

	End Sub

	Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
		If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
		If txtReferencia.Text = "" Then Exit Sub
		If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then
			If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
				CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue)
			End If
		End If

	End Sub

	Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
		' With a reference typed, Enter focuses btnOK and runs its handler directly, passing on
		' the KeyEventArgs.
		If e.KeyCode = Keys.Return Then
			If txtReferencia.Text = "" Then
				Exit Sub
			Else
				btnOK.Focus()
				btnOK_Click(sender, e)
			End If
		End If

	End Sub

	Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
		' Takes the warehouse code from the popup's focused row, not slueAlmacen.EditValue as the
		' date handlers do, and runs whatever the mode and reference.
		CtlDisponibilidad1.AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"))
		txtCantidad.Focus()

	End Sub

	Private Sub dtFechaDevol_TextChanged(sender As Object, e As EventArgs) Handles dtFechaDevol.TextChanged
		' ControlFechas(False) runs on every text change of either date box.
		ControlFechas(False)
	End Sub

	Private Sub dtFechaInicio_TextChanged(sender As Object, e As EventArgs) Handles dtFechaInicio.TextChanged
		ControlFechas(False)
	End Sub

	Private Sub chkAplicarCoef_CheckedChanged(sender As Object, e As EventArgs) Handles chkAplicarCoef.CheckedChanged
		' slueCoeficientes is shown only while chkAplicarCoef is checked.
		If chkAplicarCoef.Checked = False Then
			slueCoeficientes.Visible = False
		Else
			slueCoeficientes.Visible = True
		End If

	End Sub

	Private Sub slueEvento_Closed(sender As Object, e As ClosedEventArgs) Handles slueEvento.Closed
		' Any close other than Normal clears the event to 0 with a transparent colour; a Normal
		' close reads nColorEvento for the chosen nCdEvento from "Eventos" and uses that integer
		' as an ARGB colour.
		If e.CloseMode <> PopupCloseMode.Normal Then
			slueEvento.EditValue = 0
			lblColorTipoEvento.BackColor = System.Drawing.Color.Transparent
		Else
			Dim nColor As Integer = objFunciones.Vinculo("Eventos", "nColorEvento", "nCdEvento", slueEvento.EditValue, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
			lblColorTipoEvento.BackColor = System.Drawing.Color.FromArgb(nColor)
		End If
	End Sub

	Private Sub slueSerie_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueSerie.QueryCloseUp
		' Uses the sIdSerie of the focused row while the popup is still closing, before the
		' editor's own value is relied on.
		ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
	End Sub

	Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
		' sluePopupIntro is shared by every lookup popup in this form.
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueNombre_Closed(sender As Object, e As ClosedEventArgs) Handles slueNombre.Closed
		' In ALTAS, DUPLICAR and CAMBIO CODIGO, closing with no supplier row focused reopens the
		' popup, so one must be picked before the supplier data loads.
		If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
			If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then
				slueNombre.ShowPopup()
				Exit Sub
			End If

			' The filter is built by concatenating the focused supplier code into the WHERE text;
			' TabArticulos is then shown in ALTAS only.
			MostrarDatosProveedor(" WHERE numCdProveedor =" & slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))
			If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
				TabArticulos.PageVisible = True
			End If


		End If
	End Sub

	Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueIdBanco_Closed(sender As Object, e As ClosedEventArgs) Handles slueIdBanco.Closed
		' Bank name and IBAN are shown only after a Normal close; any other close empties the box.
		If e.CloseMode = PopupCloseMode.Normal Then
			txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
		Else
			txtInfoBanco.Text = ""

		End If
	End Sub

	Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub


	Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
		' A non-zero numIdDomEnvio fills the box with name, street, postcode, town and province
		' joined by three spaces; zero clears it.
		If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
			txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " &
			objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " &
			objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
		Else
			txtInfoDomicilio.Text = ""
		End If
	End Sub

	Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
		' Both transport boxes are overwritten with the focused row's strNombre each time their
		' popup closes.
		txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")

	End Sub

	Private Sub slueTransportista_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
		txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")

	End Sub

End Class
