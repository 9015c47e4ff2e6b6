Imports DevExpress.XtraEditors

Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl


    ''' <summary>
    ''' Saves one edited cell of the technicians grid straight to CRM_HojasRuta_Operarios. Depending
    ''' on the column, it also keeps the linked CRM_GastosEvento row and CalendarioGeneral entry in
    ''' step, then logs the change. The row is found by its numId, and the grid column's field name
    ''' is put into the SQL as the database column, so grid field names must match the table's
    ''' columns.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanged
        Dim sSql As String
        Dim sCampos As String = ""
        Dim oValorAnterior

        ' bCanceloCambio is set just before this handler writes the old value back with
        ' SetRowCellValue. That write raises CellValueChanged again, and this check swallows the
        ' second event, so the restored value is neither saved nor logged as a new change.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        ' Edits to numOtrosPagos are neither saved nor logged here.
        If e.Column.FieldName = "numOtrosPagos" Then Exit Sub


        Dim oDatosAnterior As DataTable
        Dim oDRAnterior As DataRow
        ' The key is read as "numId" and, if that gives 0, as "numID", so either spelling of the
        ' bound column works. A row with neither value is ignored entirely.
        Dim numCodigo As Long = objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numId"))
        If numCodigo = 0 Then numCodigo = objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID"))

        If numCodigo = 0 Then

            Exit Sub
        End If
        Dim sSqlAnt As String
        ' The stored value is read before anything is written, so it can be put back if the user
        ' declines the paid warning below. If the query does not return exactly one row,
        ' oValorAnterior stays Nothing.
        sSqlAnt = "SELECT " & e.Column.FieldName & " FROM CRM_HojasRuta_Operarios WHERE numId=" & numCodigo
        oDatosAnterior = objFunciones.LlenarDataTable(sSqlAnt, False, Nothing)
        If oDatosAnterior.Rows.Count = 1 Then
            oDRAnterior = oDatosAnterior.Rows(0)
            oValorAnterior = oDRAnterior(e.Column.FieldName)
        End If


        ' An empty route sheet number is filled with the current user's number. It is then used as
        ' the document key when the change is logged at the end.
        If txtNumHojaRuta.Text = "" Then txtNumHojaRuta.Text = objFunciones.UsuarioNum


        ' The day's amount is being edited and the linked expense is already marked paid, so the
        ' user must confirm. Any answer other than Yes restores the previous value, with
        ' bCanceloCambio set first so the re-raised event is skipped, and leaves before any write.
        If e.Column.FieldName = "numImporteDia" Then
            Dim bPagado As Boolean
            bPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagado", "numIdHROperario", numCodigo, Funciones.NumTipoDato.Numerico,
                                            Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bPagado Then
                Dim res As MsgBoxResult
                res = objMsgBoxVoz.Show("El Pago de este Evento ya ha sido REALIZADO" & vbCrLf & "NOTA:" & vbCrLf &
                                         "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If res <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, oValorAnterior)
                    Exit Sub
                End If
            End If
        End If


        ' Same confirmation for allowances, but it checks bolPagadoDietas instead of bolPagado.
        If e.Column.FieldName = "numDietas" Then
            Dim bPagado As Boolean
            bPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagadoDietas", "numIdHROperario", numCodigo, Funciones.NumTipoDato.Numerico,
                                            Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bPagado Then
                Dim res As MsgBoxResult
                res = objMsgBoxVoz.Show("El Pago de las dietas de este Evento ya ha sido REALIZADO" & vbCrLf & "NOTA:" & vbCrLf &
                                         "Si Continúa Pasará el Nuevo Importe como PAGADO" & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
                If res <> MsgBoxResult.Yes Then
                    bCanceloCambio = True
                    GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, oValorAnterior)
                    Exit Sub
                End If
            End If
        End If

        ' Writes are chosen by the column's data type. String and date values are stored quoted.
        ' Numeric values are saved only for the specific fields handled in this branch and in the
        ' field-specific blocks after the Select.
        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.String"), Is = Type.GetType("System.DateTime")
                ' A category edit is copied to the expense row as well as the operator row.
                If e.Column.FieldName = "strCategoria" Then
                    Dim sSql2 As String
                    sSql2 = "UPDATE CRM_GastosEvento SET strCategoria='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numIdHROperario=" & numCodigo
                    objFunciones.ExecuteSql(sSql2, False, Nothing)

                End If
                sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE numId=" & numCodigo
                objFunciones.ExecuteSql(sSql, False, Nothing)

            Case Is = Type.GetType("System.Single"), Is = Type.GetType("System.Decimal"), Is = Type.GetType("System.Int32")
                ' Choosing an operator (code above 0) rebuilds the row's dependent records. The
                ' name is looked up as "strNombre strApellidos", and the row's old expense and
                ' calendar entries are deleted. A fresh expense row and calendar entry are then
                ' inserted. Clearing the operator to 0 writes nothing in this block.
                If e.Column.FieldName = "numCdOperario" AndAlso e.Value > 0 Then
                    Dim sNombreOper As String = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    sNombreOper = sNombreOper & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                    sSql = "UPDATE CRM_HojasRuta_Operarios SET strNomOperario ='" & Replace(sNombreOper, "'", "''") & "' WHERE numId=" & numCodigo
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    objFunciones.ExecuteSql("DELETE FROM CRM_GastosEvento WHERE numIdHROperario=" & numCodigo, False, Nothing)
                    objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & numCodigo, False, Nothing)

                    Dim sCadenaValores, sCadenaCampos As String

                    ' The new expense takes its id from ContadorPorMaximo. Its amount and
                    ' allowances are read from the grid row as it stands now. Its concept is the
                    ' technician description found through the row's numCdCalidad.
                    Dim nIdHrOper As Long = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")
                    Dim snIdHrOper As String = nIdHrOper
                    sCadenaCampos = "numID"
                    sCadenaValores = snIdHrOper
                    sCadenaCampos = sCadenaCampos & ",numIdEvento"
                    sCadenaValores = sCadenaValores & "," & txtIdEvento.EditValue
                    sCadenaCampos = sCadenaCampos & ",numGastos"
                    sCadenaValores = sCadenaValores & "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numImporteDia"), False)

                    sCadenaCampos = sCadenaCampos & ",numDietas"
                    sCadenaValores = sCadenaValores & "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numDietas"), False)

                    sCadenaCampos = sCadenaCampos & ",numCdOperario"
                    sCadenaValores = sCadenaValores & "," & e.Value

                    Dim sDescTec As String
                    sCadenaCampos = sCadenaCampos & ",strConcepto"
                    sDescTec = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    sCadenaValores = sCadenaValores & ",'" & Replace(sDescTec, "'", "''") & "'"
                    sCadenaCampos = sCadenaCampos & ",strNotas"
                    sCadenaValores = sCadenaValores & ",''"
                    sCadenaCampos = sCadenaCampos & ", strNumHojaRuta"
                    sCadenaValores = sCadenaValores & ",'" & Replace(objFunciones.QuitarNulo(GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNumHojaRuta")), "'", "''") & "'"
                    sCadenaCampos = sCadenaCampos & ",fDiaEvento"
                    sCadenaValores = sCadenaValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"
                    sCadenaCampos = sCadenaCampos & ",numIdHROperario"

                    ' numIdHROperario links the expense back to this operator row. The later
                    ' UPDATE and DELETE statements on CRM_GastosEvento filter on it.
                    sCadenaValores = sCadenaValores & "," & objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID"))
                    sSql = "INSERT INTO CRM_GastosEvento (" & sCadenaCampos & ") VALUES (" & sCadenaValores & ")"

                    objFunciones.ExecuteSql(sSql, False, Nothing)


                    ' The operator code itself is saved only after its expense row has been
                    ' created.
                    sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numCodigo
                    objFunciones.ExecuteSql(sSql, False, Nothing)

                    'Insertar el evento en el calendario 
                    numCodigo = objFunciones.Contador("CalendarioGeneral", "A")
                    ' From here numCodigo holds the new calendar id, not the operator row id. The
                    ' later statements that filter by numCodigo run only for other columns, so
                    ' they are not affected.
                    sCadenaCampos = "numId"
                    sCadenaValores = numCodigo
                    sCadenaCampos = sCadenaCampos & ",numCdOperario"
                    sCadenaValores = sCadenaValores & "," & e.Value

                    sCadenaCampos = sCadenaCampos & ",fFechaIni"
                    sCadenaValores = sCadenaValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    sCadenaCampos = sCadenaCampos & ",fFechaFin"
                    sCadenaValores = sCadenaValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    sCadenaCampos = sCadenaCampos & ",strTitulo"
                    sCadenaValores = sCadenaValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(sNombreOper)) & "'"

                    sCadenaCampos = sCadenaCampos & ",strDescripcion"
                    sCadenaValores = sCadenaValores & ",'" & Replace(objFunciones.QuitarNulo(txtEvento.Text), "'", "''") & " '"

                    ' The entry is an all-day appointment on the row's day with type 'OPERARIO
                    ' EVENTO' and nIdDocumento set to the row id. That pair is what the deletes
                    ' above and in GridTecnicos_KeyDown use to find it again.
                    sCadenaCampos = sCadenaCampos & ",bTodoDiaCalendario"
                    sCadenaValores = sCadenaValores & ",1"

                    sCadenaCampos = sCadenaCampos & ",sTipoCita"
                    sCadenaValores = sCadenaValores & ",'OPERARIO EVENTO'"

                    sCadenaCampos = sCadenaCampos & ",nColor"
                    sCadenaValores = sCadenaValores & ",-7278960"

                    sCadenaCampos = sCadenaCampos & ",nColorF"
                    sCadenaValores = sCadenaValores & ",-16777216"

                    sCadenaCampos = sCadenaCampos & ",nIdDocumento"
                    sCadenaValores = sCadenaValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID") & "'"

                    sSql = "INSERT INTO CalendarioGeneral (" & sCadenaCampos & ") VALUES (" & sCadenaValores & ")"

                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If


                ' The quality code is saved quoted and only when above 0. The concept update
                ' further down still runs for any value.
                If e.Column.FieldName = "numCdCalidad" AndAlso e.Value > 0 Then
                    sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numId=" & numCodigo
                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If

            ' For checkbox columns, CLng turns True into -1 and False into 0, and that number is
            ' stored.
            Case Is = Type.GetType("System.Boolean")
                sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId=" & numCodigo
                objFunciones.ExecuteSql(sSql, False, Nothing)
        End Select


        ' This point is reached only if the paid warning was accepted or not shown. The expense's
        ' numGastos is replaced, then numTotalNomina is recomputed from the stored parts. For
        ' example, IRPF 100 + TC1 30 + gastos 50 gives 180. The operator row is saved last.
        If e.Column.FieldName = "numImporteDia" Then
            'Actualizar GASTOS
            sSql = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numIdHROperario=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)


            sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If
        ' Allowances are mirrored to the expense row and then saved on the operator row. Unlike
        ' the amount, they do not change numTotalNomina.
        If e.Column.FieldName = "numDietas" Then
            'Actualizar GASTOS
            sSql = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)

            sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)
        End If

        ' Package and package group values are written to both tables, in the same form as the
        ' other numeric fields.
        If e.Column.FieldName = "numCdPaquete" Or e.Column.FieldName = "numCdGrupoPaquete" Then
            'Actualizar GASTOS
            sSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)


            sSql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

        ' The expense concept is refreshed from the technician description every time the quality
        ' column changes.
        If e.Column.FieldName = "numCdCalidad" Then
            Dim sDescTec As String
            sDescTec = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            sSql = "UPDATE CRM_GastosEvento SET strConcepto='" & Replace(sDescTec, "'", "''") & "' WHERE numIdHROperario=" & numCodigo
            objFunciones.ExecuteSql(sSql, False, Nothing)

        End If

        Dim sDescripcion As String
        ' The log entry pairs sAntiguoValor, captured in CellValueChanging, with the focused
        ' cell's display text. It is written for every change that gets this far, under the route
        ' sheet number.
        sDescripcion = "Cambios en el Técnico: " & GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario") & vbCrLf & e.Column.Caption & " " & sAntiguoValor & " por " & GridTecnicoslView.GetFocusedDisplayText()
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", txtNumHojaRuta.Text, sDescripcion)

    End Sub

    ''' <summary>
    ''' Runs while the user edits, before the value is committed. It records the displayed old value
    ''' for the change log, then sends keystrokes that commit the edit at once: Tab for look-up
    ''' editors, Enter for date and checkbox columns. This makes CellValueChanged fire without
    ''' waiting for the user to leave the cell.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanging
        sAntiguoValor = GridTecnicoslView.GetFocusedDisplayText
        ' If reading the column's editor type fails, the empty Catch skips the Tab and the type
        ' check below still runs.
        Try
            If GridTecnicoslView.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then SendKeys.Send("{TAB}")
        Catch ex As Exception

        End Try

        Select Case e.Column.ColumnType
            Case Is = Type.GetType("System.DateTime"), Is = Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' Pressing Delete removes the focused technician after confirmation. Nothing happens if the
    ''' grid is empty or the row has no route sheet number. The operator row, its expense, the
    ''' linked CRM_Eventos record (nIdEventoDiaTrabajo) and its calendar entry are deleted in turn.
    ''' </summary>
    Private Sub GridTecnicos_KeyDown(sender As Object, e As KeyEventArgs) Handles GridTecnicos.KeyDown
        Dim sSql As String = ""
        If e.KeyCode = Keys.Delete Then
            If GridTecnicoslView.RowCount = 0 Then Exit Sub
            If GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta") = "" Then Exit Sub
            Dim res As MsgBoxResult
            res = objMsgBoxVoz.Show("¿Desea Eliminar el Técnico " & vbCrLf & GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & ".?", False, True, False, "", "")

            If res = MsgBoxResult.Yes Then
                ' The operator row is matched on id, route sheet and day together, so a row whose
                ' day or sheet differs from the stored one is not deleted.
                sSql = "DELETE FROM CRM_HojasRuta_Operarios WHERE numId=" & GridTecnicoslView.GetFocusedRowCellValue("numID") &
                " AND strNumHojaRuta='" & Replace(objFunciones.QuitarNulo(GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")), "'", "''") & "' AND fecFechaDia='" & GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia") & "'"
                objFunciones.ExecuteSql(sSql, False, Nothing)

                ' The expense is matched on route sheet, operator, day and operator-row id, the
                ' same values this grid wrote when it created the expense.
                sSql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & Replace(objFunciones.QuitarNulo(GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")), "'", "''") &
                "' AND numCdOperario=" & GridTecnicoslView.GetFocusedRowCellValue("numCdOperario") &
                " AND fDiaEvento='" & GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia") & "' AND numIdHROperario=" & GridTecnicoslView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql, False, Nothing)

                sSql = "DELETE FROM CRM_Eventos WHERE numID=" & GridTecnicoslView.GetFocusedRowCellValue("nIdEventoDiaTrabajo")
                objFunciones.ExecuteSql(sSql, False, Nothing)

                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & GridTecnicoslView.GetFocusedRowCellValue("numID"), False, Nothing)

                ' The database deletes are done first because each one reads its keys from the
                ' focused row. Only then is the row removed from the grid and the view updated.
                GridTecnicoslView.DeleteSelectedRows()

                GridTecnicoslView.UpdateCurrentRow()

                GridTecnicos.Focus()
                Exit Sub

            End If
            ' Any answer other than Yes leaves both the database and the grid unchanged.
            Exit Sub
        End If
    End Sub

End Class
