' Loads a load order's lines from OrdenesCargaEAN into two grids and records barcode scans against
' that order. CargarOrden fills the main grid with the lines still to be shipped, refreshes the
' totals through FaltanPorleer and, when the second tab page is showing, also fills the grid of
' rented barcodes through CargarOrdenAlquilada. BuscarCodigoBarras handles one scan. It checks the
' barcode in Articulos_Ean for the warehouse in nCdAlmaDelegacion, updates or inserts the
' order-load lines and the matching ConPedClientes lines, then refreshes the grid through
' ActualizarRejilla. The order number comes from txtNumPedido, with its single quotes doubled
' before it goes into each SQL string here.
Imports Funciones

Partial Public Class frmOrdenCargaEANSalida
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Rebuilds the main grid from the order's lines with numCantidad above zero. It then refreshes
	''' the counters and, when the second tab page is selected, the rented grid. Each row of
	''' sDatosGridView is the caption, field, width and editor type for one column.
	''' </summary>
	Private Sub CargarOrden()
		Dim oColumnas As DiseñoGrid = New DiseñoGrid
		Dim dsDatosVta As DataSet = New DataSet
		Dim sSql As String = "SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, strEan, strLote, " &
			"bolConfirCantLaser, numLeidos, bAñadido, numSalidas, strAgrupacion, bolSubAlquiler, bolRevision FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCantidad>0"
		oColumnas.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "90", "Texto"}, {"Añadido", "bAñadido", "90", "CheckBox"},
				{"Confirm. Cant.", "bolConfirCantLaser", "120", "CheckBox"},
				{"Ref.", "strReferencia", "90", "Texto"}, {"Descripción", "strDescripcion", "180", "Texto"},
			   {"Cant.", "numCantidad", "80", "Entero"}, {" ", "imgEliminarEan", "25", "Object"}, {"Cód. de Barras", "strEan", "120", "Memo"},
			   {"Leídos", "numLeidos", "80", "Entero"}, {" ", "imgAñadir", "25", "Object"}, {"Alquiladas", "numSalidas", "100", "Entero"},
			   {"Agrupación", "strAgrupacion", "110", "Memo"}, {"Almacén", "numCdAlmacen", "90", "Entero"}, {"Revisión", "bolRevision", "90", "CheckBox"},
			{"Sub Alquiler", "bolSubAlquiler", "120", "CheckBox"}, {"Lote", "strLote", "100", "Texto"}, {"ID", "numID", "80", "Entero"}}
		GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", oColumnas.sDatosGridView, "RESUMEN ORDEN DE CARGA", "OrdenesCargaEAN", sSql, True, bPrimeraVez, , , , )
		' The saved column layout, caption and edit mode are applied only while bPrimeraVez is
		' False. Setting it True right after means later reloads skip this step.
		If Not bPrimeraVez Then
			clsControlCtlBuscarGrid1.CargarConfiguracionColumnasGrid()
			GridDetallesView.OptionsView.ShowViewCaption = True
			GridDetallesView.ViewCaption = "ARTICULOS DE LA ORDEN DE CARGA"
			GridDetallesView.OptionsBehavior.Editable = True
		End If

		bPrimeraVez = True
		sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
		objDesignerGridBand.LlenarSlueEnGrid(sSql, GridDetallesView, "numCdAlmacen", "Almacén", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")
		GridDetallesView.Columns("numID").Visible = False

		objFunciones.CrearGrupoGRID(GridDetalles, GridDetallesView, "strDescripcion", True, 1)
		' ExpandAllGroups opens every group that CrearGrupoGRID made on strDescripcion, so no line
		' is folded away when the grid loads.
		GridDetallesView.ExpandAllGroups()


		GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True

		GridDetallesView.Columns("strNumPedido").Visible = False

		GridDetallesView.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent

		' BringToFront runs only when the order has rows, so an empty order leaves the current top
		' control in place.
		If GridDetallesView.RowCount > 0 Then
			GridDetalles.BringToFront()
		End If
		FaltanPorleer()

		' The rented grid is rebuilt only while its tab is selected; otherwise it keeps its last
		' contents.
		If TabPane.SelectedPageIndex = 1 Then CargarOrdenAlquilada()

		KilosVatios()
	End Sub
	''' <summary>
	''' Follows the same pattern as CargarOrden, for lines with numSalidas above zero, and adds the
	''' load date, time and operator columns. It has its own first-call flag, bPrimaVez, so each
	''' grid's saved layout is loaded independently of the other.
	''' </summary>
	Private Sub CargarOrdenAlquilada()
		Dim oColumnas As DiseñoGrid = New DiseñoGrid
		Dim dsDatosVta As DataSet = New DataSet
		Dim sSql As String = "SELECT numID, strNumPedido, numCdAlmacen, strReferencia, strDescripcion, numCantidad, strEan, strLote, " &
			"bolConfirCantLaser, numLeidos, bAñadido, numSalidas, fecFechaCarga, Hora, strIdOperario, bolRevision FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numSalidas>0"
		oColumnas.sDatosGridView = New String(,) {{"Nº Pedido", "strNumPedido", "100", "Texto"},
				{"Confirm. Cant.", "bolConfirCantLaser", "130", "CheckBox"}, {"Revisión", "bolRevision", "95", "CheckBox"},
			   {"Almacén", "numCdAlmacen", "150", "Entero"}, {"Lote", "strLote", "90", "Texto"},
			   {"Añadido", "bAñadido", "100", "CheckBox"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "600", "Memo"},
			 {"Alquiladas", "numSalidas", "100", "Entero"},
			   {"Código de Barras", "strEan", "140", "Memo"}, {"Carga", "fecFechaCarga", "90", "Fecha"},
			   {"Hora", "Hora", "80", "Hora"}, {"Usuario", "strIdOperario", "100", "Texto"},
			   {"ID", "numID", "80", "Entero"}}
		GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "",
			oColumnas.sDatosGridView, "CODIGOS DE BARRAS ALQUILADOS EN ESTA ORDEN",
			 "OrdenesCargaEAN", sSql, True, bPrimaVez)
		If Not bPrimaVez Then
			clsControlCtlBuscarGridAlq.CargarConfiguracionColumnasGrid()
		End If

		bPrimaVez = True
		sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
		objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlquiladoView, "numCdAlmacen", "Almacén",
				  60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")
		GridAlquiladoView.Columns("numID").Visible = False

		objFunciones.CrearGrupoGRID(GridAlquilado, GridAlquiladoView, "strDescripcion", True, 1)
		GridAlquiladoView.ExpandAllGroups()
		GridAlquilado.Visible = True

		GridAlquiladoView.OptionsView.ShowViewCaption = True
	End Sub
	''' <summary>
	''' Shows the order totals: nSalir is the quantity ordered, nLeer the quantity still unread, and
	''' nDev and nAlq the returned and rented counts. For lines with numCantidad 5 and 3 and
	''' numLeidos 2 and 3, nSalir is 8 and nLeer is 3.
	''' </summary>
	Private Sub FaltanPorleer()
		If txtNumPedido.Text = "" Then Exit Sub
		' A SUM query without GROUP BY returns one row even when the order has no lines, with NULL
		' sums. The Rows.Count test therefore passes, and each value goes through QuitarNuloN.
		Dim sSql As String = "SELECT SUM(numCantidad) AS nSalir, SUM(numCantidad-numLeidos) AS nLeer,SUM(numDevueltas) AS nDev,SUM(numSalidas) AS nAlq " &
			" FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "'"
		Dim dtCdBar As DataTable = objFunciones.LlenarDataTable(sSql)
		If dtCdBar.Rows.Count > 0 Then
			Dim drCntBar As DataRow = dtCdBar.Rows(0)
			VisorSalir.Text = objFunciones.QuitarNuloN(drCntBar("nSalir"))
			VisorLeer.Text = objFunciones.QuitarNuloN(drCntBar("nLeer"))

			txtDevueltas.EditValue = objFunciones.QuitarNuloN(drCntBar("nDev"))
			txtAlquiladas.EditValue = objFunciones.QuitarNuloN(drCntBar("nAlq"))

		End If
		dtCdBar.Clear()
		dtCdBar.Dispose()
	End Sub


	''' <summary>
	''' Records one scan of txtCodBarras for the order in txtNumPedido, with txtCantidad as the
	''' number of units. Articles with bolConfirCantLaser False are matched by their own barcode and
	''' rejected when a line of this order already holds it with numLeidos 1. Articles with it True
	''' accumulate a quantity on the reference's line.
	''' </summary>
	Private Sub BuscarCodigoBarras()
		If txtCodBarras.Text = "" Then
			txtCodBarras.Focus()
			Exit Sub
		End If
		If txtCantidad.Text = "" Then txtCantidad.EditValue = 1

		If txtCantidad.EditValue = 0 Then txtCantidad.EditValue = 1


		' The lookup is limited to the current warehouse, so a barcode registered only in another
		' warehouse is reported as not existing.
		Dim sSql As String = "SELECT Articulos_Ean.numCdAlmacen, Articulos_Ean.strReferencia, Articulos_Ean.strDescripcion, Articulos_Ean.strEan, Articulos_Ean.bolConfirCantLaser," &
			" Articulos.bolSubAlquiler " &
			"FROM Articulos_Ean LEFT OUTER JOIN Articulos ON Articulos_Ean.strReferencia = Articulos.strReferencia" &
			" WHERE Articulos_Ean.strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND Articulos_Ean.numCdAlmacen=" & nCdAlmaDelegacion
		Dim dtCdBar As DataTable = objFunciones.LlenarDataTable(sSql)
		If dtCdBar.Rows.Count > 0 Then
			Dim drCntBar As DataRow = dtCdBar.Rows(0)
			' The row was selected by this warehouse, so the value stays the same here.
			nCdAlmaDelegacion = drCntBar("numCdAlmacen")

			' sRefArt holds the barcode only for this emptiness test and is replaced by the
			' article reference on the next lines.
			Dim sRefArt As String = txtCodBarras.Text
			If sRefArt <> "" Then
				Dim nCntArt As Integer = txtCantidad.EditValue
				sRefArt = drCntBar("strReferencia")
				Dim sDescripcion As String = drCntBar("strDescripcion")
				Dim bVerificar As Boolean = drCntBar("bolConfirCantLaser")
				Dim bSubAlquiler As Boolean = drCntBar("bolSubAlquiler")
				Dim nSubAlquiler As Integer
				If bSubAlquiler = True Then
					nSubAlquiler = 1
				Else
					nSubAlquiler = 0
				End If

				' Per-unit articles must pass four checks first. If any of them stops the scan,
				' the method exits at once, which also skips the reset of the input fields and the
				' fFechaUltLeida update at the end.
				If bVerificar = False Then
					If CodigoBarrasLeidoEnOtroPedido() = True Then Exit Sub

					If CodigoBarrasAlquiladoEnEstePedido() Then Exit Sub

					If CodigoBarrasEnReparacion() Then Exit Sub

					If CodigoBarrasEnAgendaPerdidos() Then Exit Sub
				End If


				If bSubAlquiler = True Then
					' InputBox returns an empty string when cancelled, so the catalog description
					' is kept in that case.
					sDescripcion = InputBox("Introduzca la Descripción", "Descripción del Material")
					If sDescripcion = "" Then sDescripcion = drCntBar("strDescripcion")
				End If

				If bVerificar = False Then
					sSql = "SELECT strEan FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") &
						"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numLeidos=1"
					dtCdBar = objFunciones.LlenarDataTable(sSql)
					If dtCdBar.Rows.Count = 0 Then

						' Lines with strEan 'FALTA' stand for units of this reference with no
						' barcode yet; the first one found takes the scanned barcode.
						sSql = "SELECT numID FROM OrdenesCargaEAN WHERE strReferencia='" & Replace(sRefArt, "'", "''") & "' AND " &
					"strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND strEan='FALTA' AND numCdAlmacen=" & nCdAlmaDelegacion
						Dim dtDatArt As DataTable = objFunciones.LlenarDataTable(sSql)
						If dtDatArt.Rows.Count > 0 Then
							Dim drDatArt As DataRow = dtDatArt.Rows(0)
							For Each drDatArt In dtDatArt.Rows
								sSql = "UPDATE OrdenesCargaEAN SET strEan='" & Replace(txtCodBarras.Text, "'", "''") &
									"', numLeidos=" & txtCantidad.EditValue & ",bolSubAlquiler=" & nSubAlquiler & " WHERE strReferencia='" & Replace(sRefArt, "'", "''") & "' AND " &
							  "strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numID=" & drDatArt("numID") & " AND numCdAlmacen=" & nCdAlmaDelegacion
								objFunciones.ExecuteSql(sSql)
								ActualizarRejilla(sRefArt)
								Exit For
							Next
							' Each unit goes to the pending ConPedClientes line with the fewest
							' reads, and the lines are queried again on every pass. With line A (3
							' ordered, 0 read) and line B (3 ordered, 2 read), two units both go
							' to A. A unit with no pending line is not credited.
							For o As Integer = 1 To txtCantidad.EditValue
								sSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
									"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCantidad-numLeidas<>0 AND numCdAlmacen=" & nCdAlmaDelegacion &
									" ORDER BY numLeidas "
								dtCdBar = objFunciones.LlenarDataTable(sSql)
								If dtCdBar.Rows.Count > 0 Then
									drCntBar = dtCdBar.Rows(0)
									sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas+1 WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
										"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND nIdConPedCliente=" & drCntBar("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
									objFunciones.ExecuteSql(sSql)
								End If
							Next
						Else
							' With no placeholder, a new order-load line is inserted and the order
							' detail grows to match.
							InsertarLineaOrdenCarga(txtCodBarras.Text, sRefArt, nCdAlmaDelegacion, sDescripcion)
							sSql = "SELECT numServidas, numCantidad, strReferencia, nIdConPedCliente, strDescripcion, fecFechaInicio, fecFechaFin FROM ConPedClientes " &
							"WHERE strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND strReferencia='" & Replace(sRefArt, "'", "''") & "' AND numCdAlmacen=" & nCdAlmaDelegacion
							Dim dtConPedCli As DataTable = objFunciones.LlenarDataTable(sSql)
							If dtConPedCli.Rows.Count = 0 Then
								InsertarLineaDetalle(txtNumPedido.Text, sRefArt, sDescripcion, CInt(txtCantidad.EditValue), nCdAlmaDelegacion)
							Else
								Dim drConPedCli As DataRow = dtConPedCli.Rows(0)
								' The first detail line of the reference grows by the scanned
								' quantity in both numCantidad and numLeidas, so it stays fully
								' read.
								sSql = "UPDATE ConPedClientes SET " &
									" numCantidad=numCantidad+(" & objFunciones.PuntosXComas(txtCantidad.EditValue) & ")," &
									"numLeidas=numLeidas+(" & objFunciones.PuntosXComas(txtCantidad.EditValue) & ") WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
									"' AND nIdConPedCliente=" & drConPedCli("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
								objFunciones.ExecuteSql(sSql)
								If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
									' drConPedCli holds the values read before the UPDATE, so the
									' scanned quantity is added by hand. For example, numCantidad
									' 4, numServidas 1 and 2 scanned gives 5.
									objDisponibilidad.CrearDisponibilidad("Pedido", txtNumPedido.Text, sRefArt, drConPedCli("nIdConPedCliente"), nCdAlmaDelegacion,
										drConPedCli("fecFechaInicio"), drConPedCli("fecFechaFin"),
												  drConPedCli("numCantidad") - drConPedCli("numServidas") + txtCantidad.EditValue, "CREAR")
								End If
							End If
							dtConPedCli.Clear()
							dtConPedCli.Dispose()
						End If
						dtDatArt.Clear()
						dtDatArt.Dispose()
						ActualizarRejilla(sRefArt)
					Else
						lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " ya ha sido Leído")
						' Selecting the last item keeps the newest message in view.
						lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
						objMsgBoxVoz.Alerta("El Código de Barras " & txtCodBarras.Text & " ya ha sido Leído")
						objMsgBoxVoz.AlertaSonoraError()
						Exit Sub
					End If
				Else
					' For quantity-counted articles, the reference's line in the order is found
					' regardless of its barcode.
					sSql = "SELECT numCantidad, numLeidos, strReferencia FROM OrdenesCargaEAN WHERE strReferencia='" & Replace(sRefArt, "'", "''") & "' AND " &
						"strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCdAlmacen=" & nCdAlmaDelegacion
					dtCdBar = objFunciones.LlenarDataTable(sSql)
					If dtCdBar.Rows.Count > 0 Then
						drCntBar = dtCdBar.Rows(0)
						' While more remains than is scanned, only numLeidos grows. Otherwise
						' numCantidad grows by nImpo so that it ends equal to numLeidos: 5
						' ordered, 4 read and 3 scanned gives nImpo 2, leaving both at 7. Both
						' UPDATEs touch every line of the reference in this order and warehouse.
						If drCntBar("numCantidad") - drCntBar("numLeidos") > txtCantidad.EditValue Then
							sSql = "UPDATE OrdenesCargaEAN SET numLeidos=numLeidos+(" & txtCantidad.EditValue & "), strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
							"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCdAlmacen=" & nCdAlmaDelegacion
							objFunciones.ExecuteSql(sSql)
						Else
							Dim nImpo As Single = txtCantidad.EditValue + drCntBar("numLeidos") - drCntBar("numCantidad")
							sSql = "UPDATE OrdenesCargaEAN SET numCantidad=numCantidad+(" & nImpo & "), numLeidos=numLeidos+(" & txtCantidad.EditValue & "), strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
							"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCdAlmacen=" & nCdAlmaDelegacion
							objFunciones.ExecuteSql(sSql)
						End If
					Else
						InsertarLineaOrdenCarga(txtCodBarras.Text, sRefArt, nCdAlmaDelegacion, sDescripcion)
					End If
					' Each unit goes to a ConPedClientes line with the fewest reads. Sub-rental
					' articles take any line and raise its numCantidad along with numLeidas; other
					' articles take only lines with units still pending.
					For o As Integer = 1 To txtCantidad.EditValue
						If bSubAlquiler = True Then
							sSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
								"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCdAlmacen=" & nCdAlmaDelegacion & " ORDER BY numLeidas "
						Else
							sSql = "SELECT nIdConPedCliente, numCantidad, numLeidas, strDescripcion FROM ConPedClientes WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
								"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND numCantidad-numLeidas<>0 AND numCdAlmacen=" & nCdAlmaDelegacion &
								" ORDER BY numLeidas "
						End If
						dtCdBar = objFunciones.LlenarDataTable(sSql)
						If dtCdBar.Rows.Count > 0 Then
							drCntBar = dtCdBar.Rows(0)
							If bSubAlquiler = True Then
								sSql = "UPDATE ConPedClientes SET numLeidas=numLeidas+1, numCantidad=numCantidad+1 WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
									"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND nIdConPedCliente=" & drCntBar("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
							Else
								sSql = "UPDATE ConPedClientes Set numLeidas=numLeidas+1 WHERE strReferencia='" & Replace(sRefArt, "'", "''") &
									"' AND strNumPedido='" & Replace(txtNumPedido.Text, "'", "''") & "' AND nIdConPedCliente=" & drCntBar("nIdConPedCliente") & " AND numCdAlmacen=" & nCdAlmaDelegacion
							End If

							objFunciones.ExecuteSql(sSql)
						Else
							' When no line is left, the units not yet credited go into a new
							' detail line. For 5 scanned and none found at o = 4, that is 5 - 4 +
							' 1 = 2.
							txtCantidad.EditValue = txtCantidad.EditValue - o + 1
							InsertarLineaDetalle(txtNumPedido.Text, sRefArt, sDescripcion, CInt(txtCantidad.EditValue), nCdAlmaDelegacion)
							Exit For
						End If
					Next
					ActualizarRejilla(sRefArt)
				End If
			End If

			' The success sound plays after either path once the grid is refreshed.
			objMsgBoxVoz.AlertaSonoraOK()

		Else
			' For an unknown barcode, the scan is logged, spoken and signalled, and no order data
			' changes.
			lstProcesos.Items.Add("El Código de Barras " & txtCodBarras.Text & " NO existe")
			lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
			objMsgBoxVoz.Alerta("El Código de Barras " & txtCodBarras.Text & " NO existe")
			objMsgBoxVoz.AlertaSonoraError()
		End If

		lblAvisoRef.Visible = False
		txtCantidad.Visible = False
		cmdCancel.Visible = False

		' The quantity goes back to 1 and the last-read date is stamped as day/month/year text.
		' For an unknown barcode, the UPDATE matches no Articulos_Ean row in this warehouse.
		txtCantidad.EditValue = 1

		objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaUltLeida='" & Format(Now, "dd/MM/yyyy") & "' WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") &
								"' AND numCdAlmacen=" & nCdAlmaDelegacion)
		txtCodBarras.Text = ""
		txtCantidad.Text = ""
		' dtCdBar now refers to the last table loaded above, and that is the table disposed here.
		dtCdBar.Clear()
		dtCdBar.Dispose()

		txtCodBarras.Focus()
	End Sub


End Class
