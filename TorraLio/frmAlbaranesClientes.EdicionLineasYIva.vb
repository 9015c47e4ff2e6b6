Imports System.Collections.Generic
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns.GridColumn
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reacts to each edit in the lines grid. It reads the edited row into locals, validates dates,
    ''' discount, quantity and stock, and may derive numCoeficiente from the rental days. It then
    ''' writes only the changed column to ConAlbClientes, records the change for auditing and, for
    ''' price-related columns, recalculates the document. Several steps call SetRowCellValue, which
    ''' raises this same event again, so the handler is re-entrant; bNoPasar is how a step marks the
    ''' next nested call as one to skip.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim gridView As BandedGridView = TryCast(sender, BandedGridView)

        ' When the SeleccionMultiple.NoPasarMas flag is set, the flag is cleared, the details are
        ' shown again and focus returns to nRowMultiple. Nothing from this edit is validated or
        ' written.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            gridView.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' bNoPasar is set just before the handler itself changes a cell (restored quantity,
        ' derived coefficient, recalculated import). The nested event lands here, clears the flag
        ' and returns, so that value is neither validated nor written a second time.
        If bNoPasar = True Then
            bNoPasar = False
            gridView.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' These columns are never saved from here; numImporte in particular is filled by this
        ' handler after the price recalculation.
        If e.Column.FieldName = "sDispo" Then Return
        If e.Column.FieldName = "numImporte" Then Return
        '* Se Puede Modificar el Grupo
        If e.Column.FieldName = "imgGrupoRef" Then Return
        If e.Column.FieldName = "numImporte" Then Return

        ' Lines are matched by strNumAlbaran. While the form has no document number, the user's
        ' number is used as that key, so every UPDATE below targets the lines held under it.
        Dim sNumDoc As String = If(txtNumeroDoc <> "", txtNumeroDoc, CStr(objFunciones.UsuarioNum))

        Dim sSql As String
        Dim lIdConAlbCliente As Long
        Dim sReferencia As String
        Dim sDescripcion As String
        Dim dFechaInicio As Date
        Dim dFechaFin As Date
        Dim nAlmacen As Integer
        Dim fCantidad As Single
        Dim fServidas As Single
        Dim fLeidas As Single
        Dim dPrecioVenta As Double
        Dim sNumPedido As String
        Dim lIdConPedCliente As Long
        Dim sLote As String
        Dim fCantidadAnterior As Single

        Dim fCoeficiente As Single = 0
        Dim fDiasAlquiler As Single = 0

        '----------------------------------------------------------
        '*Si se Cambia el Valor de GrupoRef Salir del Procedimiento
        If e.Column.FieldName = "GrupoRef" Then
            ' Group and subgroup edits only copy the displayed text into the strGrupoRef or
            ' strSubGrupoRef column and stop. That copy raises this event again for the str
            ' column, which then takes the normal path.
            If gridView.GetFocusedDisplayText <> "" Then
                gridView.SetRowCellValue(e.RowHandle, "strGrupoRef", gridView.GetFocusedDisplayText)
            End If
            Exit Sub
        End If
        If e.Column.FieldName = "SubGrupoRef" Then
            If gridView.GetFocusedDisplayText <> "" Then
                gridView.SetRowCellValue(e.RowHandle, "strSubGrupoRef", gridView.GetFocusedDisplayText)
            End If
            Exit Sub
        End If
        '----------------------------------------------------------

        lIdConAlbCliente = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "nIdConAlbCliente"))
        fCoeficiente = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        sReferencia = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strReferencia"))
        sDescripcion = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strDescripcion"))
        ' A date is taken only when the cell holds a valid date; otherwise it stays Date.MinValue,
        ' which the range check below treats as no end date.
        If IsDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then dFechaInicio = gridView.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        If IsDate(gridView.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then dFechaFin = gridView.GetRowCellValue(e.RowHandle, "fecFechaFin")
        nAlmacen = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        fCantidad = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numCantidad"))
        fServidas = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numServidas"))
        fLeidas = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numLeidas"))
        dPrecioVenta = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numPrecio"))
        sNumPedido = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "sNumPedido"))
        lIdConPedCliente = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "nIdConPedCliente"))
        sLote = objFunciones.QuitarNulo(gridView.GetRowCellValue(e.RowHandle, "strLote"))
        ' The quantity is read from the database, not the grid, because the grid already holds the
        ' new value. The stored figure is the baseline for the stock check below: stored 5 and
        ' typed 8 means an increase of 3 is checked.
        fCantidadAnterior = objFunciones.Vinculo("ConAlbClientes", "numCantidad", "nIdConAlbCliente", lIdConAlbCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        '*Control Fechas Inicio > Fecha Fin
        If dFechaFin <> Date.MinValue AndAlso dFechaInicio > dFechaFin Then
            ' An end date earlier than the start date is refused before any write. The details are
            ' shown again and focus is restored, so the wrong date is not saved by this handler.
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            MostrarDetalles()
            gridView.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' Editing the rental days derives the coefficient. Zero days gives coefficient 0, and the
        ' bNoUsarCoef setting forces 1. Otherwise the Coeficientes table is looked up by day count
        ' and then adjusted per article.
        If e.Column.FieldName = "numDiasAlq" Then
            fDiasAlquiler = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numDiasAlq"))
            If fDiasAlquiler = 0 Then
                ' This is not guarded by bNoPasar, so the nested event for numCoeficiente runs the
                ' full path, including the save and the price recalculation.
                gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else

                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    fCoeficiente = 1
                    sSql = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(fCoeficiente, False) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                    gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", fCoeficiente)
                Else

                    ' A result of 0 is taken to mean that the day count has no row in
                    ' Coeficientes.
                    fCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(fDiasAlquiler, False), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                    Dim bCoefPorUno As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)

                    If fCoeficiente = 0 Then '*No Existe en la Tabla de Coeficientes
                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        '*
                        '* Cuando se Pone un Número de Días que no Existe en la Tabla de Coeficientes se Pone
                        '* el Coeficiente Máximo, en la Tabla de Coeficientes Debe Estar el Coeficiente Máximo
                        '*
                        Dim dtCoef As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                        If dtCoef.Rows.Count > 0 Then
                            Dim drCoef As DataRow = dtCoef.Rows(0)
                            ' Only the grid is set here. Because bNoPasar is not raised, the
                            ' nested numCoeficiente event carries this maximum through the save
                            ' and the recalculation.
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", drCoef.Item("maxCoef"))
                        End If

                    Else
                        '*Existe en la Tabla de Coeficientes.
                        Dim bNoAplicarCoefPorNoAlquilar As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                        ' Both branches below save the coefficient with their own UPDATE, so the
                        ' nested event raised by their SetRowCellValue must be skipped.
                        bNoPasar = True
                        ' With bolNoAplicarCoef the coefficient is the day count itself, so 7 days
                        ' gives 7, or it is 1 when the article has bolCoeficientePorUno; the table
                        ' value is ignored.
                        If bNoAplicarCoefPorNoAlquilar = True Then
                            '*No se Analiza si el Coeficiente de la Tabla de Coeficientes es Mayor o Menor
                            If bCoefPorUno Then
                                fDiasAlquiler = 1
                            End If
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", fDiasAlquiler)
                            sSql = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(fDiasAlquiler, False) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql, False, Nothing)
                        Else
                            '*Se Analiza si el Coeficiente de la Tabla de Coeficientes es Mayor o Menor
                            If bCoefPorUno Then
                                fCoeficiente = 1
                            End If
                            sSql = "UPDATE ConAlbClientes SET numCoeficiente=" & objFunciones.PuntosXComas(fCoeficiente, False) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql, False, Nothing)
                            gridView.SetRowCellValue(e.RowHandle, "numCoeficiente", fCoeficiente)

                        End If


                    End If
                End If
            End If
        End If

        If e.Column.FieldName = "numDto" Then
            ' A positive discount on an article flagged bolSinDto is reset to 0. The reset is not
            ' guarded by bNoPasar, so the nested event sees 0, passes this check and saves the 0.
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bNoAdmiteDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "", False, Nothing)
                If bNoAdmiteDto Then
                    gridView.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If

        If e.Column.FieldName = "numCantidad" Then
            ' When ControlModificarLineas refuses the change, the cell is put back to
            ' sAntiguoValor, the value held before the edit. This happens under bNoPasar so that
            ' the restore is not written.
            If Not ControlModificarLineas(e.RowHandle) Then
                bNoPasar = True
                gridView.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        If e.Column.FieldName = "numCantidad" Or
            e.Column.FieldName = "fecFechaInicio" Or
            e.Column.FieldName = "fecFechaFin" Then

            ' Availability bookkeeping runs only for rental documents with availability control
            ' enabled and a reference other than ".".
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sReferencia <> "." And chkAlquiler.Checked Then
                If e.Column.FieldName = "numCantidad" Then '*Sólo cuando cambia la Cantidad en más.
                    ' Only an increase is checked, and only for the difference. A True result from
                    ' AnalizarDisponibilidadReferencia is treated as a shortage and, when
                    ' BloquearAlbDispo is set, blocks the change.
                    If objFunciones.QuitarNuloN(fCantidadAnterior) < objFunciones.QuitarNuloN(e.Value) Then
                        Dim fCantidadReal As Single = fCantidadAnterior
                        If CtlDisponibilidad1.AnalizarDisponibilidadReferencia(sReferencia, dFechaInicio, dFechaFin, objFunciones.QuitarNuloN(e.Value) - objFunciones.QuitarNuloN(fCantidadAnterior), nAlmacen) = True Then
                            '*Control de Disponibilidad de Material
                            If objConfiguracion.struConfiGeneral.BloquearAlbDispo Then
                                objMsgBoxVoz.Show("No se Puede Aumentar la Cantidad a esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                                ' Reverting to the stored quantity raises the event again; that
                                ' nested call sees no increase and carries the old value through
                                ' the save.
                                gridView.SetRowCellValue(e.RowHandle, "numCantidad", fCantidadReal)
                                Exit Sub
                            End If
                        End If
                    End If
                End If

                If objConfiguracion.struConfiGeneral.UtilEan = False Then
                    ' Without EAN reading, numDevAlq replaces the served count, so the pending
                    ' amount below is numCantidad minus numDevAlq.
                    fServidas = objFunciones.QuitarNuloN(gridView.GetRowCellValue(e.RowHandle, "numDevAlq"))
                End If


                ' The linked order line's availability entry is removed, and the delivery note's
                ' entry is updated with its pending quantity (cantidad minus servidas, e.g. 10 - 4
                ' = 6). The order's entry is then created again from a fresh read. The order steps
                ' run only when exactly one order line matches.
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lIdConPedCliente
                Dim dt As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dt.Rows.Count = 1 Then
                    Dim dr As DataRow = dt.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", dr.Item("strNumPedido"), dr.Item("strReferencia"), dr.Item("nIdConPedCliente"), dr.Item("numCdAlmacen"), dr.Item("fecFechaInicio"), dr.Item("fecFechaFin"), dr.Item("numCantidad") - dr.Item("numServidas"), "ELIMINAR", "")
                End If
                objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc, sReferencia, lIdConAlbCliente, nAlmacen, dFechaInicio, dFechaFin, fCantidad - fServidas, "MODIFICAR", "")
                sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente FROM ConPedClientes WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lIdConPedCliente
                dt = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dt.Rows.Count = 1 Then
                    Dim dr As DataRow = dt.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("Pedido", dr.Item("strNumPedido"), dr.Item("strReferencia"), dr.Item("nIdConPedCliente"), dr.Item("numCdAlmacen"), dr.Item("fecFechaInicio"), dr.Item("fecFechaFin"), dr.Item("numCantidad") - dr.Item("numServidas"), "CREAR", "")
                End If
            End If
        End If

        ' The changed column is saved according to its type: strings and dates go quoted through
        ' CaracterNoValido, Single and Decimal through PuntosXComas, and Boolean as CLng (True
        ' becomes -1, False 0). The row is matched by reference, line id and document key.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                sSql = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                sSql = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
            Case Type.GetType("System.Boolean")
                sSql = "UPDATE ConAlbClientes SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & Replace(sReferencia, "'", "''") & "' AND nIdConAlbCliente=" & lIdConAlbCliente & " AND strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        End Select
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' Edited cells are remembered by data-source row index, which stays fixed when the grid is
        ' sorted or filtered. CellExists keeps each cell only once, and nothing is tracked in
        ' CONSULTAS mode.
        If Not CellExists(gridView.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New GridCell(gridView.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If
        Dim sDetalleMod As String = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        sDetalleMod = "Referencia Modificada: " & vbCrLf & sReferencia & " " & sDescripcion & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' The audit entry records the column caption, the previous value sAntiguoValor and the new
        ' value for this reference under the document key.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES VENTAS", sNumDoc, sDetalleMod)
        NotificacionesBarra()

        Select Case e.Column.FieldName
            ' Any price-related column triggers RecalcularPrecios over every line of the document.
            ' The line's new numImporte is then read back from the database and shown under
            ' bNoPasar so that display update is not written again, and the totals are refreshed.
            Case "numCantidad", "numPrecio", "numDto", "numCoeficiente", "numDiasAlq",
                                     "numPrecioCoste", "numPorBene",
                                     "numPorDtoGasto1", "numPorDtoGasto2"

                sSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
                RecalcularPrecios(sSql, "strNumAlbaran", "nIdConAlbCliente", txtNumeroDoc, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
                Dim dImporte As Double = objFunciones.Vinculo("ConAlbClientes", "numImporte", "nIdConAlbCliente", lIdConAlbCliente, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                bNoPasar = True
                gridView.SetRowCellValue(e.RowHandle, "numImporte", dImporte)
                MostrarTotales()
        End Select

        Select Case e.Column.FieldName
            ' Date and quantity changes end by redisplaying the details, after all writes have
            ' been made.
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                MostrarDetalles()
        End Select
    End Sub

    ''' <summary>
    ''' Outside CONSULTAS mode the financial surcharge is recomputed through CalcularIva. In
    ''' CONSULTAS mode the stored percentage is put back into the field, discarding the edit.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("AlbClientes", "numPorRecFin", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The retention percentage follows the same rule: it is recomputed when editing, and the
    ''' stored numPorRetencion is restored otherwise.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("AlbClientes", "numPorRetencion", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Changing the VAT regime recomputes VAT first and then the special prices. In CONSULTAS mode
    ''' the stored strRegiIva is restored and the user is told the change needs another mode.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
            CalcularPreciosEspeciales()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("AlbClientes", "strRegiIva", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Leaving the commercial discount amount recomputes VAT; in CONSULTAS mode the stored
    ''' numDescuentoPP is shown again.
    ''' </summary>
    Private Sub txtImpDtoComercial_LostFocus(sender As Object, e As EventArgs) Handles txtImpDtoComercial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtImpDtoComercial.EditValue = objFunciones.Vinculo("AlbClientes", "numDescuentoPP", "strNumAlbaran", txtNumeroDoc, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
        End If

    End Sub

End Class
