Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Writes a grid edit straight to the database. Each column is stored in
    ''' CRM_HojasRuta_Operarios, and some columns are also copied to the matching CRM_GastosEvento
    ''' row, which is found through numIdHROperario. If a paid amount is edited and the user does
    ''' not confirm, the cell is put back to its stored value. Every change that gets past the early
    ''' exits is logged, and then the grid is reloaded.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanged
        ' SetRowCellValue in the revert branches below raises this event again. The flag is set
        ' just before that call, so the re-raised event is swallowed once here and the restored
        ' old value is not saved or prompted for again.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        If e.Column.FieldName = "numOtrosPagos" Then Exit Sub 'La columna otros pagos está vinculada con el maestro de tipos de gastos, y por ello solo admite insert


        Dim sql As String
        Dim nId As Long
        Dim nValorAnterior As Object

        ' A zero id means the row has no stored key yet, so there is nothing to update.
        nId = objFunciones.QuitarNuloN(Me.GridTecnicoslView.GetRowCellValue(e.RowHandle, "numId"))
        If nId = 0 Then
            nId = objFunciones.QuitarNuloN(Me.GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID")) 'Dependiendo de las columnas agregadas en el campo
            If nId = 0 Then Exit Sub
        End If


        'Guardo el valor
        Dim sqlSelectCampo As String
        ' Reads the value still stored in the database before anything is updated, so it can be
        ' put back if the user declines.
        sqlSelectCampo = "SELECT " & e.Column.FieldName & " FROM CRM_HojasRuta_Operarios WHERE numId=" & nId

        Dim dt As DataTable = objFunciones.LlenarDataTable(sqlSelectCampo, False, Nothing)
        Dim Row As DataRow
        ' If the query returns no row or more than one, nValorAnterior stays Nothing and a revert
        ' would clear the cell.
        If dt.Rows.Count = 1 Then
            Row = dt.Rows(0)
            nValorAnterior = Row(e.Column.FieldName)
        End If

        ' A day amount that is already marked as paid needs confirmation. If the user continues,
        ' the paid flag is not touched, so the new amount stays marked as paid.
        If e.Column.FieldName = "numImporteDia" Then
            Dim bHasPagado As Boolean


            ' Reads bolPagado from the expense row linked to this assignment row.
            bHasPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagado", "numIdHROperario", nId, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bHasPagado Then
                Dim nRespuesta As MsgBoxResult
                nRespuesta = objMsgBoxVoz.Show("El pago de este evento ya ha sido realizado. NOTA: Si continúa, el nuevo importe será marcado como PAGADO. ¿Desea continuar?", False, True, False, "", "")
                ' Any answer other than Yes restores the stored value and skips every update and
                ' the log.
                If nRespuesta <> vbYes Then
                    bCanceloCambio = True
                    Me.GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, nValorAnterior)

                    Exit Sub
                End If
            End If
        End If

        ' Same check as for the day amount, but against the separate bolPagadoDietas flag.
        If e.Column.FieldName = "numDietas" Then
            Dim bHasPagado As Boolean


            bHasPagado = objFunciones.Vinculo("CRM_GastosEvento", "bolPagadoDietas", "numIdHROperario", nId, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)
            If bHasPagado Then
                Dim nRespuesta As MsgBoxResult
                nRespuesta = objMsgBoxVoz.Show("El pago de las dietas de este evento ya ha sido realizado. NOTA: Si continúa, el nuevo importe será marcado como PAGADO. ¿Desea continuar?", False, True, False, "", "")
                If nRespuesta <> vbYes Then
                    bCanceloCambio = True
                    Me.GridTecnicoslView.SetRowCellValue(e.RowHandle, e.Column.FieldName, nValorAnterior)

                    Exit Sub
                End If
            End If
        End If


        ' Only a few fields are handled per column type. Other fields of these types fall through
        ' to the field-specific blocks after the Select.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String")
                ' The category is kept in both tables, so it is written to the expense row and to
                ' the assignment row.
                If e.Column.FieldName = "strCategoria" Then
                    sql = "UPDATE CRM_GastosEvento SET strCategoria='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numIdHROperario=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)

                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(e.Value)) & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)
                End If

                If e.Column.FieldName = "strObservaciones" Then
                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(e.Value)) & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)
                End If

            ' Only numCdOperario and numCdCalidad are handled here. Other numeric fields are saved
            ' by the field-specific blocks further down.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                ' Changing the operator rebuilds the linked expense row and calendar entry from
                ' scratch. Clearing the operator (zero or null) skips this whole block.
                If e.Column.FieldName = "numCdOperario" And objFunciones.QuitarNuloN(e.Value) > 0 Then
                    Dim sNomOperaro As String
                    ' The stored display name is the operator's name and surname joined by a
                    ' space, both looked up by numCodigo.
                    sNomOperaro = objFunciones.Vinculo("Operarios", "strNombre", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    sNomOperaro = sNomOperaro & " " & objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", objFunciones.QuitarNulo(e.Value), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)

                    sql = "UPDATE CRM_HojasRuta_Operarios SET strNomOperario ='" & objFunciones.CaracterNoValido(sNomOperaro) & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)

                    ' The old expense row and calendar entry are deleted before the inserts below,
                    ' so each assignment row keeps at most one of each.
                    sql = "DELETE FROM CRM_GastosEvento WHERE numIdHROperario=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)

                    sql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)


                    'Inserta el evento de GastosEvento
                    Dim sCampos As String, sValores As String
                    Dim nIdEventoGasto As Long

                    ' New expense key taken from ContadorPorMaximo over numID.
                    nIdEventoGasto = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numID")

                    sCampos = "numID"
                    sValores = nIdEventoGasto

                    sCampos = sCampos & ",numIdEvento"
                    sValores = sValores & "," & nIdEvento

                    sCampos = sCampos & ",numGastos"
                    ' Amount and allowances are copied from the row's current grid cells,
                    ' formatted with PuntosXComas like the other numeric writes.
                    sValores = sValores & "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numImporteDia"), False)

                    sCampos = sCampos & ",numDietas"
                    sValores = sValores & "," & objFunciones.PuntosXComas(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numDietas"), False)

                    sCampos = sCampos & ",numCdOperario"
                    sValores = sValores & "," & e.Value

                    sCampos = sCampos & ",strConcepto"
                    Dim sCategoria As String 'Se pone igual q el tecnico. Esto se desglosa en excel con varios datos
                    ' The expense concept is the description from Tecnicos for the row's
                    ' numCdCalidad.
                    sCategoria = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(sCategoria) & "'"

                    sCampos = sCampos & ",strNotas"
                    sValores = sValores & ",''"

                    sCampos = sCampos & ", strNumHojaRuta"
                    sValores = sValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNumHojaRuta") & "'"

                    sCampos = sCampos & ",fDiaEvento"
                    sValores = sValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    sCampos = sCampos & ",numIdHROperario"
                    ' The link back to the assignment row is read from the "numID" cell only, not
                    ' from the fallback used for nId.
                    sValores = sValores & "," & objFunciones.QuitarNuloN(GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID"))

                    sql = "INSERT INTO CRM_GastosEvento (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sql, False, Nothing)

                    ' The operator code is only saved to the assignment row after its expense row
                    ' exists.
                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)


                    'Inserta el evento en el Calendario GGoogle
                    nId = objFunciones.Contador("CalendarioGeneral", "A")

                    ' From here on nId holds the new calendar key. No later block in this call
                    ' matches numCdOperario, so no later WHERE clause uses the reassigned value.
                    sCampos = "numId"
                    sValores = nId

                    sCampos = sCampos & ",numCdOperario"
                    sValores = sValores & "," & e.Value

                    sCampos = sCampos & ",fFechaIni"
                    sValores = sValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    sCampos = sCampos & ",fFechaFin"
                    sValores = sValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "fecFechaDia") & "'"

                    sCampos = sCampos & ",strTitulo"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(sNomOperaro)) & "'"

                    sCampos = sCampos & ",strDescripcion"
                    ' sNombreEvento is a class-level value holding the event name used as the
                    ' entry description.
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(sNombreEvento)) & " '"

                    sCampos = sCampos & ",bTodoDiaCalendario"
                    sValores = sValores & ",1"

                    sCampos = sCampos & ",sTipoCita"
                    sValores = sValores & ",'OPERARIO EVENTO'"

                    sCampos = sCampos & ",nColor"
                    sValores = sValores & ",-7278960"

                    sCampos = sCampos & ",nColorF"
                    sValores = sValores & ",-16777216"

                    sCampos = sCampos & ",nIdDocumento"
                    ' nIdDocumento stores the assignment row id. The delete above and the delete
                    ' in GridTecnicos_KeyDown both find the entry through this column.
                    sValores = sValores & ",'" & GridTecnicoslView.GetRowCellValue(e.RowHandle, "numID") & "'"

                    sql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sql, False, Nothing)
                End If


                ' Only codes above zero are saved to the assignment row. The concept refresh
                ' further down still runs for any value.
                If e.Column.FieldName = "numCdCalidad" And objFunciones.QuitarNuloN(e.Value) > 0 Then
                    sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & objFunciones.QuitarNulo(e.Value) & "' WHERE numId=" & nId
                    objFunciones.ExecuteSql(sql, False, Nothing)
                End If

            ' For every Boolean column the value goes through CLng, so a ticked box is stored as
            ' -1 and a cleared box as 0.
            Case Type.GetType("System.Boolean")
                sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & CLng(e.Value) & " WHERE numId=" & nId
                objFunciones.ExecuteSql(sql, False, Nothing)
        End Select

        ' Hour columns are strings that the String case above ignores, so they are saved here. Any
        ' value that parses as a date is stored as HH:mm, for example 9:05 becomes 09:05. Anything
        ' else becomes 00:00.
        If e.Column.FieldName = "strHoraInicio" Or e.Column.FieldName = "strHoraFin" Then
            Dim sHora As String
            If IsDate(e.Value) Then
                sHora = Format(CDate(e.Value), "HH:mm")
            Else
                sHora = "00:00"
            End If

            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "='" & sHora & "' WHERE numId=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If

        ' numGastos must be updated before numTotalNomina is recalculated, otherwise the total
        ' would be built from the old amount.
        If e.Column.FieldName = "numImporteDia" Then
            sql = "UPDATE CRM_GastosEvento SET numGastos=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)

            sql = "UPDATE CRM_GastosEvento SET numTotalNomina = numImporteIRPF + numImporteTC1 + numGastos WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)

            ' The assignment row gets the same formatted amount as the expense row.
            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If

        ' Allowances are mirrored into the expense row and then saved to the assignment row.
        If e.Column.FieldName = "numDietas" Then
            sql = "UPDATE CRM_GastosEvento SET numDietas=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)

            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If

        ' Package codes are mirrored into the expense row as well as saved to the assignment row.
        If e.Column.FieldName = "numCdPaquete" Or e.Column.FieldName = "numCdGrupoPaquete" Then
            sql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)

            sql = "UPDATE CRM_HojasRuta_Operarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numId=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If

        ' Refreshes the expense concept from the new quality code. This matches what the operator
        ' branch writes when it inserts the row.
        If e.Column.FieldName = "numCdCalidad" Then
            Dim sCategoria As String
            sCategoria = objFunciones.Vinculo("Tecnicos", "strDescripcion", "numCdTecnico", GridTecnicoslView.GetRowCellValue(e.RowHandle, "numCdCalidad"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

            sql = "UPDATE CRM_GastosEvento SET strConcepto='" & objFunciones.CaracterNoValido(sCategoria) & "' WHERE numIdHROperario=" & nId
            objFunciones.ExecuteSql(sql, False, Nothing)
        End If



        'Graba log
        Dim sMensaje As String


        ' The old value is the display text captured in CellValueChanging. The new value is the
        ' focused cell's display text at this point.
        sMensaje = "Cambios en el Técnico: " & GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNomOperario") & vbCrLf &
                    e.Column.Caption & " " & sAntiguoValor & " por " & GridTecnicoslView.GetFocusedDisplayText()

        ' The log entry is keyed by the row's strNumHojaRuta.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "HOJASRUTACRM", Me.GridTecnicoslView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), sMensaje)


        ' Reloading shows every value written above, including fields changed in other tables.
        CargarOperariosEvento()
    End Sub


    ''' <summary>
    ''' Runs while a cell is being edited. It captures the display text before the change for the
    ''' log and sends keys so that some editors commit their value straight away.
    ''' </summary>
    Private Sub GridTecnicoslView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridTecnicoslView.CellValueChanging
        'Pulsa intro en combo operario y cuando se activa editor de chetcbox
        sAntiguoValor = GridTecnicoslView.GetFocusedDisplayText()

        ' A column with no ColumnEdit, or an unknown field, throws here. The exception is ignored
        ' so that the key handling below still runs.
        Try
            If GridTecnicoslView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                ' TAB leaves a lookup editor, which commits the chosen item so CellValueChanged
                ' fires.
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        Catch ex As Exception
        End Try

        ' ENTER commits date and check-box editors at once, so the save runs without leaving the
        ' cell.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime")
                System.Windows.Forms.SendKeys.Send("{ENTER}")
            Case Type.GetType("System.Boolean")
                System.Windows.Forms.SendKeys.Send("{ENTER}")
        End Select
    End Sub

    ''' <summary>
    ''' On Delete, after the user confirms, removes the focused technician row and everything linked
    ''' to it: the assignment row, its expense row, its work-day event and its calendar entry. The
    ''' grid is then reloaded.
    ''' </summary>
    Private Sub GridTecnicos_KeyDown(sender As Object, e As KeyEventArgs) Handles GridTecnicos.KeyDown
        Dim nResp As MsgBoxResult

        Dim sql As String = ""

        If e.KeyCode = Keys.Delete Then
            'Valida borrado de tecnico del evento
            If Me.GridTecnicoslView.RowCount = 0 Then Exit Sub
            ' Rows with no route-sheet number are ignored.
            If Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta") = "" Then Exit Sub

            nResp = objMsgBoxVoz.Show("¿Desea Eliminar el Técnico " & vbCrLf & Me.GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & ".?", False, True, False, "", "")

            ' Only a Yes answer deletes anything.
            If nResp = vbYes Then
                ' Deletes the assignment row by its id, route sheet and day together.
                sql = "DELETE FROM CRM_HojasRuta_Operarios WHERE numId=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId") & " AND strNumHojaRuta='" & Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta") & "' AND fecFechaDia='" & Me.GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia") & "'"
                objFunciones.ExecuteSql(sql, False, Nothing)

                ' The expense row is matched by route sheet, operator, day and assignment id. A
                ' null operator is treated as 0.
                sql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & Me.GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta") & "' AND numCdOperario=" & objFunciones.QuitarNuloN(GridTecnicoslView.GetFocusedRowCellValue("numCdOperario")) & " AND fDiaEvento='" & Me.GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia") & "' AND numIdHROperario=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sql, False, Nothing)

                ' Removes the work-day event whose id is stored on the row as nIdEventoDiaTrabajo.
                sql = "DELETE FROM CRM_Eventos WHERE numID=" & Me.GridTecnicoslView.GetFocusedRowCellValue("nIdEventoDiaTrabajo")
                objFunciones.ExecuteSql(sql, False, Nothing)

                ' The calendar entry is found through nIdDocumento, which the operator branch in
                ' CellValueChanged fills with the assignment id.
                sql = "DELETE FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=" & Me.GridTecnicoslView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sql, False, Nothing)

                ' The database deletes come first because each one reads the focused row's cells,
                ' and those are gone once the grid row is deleted.
                GridTecnicoslView.DeleteSelectedRows()
                GridTecnicoslView.UpdateCurrentRow()
                GridTecnicos.Focus()

                ' Reloads the technicians so the grid matches the database after the deletes.
                CargarOperariosEvento()
            End If
        End If
    End Sub

End Class
