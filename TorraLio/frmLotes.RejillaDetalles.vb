Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Edits to the lot's detail grid are saved to the Lotes row identified by strLote or
    ''' strReferencia together with nIdLote. For a general edit, the line amount is recomputed, the
    ''' lot totals are refreshed and the change is logged.
    ''' </summary>
    Private Sub grdDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDetallesView.CellValueChanged
        Dim strSQL As String
        Dim drFila As DataRow
        Dim dtTabla As DataTable
        Dim sIncidencia As String = ""
        Dim objVinculo As Object
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        Else
            Select Case e.Column.FieldName
                ' For the lookup column GrupoRef, the shown text is copied into the strGrupoRef
                ' cell and the edit value is stored in strGrupoRef. Each group case leaves before
                ' the amount and log logic below.
                Case "GrupoRef"
                    If grdDetallesView.GetFocusedDisplayText <> "" Then grdDetallesView.SetRowCellValue(e.RowHandle, "strGrupoRef", grdDetallesView.GetFocusedDisplayText)
                    strSQL = "UPDATE Lotes SET strGrupoRef='" & objFunciones.CaracterNoValido(e.Value) & "' " & "WHERE strLote ='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & "' " & "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                    Exit Sub
                Case "SubGrupoRef"
                    If grdDetallesView.GetFocusedDisplayText <> "" Then grdDetallesView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", grdDetallesView.GetFocusedDisplayText)
                    strSQL = "UPDATE Lotes SET strSubGrupoRef='" & objFunciones.CaracterNoValido(e.Value) & "' " & "WHERE strLote ='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & "' " & "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                    Exit Sub
                Case "strGrupoRef"
                    strSQL = "UPDATE Lotes SET strGrupoRef='" & objFunciones.CaracterNoValido(e.Value) & "' " & "WHERE strLote ='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & "' " & " AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                    Exit Sub
                Case "strSubGrupoRef"
                    strSQL = "UPDATE Lotes SET strSubGrupoRef='" & objFunciones.CaracterNoValido(e.Value) & "' " & "WHERE strLote ='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & "' " & "AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                    objFunciones.ExecuteSql(strSQL, False, Nothing)
                    Exit Sub
                Case Else
                    ' bCanceloCambio is a one-shot flag. When it is set, only the next general
                    ' edit is skipped, and the flag is cleared so later edits are saved again.
                    If bCanceloCambio Then
                        bCanceloCambio = False
                        Exit Sub
                    End If
                    Select Case e.Column.UnboundType
                        Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                            objVinculo = objFunciones.Vinculo("Lotes", e.Column.FieldName, "strReferencia", grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    End Select
                    ' A cleared cell (DBNull) writes nothing, does not refresh totals and is not
                    ' logged.
                    If Not IsDBNull(e.Value) Then
                        ' The amount uses the price, quantity and discount already in the row, so
                        ' the edited value is included.
                        Dim nImporte As Single = objFunciones.CalculaImporte(grdDetallesView.GetRowCellValue(e.RowHandle, "numPrecio"), grdDetallesView.GetRowCellValue(e.RowHandle, "numCantidad"), grdDetallesView.GetRowCellValue(e.RowHandle, "numDto"))

                        ' Text and date values are quoted. Single and Decimal values go through
                        ' PuntosXComas without quotes. Both forms also store the new numImporte.
                        Select Case e.Column.ColumnType
                            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                                strSQL = "UPDATE Lotes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "', " & "numImporte=" & objFunciones.PuntosXComas(nImporte, False) & " WHERE strReferencia='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia") & "' AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                            Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                                strSQL = "UPDATE Lotes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & ", " & "numImporte=" & objFunciones.PuntosXComas(nImporte, False) & " WHERE strReferencia='" & grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia") & "' AND nIdLote=" & grdDetallesView.GetRowCellValue(e.RowHandle, "nIdLote")
                        End Select
                        objFunciones.ExecuteSql(strSQL, False, Nothing)
                        'Recabamos los valores correspondientes del Lote
                        strSQL = "SELECT SUM(numCoste*numCantidad) AS Coste, SUM(numImporte) AS Precio FROM Lotes WHERE strLote='" & txtLote.Text & "'"
                        ' Totals cover every line of the lot. For example, two lines with
                        ' numImporte 10 and 15 put 25 in txtImpoVenta, and coste 2 × 3 units plus
                        ' 4 × 1 unit put 10 in txtImpoCoste.
                        dtTabla = objFunciones.LlenarDataTable(strSQL, False, Nothing)
                        If dtTabla.Rows.Count > 0 Then
                            drFila = dtTabla.Rows(0)
                            txtImpoVenta.EditValue = drFila.Item("Precio")
                            txtImpoCoste.EditValue = drFila.Item("Coste")
                            ' The grid cell is updated only after the database, so the shown
                            ' amount matches the stored one.
                            grdDetallesView.SetRowCellValue(e.RowHandle, "numImporte", nImporte)
                        End If
                        sIncidencia = "Lote: " & grdDetallesView.GetRowCellValue(e.RowHandle, "strLote") & " - Modificación en la Referencia: " & grdDetallesView.GetRowCellValue(e.RowHandle, "strReferencia")
                        ' sAntiguoValor was captured in CellValueChanging before the edit, so the
                        ' note records old and new display text side by side.
                        sIncidencia &= ControlChars.NewLine & " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & grdDetallesView.GetFocusedDisplayText
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "LOTES", txtLote.Text, sIncidencia)
                        objFunciones.ExecuteSql(strSQL, False, Nothing)
                        ' bNoCerrar was raised when editing began and drops back only once a
                        ' non-null change has been stored.
                        bNoCerrar = False
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs before the value is committed. It marks the form as having unsaved edits and keeps the
    ''' old display text for the change log.
    ''' </summary>
    Private Sub grdDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdDetallesView.CellValueChanging
        bNoCerrar = True
        sAntiguoValor = grdDetallesView.GetFocusedDisplayText
        Try
            ' For a LookUpEdit column, an Enter key press is sent to commit the chosen item.
            ' Columns with no ColumnEdit throw here, and the empty Catch lets editing continue.
            If grdDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                System.Windows.Forms.SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the clicked line's stored formatting into the font editors. It also sets the shared
    ''' fields nRow, sRef and nCanti, which the EAN grids, cmdAsociar and cmdGuardarFuente read
    ''' afterwards.
    ''' </summary>
    Private Sub grdDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdDetallesView.RowClick
        Dim grdVentanaGrid As BandedGridView = TryCast(sender, BandedGridView)
        chkNegrita.Checked = grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolNegrita")
        chkItalica.Checked = grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolItalica")
        chkTachado.Checked = grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolTachado")
        chkSubrayado.Checked = grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolSubRayado")

        feFuenteLinea.Text = objFunciones.QuitarNulo(grdVentanaGrid.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
        ' A line with no stored font falls back to Segoe UI, and one with size 0 falls back to 8.
        If feFuenteLinea.Text = "" Then
            feFuenteLinea.Text = "Segoe UI"
        End If
        seTamaño.EditValue = grdVentanaGrid.GetRowCellValue(e.RowHandle, "numFuenteSize")
        If CInt(seTamaño.EditValue) = 0 Then
            seTamaño.EditValue = 8
        End If
        Dim nColor As Integer = objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFuente"))
        ' A stored colour of 0 is treated as unset, giving black text and a white background.
        ' Other values are ARGB integers written by cmdGuardarFuente through ToArgb.
        If nColor = 0 Then
            ColorFuente.Color = Color.Black
        Else
            ColorFuente.Color = Color.FromArgb(nColor)
        End If
        Dim nColor2 As Integer = objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFondo"))
        If nColor2 = 0 Then
            ColorFondo.Color = Color.White
        Else
            ColorFondo.Color = Color.FromArgb(nColor2)
        End If
        nRow = e.RowHandle
        sRef = grdVentanaGrid.GetRowCellValue(e.RowHandle, "strReferencia")
        nCanti = grdVentanaGrid.GetRowCellValue(e.RowHandle, "numCantidad")
        ' With lot mode on, a line whose quantity is 0 cannot take barcodes. The panel is then
        ' left as it was and the EAN grids are not reloaded.
        If grdVentanaGrid.GetRowCellValue(e.RowHandle, "numCantidad") = 0 And chkLote.Checked = True Then
            objMsgBoxVoz.Show("No se pueden Asociar códigos de Barras a Referencias con Cantidad a Cero", False, False, False, "", "")
        Else
            If chkLote.Checked Then
                ' The free list is loaded before the linked list. CargarEansAsociados may also
                ' reload the free list and warn when the reference is already full.
                CargarEanslibres()
                CargarEansAsociados()
                PanelAsociados.Visible = True
            Else
                PanelAsociados.Visible = False
            End If
        End If
    End Sub

    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        ' Saves the formatting editors onto the focused line by nIdLote. CLng of a checked box
        ' gives -1, and of an unchecked one 0.
        objFunciones.ExecuteSql("UPDATE Lotes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & feFuenteLinea.Text & "', " & "numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFuente=" & ColorFuente.Color.ToArgb & ", numColorFondo=" & ColorFondo.Color.ToArgb & " WHERE nIdLote=" & grdDetallesView.GetFocusedRowCellValue("nIdLote"), False, Nothing)
        ' CargarLote rebinds the grid, so focus is moved back to the row remembered in RowClick.
        CargarLote(txtLote.Text)
        grdDetallesView.FocusedRowHandle = nRow
    End Sub

    ''' <summary>
    ''' Font cache keyed by name and size, for example "Arial|10". Repaints reuse one Font object
    ''' instead of creating one per cell.
    ''' </summary>
    Private dicFuentesDescri As New Dictionary(Of String, Drawing.Font)

    ''' <summary>
    ''' Only the description column takes the per-line formatting. The flags add FontStyle values:
    ''' bold 1, italic 2, underline 4, strikeout 8. Bold plus italic therefore gives a delta of 3.
    ''' </summary>
    Private Sub grdDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDetallesView.RowCellStyle
        Dim grdVentanaGrid As BandedGridView = TryCast(sender, BandedGridView)
        If e.Column.FieldName = "strDescripcion" Then
            If grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolNegrita") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 1
            End If
            If grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolSubRayado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 4
            End If
            If grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolTachado") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 8
            End If
            If grdVentanaGrid.GetRowCellValue(e.RowHandle, "bolItalica") Then
                e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + 2
            End If
            ' A custom font is applied only when both a name and a non-zero size are stored.
            ' Otherwise the view's default font stays.
            If objFunciones.QuitarNulo(grdVentanaGrid.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                ' One font per name and size, kept for the later repaints.
                Dim sFuente As String = grdVentanaGrid.GetRowCellValue(e.RowHandle, "strFuenteDescri") & "|" & grdVentanaGrid.GetRowCellValue(e.RowHandle, "numFuenteSize")
                If Not dicFuentesDescri.ContainsKey(sFuente) Then dicFuentesDescri.Add(sFuente, New Drawing.Font(CStr(grdVentanaGrid.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numFuenteSize"))))
                e.Appearance.Font = dicFuentesDescri(sFuente)
            End If
            If CInt(objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then
                Dim nColor As Long = objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFuente"))
                ' This one stored value is skipped, so the text keeps the view's default fore
                ' colour.
                If nColor <> -16777220 Then
                    e.Appearance.ForeColor = Color.FromArgb(nColor)
                End If
            End If
            If CInt(objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim nColor2 As Integer = objFunciones.QuitarNuloN(grdVentanaGrid.GetRowCellValue(e.RowHandle, "numColorFondo"))
                ' BackColor2 is set to the same colour so the background is flat, not a gradient.
                e.Appearance.BackColor = Color.FromArgb(nColor2)
                e.Appearance.BackColor2 = Color.FromArgb(nColor2)
            End If
        End If
        ' The line-number column is always black on cyan, whatever the line's own formatting.
        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Links the checked free barcodes to the focused reference (sRef) in this lot, one unit each,
    ''' up to nCanti in total.
    ''' </summary>
    Private Sub cmdAsociar_Click(sender As Object, e As EventArgs) Handles cmdAsociar.Click
        Dim strSQL As String
        Dim dtTabla As DataTable
        Dim strCampos As String
        Dim strDatos As String
        Dim nID As Long
        Dim bEntro As Boolean
        Dim grdVentanaGrid As BandedGridView = grdEanLibresView

        'Lo primero que comprobamos es que no se ha asociado todos los Eans necesarios para su unidades.
        strSQL = "SELECT numID, strLote, strReferencia, strDescripcion, strEan, strNumSerie, " & "strNumSerieFabrica FROM Lotes_Eans_Relacion " & "WHERE strLote='" & objFunciones.CaracterNoValido(txtLote.Text) & "' " & "AND strReferencia='" & sRef & "' ORDER BY strReferencia "
        dtTabla = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        ' Counted on each insert below, so no more barcodes are associated than the quantity needs.
        Dim nAsociados As Integer = dtTabla.Rows.Count
        ' If the linked count already reaches nCanti, nothing is inserted and the free list is
        ' just reloaded.
        If dtTabla.Rows.Count < nCanti Then
            bEntro = True
        Else
            objMsgBoxVoz.Show("Referencia totalmente asociada. Todos los códigos de barras necesarios ya han sido introducidos.", False, False, False, "", "")
            CargarEanslibres()
            Exit Sub
        End If
        ' This For declares its own nRow, so the form field set in RowClick stays unchanged.
        For nRow As Integer = 0 To grdVentanaGrid.RowCount - 1
            ' nAsociados caps the inserts. With nCanti = 3, one code already linked and four rows
            ' checked, only the first two checked rows are linked.
            If grdVentanaGrid.GetRowCellValue(nRow, "bolSelected") = True AndAlso nAsociados < nCanti Then
                strCampos = "strLote"
                strDatos = "'" & objFunciones.CaracterNoValido(txtLote.Text) & "'"
                ' Each relation row's numID is taken from objFunciones.Contador for
                ' Lotes_Eans_Relacion before the INSERT.
                nID = CLng(objFunciones.Contador("Lotes_Eans_Relacion", "A"))
                strCampos &= ",numID"
                strDatos &= "," & nID

                strCampos &= ",strDescriLote"
                strDatos &= ",'" & objFunciones.CaracterNoValido(txtDescriLote.Text) & "'"

                strCampos &= ",strReferencia"
                strDatos &= ",'" & grdVentanaGrid.GetRowCellValue(nRow, "strReferencia") & "'"

                strCampos &= ",strDescripcion"
                strDatos &= ",'" & objFunciones.CaracterNoValido(grdVentanaGrid.GetRowCellValue(nRow, "strDescripcion")) & "'"

                strCampos &= ",strEan"
                strDatos &= ",'" & grdVentanaGrid.GetRowCellValue(nRow, "strEan") & "'"

                strCampos &= ",strNumSerie"
                strDatos &= ",'" & grdVentanaGrid.GetRowCellValue(nRow, "strNumSerie") & "'"

                strCampos &= ",strNumSerieFabrica"
                strDatos &= ",'" & grdVentanaGrid.GetRowCellValue(nRow, "strNumSerieFabrica") & "'"

                strCampos &= ",numCdAlmacen"
                strDatos &= "," & grdVentanaGrid.GetRowCellValue(nRow, "numCdAlmacen")

                strCampos &= ",numCantidad"
                ' Every relation row counts as one unit, so the number of rows is compared
                ' directly with the line quantity.
                strDatos &= ",1"

                strSQL = "INSERT INTO Lotes_Eans_Relacion (" & strCampos & ") VALUES (" & strDatos & ")"
                objFunciones.ExecuteSql(strSQL, False, Nothing)
                ' Setting bLoteAsociado removes the code from the free list query used by
                ' CargarEanslibres.
                strSQL = "UPDATE Articulos_Ean SET bLoteAsociado=1 WHERE strEan='" & grdVentanaGrid.GetRowCellValue(nRow, "strEan") & "'"
                objFunciones.ExecuteSql(strSQL, False, Nothing)
                ' The linked grid is reloaded after each insert. When the limit is reached,
                ' CargarEansAsociados shows the full-reference message and returns False into
                ' bEntro.
                bEntro = CargarEansAsociados()
                nAsociados += 1
            End If
        Next
        ' The free list is reloaded once at the end so the newly linked codes disappear from it.
        CargarEanslibres()
    End Sub

End Class
