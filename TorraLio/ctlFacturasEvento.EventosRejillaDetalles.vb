#Region "Imports"
Imports System.ComponentModel.DataAnnotations
Imports System.Data.SqlClient
Imports DevExpress.Drawing.Extensions
Imports DevExpress.Office.History
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Internal
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Commands
Imports DevExpress.XtraEditors.ColorListBoxControl
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.Printing
Imports DevExpress.XtraEditors


'Devexpress
#End Region

Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl




    ''' <summary>
    ''' Saves each edited detail cell straight to ConFacClientes with an UPDATE keyed by reference,
    ''' line id (nIdConFacCliente) and invoice number, logs the change and recalculates prices. When
    ''' this code itself sets a cell with SetRowCellValue, the event fires again inside the current
    ''' call. Setting bNoPasar first makes that nested call return at once. Without bNoPasar, the
    ''' nested call runs the whole save path for the new column.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        'este rutina salta tanto como los cambios que se hagan en resumen  como el la rutina NO ES LO MISMO, porque  el CelValuechanging de resumen solo  lo usamos pasar y en detalles se comprueban cosas
        Dim sSQL As String
        Dim dtFechaInicio As Date
        Dim dtFechaFin As Date

        Dim objGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' One-shot flag set outside this handler. It is consumed here: the grid is reloaded with
        ' MostrarDetalles and focus goes back to the row kept in nRowMultiple, with nothing saved.
        If SeleccionMultiple.NoPasarMas = True Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            objGrid.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' bNoPasar is also a one-shot flag. It is set just before a SetRowCellValue whose value is
        ' already stored or must not be stored, and it is cleared here so the next real edit is
        ' processed normally.
        If bNoPasar Then
            bNoPasar = False
            objGrid.FocusedRowHandle = nRowMultiple
            Exit Sub
        Else
            ' These columns are never saved from here. numImporte is computed by RecalcularPrecios
            ' and pushed into the grid below, so saving it here would write it back a second time.
            If e.Column.FieldName = "sDispo" Then
                Exit Sub
            End If
            If e.Column.FieldName = "numImporte" Then
                Exit Sub
            End If
            If e.Column.FieldName = "imgGrupoRef" Then
                Exit Sub
            End If
            If e.Column.FieldName = "numImporte" Then
                Exit Sub
            End If

            Dim sNumPresupuesto As String
            ' Until the invoice has a number, its lines are keyed by objFunciones.UsuarioNum
            ' instead of txtNumeroDoc. The same value is used as strNumFactura in every UPDATE and
            ' as the key of the change log.
            If txtNumeroDoc <> "" Then
                sNumPresupuesto = txtNumeroDoc
            Else
                sNumPresupuesto = objFunciones.UsuarioNum
            End If
            ' Single quotes are doubled so the number stays a valid SQL string literal. sRefSQL
            ' does the same for the reference.
            Dim sNumSQL As String = Replace(sNumPresupuesto, "'", "''")

            Dim nIdConPreCliente As Long
            Dim numCoeficiente As Single
            Dim strReferencia As String
            Dim sRefSQL As String
            Dim sDescripcion As String

            Dim nCdAlmacen As Integer
            Dim numCantidad As Single
            Dim numServidas As Single
            Dim numLeidas As Single
            Dim numPrecio As Double
            Dim sNumPedido As String
            Dim nIdConAlbClientes As Long
            Dim strLote As String
            Dim numCantidadSinServir As Single


            Dim sMsg As String
            Dim slogAccion As String

            Select Case e.Column.FieldName
                ' Group columns only copy their display text into the matching text column. That
                ' SetRowCellValue raises this event again for strGrupoRef or strSubGrupoRef, and
                ' that nested call saves the text through the generic UPDATE.
                Case "GrupoRef"
                    If objGrid.GetFocusedDisplayText <> "" Then
                        objGrid.SetRowCellValue(e.RowHandle, "strGrupoRef", objGrid.GetFocusedDisplayText)
                    End If
                    Exit Sub
                Case "SubGrupoRef"
                    If objGrid.GetFocusedDisplayText <> "" Then
                        objGrid.SetRowCellValue(e.RowHandle, "strSubGrupoRef", objGrid.GetFocusedDisplayText)
                    End If
                    Exit Sub
            End Select

            'rellenamos variables
            nIdConPreCliente = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "nIdConFacCliente"))
            numCoeficiente = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numCoeficiente"))
            strReferencia = objFunciones.QuitarNulo(objGrid.GetRowCellValue(e.RowHandle, "strReferencia"))
            sRefSQL = Replace(strReferencia, "'", "''")
            sDescripcion = objFunciones.QuitarNulo(objGrid.GetRowCellValue(e.RowHandle, "strDescripcion"))

            ' A cell with no date leaves the variable at Date.MinValue. The check below therefore
            ' only compares the two dates when an end date is set.
            If IsDate(objGrid.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then
                dtFechaInicio = objGrid.GetRowCellValue(e.RowHandle, "fecFechaInicio")
            End If

            If IsDate(objGrid.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then
                dtFechaFin = objGrid.GetRowCellValue(e.RowHandle, "fecFechaFin")
            End If

            nCdAlmacen = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
            numCantidad = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numCantidad"))
            numServidas = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numServidas"))
            numLeidas = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numLeidas"))

            numPrecio = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numPrecio"))
            sNumPedido = objFunciones.QuitarNulo(objGrid.GetRowCellValue(e.RowHandle, "sNumPedido"))

            nIdConAlbClientes = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "nIdConAlbCliente"))
            strLote = objFunciones.QuitarNulo(objGrid.GetRowCellValue(e.RowHandle, "strLote"))

            numCantidadSinServir = objFunciones.Vinculo("ConFacClientes", "numCantidad", "nIdConFacCliente", nIdConPreCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, , False)

            ' With start day 10 and end day 8 the edit is rejected. Nothing is written, and
            ' MostrarDetalles reloads the stored row, which drops the typed value.
            If dtFechaFin <> Date.MinValue AndAlso dtFechaInicio > dtFechaFin Then
                objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False)
                MostrarDetalles()
                objGrid.FocusedRowHandle = nRowMultiple
            Else


                'Si cambiamos días de alquiler
                If e.Column.FieldName = "numDiasAlq" Then
                    Dim dDiasAlq As Single
                    dDiasAlq = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numDiasAlq"))

                    ' Zero days gives a zero coefficient. This SetRowCellValue runs without
                    ' bNoPasar, so the nested event saves numCoeficiente and recalculates before
                    ' the day count itself is saved.
                    If dDiasAlq = 0 Then
                        objGrid.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
                    Else
                        Dim bNoAplicarCoef As Boolean
                        Dim bCoefUnoEspecial As Boolean

                        ' With coefficients turned off in the general configuration, the
                        ' coefficient is forced to 1. It is written to the database and to the
                        ' grid, and the grid write also passes through the nested save.
                        If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                            numCoeficiente = 1
                            sSQL = "UPDATE ConFacClientes SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficiente) & " WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                                   " AND strNumFactura='" & sNumSQL & "'"
                            objFunciones.ExecuteSql(sSQL)
                            objGrid.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficiente)
                        Else

                            'comprobamos si viene de Importación
                            numCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(dDiasAlq), , , , False)
                            bCoefUnoEspecial = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, , False)

                            ' A day count not found in Coeficientes falls back to the highest
                            ' numCoef stored. That value reaches the database only through the
                            ' nested event raised by this SetRowCellValue, because bNoPasar is
                            ' still False here.
                            If numCoeficiente = 0 Then
                                'hay que coger el máximo, porque cuando metemos por primera vez los coeficientes hay un correlativo que hay que respetar.
                                sSQL = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                                Dim maxCoef As DataTable = objFunciones.LlenarDataTable(sSQL)
                                If maxCoef.Rows.Count > 0 Then
                                    Dim rowMax As DataRow = maxCoef.Rows(0)
                                    objGrid.SetRowCellValue(e.RowHandle, "numCoeficiente", rowMax("maxCoef"))
                                End If
                            Else

                                bNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, , False)

                                ' From here the grid write is swallowed by the nested call. For
                                ' that reason each branch below issues its own UPDATE next to
                                ' SetRowCellValue.
                                bNoPasar = True
                                If bNoAplicarCoef Then
                                    If bCoefUnoEspecial Then
                                        dDiasAlq = 1
                                    End If
                                    objGrid.SetRowCellValue(e.RowHandle, "numCoeficiente", dDiasAlq)
                                    sSQL = "UPDATE ConFacClientes SET numCoeficiente=" & objFunciones.PuntosXComas(dDiasAlq) & " WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                                           " AND strNumFactura='" & sNumSQL & "'"
                                    objFunciones.ExecuteSql(sSQL)
                                Else
                                    If bCoefUnoEspecial Then
                                        numCoeficiente = 1
                                    End If
                                    sSQL = "UPDATE ConFacClientes SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficiente) & " WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                                           " AND strNumFactura='" & sNumSQL & "'"
                                    objFunciones.ExecuteSql(sSQL)
                                    objGrid.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficiente)
                                End If
                            End If
                        End If

                    End If
                End If

                ' Articles flagged bolSinDto refuse a positive discount. Resetting the cell to 0
                ' raises this event again, and with 0 the check is skipped, so the 0 is saved by
                ' the generic UPDATE in that nested call.
                If e.Column.FieldName = "numDto" Then
                    If objFunciones.QuitarNuloN(e.Value) > 0 Then
                        Dim bSinDto As Boolean
                        bSinDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, , False)
                        If bSinDto = True Then
                            objGrid.SetRowCellValue(e.RowHandle, "numDto", 0)
                            objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False)
                            Exit Sub
                        End If
                    End If
                End If

                ' When ControlModificarLineas refuses the change, the previous display text
                ' captured in CellValueChanging is put back under bNoPasar. The method exits
                ' before any UPDATE, so the database keeps the old quantity.
                If e.Column.FieldName = "numCantidad" Then
                    If Not ControlModificarLineas(e.RowHandle) Then
                        bNoPasar = True
                        objGrid.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)

                        Exit Sub
                    End If
                End If


                ' The SQL literal depends on the column's data type. Strings and dates are passed
                ' through CaracterNoValido and quoted. Single and Decimal values go through
                ' PuntosXComas. Booleans use CLng, so a checked box is written as -1, because
                ' CLng(True) is -1 in Visual Basic.
                Select Case e.Column.ColumnType()

                    Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                        sSQL = "UPDATE ConFacClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                               " AND strNumFactura='" & sNumSQL & "'"

                    Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                        sSQL = "UPDATE ConFacClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & " WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                               " AND strNumFactura='" & sNumSQL & "'"

                    Case Type.GetType("System.Boolean")
                        sSQL = "UPDATE ConFacClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & sRefSQL & "' AND nIdConFacCliente=" & nIdConPreCliente & _
                                " AND strNumFactura='" & sNumSQL & "'"

                End Select


                objFunciones.ExecuteSql(sSQL)


                ' Each cell is recorded once, keyed by its data source row index rather than its
                ' row handle, so the record still points at the same row after sorting. Cells
                ' edited in CONSULTAS mode are not recorded.
                If Not CellExists(objGrid.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
                    If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                        modifiedCells.Add(New GridCell(objGrid.GetDataSourceRowIndex(e.RowHandle), e.Column))
                    End If
                End If

                slogAccion = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por "
                slogAccion = slogAccion & e.Value

                'registramos la modificación
                sMsg = "Referencia Modificada: " & vbCrLf & strReferencia & " " & sDescripcion & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por "
                sMsg = sMsg & e.Value
                ' The log entry pairs the old display text captured in CellValueChanging with the
                ' new value and files it under the invoice key used above.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS VENTAS", sNumPresupuesto, sMsg)
                NotificacionesBarra()

                Select Case e.Column.FieldName
                    ' Any change that affects pricing recalculates every line of the invoice
                    ' through RecalcularPrecios. This line's stored numImporte is then read back
                    ' and shown under bNoPasar, so it is not written again, and the totals are
                    ' refreshed.
                    Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste", "numPorBene", "numPorDtoGasto1", "numPorDtoGasto2"
                        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConFacClientes WHERE strNumFactura='" & sNumSQL & "'"
                        modCalculos.RecalcularPrecios(sSQL, "strNumFactura", "nIdConFacCliente", txtNumeroDoc, "ConFacClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)


                        Dim numImporte2 As Double
                        numImporte2 = objFunciones.Vinculo("ConFacClientes", "numImporte", "nIdConFacCliente", nIdConPreCliente, NumTipoDato.Numerico, NumTipoDato.Numerico, , False)
                        bNoPasar = True
                        objGrid.SetRowCellValue(e.RowHandle, "numImporte", numImporte2)
                        MostrarTotales()

                End Select

                Select Case e.Column.FieldName
                    ' Date and quantity changes reload the whole detail grid from the database.
                    Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                        MostrarDetalles()

                End Select
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs before CellValueChanged and keeps the old display text in sAntiguoValor, which is used
    ''' for the undo and the log. With the auto filter row hidden, Enter is sent for lookup, date
    ''' and boolean editors, so their value is committed right away. A column with no ColumnEdit
    ''' throws, and the empty Catch ignores that.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText
        If gridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Try
                If gridDetallesView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
            End Try

            Select Case e.Column.ColumnType()
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    SendKeys.Send("{ENTER}")

            End Select
        End If

    End Sub

    Private Sub DDGridDetallesView_EndDragDrop(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.EndDragDropEventArgs) Handles DDGridDetallesView.EndDragDrop
        ' After a drop the lines are renumbered with RenumerarLineas.
        RenumerarLineas(True)
    End Sub
    Private Sub DDGridDetallesView_BeginDragDrop(ByVal sender As Object, ByVal e As DevExpress.Utils.DragDrop.BeginDragDropEventArgs) Handles DDGridDetallesView.BeginDragDrop
        ' Sorting is cleared before a drag, so the order the user drops into is the grid's
        ' unsorted row order.
        gridDetallesView.ClearSorting()
    End Sub
    ''' <summary>
    ''' Linear search of modifiedCells. The row is compared by data source index and the column by
    ''' reference, matching how cells are added in CellValueChanged.
    ''' </summary>
    Private Function CellExists(sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean

        ' Buscar cualquier fila con el índice de fila especificado


        Dim existingCell As GridCell = modifiedCells.
                                            Where(Function(cell) cell.RowHandle = sourceRowIndex AndAlso
                                                  cell.Column Is col).FirstOrDefault()

        Return existingCell IsNot Nothing
    End Function
    Private Sub GridDetallesView_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles gridDetallesView.LostFocus
        ' The discounts button stays visible while footer page 2, the line format page opened by
        ' RowCellClick, is in use outside CONSULTAS. Otherwise leaving the grid hides it.
        If (NavigationFramePie.SelectedPageIndex = 2) And
            (CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS") Then Exit Sub
        cmdDescuentos.Visible = False

    End Sub

    Private Sub GridDetalles_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles gridDetalles.KeyDown
        ' Delete removes the selected lines only when the grid has rows and the form is not in
        ' CONSULTAS mode.
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
            EliminarLineasSeleccionadas()

        End If

    End Sub
    Private Sub GridDetallesView_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
        ' nRowMultiple is the row that CellValueChanged refocuses after it reloads the grid or
        ' consumes a one-shot flag.
        nRowMultiple = e.RowHandle
        nNumLineaDocumento = gridDetallesView.GetFocusedRowCellValue("nNumLineaDocumento")
    End Sub

    Private Sub GridDetallesView_RowCellClick(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim nFuenteColor As Integer
        Dim nFondoColor As Integer
        Dim objGrid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Colours reset to black on white on every click, so a line without stored colours never
        ' shows the previous line's colours.
        sColActiva = e.Column.FieldName
        ColorFuente.Color = Color.Black
        ColorFondo.Color = Color.White

        Select Case e.Column.FieldName
            ' Outside CONSULTAS, clicking a description opens footer page 2 loaded with that
            ' line's format. Empty values fall back to Segoe UI at size 8. A stored colour of 0 is
            ' read as the default colour, not as Color.FromArgb(0), which is transparent.
            Case "strDescripcion"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    NavigationFramePie.SelectedPageIndex = 2
                    nRow = e.RowHandle
                    chkNegrita.Checked = objGrid.GetRowCellValue(e.RowHandle, "bolNegrita")
                    chkItalica.Checked = objGrid.GetRowCellValue(e.RowHandle, "bolItalica")
                    chkTachado.Checked = objGrid.GetRowCellValue(e.RowHandle, "bolTachado")
                    chkSubrayado.Checked = objGrid.GetRowCellValue(e.RowHandle, "bolSubRayado")

                    feFuenteLinea.Text = objFunciones.QuitarNulo(objGrid.GetRowCellValue(e.RowHandle, "strFuenteDescri"))
                    If feFuenteLinea.Text = "" Then feFuenteLinea.Text = "Segoe UI"
                    seTamaño.EditValue = objGrid.GetRowCellValue(e.RowHandle, "numFuenteSize")
                    If CInt(seTamaño.EditValue) = 0 Then seTamaño.EditValue = 8

                    nFuenteColor = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numColorFuente"))
                    If nFuenteColor = 0 Then
                        ColorFuente.Color = Color.Black
                    Else
                        ColorFuente.Color = Color.FromArgb(nFuenteColor)
                    End If

                    nFondoColor = objFunciones.QuitarNuloN(objGrid.GetRowCellValue(e.RowHandle, "numColorFondo"))
                    If nFondoColor = 0 Then
                        ColorFondo.Color = Color.White
                    Else
                        ColorFondo.Color = Color.FromArgb(nFondoColor)
                    End If


                End If

            Case "numDto"
                ' The discounts button is offered only when discounts can be edited, that is,
                ' outside CONSULTAS mode.
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    cmdDescuentos.Visible = True
                Else
                    cmdDescuentos.Visible = False
                End If


            Case Else
                ' Clicks on any other column return the footer to special prices (page 1) when
                ' chkUtilPREesp is checked, and to page 0 otherwise.
                If chkUtilPREesp.Checked = False Then
                    NavigationFramePie.SelectedPageIndex = 0
                Else
                    NavigationFramePie.SelectedPageIndex = 1
                End If
        End Select
    End Sub


End Class
