Imports DevExpress.XtraGrid
Imports Funciones

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm
#Region "DECLARACIONES"
#End Region
#Region "CONSULTAS"
#End Region

#Region "FIN INSERCION REGISTRO"
#End Region
#Region "GRID"


    ''' <summary>
    ''' Handles an edited cell on the order lines grid. It skips re-entrant calls and some columns,
    ''' copies group captions, applies the coefficient and discount rules and checks rental
    ''' availability. It then writes the new value to ConPedProveedores, matching reference, line id
    ''' and order number, logs the change, and recalculates amounts and totals for price-related
    ''' columns.
    ''' </summary>
    Private Sub GridDetallesView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gridDetallesView.CellValueChanged
        Dim GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView

        ' The handler assumes the event comes from a BandedGridView; every later step uses
        ' GridView1 without checking for Nothing.
        GridView1 = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        'DEPENDE DE LA SELECCION MULTIPLE DE MOMENTO DEL GRID
        If SeleccionMultiple.NoPasarMas = True Then
            ' NoPasarMas is a one-shot flag from the multiple selection helper. Clearing it here
            ' means only one change is swallowed; the lines are reloaded from the table and focus
            ' returns to row nRow.
            SeleccionMultiple.NoPasarMas = False
            MostrarDetalles()
            GridView1.FocusedRowHandle = nRow
            Exit Sub
        End If
        ' bNoPasar is set just before this handler writes a grid cell itself. SetRowCellValue
        ' raises CellValueChanged again, and that nested call ends here after resetting the flag,
        ' so the write is not saved, logged or recalculated a second time.
        If bNoPasar = True Then
            bNoPasar = False
            GridView1.FocusedRowHandle = nRow
            Exit Sub
        End If
        ' Edits to sDispo, numImporte, imgGrupoRef and numBene stop here: nothing is written to
        ' the table, logged or recalculated for them.
        If e.Column.FieldName = "sDispo" Then
            Exit Sub
        End If
        If e.Column.FieldName = "numImporte" Then
            Exit Sub
        End If
        If e.Column.FieldName = "imgGrupoRef" Then Exit Sub
        If e.Column.FieldName = "numImporte" Then Exit Sub
        If e.Column.FieldName = "numBene" Then Exit Sub
        Dim strNumDoc As String
        ' Every update and the change log filter on this number. When txtNumeroDoc is empty,
        ' objFunciones.UsuarioNum is used as the order number.
        If txtNumeroDoc <> "" Then
            strNumDoc = txtNumeroDoc
        Else
            strNumDoc = objFunciones.UsuarioNum
        End If
        Dim nId As Long
        Dim nCoeficiente As Single
        Dim sReferencia As String
        Dim sDescrip As String
        Dim dFechaI As Date
        Dim dFechaF As Date
        Dim nCdAlmacen As Integer
        Dim numCantidad As Single
        Dim numServidas As Single
        Dim numLeidas As Single
        Dim numCoste As Double
        Dim sNumPedido As String
        Dim nCantidadGrid As Single
        Dim nIdConPedPrinc As Long

        Select Case e.Column.FieldName
            Case "GrupoRef"
                ' The display text of the chosen group is copied into strGrupoRef; an empty
                ' display text leaves it as it was. Nothing is saved to the table for these
                ' columns.
                If GridView1.GetFocusedDisplayText <> "" Then
                    GridView1.SetRowCellValue(e.RowHandle, "strGrupoRef", GridView1.GetFocusedDisplayText)
                End If
                Exit Sub
            Case "SubGrupoRef"
                If GridView1.GetFocusedDisplayText <> "" Then
                    GridView1.SetRowCellValue(e.RowHandle, "strSubGrupoRef", GridView1.GetFocusedDisplayText)
                End If
                Exit Sub
        End Select

        ' Row values are read after the edit, so the edited column already holds e.Value here.
        ' QuitarNuloN and QuitarNulo turn null cells into numbers or strings.
        nId = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "nIdConPedProve"))
        nCoeficiente = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numCoeficiente"))

        sReferencia = objFunciones.QuitarNulo(GridView1.GetRowCellValue(e.RowHandle, "strReferencia"))
        sDescrip = objFunciones.QuitarNulo(GridView1.GetRowCellValue(e.RowHandle, "strDescripcion"))
        ' A cell that is not a date leaves the variable at Date.MinValue, which the date check
        ' below treats as no end date.
        If IsDate(GridView1.GetRowCellValue(e.RowHandle, "fecFechaInicio")) = True Then
            dFechaI = GridView1.GetRowCellValue(e.RowHandle, "fecFechaInicio")
        End If
        If IsDate(GridView1.GetRowCellValue(e.RowHandle, "fecFechaFin")) = True Then
            dFechaF = GridView1.GetRowCellValue(e.RowHandle, "fecFechaFin")
        End If

        nCdAlmacen = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numCdAlmacen"))
        numCantidad = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numCantidad"))
        numServidas = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numServidas"))
        numLeidas = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numLeidas"))
        numCoste = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numCoste"))
        sNumPedido = objFunciones.QuitarNulo(GridView1.GetRowCellValue(e.RowHandle, "sNumPedido"))
        ' This quantity is read from the table, so it is the stored value from before the update
        ' further down.
        nCantidadGrid = objFunciones.Vinculo("ConPedProveedores", "numCantidad", "nIdConPedProve", nId, NumTipoDato.Numerico)
        nIdConPedPrinc = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "nIdConPreProve"))

        Dim sSql, c As String
        Dim bSoloConsul As Boolean
        ' When the configuration row with Id 1 has this flag set, the start/end date order check
        ' is skipped.
        bSoloConsul = objFunciones.Vinculo("ConfiguracionGeneral", "bNoControlFechasDispo", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano)

        If bSoloConsul = False Then
            ' Example: start 10/05 and end 08/05 shows the message, reloads the lines so the grid
            ' drops the edit, and saves nothing. An empty end date never triggers the check.
            If (dFechaF <> Date.MinValue And dFechaI > dFechaF) Then
                objMsgBoxVoz.Show("La Fecha de Inicio No Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
                MostrarDetalles()
                GridView1.FocusedRowHandle = nRow
                Exit Sub
            End If
        End If

        Dim nCoefi As Single


        ' The rental day count decides the coefficient. Zero days puts 0 in the grid without
        ' setting bNoPasar, so the nested CellValueChanged for numCoeficiente is what saves it.
        If e.Column.FieldName = "numDiasAlq" Then
            nCoefi = objFunciones.QuitarNuloN(GridView1.GetRowCellValue(e.RowHandle, "numDiasAlq"))
            'ASIGNAMOS EL COEFICIENTE
            If nCoefi = 0 Then
                'VAMOS A PONER EL COEFICIENTE A 0
                GridView1.SetRowCellValue(e.RowHandle, "numCoeficiente", 0)
            Else
                'NO USAR COEFICIENTES
                If objConfiguracion.struConfiGeneral.bNoUsarCoef = True Then
                    ' With bNoUsarCoef the coefficient is 1. It is saved directly, and the grid
                    ' write then re-enters this handler and saves the same value again.
                    nCoeficiente = 1
                    sSql = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente, False) & " WHERE strReferencia ='" & _
                    TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"
                    objFunciones.ExecuteSql(sSql, False)
                    GridView1.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)
                Else

                    ' The coefficient is taken from the Coeficientes row whose numDia equals the
                    ' day count; a result of 0 means no row matched.
                    nCoeficiente = objFunciones.Vinculo("Coeficientes", "numCoef", "numDia", objFunciones.PuntosXComas(nCoefi, False), NumTipoDato.Numerico)
                    '11-8-2022 ANALIZAMOS SI EL ARTICULO ADMITE COEFICIENTE POR UNO
                    Dim bCoeficientePorUno As Boolean
                    bCoeficientePorUno = objFunciones.Vinculo("Articulos", "bolCoeficientePorUno", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)
                    ' When no row matches, the grid gets the largest coefficient in the table.
                    ' bNoPasar is not set, so the nested cell change saves it through the generic
                    ' update.
                    If nCoeficiente = 0 Then
                        sSql = "SELECT MAX(numCoef) AS maxCoef FROM Coeficientes"
                        Dim dt4 As DataTable = objFunciones.LlenarDataTable(sSql)
                        Dim row4 As DataRow
                        If dt4.Rows.Count > 0 Then
                            row4 = dt4.Rows(0)
                            GridView1.SetRowCellValue(e.RowHandle, "numCoeficiente", row4("maxCoef"))
                        End If
                    Else
                        '22-05-2020 NO APLICARLE COEFICIENTE AL ARTICULO
                        Dim bNoAplicarCoef As Boolean
                        bNoAplicarCoef = objFunciones.Vinculo("Articulos", "bolNoAplicarCoef", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)
                        ' Both branches below save the coefficient themselves. The flag makes the
                        ' nested event from the grid write end early instead of saving it twice.
                        bNoPasar = True
                        ' Articles flagged bolNoAplicarCoef store the day count itself as
                        ' coefficient, e.g. 7 days gives 7, or 1 when bolCoeficientePorUno is set.
                        ' Otherwise the table coefficient is used, and bolCoeficientePorUno also
                        ' turns it into 1.
                        If bNoAplicarCoef = True Then
                            If bCoeficientePorUno = True Then
                                nCoefi = 1
                            End If
                            GridView1.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoefi)
                            sSql = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoefi, False) & " WHERE strReferencia ='" & _
                            TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"
                            objFunciones.ExecuteSql(sSql, False)
                        Else
                            If bCoeficientePorUno = True Then
                                nCoeficiente = 1
                            End If
                            'ACTUALIZAMOS EL COEFICIENTE
                            sSql = "UPDATE ConPedProveedores SET numCoeficiente=" & objFunciones.PuntosXComas(nCoeficiente, False) & " WHERE strReferencia ='" & _
                            TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"
                            objFunciones.ExecuteSql(sSql, False)
                            GridView1.SetRowCellValue(e.RowHandle, "numCoeficiente", nCoeficiente)
                        End If

                    End If
                End If
            End If
        End If
        If e.Column.FieldName = "numDto" Then

            ' Only a positive discount is checked. On a bolSinDto article the grid is reset to 0
            ' and the handler stops; the reset re-enters the handler without bNoPasar and saves 0.
            If objFunciones.QuitarNuloN(e.Value) > 0 Then
                Dim bNoDto As Boolean
                bNoDto = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", sReferencia, NumTipoDato.Texto, NumTipoDato.Booleano)
                If bNoDto = True Then
                    GridView1.SetRowCellValue(e.RowHandle, "numDto", 0)
                    objMsgBoxVoz.Show("Este Artículo NO Admite Descuento", False, False, False, "", "")
                    Exit Sub
                End If
            End If
        End If


        'CONTROL DISPONIBILIDAD DE MOMENTO SOLO PARA ALQUILERES
        'CTL DISPO ALQ
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" _
            Or e.Column.FieldName = "fecFechaFin" Then
            ' Quantity and date edits must pass ControlModificarLineas. On refusal, sAntiguoValor
            ' is put back with bNoPasar set, so the restore is neither saved nor logged.
            If ControlModificarLineas(e.RowHandle) = False Then
                bNoPasar = True
                GridView1.SetRowCellValue(e.RowHandle, e.Column.FieldName, sAntiguoValor)
                Exit Sub
            End If
        End If
        'CTL DISPO ALQ
        If e.Column.FieldName = "numCantidad" Or e.Column.FieldName = "fecFechaInicio" _
           Or e.Column.FieldName = "fecFechaFin" Then
            ' Availability is recorded only for rental orders with availability control on and a
            ' reference other than ".". The quantity sent is what is still pending, e.g. 10
            ' ordered and 4 served gives 6.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And sReferencia <> "." And chkAlquiler.Checked = True Then
                objDisponibilidad.CrearDisponibilidad("PedidoCompra", txtNumeroDoc, sReferencia, nId,
                             nCdAlmacen, dFechaI, dFechaF,
                             numCantidad - numServidas, "MODIFICAR", "")
            End If
        End If

        ' The SET clause depends on the column type. Strings and dates are quoted after
        ' CaracterNoValido. Single and Decimal values go through PuntosXComas, with null becoming
        ' 0. Booleans go through CLng, so True is stored as -1 and False as 0.
        If e.Column.ColumnType = GetType(System.String) Or _
        e.Column.ColumnType = GetType(System.DateTime) Then
            c = "UPDATE ConPedProveedores SET " & e.Column.FieldName & "='" & _
             objFunciones.CaracterNoValido(e.Value) & "' WHERE strReferencia ='" & _
            TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"

        ElseIf e.Column.ColumnType = GetType(System.Single) Or _
         e.Column.ColumnType = GetType(System.Decimal) Then
            c = "UPDATE ConPedProveedores SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(e.Value), False) & _
            " WHERE strReferencia ='" & _
            TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"

        ElseIf e.Column.ColumnType = GetType(System.Boolean) Then
            c = "UPDATE ConPedProveedores SET " & e.Column.FieldName & _
            "=" & CLng(e.Value) & " WHERE strReferencia ='" & _
            TextoSql(sReferencia) & "' AND nIdConPedProve=" & nId & " AND strNumPedido='" & TextoSql(strNumDoc) & "'"
        End If

        objFunciones.ExecuteSql(c, False)

        ' Outside query mode each changed cell is recorded once, keyed by data source row index so
        ' sorting does not move it. RowCellStyle paints these cells green.
        If Not CellExists(GridView1.GetDataSourceRowIndex(e.RowHandle), e.Column) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                modifiedCells.Add(New DevExpress.XtraGrid.Views.Base.GridCell(GridView1.GetDataSourceRowIndex(e.RowHandle), e.Column))
            End If
        End If


        Dim sConcepto As String
        sConcepto = " Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value
        ' The log text holds the reference, the description and the column caption with old and
        ' new values, e.g. "Cambio de Cantidad 2 por 5". It is filed under the user, "PEDIDOS
        ' COMPRAS" and the order number.
        sConcepto = "Referencia Modificada: " & vbCrLf & sReferencia & " " & sDescrip & vbCrLf & _
        "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & e.Value

        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", strNumDoc, sConcepto)
        NotificacionesBarra()
        ' Price-related columns make RecalcularPrecios recalculate every line of the order. This
        ' line's stored numImporte is then read back into the grid with bNoPasar set so it is not
        ' saved again, and totals refresh. Date and quantity edits reload the lines.
        Select Case e.Column.FieldName
            Case "numCantidad", "numCoste", "numDto", "numCoeficiente", "numDiasAlq"

                c = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numCoste, numDto, numCoeficiente, numDiasAlq FROM ConPedProveedores WHERE strNumPedido='" & TextoSql(strNumDoc) & "'"
                modCalculos.RecalcularPrecios(c, "strNumPedido", "nIdConPedProve", txtNumeroDoc, "ConPedProveedores",
                        chkAlquiler.Checked, "numCoste", False)
                Dim numImporte As Double
                numImporte = objFunciones.Vinculo("ConPedProveedores", "numImporte", "nIdConPedProve", nId, NumTipoDato.Numerico)
                bNoPasar = True
                GridView1.SetRowCellValue(e.RowHandle, "numImporte", numImporte)
                MostrarTotales()
            Case "fecFechaInicio", "fecFechaFin"
                MostrarDetalles()
        End Select
        If e.Column.FieldName = "numCantidad" Then
            MostrarDetalles()
        End If
    End Sub
#End Region

#Region "RESUMEN IVA"
    ''' <summary>
    ''' Outside query mode, leaving the financial surcharge field recalculates VAT. In query mode
    ''' the field is reset to the value stored in PedProveedores, so the typed value is dropped.
    ''' </summary>
    Private Sub CtlResumenIva1_RecargoFinanEventoLostFocus() Handles CtlResumenIva1.RecargoFinanEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.Vinculo("PedProveedores", "numPorRecFin", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the surcharge: recalculate when editing, otherwise restore the stored
    ''' retention percentage.
    ''' </summary>
    Private Sub CtlResumenIva1_RetencionEventoLostFocus() Handles CtlResumenIva1.RetencionEventoLostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.Vinculo("PedProveedores", "numPorRetencion", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
        End If
    End Sub

    ''' <summary>
    ''' Closing the VAT regime list recalculates VAT when editing. In query mode it restores the
    ''' stored regime and shows a message explaining why.
    ''' </summary>
    Private Sub cboRegiIva_QueryCloseUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboRegiIva.QueryCloseUp
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            cboRegiIva.Text = objFunciones.Vinculo("PedProveedores", "strRegiIva", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto, NumTipoDato.Texto)
            objMsgBoxVoz.Show("Para Cambiar el Régimen de IVA No Puede estar en MODO Consultas", False, False, False, "", "")
        End If
    End Sub
#End Region
#Region "RESUMEN"
    ''' <summary>
    ''' Same pattern for the commercial discount: recalculate VAT when editing, otherwise restore
    ''' numPorDtoPP from the order header.
    ''' </summary>
    Private Sub txtPorDtoComerial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPorDtoComerial.LostFocus
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPorDtoComerial.EditValue = objFunciones.Vinculo("PedProveedores", "numPorDtoPP", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for freight: recalculate VAT when editing, otherwise restore the stored
    ''' numPortes.
    ''' </summary>
    Private Sub txtPortes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            CalcularIva()
        Else
            txtPortes.EditValue = objFunciones.Vinculo("PedProveedores", "numPortes", "strNumPedido", txtNumeroDoc, NumTipoDato.Texto)
        End If
    End Sub

#End Region
    ''' <summary>
    ''' Copies each follow-up comment of order strNumDoc to strNumDocNew through InsertaConversa,
    ''' newest first. Only the comment text is passed on, not its date, time or user. When there are
    ''' no rows, nothing happens.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(ByVal strNumDoc As String, ByVal strNumDocNew As String)
        Dim c As String
        c = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & TextoSql(strNumDoc) & _
        "' AND strTipoDoc='Pedido Compra' ORDER BY fecFechaSeg DESC"
        Dim dt4 As DataTable = objFunciones.LlenarDataTable(c, False)
        Dim row4 As DataRow
        Dim strConver As String
        If dt4.Rows.Count > 0 Then
            For Each row4 In dt4.Rows
                strConver = row4("strComentariosSeg")
                InsertaConversa(strConver, strNumDocNew, "Pedido Compra")
            Next
        End If


    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. d'Or becomes
    ''' d''Or. Nothing becomes an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal sValor As String) As String
        If sValor Is Nothing Then Return ""
        Return sValor.Replace("'", "''")
    End Function

End Class
