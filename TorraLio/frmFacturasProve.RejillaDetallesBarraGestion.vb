' Drives the supplier invoice form's detail grid and its maintenance toolbar, where the string in
' CtlBarraMtoGestion1.ModoBarra ("CONSULTAS", "ALTAS" or "EDITAR") decides what may be edited. An
' edit passes through CellValueChanging, which keeps the old display text in sAntiguoValor, and
' then CellValueChanged, which checks the line and writes the changed column to ConFacProveedores.
' That write is keyed on reference, line id and invoice number. CellValueChanged also logs the old
' and new values as an incidence and adds the cell to modifiedCells, which RowCellStyle paints.
' For price-related columns it recalculates amounts and totals. The flags bNoPasar and
' SeleccionMultiple.NoPasarMas make the handler skip the nested CellValueChanged raised by its own
' SetRowCellValue calls, and nRowMultiple restores focus after MostrarDetalles reloads the grid.
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' An unsaved new invoice with no lines is cancelled and closing goes ahead. With lines, the
    ''' result of Cancelar decides whether closing is blocked. In EDITAR mode with lines, closing
    ''' validates first. bNoCerrar skips all of this.
    ''' </summary>
    Private Sub frmFacturasProve_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If bNoCerrar Then Exit Sub
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then

                Cancelar()
            ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount > 0 Then
                e.Cancel = Cancelar()

            ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" And gridDetallesView.RowCount > 0 Then
                Validar(False)
            Else

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Only a double click on the imgGrupoRef column does anything, and only outside CONSULTAS
    ''' mode.
    ''' </summary>
    Private Sub GridDetallesView_DoubleClick(sender As Object, e As EventArgs) Handles gridDetallesView.DoubleClick

        Dim sQueCampo As String = gridDetallesView.FocusedColumn.FieldName


        Select Case sQueCampo
            Case "imgGrupoRef"
                If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

                    ' The dialog gets the row, the line id, its key column, the table, the
                    ' document number and the document column, so it can address this invoice
                    ' line. CargaGrupos must run before ShowDialog so the groups are loaded when
                    ' it opens.
                    Dim frmGrupoRef As New frmGruposRefDocu

                    frmGrupoRef.nRow = gridDetallesView.FocusedRowHandle
                    frmGrupoRef.nIdLinea = gridDetallesView.GetRowCellValue(gridDetallesView.FocusedRowHandle, "nIdConFacProve")
                    frmGrupoRef.sIdLinea = "nIdConFacProve"
                    frmGrupoRef.sTabla = "ConFacProveedores"


                    frmGrupoRef.sNumDoc = txtNumeroDoc
                    frmGrupoRef.sNomCampo = "strNumFactura"

                    frmGrupoRef.frmQueLLama = Me
                    frmGrupoRef.CargaGrupos()
                    frmGrupoRef.ShowDialog()

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Cells recorded in modifiedCells are painted green with white text, so edits made in this
    ''' session stand out.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' Verificar si la celda existe en la colección modifiedCells

        If CellExists(gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If
        ' numImporte on a line whose reference is not "." and whose amount is zero has its
        ' background and text set to the same gray, which hides the zero, except under the
        ' "Sharpness" palette.
        If e.Column.FieldName = "numImporte" Then
            If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia")) <> "." Then
                If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName <> "Sharpness" Then
                            e.Appearance.BackColor2 = Color.Gray
                            e.Appearance.BackColor = Color.Gray
                            e.Appearance.ForeColor = Color.Gray
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs after a grid cell is committed. It validates the line, persists the single changed
    ''' column and, where the column affects price, recalculates the invoice.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim nCoeficiente As Single
        Dim sReferencia As String, sDescripcion As String
        Dim dFechaFin As Date, dFechaInicio As Date
        Dim nTienda As Integer, nCantidad As Single
        Dim nServidas As Single, nPrecioCoste As Double
        Dim sIncidencia As String
        Dim sNumPedido As String
        Dim nIdConAlbCliente As Long
        Dim nIdConFacProve As Long

        Dim sSql As String

        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' When a multiple selection has just filled the grid, this one event is consumed: the flag
        ' is cleared, the lines are reloaded and focus goes back to the remembered row.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False

            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple

            Exit Sub
        End If

        ' bNoPasar is set just before this handler's own SetRowCellValue calls. The nested event
        ' they raise ends here, so the value is not written or logged a second time.
        If bNoPasar Then
            bNoPasar = False
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' These columns are display-only or handled elsewhere, so they are never written back from
        ' here.
        If e.Column.FieldName = "sDispo" Then Exit Sub

        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub

        ' When txtNumeroDoc is empty, objFunciones.UsuarioNum keys the UPDATE statements in place
        ' of the invoice number.
        Dim vNumeroDoc As String = If(txtNumeroDoc <> "", txtNumeroDoc, objFunciones.UsuarioNum)

        Select Case e.Column.FieldName
            ' Group and subgroup lookups only copy their display text into the stored string
            ' columns and stop there, so no UPDATE is issued for them.
            Case "GrupoRef"

                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strGrupoRef", view.GetFocusedDisplayText)

                Exit Sub

            Case "SubGrupoRef"

                If view.GetFocusedDisplayText <> "" Then view.SetRowCellValue(e.RowHandle, "strSubGrupoRef", view.GetFocusedDisplayText)

                Exit Sub

            Case Else
        End Select


        ' Every value is read through QuitarNulo or QuitarNuloN, so a null cell arrives as an
        ' empty string or as zero.
        nIdConFacProve = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConFacProve"))

        nCoeficiente = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        sReferencia = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia"))
        sDescripcion = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strDescripcion"))

        ' A missing date stays at the Date default. A line with no end date passes the check below.
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFechaInicio = view.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFechaFin = view.GetRowCellValue(e.RowHandle, "fecFechaFin")

        nTienda = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        nCantidad = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad"))
        nServidas = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas"))
        nPrecioCoste = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoste"))
        sNumPedido = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "sNumPedido"))
        nIdConAlbCliente = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConAlbProve"))

        Dim nCantFaltaFactura As Single = objFunciones.Vinculo("ConFacProveedores", "numCantidad", "nIdConFacProve", nIdConFacProve)
        ' A start date after a set end date is rejected. The grid is reloaded from the stored
        ' lines, which discards the edit.
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin")
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub

        End If

        ' Changing the rental days recomputes the coefficient. Zero days gives a zero coefficient.
        If e.Column.FieldName = "numDiasAlq" Then

            Dim nDiasAlq As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numDiasAlq"))

            If nDiasAlq = 0 Then
                ' bNoPasar is not set here, so the nested event for numCoeficiente goes through
                ' this handler and is stored and recalculated there.
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)

            Else

                ' With the general bNoUsarCoef setting on, the coefficient is always 1, whatever
                ' the days.
                If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then

                    nCoeficiente = 1
                    sSql = "UPDATE ConFacProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)

                    view.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)


                Else


                    ' The coefficient is read from Coeficientes by its numDia column. For example,
                    ' 3 days fetches the row for day 3.
                    nCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nDiasAlq))
                    Dim bUsaUno As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)

                    ' A zero result falls back to the largest numCoef in Coeficientes. That value
                    ' is set on the grid, so the nested event stores it.
                    If nCoeficiente = 0 Then

                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
                        ' Verificar si se obtuvieron resultados
                        If dt.Rows.Count > 0 Then
                            ' Obtener la fila que contiene el resultado
                            Dim row As DataRow = dt.Rows(0)

                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", row("maxCoef"))

                        End If


                    Else
                        ' For an article flagged bolNoAplicarCoef, the coefficient becomes the day
                        ' count itself: 5 days gives 5, or 1 when bolCoeficientePorUno is set.
                        ' Otherwise the table value is used, and it is also forced to 1 by
                        ' bolCoeficientePorUno.
                        Dim bNoUsaCoef As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)
                        bNoPasar = True
                        If bNoUsaCoef Then

                            If bUsaUno Then nDiasAlq = 1
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nDiasAlq)

                            sSql = "UPDATE ConFacProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nDiasAlq) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)

                        Else
                            If bUsaUno = True Then nCoeficiente = 1
                            sSql = "UPDATE ConFacProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)

                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)


                        End If

                    End If
                End If
            End If

        End If

        ' A positive discount on an article flagged bolSinDto is reset to 0 and the user is told.
        ' The handler stops before anything is written.
        If e.Column.FieldName = "numDto" Then

            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bSinDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)
                If bSinDto = True Then
                    view.SetRowCellValue(e.RowHandle, "numDto", 0)

                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento")
                    Exit Sub
                End If
            End If

        End If

        ' When ControlModificarLineas refuses the quantity change, the old display text is put
        ' back under bNoPasar, so the restored value is not saved.
        If e.Column.FieldName = "numCantidad" Then
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        ' The SQL literal depends on the column type. Strings and dates are quoted after
        ' CaracterNoValido. Single and Decimal go through PuntosXComas. Booleans are converted
        ' with CType to Long, so True is written as -1 and False as 0.
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                sSql = "UPDATE ConFacProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
            Case Is = System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal")
                sSql = "UPDATE ConFacProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value)) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
            Case Is = System.Type.GetType("System.Boolean")
                sSql = "UPDATE ConFacProveedores SET " & e.Column.FieldName & "=" & CType(e.Value, Long) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConFacProve=" & nIdConFacProve & " AND strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"
        End Select

        objFunciones.ExecuteSql(sSql)


        ' Each cell is recorded once, and only in editing modes, so highlighting follows real
        ' edits and not reloads.
        If Not CellExists(view.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then modifiedCells.Add(New GridCell(view.GetDataSourceRowIndex(e.RowHandle), e.Column))
        End If


        ' The incidence text pairs the old display text captured in CellValueChanging with the new
        ' value, under the column caption.
        sIncidencia = "Referencia Modificada: " & vbCrLf & sReferencia & " " & sDescripcion & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value


        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", vNumeroDoc, sIncidencia)

        NotificacionesBarra()

        ' Columns that change the price recalculate every line of the document. The line's stored
        ' numImporte is then read back into the grid under bNoPasar, and the totals are refreshed.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste"


                sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConFacProveedores WHERE strNumFactura='" & Replace(vNumeroDoc, "'", "''") & "'"

                RecalcularPrecios(sSql, "strNumFactura", "nIdConFacProve", txtNumeroDoc, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)

                Dim numImporte As Double = objFunciones.Vinculo("ConFacProveedores", "numImporte", "nIdConFacProve", nIdConFacProve)

                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numImporte", numImporte)

                MostrarTotales()

        End Select

        ' Date and quantity edits reload the detail lines.
        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                MostrarDetalles()

        End Select

    End Sub

    ''' <summary>
    ''' Runs before the value changes, so sAntiguoValor still holds the previous display text for
    ''' the log and for undoing a quantity edit.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging

        sAntiguoValor = gridDetallesView.GetFocusedDisplayText
        ' When the auto-filter row is hidden, lookup, date and boolean editors get an Enter
        ' keystroke. That commits the choice at once and raises CellValueChanged without leaving
        ' the cell. Errors while reading the column editor are ignored.
        If Not gridDetallesView.OptionsView.ShowAutoFilterRow Then
            Try
                Dim re As DevExpress.XtraEditors.Repository.RepositoryItem = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If re IsNot Nothing AndAlso re.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If

            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case Is = GetType(Date), GetType(Boolean)
                    SendKeys.Send("{ENTER}")

                Case Else
            End Select

        End If

    End Sub

    ''' <summary>
    ''' A cell matches on the data source row index and on the same column object. Row handles are
    ''' not used, so a match still holds after sorting or filtering.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim cell As GridCell = modifiedCells.Where(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col).FirstOrDefault()
        Return (cell IsNot Nothing)

    End Function

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles gridDetallesView.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then

        End If
    End Sub

    ''' <summary>
    ''' Delete removes the selected lines, but only when the grid has rows and the form is not in
    ''' CONSULTAS mode.
    ''' </summary>
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown
        Select Case e.KeyCode

            Case Keys.Delete


                If gridDetallesView.RowCount = 0 Then Exit Sub
                If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub

                EliminarLineasSeleccionadas()

        End Select
    End Sub

    ''' <summary>
    ''' eCol, eRow and sColActiva keep the current column, row and clicked column for other parts of
    ''' the form.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn

    End Sub

    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub

    ''' <summary>
    ''' nRowMultiple is the row that focus returns to after CellValueChanged reloads the details.
    ''' </summary>
    Private Sub GridDetallesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle

        nRowMultiple = e.RowHandle
    End Sub

    Private Sub GridDetallesView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        sColActiva = e.Column.FieldName

    End Sub

    ''' <summary>
    ''' When editing, leaving the financial surcharge field recalculates VAT. In CONSULTAS mode the
    ''' stored numPorRecFin of the invoice is put back, which undoes any typing.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("FacProveedores", "numPorRecFin", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico)
        End If
    End Sub

    ''' <summary>
    ''' A new invoice starts only when ControlLicencia allows it. The form then moves to ALTAS mode
    ''' on the first tab, with its detail lines shown and search hidden.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas

        Dim bAutoriz As Boolean
        bAutoriz = ControlLicencia()

        If Not bAutoriz Then Exit Sub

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
    ''' Keys in the surcharge or retention fields move focus on to txtPortes.
    ''' </summary>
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

    ''' <summary>
    ''' Cancelling is followed by Buscar, which returns the form to searching.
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
    ''' Changing the VAT regime recalculates VAT only when editing. In CONSULTAS mode the stored
    ''' strRegiIva of the invoice is restored and the user is told why.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("FacProveedores", "strRegiIva", "strNumFactura", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas")
        End If
    End Sub
End Class
