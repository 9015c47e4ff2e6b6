' Lets the user switch the treasury grid between filtered views of due dates, payment documents
' and cash receipts or payments, one view per navigation button. The selected view is not kept in
' a variable. It is marked by painting its button gold in SeñalarBoton, and CompruebaDocSelec
' later reads those colours to reload the same view. Most buttons pass a WHERE fragment on
' sTablaVtos to Vencimientos and then call EditarColumnas. Documentos and CobrosPagos build their
' own SELECT and column layout and load GridTesoreria through
' objDesignerGridBand.CrearColumnasGrid. A reloaded view only matches the button the user picked
' if SeñalarBoton was called after that pick.
Partial Public Class ctlVencimientosII
	Inherits DevExpress.XtraEditors.XtraUserControl

	''' <summary>
	''' Reloads whichever view's button is currently gold, using the same filter, title and flags as
	''' that button's click handler. The ElseIf order decides which view wins if more than one
	''' button is gold. When no button is gold, the Else branch loads Vencimientos with an empty
	''' filter. Unlike nbTodos, that view does not exclude rows with bolDevolucion=1. The bImpreso
	''' argument is not read here.
	''' </summary>
	Public Sub CompruebaDocSelec(Optional bImpreso As Boolean = False)

		If nbTodos.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".bolDevolucion=0 ", "Vencimientos", False, False)
			SeñalarBoton("Mostrar Todos")
			EditarColumnas(False)
		ElseIf nbPendientes.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".numPendienteVto<>0  AND " & sTablaVtos & ".bolDevolucion=0 ", "Vencimientos Pendientes", True, False)
			SeñalarBoton(nbPendientes.Caption)
			EditarColumnas(True)
		ElseIf nbRemesados.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".bolRemesado=1 ", "Vencimientos Remesados", False, False)
			SeñalarBoton(nbRemesados.Caption)
			EditarColumnas(False)
		ElseIf nbAgrupados.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".bolAgrupado=1 ", "Vencimientos Agrupados", False, False)
			SeñalarBoton(nbAgrupados.Caption)
			EditarColumnas(False)
		ElseIf nbDevueltos.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".bolDevolucion=1 ", "Vencimientos Devueltos", False, False)
			SeñalarBoton(nbDevueltos.Caption)
			EditarColumnas(False)
		ElseIf nbCobrosPagos.Appearance.BackColor = Color.Gold Then
			Vencimientos(" WHERE " & sTablaVtos & ".bolCobrado=1 ", "Vencimientos Cobrados", False, False)
			SeñalarBoton(nbCobrosPagos.Caption)
			EditarColumnas(False)
		ElseIf nbAgrupaciones.Appearance.BackColor = Color.Gold Then
			' The two-character prefix test keeps only receipts numbered as groupings. For
			' example, a receipt numbered "AG0005" passes and "FA0005" does not.
			Vencimientos(" WHERE LEFT(" & sTablaVtos & ".strNumRecibo, 2) ='AG' ", "Agrupaciones", False, False)
			SeñalarBoton(nbAgrupaciones.Caption)
			EditarColumnas(False)
		ElseIf nbDocumentos.Appearance.BackColor = Color.Gold Then
			' Documentos and EstadoPendientes take no filter from here, and neither branch calls
			' SeñalarBoton or EditarColumnas, so those calls have to happen inside the two methods
			' if they happen at all.
			Documentos()
		ElseIf nbEstado.Appearance.BackColor = Color.Gold Then
			EstadoPendientes()
		Else
			Vencimientos("", "Vencimientos", False, False)
			SeñalarBoton("Mostrar Todos")
			EditarColumnas(False)
		End If

	End Sub

	Private Sub GridRemesas(sTabla As String, lSql As String)

		Dim Diseño As New Funciones.DiseñoGrid

		' Each row of the layout lists the column caption, the data field, the width in pixels and
		' the kind of cell, in that order. The same layout shape is used by every grid in this
		' file.
		Diseño.sDatosGridView = {{"bolEscritaCSB", "bolEscritaCSB", "10", "CheckBox"},
										 {"Nº Remesa", "strNumRemesa", "120", "Texto"},
										 {"Fecha", "fecFechaRemesa", "95", "Fecha"},
										 {"Banco", "strNomBan", "200", "Texto"},
										 {"Banco ID", "numCdCtaBancaria", "150", "Entero"},
										 {"Importe", "numImporteRemesa", "95", "Importe"}}

		GridTesoreria.DataSource = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "Remesas", Diseño.sDatosGridView,
																									"Remesas", sTabla, lSql, False, False, False, False, False, Nothing)
	End Sub

	Private Sub nbDocumentos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDocumentos.ElementClick

		' Clearing bPrimeraVEz before loading marks that the user has chosen a view, which the
		' view-loading code elsewhere in the class can check.
		bPrimeraVEz = False
		Documentos()

	End Sub

	Private Sub Documentos()

		Dim sSql As String
		Dim Diseño As New Funciones.DiseñoGrid

		sSql = "SELECT strTipoDoc, numIDTalon, strNumTalon, fecFechaDoc, fecFechaVtoDoc, numImporteDoc, numCodigo, strNombre, strEntidad, strSucursal, strDC, " &
						"strCtaBanc, strCuentaDoc, strTipo, numIdMovCaja, numIdCaja, bolCerrado, strNumRemesa, numIdRemesa, bolPendiente, bolDevolucion, " &
						"bolCobrado, bolRemesado, bolAgrupado, bolSelRemesaTEMP, strNumRecibo " &
						"FROM Caja_Docu "

		Dim sCodigo As String

		' When nCodigo is 0 or negative, sCodigo is never assigned. In VB an unassigned String
		' concatenates as empty, so the query then covers every client or supplier.
		If nCodigo > 0 Then sCodigo = " AND numCodigo=" & nCodigo
		' Documents for the client table are the 'Cobro' rows and every other table gets the
		' 'Pago' rows. For example, with sTablaCliPro = "Clientes" and nCodigo = 12 the filter
		' becomes " WHERE strTipo='Cobro'  AND numCodigo=12".
		If sTablaCliPro = "Clientes" Then
			sSql &= " WHERE strTipo='Cobro' " & sCodigo
		Else
			sSql &= " WHERE strTipo='Pago' " & sCodigo
		End If

		Diseño.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "130", "Texto"},
										 {"Nº Documento", "strNumTalon", "130", "Texto"},
										 {"Cuenta Doc.", "strCuentaDoc", "120", "Texto"},
										 {"F. Pagaré", "fecFechaDoc", "120", "Fecha"},
										 {"F. Vencimiento", "fecFechaVtoDoc", "130", "Fecha"},
										 {"Importe", "numImporteDoc", "95", "Importe"},
										 {"Código", "numCodigo", "90", "Entero"},
										 {sTipoCliPro, "strNombre", "400", "Texto"},
										 {"Entidad", "strEntidad", "80", "Texto"},
										 {"Sucursal", "strSucursal", "80", "Texto"},
										 {"D.C.", "strDC", "60", "Texto"},
										 {"Nº Cuenta", "strCtaBanc", "100", "Texto"}}

		Dim dt As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "Documentos",
																																Diseño.sDatosGridView, "DOCUMENTOS: TALONES, PAGARES, TRANSFERENCIAS,...", "Caja_Docu", sSql, False, False, False, False, False, Nothing)
		GridTesoreria.DataSource = dt

		SeñalarBoton(nbDocumentos.Caption)
		' The search box is shown and focused only when the query returned rows. Otherwise the
		' whole grid is hidden, and scBuscar keeps whatever visibility it had before.
		If GridVtosViewT.RowCount > 0 Then
			GridTesoreria.Visible = True
			scBuscar.Visible = True
			scBuscar.Focus()
		Else
			GridTesoreria.Visible = False
		End If

	End Sub

	Private Sub nbPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPendientes.ElementClick

		' Only this view passes True as the third argument and calls EditarColumnas(True), so its
		' columns are set up differently from every other view.
		Vencimientos(" WHERE " & sTablaVtos & ".numPendienteVto<>0  AND " & sTablaVtos & ".bolDevolucion=0 ", "Vencimientos Pendientes", True, False)
		SeñalarBoton(nbPendientes.Caption)
		EditarColumnas(True)

	End Sub

	Private Sub nbTodos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTodos.ElementClick

		Vencimientos(" WHERE " & sTablaVtos & ".bolDevolucion=0 ", "Vencimientos", False, False)
		SeñalarBoton("Mostrar Todos")
		EditarColumnas(False)
	End Sub

	Private Sub nbRemesados_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbRemesados.ElementClick

		Vencimientos(" WHERE " & sTablaVtos & ".bolRemesado=1 ", "Vencimientos Remesados", False, False)
		SeñalarBoton(nbRemesados.Caption)
		EditarColumnas(False)
	End Sub

	Private Sub nbAgrupados_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAgrupados.ElementClick

		Vencimientos(" WHERE " & sTablaVtos & ".bolAgrupado=1 ", "Vencimientos Agrupados", False, False)
		SeñalarBoton(nbAgrupados.Caption)
		EditarColumnas(False)
	End Sub

	Private Sub nbDevueltos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDevueltos.ElementClick

		Vencimientos(" WHERE " & sTablaVtos & ".bolDevolucion=1 ", "Vencimientos Devueltos", False, False)
		SeñalarBoton(nbDevueltos.Caption)
		EditarColumnas(False)

	End Sub

	Private Sub nbCobrosPagos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCobrosPagos.ElementClick

		Dim bTraeCobro As Boolean

		bPrimeraVEz = False


		' This compares sTipoCliPro with the singular "Cliente", while Documentos tests
		' sTablaCliPro against "Clientes". Any other value, including an empty one, loads
		' payments.
		If sTipoCliPro = "Cliente" Then
			bTraeCobro = True
		Else
			bTraeCobro = False
		End If

		CobrosPagos(bTraeCobro)
		' The caption is one of "Cobros Caja" or "Pagos Caja", both of which SeñalarBoton
		' highlights on the same button.
		SeñalarBoton(nbCobrosPagos.Caption)

	End Sub

	Private Sub nbAgrupaciones_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAgrupaciones.ElementClick

		Vencimientos(" WHERE LEFT(strNumRecibo, 2)='AG' ", "Agrupaciones", False, False)
		SeñalarBoton(nbAgrupaciones.Caption)
		EditarColumnas(False)

	End Sub

	''' <summary>
	''' Repaints every navigation button in two steps. First it resets all of them to the neutral
	''' colours of the active skin palette, then it paints the button matching sCaption gold with
	''' black text. The reset only runs for the "Calmness" and "Sharpness" palettes, and under any
	''' other palette the existing colours stay as they are. A caption that matches no Case leaves
	''' no button gold, and CompruebaDocSelec then falls into its Else branch.
	''' </summary>
	Private Sub SeñalarBoton(sCaption As String)

		If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
			nbRemesados.Appearance.BackColor = Color.WhiteSmoke
			nbRemesados.Appearance.ForeColor = Color.Black
			nbPendientes.Appearance.BackColor = Color.WhiteSmoke
			nbPendientes.Appearance.ForeColor = Color.Black
			nbAgrupados.Appearance.BackColor = Color.WhiteSmoke
			nbAgrupados.Appearance.ForeColor = Color.Black
			nbDevueltos.Appearance.BackColor = Color.WhiteSmoke
			nbDevueltos.Appearance.ForeColor = Color.Black
			nbCobrosPagos.Appearance.BackColor = Color.WhiteSmoke
			nbCobrosPagos.Appearance.ForeColor = Color.Black
			nbAgrupaciones.Appearance.BackColor = Color.WhiteSmoke
			nbAgrupaciones.Appearance.ForeColor = Color.Black
			nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
			nbDocumentos.Appearance.ForeColor = Color.Black
			nbTodos.Appearance.BackColor = Color.WhiteSmoke
			nbTodos.Appearance.ForeColor = Color.Black
			nbEstado.Appearance.BackColor = Color.WhiteSmoke
			nbEstado.Appearance.ForeColor = Color.Black
		End If

		If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
			nbRemesados.Appearance.BackColor = Color.Transparent
			nbRemesados.Appearance.ForeColor = Color.White
			nbPendientes.Appearance.BackColor = Color.Transparent
			nbPendientes.Appearance.ForeColor = Color.White
			nbAgrupados.Appearance.BackColor = Color.Transparent
			nbAgrupados.Appearance.ForeColor = Color.White
			nbDevueltos.Appearance.BackColor = Color.Transparent
			nbDevueltos.Appearance.ForeColor = Color.White
			nbCobrosPagos.Appearance.BackColor = Color.Transparent
			nbCobrosPagos.Appearance.ForeColor = Color.White
			nbAgrupaciones.Appearance.BackColor = Color.Transparent
			nbAgrupaciones.Appearance.ForeColor = Color.White
			nbDocumentos.Appearance.BackColor = Color.Transparent
			nbDocumentos.Appearance.ForeColor = Color.White
			nbTodos.Appearance.BackColor = Color.Transparent
			nbTodos.Appearance.ForeColor = Color.White
			nbEstado.Appearance.BackColor = Color.Transparent
			nbEstado.Appearance.ForeColor = Color.White
		End If

		' These strings have to equal the captions the click handlers pass in. If a caption is
		' renamed and this list is not updated, the button stops being highlighted and
		' CompruebaDocSelec no longer recognises the view.
		Select Case sCaption
			Case "Remesados"
				nbRemesados.Appearance.ForeColor = Color.Black
				nbRemesados.Appearance.BackColor = Color.Gold
			Case "Pendientes"
				nbPendientes.Appearance.ForeColor = Color.Black
				nbPendientes.Appearance.BackColor = Color.Gold
			Case "Agrupados"
				nbAgrupados.Appearance.ForeColor = Color.Black
				nbAgrupados.Appearance.BackColor = Color.Gold
			Case "Devoluciones"
				nbDevueltos.Appearance.ForeColor = Color.Black
				nbDevueltos.Appearance.BackColor = Color.Gold
			Case "Cobros Caja", "Pagos Caja"
				nbCobrosPagos.Appearance.ForeColor = Color.Black
				nbCobrosPagos.Appearance.BackColor = Color.Gold
			Case "Agrupaciones"
				nbAgrupaciones.Appearance.ForeColor = Color.Black
				nbAgrupaciones.Appearance.BackColor = Color.Gold
			Case "Talones"
				nbDocumentos.Appearance.ForeColor = Color.Black
				nbDocumentos.Appearance.BackColor = Color.Gold
			Case "Mostrar Todos"
				nbTodos.Appearance.ForeColor = Color.Black
				nbTodos.Appearance.BackColor = Color.Gold
			Case "Control Pendientes"
				nbEstado.Appearance.ForeColor = Color.Black
				nbEstado.Appearance.BackColor = Color.Gold
		End Select

	End Sub

	''' <summary>
	''' Lists cash-box movements, either receipts (bCobro True) or payments (bCobro False). The rows
	''' are grouped by cash box, and each group shows a sum of the amounts.
	''' </summary>
	Private Sub CobrosPagos(bCobro As Boolean)

		Dim Diseño As New Funciones.DiseñoGrid
		Dim dtsCaja As New DataSet
		Dim sSql, sSql2 As String

		If bCobro Then
			sSql = " WHERE CajaMovi.bolCobro=1"
		Else
			sSql = " WHERE CajaMovi.bolPago=1"
		End If

		' A receipt-number prefix takes precedence over nCodigo, so the client code is ignored
		' whenever sNumFactura is set. Single quotes are doubled before the value goes inside the
		' SQL literal. For example, F'01 becomes LIKE 'F''01%' and matches every receipt that
		' starts with F'01.
		If sNumFactura <> "" Then
			sSql &= " AND CajaMovi.strNumRecibo LIKE '" & Replace(sNumFactura, "'", "''") & "%'"
		ElseIf nCodigo <> 0 Then
			sSql &= " AND CajaMovi.numCodigo=" & nCodigo
		End If

		sSql2 = "SELECT strNumRecibo, strNombre, fecFechaCaja, fecFechaDoc, numImporte, strCdCaja, strFormaPago, strCuentaCaja, strCuentaConta, strNotas " &
																							"FROM CajaMovi " & sSql & " ORDER BY fecFechaDoc DESC"

		Diseño.sDatosGridView = {{"Caja", "strCdCaja", "150", "Texto"},
										 {"Cuenta Caja", "strCuentaCaja", "140", "Texto"},
										 {"Nº Recibo", "strNumRecibo", "140", "Texto"},
										 {"Nombre", "strNombre", "250", "Texto"},
										 {"Fecha Caja", "fecFechaCaja", "100", "Fecha"},
										 {"Fecha Documento", "fecFechaDoc", "100", "Fecha"},
										 {"Importe", "numImporte", "90", "Importe"},
										 {"Forma de pago", "strFormaPago", "120", "Texto"},
										 {"Cuenta", "strCuentaConta", "140", "Texto"},
										 {"Notas", "strNotas", "550", "Memo"}}

		Dim dtCaja As DataTable = objDesignerGridBand.CrearColumnasGrid(GridTesoreria, GridVtosViewT, "Movimientos", Diseño.sDatosGridView,
																																		"COBROS CAJA", sTablaVtos, sSql2, True, False, False, False, False, Nothing)

		' This has to run after CrearColumnasGrid, because the numImporte column only exists once
		' that call has built the columns. The item adds an average of the amounts, in currency
		' format, as a column summary.
		GridVtosViewT.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "numImporte", "{0:c2}")})

		dtsCaja.Tables.Add(dtCaja)

		sSql = "SELECT numCodigo, strNombre FROM Cajas"
		' The strCdCaja column is tied to the code and name pairs read from Cajas. This is done
		' before the DataSource is assigned.
		objDesignerGridBand.LlenarSlueEnGrid(sSql, GridVtosViewT, "numCodigo", "Código", 80, "strNombre", "Caja", 300, "strCdCaja", False, False, False, "", "", 0, False, Nothing)

		objFunciones.CrearSumatorioGrupoGRID(GridTesoreria, GridVtosViewT, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
		GridTesoreria.DataSource = dtCaja
		' Grouping by strCdCaja happens after the data is bound, and the column is then hidden
		' because the group rows already show the cash box. The per-group sum set up just above is
		' shown on those group rows.
		objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strCdCaja", True, 1)
		GridVtosViewT.Columns("strCdCaja").Visible = False
		If GridVtosViewT.RowCount > 0 Then
			GridTesoreria.Visible = True
		Else
			GridTesoreria.Visible = False
		End If
		' These two grouping buttons belong to the due-date views, so they are hidden while cash
		' movements are on screen.
		btnAgruVtosFactura.Visible = False
		btnAgruVtosCliPro.Visible = False

		CerrarFrmEspere()

	End Sub

End Class
