Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraRichEdit.Import.OpenDocument
Imports Google.Apis.Calendar.v3.Data

Partial Public Class frmControlVehiculos
	Inherits DevExpress.XtraEditors.XtraForm


	''' <summary>
	''' Reloads the revisions grid for the vehicle whose plate is in txtMatriculaCV, not for its
	''' numeric id, so it must run after the plate is on the form. Single quotes in the plate are
	''' doubled, and the newest revision comes first.
	''' </summary>
	Private Sub Revisiones()
		Dim lSql$
		Dim DatosGrid As New Funciones.DiseñoGrid
		' Points the search control at the vehicle table and its id field, the same settings
		' CargarVehiculos uses.
		CtlBusquedas1.sTabla = "ControlVehiculos"
		CtlBusquedas1.sCampoCodigo = "numId"

		lSql = "SELECT * " &
				"FROM ControlVehiculosRevisiones " &
				"WHERE strMatricula='" & Replace(txtMatriculaCV.Text, "'", "''") & "'" &
				"ORDER BY fecFecha DESC "
		' Each row holds caption, field, width and data type, in that order.
		DatosGrid.sDatosGridView = {{"ID", "numID", "50", "Entero"},
									{"Fecha", "fecFecha", "100", "Fecha"},
									{"Revisión / Reparación", "strCambio", "1400", "Texto"},
									{"Kilómetros", "numKMS", "100", "Entero"}}

		' CrearColumnasGrid builds the columns from this layout, runs lSql and returns the rows,
		' which become the grid's data source.
		grdRevisiones.DataSource = objDesignerGridBand.CrearColumnasGrid(grdRevisiones, grdRevisionesView, "Cambios / Reparaciones", DatosGrid.sDatosGridView, "REVISIONES / REPARACIONES", "ControlVehiculosRevisiones", lSql, False, False, False, False, False, Nothing)

		' numID is hidden but stays loaded, because the delete key handler and the cell-change
		' handler read it from the row to target the database record.
		grdRevisionesView.Columns("numID").Visible = False
		' Editing is switched on so that changes reach grdRevisionesView_CellValueChanged, which
		' writes each one straight to the table.
		grdRevisionesView.OptionsBehavior.Editable = True
		grdRevisionesView.Columns("fecFecha").OptionsColumn.AllowEdit = True
		grdRevisionesView.Columns("strCambio").OptionsColumn.AllowEdit = True
		grdRevisionesView.Columns("numKMS").OptionsColumn.AllowEdit = True
		grdRevisionesView.OptionsView.ShowViewCaption = True
	End Sub
	''' <summary>
	''' Validates the typed revision, inserts it, logs an incident against the vehicle, then
	''' refreshes the grid and the bar counters and clears the inputs.
	''' </summary>
	Private Sub cmdOKRevision_Click(sender As Object, e As EventArgs) Handles cmdOKRevision.Click
		Dim lSql$
		If txtCambio.Text = "" Then
			objMsgBoxVoz.Show("Introduzca en nombre del Camio ó Reparación", False, False, False, "", "")
			txtCambio.Focus()
			Exit Sub
		End If
		' A reading of zero kilometres counts as missing.
		If txtKMS.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca los Kilómetros", False, False, False, "", "")
			txtKMS.Focus()
			Exit Sub
		End If
		Dim nId As Long
		Dim CampoInsert$, ValorInsert$
		' The new numID comes from the Contador counter for this table.
		nId = objFunciones.Contador("ControlVehiculosRevisiones", "A")
		CampoInsert = "numID"
		ValorInsert = nId

		CampoInsert = CampoInsert & ",fecFecha"
		' The date is sent as day/month/year text inside quotes, so the database must read dates
		' in that order.
		ValorInsert = ValorInsert & ",'" & Format(dtpFecRevi.EditValue, "dd/MM/yyyy") & "'"

		CampoInsert = CampoInsert & ",strCambio"
		ValorInsert = ValorInsert & ",'" & Replace(txtCambio.Text, "'", "''") & "'"

		CampoInsert = CampoInsert & ",strMatricula"
		ValorInsert = ValorInsert & ",'" & Replace(txtMatriculaCV.Text, "'", "''") & "'"

		CampoInsert = CampoInsert & ",numKMS"
		' The kilometres value goes through PuntosXComas and is written unquoted, as a number.
		ValorInsert = ValorInsert & "," & objFunciones.PuntosXComas(txtKMS.EditValue, False)

		' With id 7 the field list becomes "numID,fecFecha,strCambio,strMatricula,numKMS", and the
		' value list starts "7,'" followed by the formatted date.
		lSql = "INSERT INTO ControlVehiculosRevisiones (" & CampoInsert & ") VALUES (" & ValorInsert & ")"
		objFunciones.ExecuteSql(lSql, False, Nothing)

		Dim Mensaje$
		Mensaje = txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text &
				" --- Revisión Creada: " & txtCambio.Text & " a los " & txtKMS.EditValue & " Kms."
		' The incident is stored under the vehicle id, not under the new revision id.
		objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, Mensaje)

		' The grid is reloaded so the new row shows, and NotificacionesBarra then refreshes the
		' incidents counter that the line above just changed.
		Revisiones()

		NotificacionesBarra()

		' The date picker is not reset, so the next revision reuses the same date.
		txtCambio.Text = ""
		txtKMS.EditValue = 0
		txtCambio.Focus()
	End Sub
	Private Sub cmdCancelRevi_Click(sender As Object, e As EventArgs) Handles cmdCancelRevi.Click
		txtCambio.Text = ""
		txtKMS.EditValue = 0
	End Sub

	''' <summary>
	''' Delete removes the focused revision after confirmation, deleting it from the table and then
	''' from the grid, without reloading the grid.
	''' </summary>
	Private Sub grdRevisionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdRevisionesView.KeyDown
		Dim lSql$
		Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
		If e.KeyCode = Keys.Delete Then
			Dim idRevision As Long
			Dim nRespuesta As Integer

			' The id is read before the question is shown, while the row still has focus.
			idRevision = View.GetFocusedRowCellValue("numID")

			nRespuesta = objMsgBoxVoz.Show("¿Desea Eliminar la Revisión?", False, True, False, "", "")
			If nRespuesta <> vbYes Then Exit Sub

			lSql = "DELETE FROM ControlVehiculosRevisiones WHERE numID=" & idRevision
			objFunciones.ExecuteSql(lSql, False, Nothing)

			Dim Mensaje$
			' The message is built from the focused row before DeleteSelectedRows, because after
			' that the cells no longer belong to the deleted revision.
			Mensaje = txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text &
					" --- Revisión Eliminada: " & View.GetFocusedRowCellValue("strCambio") & " a los " & View.GetFocusedRowCellValue("numKMS") & " Kms."

			' The row is only removed from the grid here, since the database delete has already
			' run.
			View.DeleteSelectedRows()
			View.UpdateCurrentRow()

			objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, Mensaje)

			NotificacionesBarra()
		End If
	End Sub

	''' <summary>
	''' Writes an edited cell back to the revision with the same numID, using the column's FieldName
	''' as the SQL column. String and date values are quoted after CaracterNoValido, and Single or
	''' Decimal values are written unquoted through PuntosXComas.
	''' </summary>
	Private Sub grdRevisionesView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdRevisionesView.CellValueChanged
		Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
		Dim Sql$

		Select Case e.Column.ColumnType
			Case Type.GetType("System.String"), Type.GetType("System.DateTime")
				Sql = "UPDATE ControlVehiculosRevisiones SET " & e.Column.FieldName & "='" &
						objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
			Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
				Sql = "UPDATE ControlVehiculosRevisiones SET " & e.Column.FieldName & "=" &
						objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & View.GetRowCellValue(e.RowHandle, "numID")
		End Select

		objFunciones.ExecuteSql(Sql, False, Nothing)
	End Sub
	''' <summary>
	''' For date columns an Enter keystroke is sent while the value changes, which commits the edit
	''' at once so CellValueChanged saves the picked date.
	''' </summary>
	Private Sub grdRevisionesView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdRevisionesView.CellValueChanging
		Select Case e.Column.ColumnType
			Case Type.GetType("System.DateTime")
				SendKeys.Send("{ENTER}")
		End Select
	End Sub

	''' <summary>
	''' Links the chosen supplier invoice to the current vehicle by setting numIdVehiculoVin. Every
	''' row with that invoice number is updated, and afterwards both the pending list and the linked
	''' grid are reloaded.
	''' </summary>
	Private Sub cmdVincularFacCom_Click(sender As Object, e As EventArgs) Handles cmdVincularFacCom.Click
		If txtIdCV.EditValue = 0 Then
			objMsgBoxVoz.Show("Seleccione un Vehículo", False, False, False, "", "")
			Exit Sub
		End If

		If slueDocPendientes.Text = "" Then
			objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
			slueDocPendientes.ShowPopup()
			Exit Sub
		End If

		lSql = "UPDATE FacProveedores SET numIdVehiculoVin=" & txtIdCV.EditValue & " WHERE strNumFactura='" & Replace(slueDocPendientes.Text, "'", "''") & "'"
		objFunciones.ExecuteSql(lSql, False, Nothing)


		' The pending list offers only invoices with numIdVehiculoVin=0, so a linked invoice drops
		' out of it.
		lSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve," & " memNotas, strObserva" &
				" FROM FacProveedores" &
				" WHERE numIdVehiculoVin=0" &
				" ORDER BY strNumFactura DESC"
		objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, lSql, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

		CargarFacturasVinculadas()
	End Sub
	''' <summary>
	''' Fills the linked invoices grid for txtIdCV and adds footer sums for taxable base and invoice
	''' total.
	''' </summary>
	Private Sub CargarFacturasVinculadas()
		Dim ds As New DataSet
		Dim DatosGrid As New Funciones.DiseñoGrid

		' An id of 0 selects the invoices not linked to any vehicle.
		lSql = "SELECT FacProveedores.strNomProve, FacProveedores.numIdEvento, FacProveedores.strNumFactura, FacProveedores.fecFecha, FacProveedores.numTotalImporte, FacProveedores.numTotalFactura, FacProveedores.strObserva, FacProveedores.memNotas " &
				"FROM FacProveedores " &
				"WHERE FacProveedores.numIdVehiculoVin=" & txtIdCV.EditValue & " " &
				"ORDER BY FacProveedores.fecFecha DESC "

		DatosGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
									{"Fecha", "fecFecha", "90", "Fecha"},
									{"B. Imponible", "numTotalImporte", "110", "Importe"},
									{"Total Factura", "numTotalFactura", "90", "Importe"},
									{"Proveedor", "strNomProve", "300", "Entero"},
									{"Evento", "strObserva", "450", "Texto"},
									{"Notas", "memNotas", "450", "Texto"}}

		' bPrimeraVezDocuEven is passed as it stands and is then set to True, so every later call
		' passes True.
		grdDocumentos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Facturas Proveedores", DatosGrid.sDatosGridView, "FACTURAS PROVEEDORES", "FacProveedores", lSql, , bPrimeraVezDocuEven)

		bPrimeraVezDocuEven = True

		' Configura los resúmenes después de asignar la clave primaria
		grdDocumentosView.Columns("numTotalFactura").Summary.Clear()
		' Each summary is cleared before it is added, so repeated loads never stack duplicate
		' footer totals.
		grdDocumentosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:n2}")})

		grdDocumentosView.Columns("numTotalImporte").Summary.Clear()
		grdDocumentosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:n2}")})
		grdDocumentosView.OptionsView.ShowFooter = True


		' Only observations and notes are opened for editing, and
		' grdDocumentosView_CellValueChanged saves them.
		grdDocumentosView.OptionsBehavior.Editable = True
		grdDocumentosView.Columns("strObserva").OptionsColumn.AllowEdit = True
		grdDocumentosView.Columns("memNotas").OptionsColumn.AllowEdit = True

		grdDocumentosView.OptionsView.ShowViewCaption = True

		grdDocumentos.Visible = True
	End Sub
	''' <summary>
	''' Delete unlinks the focused invoice by setting numIdVehiculoVin back to 0. This returns the
	''' invoice to the pending list, which is reloaded together with the linked grid.
	''' </summary>
	Private Sub grdDocumentosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDocumentosView.KeyDown
		Dim lSql$
		Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
		If e.KeyCode = Keys.Delete Then
			' With no rows there is no focused invoice to unlink.
			If View.RowCount = 0 Then Exit Sub

			Dim nRespuesta As MsgBoxResult
			nRespuesta = objMsgBoxVoz.Show("¿Desea Desvincular la Factura Nº: " & View.GetFocusedRowCellValue("strNumFactura") & "?", False, True, False, "", "")
			If nRespuesta <> vbYes Then Exit Sub

			lSql = "UPDATE FacProveedores SET numIdVehiculoVin=0 WHERE strNumFactura='" & Replace(View.GetFocusedRowCellValue("strNumFactura") & "", "'", "''") & "'"
			objFunciones.ExecuteSql(lSql, False, Nothing)

			lSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve," & " memNotas, strObserva" &
				" FROM FacProveedores" &
				" WHERE numIdVehiculoVin=0" &
				" ORDER BY strNumFactura DESC"

			objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, lSql, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

			CargarFacturasVinculadas()

		End If
	End Sub

	''' <summary>
	''' Links the chosen due payment, matched by receipt number, to the current vehicle, then
	''' reloads the pending dues and the linked dues grid.
	''' </summary>
	Private Sub cmdVincularVto_Click(sender As Object, e As EventArgs) Handles cmdVincularVto.Click
		If txtIdCV.EditValue = 0 Then
			objMsgBoxVoz.Show("Seleccione un Vehículo", False, False, False, "", "")
			Exit Sub
		End If

		If slueVtoPendientes.Text = "" Then
			objMsgBoxVoz.Show("Debe Seleccionar un Documento", False, False, False, "", "")
			slueVtoPendientes.ShowPopup()
			Exit Sub
		End If

		lSql = "UPDATE VtosProveedores SET numIdVehiculoVin=" & txtIdCV.EditValue & " WHERE strNumRecibo='" & Replace(slueVtoPendientes.Text, "'", "''") & "'"
		objFunciones.ExecuteSql(lSql, False, Nothing)

		' The INNER JOIN means a due payment whose invoice number has no row in FacProveedores is
		' never offered.
		lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor" &
				" FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura" &
				" WHERE VtosProveedores.numIdVehiculoVin=0" &
				" ORDER BY VtosProveedores.fecFechaVto DESC"
		objSlueGrid.CargarDocSlue(slueVtoPendientesView, slueVtoPendientes, lSql, "strNumRecibo", "Nº Recibo", "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

		CargarVtosVinculadas()
	End Sub
	''' <summary>
	''' Fills the linked due payments grid for txtIdCV and adds footer sums for the amount and the
	''' derived base.
	''' </summary>
	Private Sub CargarVtosVinculadas()
		Dim ds As New DataSet
		Dim DatosGrid As New Funciones.DiseñoGrid

		' nBaseImp is the amount divided by 1.21, so an amount of 121.00 shows a base of 100.00.
		' Unlike the invoice grid, no ORDER BY is given.
		lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, dbo.VtosProveedores.numImporteVto / 1.21 AS nBaseImp" &
				" FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura" &
				" WHERE VtosProveedores.numIdVehiculoVin=" & txtIdCV.EditValue & ""

		DatosGrid.sDatosGridView = {{"Nº Factura", "strNumFactura", "100", "Texto"},
									{"Fecha Factura", "fecFechaFactura", "100", "Fecha"},
									{"Nº Recibo", "strNumRecibo", "120", "Texto"},
									{"Fecha Vto.", "fecFechaVto", "100", "Fecha"},
									{"Importe", "numImporteVto", "110", "Importe"},
									{"B. Imponible", "nBaseImp", "110", "Importe"},
									{"Evento", "strObserva", "350", "Texto"},
									{"Proveedor", "strNombre", "350", "Texto"}}

		' Same pattern as the invoice grid: the flag is passed, then set to True for later loads.
		GridVtosPro.DataSource = objDesignerGridBand.CrearColumnasGrid(GridVtosPro, GridVtosProView, "Vencimientos Proveedores", DatosGrid.sDatosGridView, "VENCIMIENTOS PROVEEDORES", "VtosProveedores", lSql, , bPrimeraVezVto)

		bPrimeraVezVto = True

		' Configura los resúmenes después de asignar la clave primaria
		GridVtosProView.Columns("numImporteVto").Summary.Clear()
		GridVtosProView.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:n2}")})

		GridVtosProView.Columns("nBaseImp").Summary.Clear()
		GridVtosProView.Columns("nBaseImp").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nBaseImp", "{0:n2}")})

		GridVtosProView.OptionsView.ShowFooter = True

		GridVtosProView.OptionsView.ShowViewCaption = True

		GridVtosPro.Visible = True
	End Sub
	''' <summary>
	''' Delete unlinks the focused due payment by its receipt number and reloads both due lists.
	''' </summary>
	Private Sub GridVtosProView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVtosProView.KeyDown
		Dim lSql$
		Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
		If e.KeyCode = Keys.Delete Then
			If View.RowCount = 0 Then Exit Sub

			Dim nRespuesta As MsgBoxResult
			nRespuesta = objMsgBoxVoz.Show("¿Desea Desvincular el Recibo Nº: " & View.GetFocusedRowCellValue("strNumRecibo") & "?", False, True, False, "", "")
			If nRespuesta <> vbYes Then Exit Sub

			lSql = "UPDATE VtosProveedores SET numIdVehiculoVin=0 WHERE strNumRecibo='" & Replace(View.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
			objFunciones.ExecuteSql(lSql, False, Nothing)

			lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor" &
				" FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura" &
				" WHERE VtosProveedores.numIdVehiculoVin=0" &
				" ORDER BY VtosProveedores.fecFechaVto DESC"
			objSlueGrid.CargarDocSlue(slueVtoPendientesView, slueVtoPendientes, lSql, "strNumRecibo", "Nº Recibo", "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

			CargarVtosVinculadas()

		End If
	End Sub

	''' <summary>
	''' Saves edited invoice cells by strNumFactura. Only String and DateTime columns build an
	''' UPDATE, and they match the two editable columns, observations and notes.
	''' </summary>
	Private Sub grdDocumentosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdDocumentosView.CellValueChanged
		Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = sender
		Dim Sql$

		Select Case e.Column.ColumnType
			Case Type.GetType("System.String"), Type.GetType("System.DateTime")
				Sql = "UPDATE FacProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strNumFactura ='" & Replace(View.GetRowCellValue(e.RowHandle, "strNumFactura") & "", "'", "''") & "'"
		End Select

		objFunciones.ExecuteSql(Sql, False, Nothing)
	End Sub


	''' <summary>
	''' Clicking the main tab refreshes revisions, counters and both linked grids for the current
	''' id.
	''' </summary>
	Private Sub TabMAIN_Click(sender As Object, e As EventArgs) Handles TabMAIN.Click
		CargarDatosVinculados()
	End Sub


	''' <summary>
	''' Outside CONSULTAS mode the click does nothing. Inside it, the full vehicle list is loaded
	''' with no filter and the search page is shown.
	''' </summary>
	Private Sub aceBuscar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles aceBuscar.ElementClick
		If CtlBarraMto.ModoBarra = "CONSULTAS" Then
			CargarVehiculos("")
			NavigationMAIN.SelectedPageIndex = 0
			CtlBusquedas1.scBuscar.Focus()
		End If
	End Sub

	''' <summary>
	''' DisposeAll runs on the form's controls before the form disposes itself.
	''' </summary>
	Private Sub frmControlVehiculos_Closed(sender As Object, e As EventArgs) Handles Me.Closed
		objFunciones.DisposeAll(Me)

		Me.Dispose()
	End Sub
End Class
