Imports Microsoft.Win32
Imports Funciones.Funciones
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGauges.Win
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.Office.Utils
Imports DevExpress.Spreadsheet.Commands
Imports DevExpress.XtraSpreadsheet.Commands
Imports System.drawing
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraRichEdit
Imports System.IO.Compression
Imports DevExpress.XtraGantt
Imports DevExpress.XtraTab
Imports System.Net.Http
Imports Newtonsoft


Partial Public Class ctlEstrategiaComercial
	Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Eventos de los Controles de la pestaña de estrategia"

	''' <summary>
	''' When the group lookup popup closes, focus moves to the concept box, so entry runs in order:
	''' group, concept, number of sales, price, confirm.
	''' </summary>
	Private Sub slueGrupos_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueGrupos.Closed
		txtConcepto.Focus()
	End Sub


	''' <summary>
	''' Enter in the concept box jumps straight to txtNumeroVentas rather than following tab order.
	''' </summary>
	Private Sub txtConcepto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConcepto.KeyDown
		If e.KeyCode = Keys.Enter Then
			txtNumeroVentas.Focus()
		End If
	End Sub


	''' <summary>
	''' Enter in the sale price box moves focus to cmdOKConcepto, so the row can be confirmed
	''' without the mouse.
	''' </summary>
	Private Sub txtVenta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtVenta.KeyDown
		If e.KeyCode = Keys.Enter Then
			cmdOKConcepto.Focus()
		End If
	End Sub


	''' <summary>
	''' Saves each edited cell of the strategy grid to EstrategiaComercial by the row's numID. If
	''' the edited column is quantity, cost or price, it then recomputes the derived totals, stores
	''' them in a second UPDATE and writes them back into the same grid row.
	''' </summary>
	Private Sub grdEstrategiaView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdEstrategiaView.CellValueChanged

		Dim sSql As String
		Dim newTot As Double
		Dim newBene As Double
		Dim newTotVenta As Double

		' SetRowCellValue further down raises this event again for the columns it sets. Leaving
		' early for the two total columns stops those writes from issuing one more UPDATE each.
		If e.Column.Name = "colnumTotalBene" Then Exit Sub
		If e.Column.Name = "colnumTotalVenta" Then Exit Sub

		' The SQL literal depends on the column type. Strings and dates are quoted after
		' CaracterNoValido. Decimal, Int32 and Double go unquoted through QuitarNuloN and
		' PuntosXComas. For any other type no statement is built here.
		Select Case e.Column.ColumnType
			Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
				sSql = "UPDATE EstrategiaComercial Set " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
			Case System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32"), System.Type.GetType("System.Double")
				sSql = "UPDATE EstrategiaComercial SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDbl(objFunciones.QuitarNuloN(e.Value))) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
			Case System.Type.GetType("System.Boolean")
				' CLng of a Boolean gives -1 for True and 0 for False, and that number is what
				' gets stored.
				sSql = "UPDATE EstrategiaComercial SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
		End Select
		objFunciones.ExecuteSql(sSql)

		' The first UPDATE has already stored the new value, and the grid row already holds it, so
		' GetRowCellValue below reads the edited figure together with the unchanged ones.
		Select Case e.Column.Name
			Case "colnumNumeroVentas"
				' Quantity edit: total profit = (price - cost) × the new quantity from e.Value,
				' and total sales = price × quantity. For example, price 12, cost 8 and quantity 5
				' give numTotalBene 20 and numTotalVenta 60. Unit profit is left alone because
				' neither price nor cost changed.
				newTot = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * e.Value
				newTotVenta = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
				sSql = "UPDATE EstrategiaComercial SET numTotalBene=" & objFunciones.PuntosXComas(newTot) & ", numTotalVenta=" & objFunciones.PuntosXComas(newTotVenta) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
				objFunciones.ExecuteSql(sSql)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", newTot)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalVenta", newTotVenta)
			' Cost edit: unit profit = price - cost, and total profit = unit profit × quantity.
			' Total sales does not depend on cost, so it is not rewritten. For example, price 12,
			' new cost 9 and quantity 5 give numBene 3 and numTotalBene 15.
			Case "colnumCoste"
				newBene = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")
				newTot = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
				sSql = "UPDATE EstrategiaComercial SET numTotalBene=" & objFunciones.PuntosXComas(newTot) & ", numBene=" & objFunciones.PuntosXComas(newBene) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
				objFunciones.ExecuteSql(sSql)
				' numBene is not in the early-exit list above, so this write re-enters the handler
				' and runs one more UPDATE of numBene with the same value.
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numBene", newBene)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", newTot)
			' Price edit changes all three derived values. For example, new price 15, cost 8 and
			' quantity 5 give numBene 7, numTotalBene 35 and numTotalVenta 75.
			Case "colnumVenta"
				newBene = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")
				newTot = (grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") - grdEstrategiaView.GetRowCellValue(e.RowHandle, "numCoste")) * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
				newTotVenta = grdEstrategiaView.GetRowCellValue(e.RowHandle, "numVenta") * grdEstrategiaView.GetRowCellValue(e.RowHandle, "numNumeroVentas")
				sSql = "UPDATE EstrategiaComercial SET numTotalVenta=" & objFunciones.PuntosXComas(newTotVenta) & ",numTotalBene=" & objFunciones.PuntosXComas(newTot) & ", numBene=" & objFunciones.PuntosXComas(newBene) & " WHERE numID =" & grdEstrategiaView.GetRowCellValue(e.RowHandle, "numID")
				objFunciones.ExecuteSql(sSql)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalVenta", newTotVenta)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numBene", newBene)
				grdEstrategiaView.SetRowCellValue(e.RowHandle, "numTotalBene", newTot)
		End Select

	End Sub

