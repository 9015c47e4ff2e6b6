' Lists the PreClientes records that ConPedClientes links to one order number, and returns the one
' the user picks to the order form. The Load handler reads sNumPedido to build the query, so it
' must be set before the form is shown. A double-click writes the focused row's sNumPresupuesto
' into frmPedidosClientes.CtlPedidosEvento1.sNumPresuIgualar and closes the form.
Imports Funciones

Public Class frmSelecPresuPedido
	''' <summary>
	''' Order number that filters the query; it is read only when the form loads.
	''' </summary>
	Public sNumPedido As String 

	Private Sub frmSelecPresuPedido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
		objFunciones.InicializaForm(Me, "")
		CargaPresupuestosPedido()
	End Sub
	Private Sub CargaPresupuestosPedido()
		Dim objGridDesign As New DiseñoGrid

		' Single quotes in sNumPedido are doubled so the value stays inside the SQL literal. Rows
		' with an empty sNumPresupuesto are excluded. DISTINCT drops duplicates when several
		' ConPedClientes rows point to the same record.
		Dim strConsulta As String = "SELECT DISTINCT ConPedClientes.sNumPresupuesto, PreClientes.fecFecha, PreClientes.fecFechaEntrega, PreClientes.fecFechaSolicitud, PreClientes.strNomCliente, PreClientes.strObserva, PreClientes.memNotas " & _
									"FROM ConPedClientes INNER JOIN PreClientes ON ConPedClientes.sNumPresupuesto = PreClientes.strNumPresupuesto " & _
									"WHERE ConPedClientes.strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND ConPedClientes.sNumPresupuesto <> ''"

		' Each row gives the caption, source field, width and display type for one grid column.
		objGridDesign.sDatosGridView = New String(,) {{"Nº Presupuesto", "sNumPresupuesto", "120", "Texto"},
														 {"Nombre", "strNomCliente", "150", "Texto"},
														 {"Fecha", "fecFecha", "90", "Fecha"},
														 {"F. Inicio", "fecFechaSolicitud", "80", "Fecha"},
														 {"F. Fin", "fecFechaEntrega", "80", "Fecha"},
														 {"Evento", "strObserva", "300", "Memo"},
														 {"Notas", "memNotas", "400", "Memo"}}

		grdAuxiliar.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Presupuestos Ventas", objGridDesign.sDatosGridView, "Presupuestos Ventas", "PreClientes", strConsulta, False, False, False, False, False, Nothing)
	End Sub

	Private Sub grdAuxiliarView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAuxiliarView.DoubleClick
		frmPedidosClientes.CtlPedidosEvento1.sNumPresuIgualar = grdAuxiliarView.GetFocusedRowCellValue("sNumPresupuesto")
		Me.Close()
	End Sub

	Private Sub frmSelecPresuPedido_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
		'Dispose de todos los componentes del formulario.
		objFunciones.DisposeAll(Me)
		Me.Dispose()
	End Sub
End Class
