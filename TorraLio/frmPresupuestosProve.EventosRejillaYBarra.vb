Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports Funciones

Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs after a line cell is committed. Edits are written to ConPreProveedores one column at a
    ''' time, logged, and for amount columns followed by a price and total recalculation. Several
    ''' steps call SetRowCellValue, which raises this event again. The two flags checked first let
    ''' such a nested call return at once.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim Grupo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' When the multiple-selection flag is set, this call only clears it, reloads the grid and
        ' restores focus to the row in nRow. Nothing is saved.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            Call MostrarDetalles()
            Grupo.FocusedRowHandle = nRow
            Exit Sub
        End If
        ' bNoPasar is set just before this handler writes a value the database already holds. The
        ' nested event clears the flag and returns, so that value is not saved or logged a second
        ' time.
        If bNoPasar Then
            bNoPasar = False
            Grupo.FocusedRowHandle = nRow
            Exit Sub
        End If

        Dim sSql As String
        ' Computed and image columns are not stored from here, so editing them changes nothing in
        ' the table.
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        End If
        If e.Column.FieldName = "imgGrupoRef" Then
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        End If
        If e.Column.FieldName = "numBene" Then
            Exit Sub
        End If

        ' As elsewhere in the form, an empty document number falls back to objFunciones.UsuarioNum
        ' so the WHERE clauses below always have a key.
        If txtNumeroDoc = "" Then
            txtNumeroDoc = objFunciones.UsuarioNum
        End If
        '****************************************
        Select Case e.Column.FieldName
            ' The lookup columns only copy their display text into the real text column and
            ' return. That copy raises this event again without bNoPasar set, so strGrupoRef or
            ' strSubGrupoRef is then saved and logged through the normal path.
            Case "GrupoRef"
                If Grupo.GetFocusedDisplayText <> "" Then Grupo.SetRowCellValue(e.RowHandle, "strGrupoRef", Grupo.GetFocusedDisplayText)
                Exit Sub
            Case "SubGrupoRef"
                If Grupo.GetFocusedDisplayText <> "" Then Grupo.SetRowCellValue(e.RowHandle, "strSubGrupoRef", Grupo.GetFocusedDisplayText)
                Exit Sub
        End Select
        ' Values are read from the grid row after the edit. The reference and document number also
        ' get SQL versions through CaracterNoValido, for use inside quoted literals.
        Dim nidLinea As Long = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "nIdConPreProve"))
        Dim numCoeficiente As Single = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        Dim sReferencia As String = objFunciones.QuitarNulo(Grupo.GetRowCellValue(e.RowHandle, "strReferencia"))
        Dim sDescri As String = objFunciones.QuitarNulo(Grupo.GetRowCellValue(e.RowHandle, "strDescripcion"))
        Dim sReferenciaSql As String = modInicio.objFunciones.CaracterNoValido(sReferencia)
        Dim sNumeroDocSql As String = modInicio.objFunciones.CaracterNoValido(txtNumeroDoc)

        ' A cell that is not a date leaves its variable at Date.MinValue. That value is treated as
        ' empty in the check below.
        Dim dFechaInicio, dFechaFin As Date
        If IsDate(Grupo.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFechaInicio = Grupo.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(Grupo.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFechaFin = Grupo.GetRowCellValue(e.RowHandle, "fecFechaFin")
        Dim nAlmacen As Integer = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        Dim nCantidad As Single = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numCantidad"))
        Dim nServidas As Single = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numServidas"))
        Dim nLeidas As Single = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numLeidas"))
        Dim nCoste As Double = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numCoste"))
        Dim sNumPresupuesto As String = objFunciones.QuitarNulo(Grupo.GetRowCellValue(e.RowHandle, "sNumPresupuesto"))
        Dim nCantidadAnt As Single
        nCantidadAnt = objFunciones.Vinculo("ConPreProveedores", "numCantidad", "nIdConPreProve", nidLinea, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
        ' The date order is checked only when an end date exists. If the start is later than the
        ' end, the grid is reloaded from the table and the edit is dropped, since nothing has been
        ' written yet.
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            Call MostrarDetalles()
            Grupo.FocusedRowHandle = nRow
            Exit Sub
        End If

        Select Case e.Column.FieldName
            ' Changing rental days also sets the line's coefficient. Zero days puts 0 in the grid,
            ' and that nested change is saved normally.
            Case "numDiasAlq"
                Dim nCantidad2 As Single = objFunciones.QuitarNuloN(Grupo.GetRowCellValue(e.RowHandle, "numDiasAlq"))
                If nCantidad2 = 0 Then
                    Grupo.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
                Else
                    ' With coefficients turned off in the general settings, the coefficient is
                    ' always 1. It is written straight to the table and then shown in the grid.
                    If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                        'Si no se usa coeficiente, ponemos 1 ya q multiplicaremos por la cantidad,q es lo importante
                        numCoeficiente = 1
                        sSql = "UPDATE ConPreProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficiente, False) & " WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                        Grupo.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficiente)
                    Else
                        ' The coefficient comes from the Coeficientes row whose numDia equals the
                        ' number of days. A result of 0 means no matching row, and the largest
                        ' coefficient in the table is shown instead.
                        Dim numCoeficienteNuevo As Single = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nCantidad2, False), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                        Dim bCoef As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                        If numCoeficienteNuevo = 0 Then
                            sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                            Dim dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                            If dt.Rows.Count > 0 Then
                                Dim row As DataRow = dt.Rows(0) ' Solo debería haber una fila con el resultado
                                Grupo.SetRowCellValue(e.RowHandle, "numCoeficiente", row("maxCoef"))
                            End If
                        Else
                            ' Articles marked bolNoAplicarCoef use the day count itself as the
                            ' coefficient, so 5 days gives 5. Other articles use the looked-up
                            ' coefficient. In both cases bolCoeficientePorUno forces the value to
                            ' 1.
                            Dim bCoefUno As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                            ' The flag is set before SetRowCellValue, because the coefficient is
                            ' written to the table directly here. The nested event for
                            ' numCoeficiente must not save it again.
                            bNoPasar = True 'Para que no entre más veces en esta instrucción
                            If bCoefUno Then
                                If bCoef = True Then
                                    nCantidad2 = 1 'Obligamos a 1
                                End If
                                Grupo.SetRowCellValue(e.RowHandle, "numCoeficiente", nCantidad2)
                                sSql = "UPDATE ConPreProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCantidad2, False) & " WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                            Else
                                If bCoef = True Then
                                    numCoeficienteNuevo = 1 'Obligamos a 1
                                End If
                                sSql = "UPDATE ConPreProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(numCoeficienteNuevo, False) & " WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
                                objFunciones.ExecuteSql(sSql, False, Nothing)
                                Grupo.SetRowCellValue(e.RowHandle, "numCoeficiente", numCoeficienteNuevo)
                            End If
                        End If
                    End If
                End If
        End Select
        ' A positive discount on an article marked bolSinDto is reset to 0 and this call exits.
        ' The nested event carries 0, passes this check and stores 0.
        If e.Column.FieldName = "numDto" Then
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bNoDtos As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                If bNoDtos = True Then
                    Grupo.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If

        ' If ControlModificarLineas rejects the quantity change, the previous display text is put
        ' back. The flag stops that restore from being saved, so the table keeps its old quantity.
        If e.Column.FieldName = "numCantidad" Then
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True 'Para que no entre más veces en esta instrucción
                Grupo.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        ' The UPDATE form follows the column's data type. Strings and dates are quoted, Single and
        ' Decimal go through PuntosXComas, and Boolean goes through CLng, which gives -1 for True
        ' in VB. Every statement matches reference, line id and document.
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(DateTime)
                sSql = "UPDATE ConPreProveedores SET " & e.Column.FieldName & "='" & modInicio.objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
            Case GetType(Single), GetType(Decimal)
                sSql = "UPDATE ConPreProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
            Case GetType(Boolean)
                sSql = "UPDATE ConPreProveedores SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & sReferenciaSql & "' AND nIdConPreProve=" & nidLinea & " AND strNumPresupuesto='" & sNumeroDocSql & "'"
        End Select
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Each edited cell is recorded once in modifiedCells, keyed by data-source row index and
        ' column, and only outside query mode. CellExists prevents duplicates.
        If CellExists(Grupo.GetDataSourceRowIndex(e.RowHandle), e.Column) = False Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(Grupo.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If

        ' The log entry pairs the text captured in CellValueChanging with the new value, under
        ' "PRESUPUESTOS COMPRAS" for the current document.
        Dim sCambio As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        sCambio = "Referencia Modificada: " & vbNewLine & sReferencia & " " & sDescri & vbNewLine & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc, sCambio)

        '*************************************
        '*Tratamiento del Total Línea
        Call NotificacionesBarra()
        ' Columns that affect the amount trigger RecalcularPrices for every line of the document.
        ' This line's recalculated numImporte is then read back from the table and placed in the
        ' grid, with the flag set so it isn't saved again. Totals follow.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq"
                sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPreProveedores WHERE strNumPresupuesto='" & sNumeroDocSql & "'"
                Call RecalcularPrecios(sSql, "strNumPresupuesto", "nIdConPreProve", txtNumeroDoc, "ConPreProveedores", chkAlquiler.Checked, "numCoste", False)
                Dim nImporte As Double = objFunciones.Vinculo("ConPreProveedores", "numImporte", "nIdConPreProve", nidLinea, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                bNoPasar = True 'Para que no entre más veces en esta instrucción
                Grupo.SetRowCellValue(e.RowHandle, "numImporte", nImporte)
                Call MostrarTotales()
        End Select

        ' Date and quantity edits reload the whole grid from the table after saving.
        Select Case e.Column.FieldName
            Case "fecFechaInicio", "fecFechaFin"
                Call MostrarDetalles()
        End Select

        If e.Column.FieldName = "numCantidad" Then
            Call MostrarDetalles()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the focused cell's display text while the editor value is changing. CellValueChanged
    ''' later uses it as the previous value for the change log and for restoring a rejected
    ''' quantity.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanging
        sAntiguoValor = gridDetallesView.GetFocusedDisplayText()

        ' When the auto-filter row is hidden, lookup, date and boolean editors get a simulated
        ' Enter key. The choice is then committed, and CellValueChanged runs, without leaving the
        ' cell. Any error while reading the column editor is ignored.
        If gridDetallesView.OptionsView.ShowAutoFilterRow = False Then
            Dim riColumn As RepositoryItem
            Try
                riColumn = gridDetallesView.Columns(e.Column.FieldName).ColumnEdit
                If (riColumn IsNot Nothing) AndAlso riColumn.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try

            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean) 'Si es una fecha, nos pide día y pasamos a Mes
                    SendKeys.Send("{ENTER}")
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Linear search of modifiedCells. A match needs the same column object and a stored RowHandle
    ''' equal to the data-source row index, which is what CellValueChanged stores there.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer,
                          ByVal col As GridColumn) As Boolean
        Dim founds = modifiedCells.Where(Function(c) c.Column Is col AndAlso c.RowHandle = sourceRowIndex)
        Dim found As GridCell = founds.FirstOrDefault()
        Return found IsNot Nothing
    End Function
    ''' <summary>
    ''' The discount button is hidden when the grid loses focus only in query mode. In other modes
    ''' it stays until the next cell click.
    ''' </summary>
    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles gridDetallesView.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        cmdDescuentos.Visible = False
    End Sub
    ''' <summary>
    ''' Delete is ignored on an empty grid and in query mode. Otherwise the selected-lines routine
    ''' handles confirmation, permissions and the ordered-quantity checks.
    ''' </summary>
    Private Sub GridDetalles_KeyDown(sender As Object, e As KeyEventArgs) Handles gridDetalles.KeyDown
        If e.KeyCode = Keys.Delete Then
            If gridDetallesView.RowCount = 0 Then
                Exit Sub
            End If
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                Exit Sub
            End If
            Call EliminarLineasSeleccionadas()
        End If
    End Sub
    ''' <summary>
    ''' eCol and eRow keep track of the focused column and row. Clicks also update eRow, because the
    ''' same row can be clicked without a focus change.
    ''' </summary>
    Private Sub GridDetallesView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gridDetallesView.FocusedColumnChanged
        eCol = e.FocusedColumn
    End Sub
    Private Sub GridDetallesView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gridDetallesView.FocusedRowChanged
        eRow = e.FocusedRowHandle
    End Sub
    Private Sub GridDetallesView_RowClick(sender As Object, e As RowClickEventArgs) Handles gridDetallesView.RowClick
        eRow = e.RowHandle
    End Sub
    ''' <summary>
    ''' The discount button is shown only after a click on the discount column outside query mode.
    ''' Any other click hides it.
    ''' </summary>
    Private Sub GridDetallesView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles gridDetallesView.RowCellClick
        Dim Grupo As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        sColActiva = e.Column.FieldName

        If e.Column.FieldName = "numDto" And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            cmdDescuentos.Visible = True
        Else
            cmdDescuentos.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' On rental documents, the start and end dates of a line with ordered quantities cannot be
    ''' edited. The editor is cancelled before it opens.
    ''' </summary>
    Private Sub GridDetallesView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles gridDetallesView.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        If chkAlquiler.Checked Then
            'Bloqueamos si hay Servidas las fechas
            If view.FocusedColumn.FieldName = "fecFechaInicio" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then
                    e.Cancel = True
                End If
            End If
            If view.FocusedColumn.FieldName = "fecFechaFin" Then
                If BloquearCelda(view, view.FocusedRowHandle) Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' A line is locked only on rental documents with numServidas above zero, so 2 locks it and 0
    ''' does not. A value that CDbl cannot convert, such as the empty string from a null cell,
    ''' returns False. On non-rental documents the function falls off its end, which returns False
    ''' for a Boolean in VB.
    ''' </summary>
    Private Function BloquearCelda(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, row As Integer) As Boolean
        If chkAlquiler.Checked Then
            Try
                Dim sServidas As String = Convert.ToString(view.GetRowCellValue(row, "numServidas"))
                Return CDbl(sServidas) > 0
            Catch ex As Exception
                Return False
            End Try
        Else
            'Si no es alquiler, no bloqueamos
        End If
    End Function

    ''' <summary>
    ''' Like the header fields, the financing surcharge triggers a VAT recalculation outside query
    ''' mode. In query mode the stored percentage is reloaded instead.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Call CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PreProveedores", "numPorRecFin", "strNumPresupuesto", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Creating a document stops here when ControlLicencia returns False. Otherwise Altas(False)
    ''' runs before the first tab is selected and the grid is loaded.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        Dim bPasa As Boolean

        bPasa = ControlLicencia()
        If bPasa = False Then Exit Sub
        nbModoBarra.Caption = "ALTAS"
        Call Altas(False)
        TabPaneMedio.SelectedPageIndex = 0
        Call MostrarDetalles()
        VisualizacionBotonesBarra("ALTAS")
        aceDetalles.Visible = True
        Call ControlInfoModo()
        aceBuscar.Visible = False
    End Sub
    ''' <summary>
    ''' Both surcharge and withholding key events send focus to the shipping field, which continues
    ''' the Enter chain between shipping and commercial discount.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoKeyDown() Handles CtlResumenIva1.RecargoFinanEventoKeyDown
        txtPortes.Focus()
    End Sub
    Private Sub CtlResumenIva1_RetencionEventoKeyDown() Handles CtlResumenIva1.RetencionEventoKeyDown
        txtPortes.Focus()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        Call Editar()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        Call Eliminar()
    End Sub
    ''' <summary>
    ''' After cancelling, Buscar runs straight away.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        Call Cancelar()
        Call Buscar()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
        Call Validar(False)
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
        Call Imprimir()
    End Sub

    ''' <summary>
    ''' An empty contract state is replaced with "Pendiente". That assignment raises this event
    ''' again, which then colours the label for that state. The same text is also used as the label
    ''' of the signed-date editor.
    ''' </summary>
    Private Sub cboEstadoContrato_TextChanged(sender As Object, e As EventArgs) Handles cboEstadoContrato.TextChanged
        If cboEstadoContrato.Text = "" Then cboEstadoContrato.Text = "Pendiente"

        Select Case cboEstadoContrato.Text
            Case "Pendiente"
                lblEstadoContrato.Appearance.BackColor = Color.Red
            Case "Firmado / Recibido"
                lblEstadoContrato.Appearance.BackColor = Color.Gold
            Case "Enviado"
                lblEstadoContrato.Appearance.BackColor = Color.LimeGreen
            Case "Rechazado"
                lblEstadoContrato.Appearance.BackColor = Color.Black
            Case Else
                lblEstadoContrato.Appearance.BackColor = Color.Transparent
        End Select
        dtFContratoFirmado.Properties.AdvancedModeOptions.Label = cboEstadoContrato.Text
    End Sub

    ''' <summary>
    ''' Unknown states leave the label transparent rather than keeping the previous colour.
    ''' </summary>
    Private Sub cboEstado_TextChanged(sender As Object, e As EventArgs) Handles cboEstado.TextChanged
        Select Case cboEstado.Text
            Case "Pendiente"
                Me.lblEstado.BackColor = Color.Red
            Case "Confirmado"
                Me.lblEstado.BackColor = Color.Gold
            Case "Finalizado"
                Me.lblEstado.BackColor = Color.LimeGreen
            Case "Rechazado"
                Me.lblEstado.BackColor = Color.Black
            Case Else
                Me.lblEstado.BackColor = Color.Transparent
        End Select
    End Sub
End Class
