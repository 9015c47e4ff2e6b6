Imports System.ComponentModel
Imports Funciones
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Informes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraRichEdit.API.Word
Imports DevExpress.Spreadsheet.Constants
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid

Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves a single cell edit of the lines grid to ConAlbProveedores and applies its side
    ''' effects: the rental coefficient from the number of days, no-discount articles, quantity edit
    ''' permission, stock availability for rental lines, change logging and price recalculation.
    ''' Several steps assign cells with SetRowCellValue, which raises this event again. The bNoPasar
    ''' and SeleccionMultiple.NoPasarMas flags let that next raise clear the flag and leave, so
    ''' those assignments are not saved or logged a second time.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim strSql As String
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        ' After a multiple selection has set NoPasarMas, the next raise only clears the flag,
        ' reloads the lines and puts focus back on nRowMultiple; nothing is saved.
        If SeleccionMultiple.NoPasarMas Then
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        ' bNoPasar is set just before the handler writes a cell itself. The raise that follows
        ' lands here, clears the flag and restores focus without saving, so each setting of the
        ' flag absorbs exactly one raise.
        If bNoPasar Then
            bNoPasar = False
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If

        ' These columns are not persisted from this handler; numImporte is instead rewritten from
        ' the table after recalculation further down.
        If e.Column.FieldName = "sDispo" Then  'LA UTILIZO PARA LANZAR MENU CONTEXTUAL PARA DAR ENTRADA DE UNIDADES
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then  'LA UTILIZO PARA LANZAR MENU CONTEXTUAL PARA DAR ENTRADA DE UNIDADES
            Exit Sub
        End If
        If e.Column.FieldName = "imgGrupoRef" Then  'LA UTILIZO PARA LANZAR MENU CONTEXTUAL PARA DAR ENTRADA DE UNIDADES
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then  'LA UTILIZO PARA LANZAR MENU CONTEXTUAL PARA DAR ENTRADA DE UNIDADES
            Exit Sub
        End If
        Dim strNumAlb As String
        ' Without a document number, the lines are keyed by objFunciones.UsuarioNum, and the
        ' UPDATEs and SELECTs in this handler use strNumAlb.
        If txtNumeroDoc <> "" Then
            strNumAlb = txtNumeroDoc
        Else
            strNumAlb = objFunciones.UsuarioNum
        End If
        Select Case e.Column.FieldName
            ' Group and subgroup selections copy the lookup's display text into strGrupoRef or
            ' strSubGrupoRef and stop. That copy raises the event again for the string column,
            ' which is then saved by the generic UPDATE below.
            Case "GrupoRef"
                If view.GetFocusedDisplayText() <> "" Then
                    view.SetRowCellValue(e.RowHandle, "strGrupoRef", view.GetFocusedDisplayText())
                End If
                Exit Sub
            Case "SubGrupoRef"
                If view.GetFocusedDisplayText() <> "" Then
                    view.SetRowCellValue(e.RowHandle, "strSubGrupoRef", view.GetFocusedDisplayText())
                End If
                Exit Sub
        End Select

        ' The row's current values are read up front. The two dates stay Date.MinValue when the
        ' cell does not hold a date, and for the end date that later means "no end date".
        Dim nIdConAlbProve As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConAlbProve"))
        Dim nNumCoeficiente As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoeficiente"))
        Dim strRef As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strReferencia"))
        Dim strDes As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strDescripcion"))
        Dim fecFij1 As Date
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaInicio")) Then
            fecFij1 = view.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        End If
        Dim fecFij2 As Date
        If IsDate(view.GetRowCellValue(e.RowHandle, "fecFechaFin")) Then
            fecFij2 = view.GetRowCellValue(e.RowHandle, "fecFechaFin")
        End If
        Dim nIdAlmacen As Integer = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        Dim nCantidad As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad"))
        Dim nServida As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numServidas"))
        Dim nLeida As Single = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numLeidas"))
        Dim numCoste As Double = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCoste"))
        Dim sNumPedidoProveRelacionado As String = objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "sNumPedido"))
        Dim nIdConPedProve As Long = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "nIdConPedProve"))
        Dim nCantidadAntes As Single = objFunciones.Vinculo("ConAlbProveedores", "numCantidad", "nIdConAlbProve", nIdConAlbProve, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)

        ' The order check runs only when an end date is set. A start on the 10th with an end on
        ' the 5th shows the message, reloads the lines and returns before anything is saved or
        ' logged.
        If fecFij2 <> Date.MinValue AndAlso fecFij1 > fecFij2 Then 'Control de Fechas de Inicio y Fin
            objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            MostrarDetalles()
            view.FocusedRowHandle = nRowMultiple
            Exit Sub
        End If
        Dim nNumDias As Single

        ' Changing the rental days picks the coefficient. Zero days sets it to 0, and the
        ' bNoUsarCoef configuration always gives 1.0. Otherwise it is looked up in Coeficientes by
        ' day count, falling back to the largest coefficient in the table when the lookup returns
        ' 0.
        If e.Column.FieldName = "numDiasAlq" Then
            nNumDias = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numDiasAlq"))
            If nNumDias = 0 Then
                ' bNoPasar is not set here, so this assignment re-enters the handler as a
                ' numCoeficiente edit and goes through the generic save and price recalculation.
                view.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                If objConfiguracion.struConfiGeneral.bNoUsarCoef Then
                    nNumCoeficiente = 1.0
                    strSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nNumCoeficiente, False) & " WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
                    objFunciones.ExecuteSql(strSql, False, Nothing)
                    view.SetRowCellValue(e.RowHandle, "numCoeficiente", nNumCoeficiente)
                Else
                    nNumCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nNumDias, False), NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                    Dim bCoeficientePorUno As Boolean = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", strRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                    If nNumCoeficiente = 0 Then
                        strSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
                        If dt.Rows.Count > 0 Then
                            Dim dr As DataRow = dt.Rows(0)
                            ' As above, no bNoPasar is set, so the maximum coefficient is saved
                            ' when the event fires again for numCoeficiente.
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", dr("maxCoef"))
                        End If
                    Else
                        Dim bNoAplicarCoef As Boolean = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", strRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                        ' The flag covers whichever SetRowCellValue runs in the two branches
                        ' below; both save the coefficient with their own UPDATE.
                        bNoPasar = True
                        ' Articles flagged bolNoAplicarCoef use the day count itself as the
                        ' coefficient, so 5 days gives 5, unless bolCoeficientePorUno forces 1.0.
                        ' Other articles take the table coefficient, which bolCoeficientePorUno
                        ' also forces to 1.0.
                        If bNoAplicarCoef Then
                            If bCoeficientePorUno Then 'Si el articulo esta parametrizado con la propiedad de usar siempre coef 1.0 y quub el coef no aplica hace que el elemento siempre sea 1.0
                                nNumDias = 1.0
                            End If
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nNumDias)
                            strSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nNumDias, False) & " WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
                            objFunciones.ExecuteSql(strSql, False, Nothing)
                        Else
                            If bCoeficientePorUno Then 'Si el articulo esta parametrizado con la propiedad de usar siempre coef 1.0 y quub el coef no aplica hace que el elemento siempre sea 1.0
                                nNumCoeficiente = 1.0
                            End If
                            strSql = "UPDATE ConAlbProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nNumCoeficiente, False) & " WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
                            objFunciones.ExecuteSql(strSql, False, Nothing)
                            view.SetRowCellValue(e.RowHandle, "numCoeficiente", nNumCoeficiente)
                        End If
                    End If
                End If
            End If
        End If

        If e.Column.FieldName = "numDto" Then
            ' A positive discount on an article flagged bolSinDto is reset to 0 and this pass
            ' stops. The reset re-enters the handler with 0, which skips this check and is saved
            ' normally.
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bNoDto As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", strRef, NumTipoDato.Texto, NumTipoDato.Booleano, "", False, Nothing)
                If bNoDto Then
                    view.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If

        End If

        If e.Column.FieldName = "numCantidad" Then
            ' When ControlModificarLineas refuses the edit, the cell is put back to sAntiguoValor
            ' under bNoPasar, so the restore is not saved.
            If Not ControlModificarLineas(e.RowHandle) Then
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numCantidad", sAntiguoValor)
                Exit Sub
            End If
        End If

        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" Or e.Column.FieldName = "fecFechaFin" Then
            ' Availability is kept only for rental albaranes, with the ControlDisponibilidad
            ' setting on and a reference other than ".". The linked purchase-order line has its
            ' entry removed, the albarán line's entry is modified, and the order line is then
            ' re-read and its entry created again. The albarán quantity is numCantidad minus
            ' numDevAlq (10 units with 3 returned gives 7); the order quantity is numCantidad
            ' minus numServidas.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And strRef <> "." And chkAlquiler.Checked Then
                nServida = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numDevAlq"))
                strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve FROM ConPedProveedores WHERE strNumPedido = '" & Replace(sNumPedidoProveRelacionado, "'", "''") & "' AND nIdConPedProve=" & nIdConPedProve
                Dim dtPedidos As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
                ' The order entries are touched only when exactly one order line matches the
                ' stored order number and line id.
                If dtPedidos.Rows.Count = 1 Then
                    Dim drPedidos As DataRow = dtPedidos.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", drPedidos("strNumPedido"), drPedidos("strReferencia"), drPedidos("nIdConPedProve"), drPedidos("numCdAlmacen"), drPedidos("fecFechaInicio"), drPedidos("fecFechaFin"), drPedidos("numCantidad") - drPedidos("numServidas"), "ELIMINAR", "")
                End If

                objDisponibilidad.CrearDisponibilidad("AlbaránCompra", txtNumeroDoc, strRef, nIdConAlbProve, nIdAlmacen, fecFij1, fecFij2, nCantidad - nServida, "MODIFICAR", "")
                strSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedProve FROM ConPedProveedores WHERE strNumPedido = '" & Replace(sNumPedidoProveRelacionado, "'", "''") & "' AND nIdConPedProve=" & nIdConPedProve
                dtPedidos = objFunciones.LlenarDataTable(strSql, False, Nothing)
                If dtPedidos.Rows.Count = 1 Then
                    Dim drPedidos As DataRow = dtPedidos.Rows(0)
                    objDisponibilidad.CrearDisponibilidad("PedidoCompra", drPedidos("strNumPedido"), drPedidos("strReferencia"), drPedidos("nIdConPedProve"), drPedidos("numCdAlmacen"), drPedidos("fecFechaInicio"), drPedidos("fecFechaFin"), drPedidos("numCantidad") - drPedidos("numServidas"), "CREAR", "")
                End If

            End If
        End If

        Dim tipoDato = e.Column.ColumnType
        ' The grid column's FieldName is used directly as the ConAlbProveedores column name, so
        ' any editable column that reaches this point must match a table column. Strings and dates
        ' are quoted after CaracterNoValido, Single and Decimal values go through PuntosXComas,
        ' and Booleans use CLng, giving -1 or 0. The row is located by reference, line id and
        ' document number together.
        If tipoDato = GetType(String) Or tipoDato = GetType(DateTime) Then
            strSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
        ElseIf tipoDato = GetType(Single) Or tipoDato = GetType(Decimal) Then
            strSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & " WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
        ElseIf tipoDato = GetType(Boolean) Then
            strSql = "UPDATE ConAlbProveedores SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE strReferencia ='" & Replace(strRef, "'", "''") & "' AND nIdConAlbProve=" & nIdConAlbProve & " AND strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
        End If
        objFunciones.ExecuteSql(strSql, False, Nothing)

        'LLAMADO A LA RECALCULAR PRECIOS****************************************
        If Not CellExists(view.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            'Asignamos la posición de la celda a la lista de Modificados
            'tengo que comprobar si el Modo Barra es CONSULTA
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                ' Edited cells are remembered in modifiedCells, once per cell, by data-source row
                ' index and column, except while the bar is in CONSULTAS mode.
                modifiedCells.Add(New GridCell(view.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If

        End If
        Dim sMens As String
        sMens = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' The log entry names the reference and description and pairs sAntiguoValor, captured
        ' before the edit, with the new value.
        sMens = "Referencia Modificada: " & vbCrLf & strRef & " " & strDes & vbCrLf & "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", strNumAlb, sMens)

        NotificacionesBarra()
        Select Case e.Column.FieldName
            ' Edits that affect price rerun RecalcularPrecios over every line of the document. The
            ' handler then reads this line's recomputed numImporte back from the table and shows
            ' it under bNoPasar before refreshing the totals.
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq", "numPrecioCoste"
                strSql = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(strNumAlb, "'", "''") & "'"
                RecalcularPrecios(strSql, "strNumAlbaran", "nIdConAlbProve", txtNumeroDoc, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
                Dim nImporte As Double = objFunciones.Vinculo("ConAlbProveedores", "numImporte", "nIdConAlbProve", nIdConAlbProve, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False, Nothing)
                bNoPasar = True
                view.SetRowCellValue(e.RowHandle, "numImporte", nImporte)
                MostrarTotales()
            Case Else
                Exit Select
        End Select
        Select Case e.Column.FieldName
            ' Date and quantity edits reload the lines once everything above has been saved.
            Case "fecFechaInicio", "fecFechaFin", "numCantidad"
                MostrarDetalles()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Outside CONSULTAS mode, a change to the financial surcharge recalculates IVA. In CONSULTAS
    ''' mode, the stored numPorRecFin is put back into the control, undoing the edit.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        'Recalcular Iva Resumen 1
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("AlbProveedores", "numPorRecFin", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The VAT regime follows the same rule, with a message explaining why the selection was put
    ''' back.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("AlbProveedores", "strRegiIva", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' The commercial discount percentage follows the same pattern, restoring the stored
    ''' numPorDtoPP in CONSULTAS mode.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(sender As Object, e As EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("AlbProveedores", "numPorDtoPP", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The shipping cost follows the same pattern, restoring the stored numPortes in CONSULTAS
    ''' mode.
    ''' </summary>
    Private Sub txtPortes_LostFocus(sender As Object, e As EventArgs)
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("AlbProveedores", "numPortes", "strNumAlbaran", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Copies the follow-up comments of an albarán to another document number, newest first. Only
    ''' strComentariosSeg is passed to InsertaConversa, so the date, time and user of each comment
    ''' are not carried over.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(strNumDoc As String, strNumDocNew As String)
        Dim strSql As String = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Albarán Compra' ORDER BY fecFechaSeg DESC"
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                InsertaConversa(dr("strComentariosSeg"), strNumDocNew, "Albarán Compra")
            Next
        End If
    End Sub
End Class