#End Region


	''' <summary>
	''' Marks targets that are already met. For each month column numEne to numDic and for
	''' numTotalObjetivo, a zero value gets the Completado image on top of the normal content. The
	''' new-item row is skipped. Every block repeats the same test for one field name, so a given
	''' cell matches at most one block.
	''' </summary>
	Private Sub grdFacFaltaConseguirView_CustomDrawCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdFacFaltaConseguirView.CustomDrawCell
		Try
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numEne" Then
					If e.CellValue = 0 Then
						' Drawing the default content first leaves the cell's text and background
						' in place, with the image painted over them 40 px from the left and 1 px
						' from the top.
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numFeb" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numMar" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numAbr" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numMay" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numJun" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numJul" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numAgo" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numSep" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numOct" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numNov" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numDic" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numTotalObjetivo" Then
					If e.CellValue = 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Completado, e.Bounds.X + 40, e.Bounds.Y + 1)
					End If
				End If
			End If

		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' Puts the Presupuesto icon on non-zero cells of the representatives grid. This covers
	''' numFact1 to numFact12, numMargen1 to numMargen12 and numCdRepre, again skipping the new-item
	''' row.
	''' </summary>
	Private Sub grdRepresView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles grdRepresView.CustomDrawCell
		Try
			' Cells whose value compares equal to Nothing are left entirely to the grid's normal
			' drawing.
			If e.CellValue = Nothing Then Exit Sub

			' The loop builds the field names numFact1 through numFact12. At most one of them can
			' equal the current column, and the value is parsed from its text with CDbl.
			For i = 1 To 12
				If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "numFact" & i Then
					If CDbl(e.CellValue.ToString) <> 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 2, e.Bounds.Y + 2)
					End If
				End If
			Next
			' The same test for the twelve numMargen columns, with the icon placed 2 px in from
			' the top-left corner.
			For i = 1 To 12
				If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso e.Column.FieldName = "numMargen" & i Then
					If CDbl(e.CellValue.ToString) <> 0 Then
						e.DefaultDraw()
						e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 2, e.Bounds.Y + 2)
					End If
				End If
			Next
			If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
				If e.Column.FieldName = "numCdRepre" Then
					If CDbl(e.CellValue.ToString) <> 0 Then
						e.DefaultDraw()
						' For numCdRepre the icon sits 170 px from the cell's left edge instead of
						' 2.
						e.Cache.DrawImage(My.Resources.Presupuesto, e.Bounds.X + 170, e.Bounds.Y + 2)
					End If
				End If
			End If

		Catch ex As Exception

		End Try
	End Sub
End Class
