Imports DevExpress.XtraGantt.Options
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports Funciones

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The grid, the focused row handle, the bank account field name and the cancel arguments are
    ''' passed to BloquearCelda, so setting e.Cancel there keeps that cell's editor closed.
    ''' </summary>
    Private Sub GridVtosViewT_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles GridVtosViewT.ShowingEditor
        objDesignerGridBand.BloquearCelda(GridVtosViewT, GridVtosViewT.FocusedRowHandle, "numCdCtaBancaria", e)


    End Sub

    ''' <summary>
    ''' True makes the view and its six listed columns editable and shows the bolSeleccionTMP tick
    ''' column. False locks them and hides it. The pending views and PartirVencimiento pass True;
    ''' the other filter handlers shown pass False.
    ''' </summary>
    Public Sub EditarColumnas(bBloquear As Boolean)
        GridVtosViewT.OptionsBehavior.Editable = bBloquear
        GridVtosViewT.Columns("numCdFormaPago").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("fecFechaVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numCdCtaBancaria").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("numPendienteVto").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("bolSeleccionTMP").OptionsColumn.AllowEdit = bBloquear
        GridVtosViewT.Columns("strConcepto").OptionsColumn.AllowEdit = bBloquear
        If bBloquear Then
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = True
        Else
            GridVtosViewT.Columns("bolSeleccionTMP").Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Runs after an edit is committed. Selection ticks are ignored, and bolSeleccionTMP goes to
    ''' ControlAgrupacion. A changed numPendienteVto splits the instalment through
    ''' PartirVencimiento. Any other column is written straight back to sTablaVtos by receipt
    ''' number, with an audit entry through IncidenciaDirecta.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanged
        Dim sSql As String
        Dim sOtros As String = ""

        ' The two selection columns are working flags only, so changes to them are neither saved
        ' nor audited.
        If e.Column.FieldName = "bolSelected" Then Return
        If e.Column.FieldName = "bolSelRemesaTEMP" Then Return

        If e.Column.FieldName = "bolSeleccionTMP" Then
            ControlAgrupacion(e)
        Else

            ' Each rejected edit below sets bCanceloCambio and then writes the stored value back
            ' with SetFocusedRowCellValue, which raises this event again. The flag makes that
            ' second call return at once and clears itself, so the restored value is not saved or
            ' audited as a new change.
            If bCanceloCambio Then
                bCanceloCambio = False
                Return
            End If

            Dim oValorGuardado As Object

            ' The value currently stored for this receipt is read back, with the value type
            ' matched to the column's unbound type. For any other unbound type oValorGuardado
            ' stays Nothing.
            Select Case e.Column.UnboundType
                Case DevExpress.Data.UnboundColumnType.String
                    oValorGuardado = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                Case DevExpress.Data.UnboundColumnType.Bound, DevExpress.Data.UnboundColumnType.Integer, DevExpress.Data.UnboundColumnType.Decimal
                    oValorGuardado = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                Case DevExpress.Data.UnboundColumnType.DateTime
                    oValorGuardado = objFunciones.Vinculo(sTablaVtos, e.Column.FieldName, "strNumRecibo", GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), NumTipoDato.Texto, NumTipoDato.Fecha, "", False, Nothing)

            End Select

            ' oValorGuardado is the stored amount here. An unchanged value, or a zero on either
            ' side, is reverted silently. When both amounts are negative, no check is made.
            ' Otherwise the new amount must be strictly smaller than the stored one, and the
            ' receipt must not be a grouping starting with "AG".
            If e.Column.FieldName = "numPendienteVto" Then
                If GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") = oValorGuardado Then
                    bCanceloCambio = True
                    GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, oValorGuardado)
                    Return
                ElseIf GridVtosViewT.GetFocusedDisplayText = 0 Or oValorGuardado = 0 Then
                    bCanceloCambio = True
                    GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, oValorGuardado)
                    Return
                ElseIf GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") < 0 And oValorGuardado < 0 Then
                Else
                    ' Example: with 100 stored, typing 150 is refused with a message, while typing
                    ' 30 goes on to the split.
                    If GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") >= oValorGuardado Then
                        objMsgBoxVoz.Show("El Importe no puede ser mayor o igual al del recibo seleccionado.", False, False, False, "", "")
                        bCanceloCambio = True
                        GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, oValorGuardado)
                        Return
                    ElseIf Strings.Left(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 2) = "AG" Then
                        objMsgBoxVoz.Show("No se Puede Partir un Recibo Agrupado.", False, False, False, "", "")
                        bCanceloCambio = True
                        GridVtosViewT.SetFocusedRowCellValue(e.Column.FieldName, oValorGuardado)
                        Return
                    End If
                End If
            End If

            Dim sResumen As String

            ' A split puts the typed amount on a new receipt and leaves the rest on this one. The
            ' displayed text is the new amount, and sAntiguoValor, captured in CellValueChanging,
            ' is the amount before the edit. nPosicionRow keeps the focused handle plus one, so
            ' PartirVencimiento can refocus the row after reloading.
            If e.Column.FieldName = "numPendienteVto" Then

                'El row que contiene el valor a partir
                nPosicionRow = GridVtosViewT.FocusedRowHandle + 1

                'Vamos a partir la Factura Obteniendo el Menor Numero de Recibo Para esa Factura
                PartirVencimiento(GridVtosViewT.GetFocusedDisplayText, sAntiguoValor, e, GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), GridVtosViewT.GetFocusedRowCellValue("strNumFactura"), GridVtosViewT.GetFocusedRowCellValue("fecFechaVto"), GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro), objFunciones.QuitarNuloN(GridVtosViewT.GetFocusedRowCellValue("numCdCtaBancaria")), GridVtosViewT.GetFocusedRowCellValue("strNombre"), GridVtosViewT.GetFocusedRowCellValue("fecFechaFactura"), objFunciones.QuitarNuloN(GridVtosViewT.GetFocusedRowCellValue("numCdFormaPago")), objFunciones.QuitarNulo(GridVtosViewT.GetFocusedRowCellValue("strControl")))


                sResumen = "Se Ha Generado un Recibo Nuevo del Vencimiento..... " & GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & "..... Dejando un Valor Pendiente de: " & GridVtosViewT.GetFocusedDisplayText

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sResumen)
            Else

                ' For every other column, the audit text pairs the caption with the old display
                ' text captured in CellValueChanging and the new display text.
                sResumen = "Cambio de " & e.Column.Caption & " " & sAntiguoValor & " por " & GridVtosViewT.GetFocusedDisplayText

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase(sTablaVtos), GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), sResumen)

                ' Strings and dates are quoted in the UPDATE, while numeric and bound columns go
                ' in bare.
                If e.Column.UnboundType = DevExpress.Data.UnboundColumnType.String Or e.Column.UnboundType = DevExpress.Data.UnboundColumnType.DateTime Then
                    sOtros = "'"
                End If

                If e.Column.FieldName <> "strConcepto" Then
                    ' The row is matched on strNumRecibo alone, and TextoSql keeps both values
                    ' inside their literals.
                    sSql = "UPDATE " & sTablaVtos & " SET " & e.Column.FieldName & "=" & sOtros & TextoSql(e.Value) & sOtros & " WHERE " & "strNumRecibo" & "='" & TextoSql(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"
                Else
                    sSql = "UPDATE " & sTablaVtos & " SET " & e.Column.FieldName & "='" & sOtros & Replace(CStr(e.Value), "'", "''") & sOtros & "' WHERE " & "strNumRecibo" & "='" & TextoSql(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"
                End If

                objFunciones.ExecuteSql(sSql, False, Nothing)

                'Si hay Calendario modifica la Fecha
                If e.Column.FieldName = "fecFechaVto" Then
                    ' A due-date change is copied to the calendar reminder of the same receipt.
                    ' The reminder kind is PAGO PENDIENTE for VtosProveedores and COBRO PENDIENTE
                    ' for any other table, the same values PartirVencimiento writes.
                    If sTablaVtos = "VtosProveedores" Then
                        sSql = "UPDATE CalendarioGeneral SET fFechaIni='" & TextoSql(e.Value) & "', fFechaFin='" & TextoSql(e.Value) & "'  WHERE nIdDocumento='" & TextoSql(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "' AND sTipoCita='PAGO PENDIENTE'"

                    Else
                        sSql = "UPDATE CalendarioGeneral SET fFechaIni='" & TextoSql(e.Value) & "', fFechaFin='" & TextoSql(e.Value) & "'  WHERE nIdDocumento='" & TextoSql(GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "' AND sTipoCita='COBRO PENDIENTE'"

                    End If

                    objFunciones.ExecuteSql(sSql, False, Nothing)
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns any value into SQL literal text. Concatenating with an empty string turns Nothing or
    ''' DBNull into "", and each single quote is doubled, so a'b becomes a''b.
    ''' </summary>
    Private Function TextoSql(oValor As Object) As String
        Return Replace(oValor & "", "'", "''")
    End Function

    ''' <summary>
    ''' Creates a new receipt for nImporteNuevoVto on the same invoice and adds its calendar
    ''' reminder. It then reduces the original receipt and its reminder to the remainder and reloads
    ''' the current list. No amount checks are made here; the caller does them.
    ''' </summary>
    Private Sub PartirVencimiento(nImporteNuevoVto As Single, nImporteActualVto As Single, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs, sNumRecibo As String, sNumFactura As String, fFechaVto As Date, nCodigo As Long, nIdBanco As Long, sNombre As String, fFechaFactura As Date, numCdFormaPago As Integer, sControl As String)

        ' The lowest non-grouping receipt number of the invoice is the starting point for finding
        ' a free suffix.
        Dim sSql As String = "SELECT MIN(strNumRecibo) AS sRecibo FROM " & sTablaVtos & " WHERE strNumFactura='" & TextoSql(sNumFactura) & "' AND LEFT(strNumrecibo,2)<>'AG' "

        Dim sCampos As String
        Dim sValores As String

        Dim dtVtos As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
        Dim nId As Long
        Dim drVtos As DataRow

        Dim n As Integer

        Dim sUltimoPartido As String
        Dim snNumRecibo As String
        Dim sNumReciboD As String
        Dim snImporte As Single

        If dtVtos.Rows.Count > 0 Then
            drVtos = dtVtos.Rows(0)

            ' The last two characters, with any slash removed, give the numeric suffix. Any suffix
            ' above 1 is brought down to 1, so the search starts from suffix 1 or lower.
            sUltimoPartido = Strings.Right(drVtos("sRecibo"), 2)
            sUltimoPartido = Replace(sUltimoPartido, "/", "")

            n = Int(sUltimoPartido)

            If n > 1 Then
                n = 1
            End If

            snNumRecibo = Strings.Left(drVtos("sRecibo"), 14) & n

            ' sNumReciboD starts as Nothing, so the loop always runs at least once. Each candidate
            ' is looked up in sTablaVtos. If it exists, its suffix plus one becomes the next
            ' candidate; otherwise the loop stops on it. Example: with FRA0000000012/1 and
            ' FRA0000000012/2 stored, the candidates are /1, /2 and /3, and /3 becomes the new
            ' receipt.
            Do While sNumReciboD <> snNumRecibo

                sNumReciboD = objFunciones.Vinculo(sTablaVtos, "strNumRecibo", "strNumRecibo", snNumRecibo, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)

                If sNumReciboD = snNumRecibo Then

                    sUltimoPartido = Strings.Right(sNumReciboD, 2)
                    sUltimoPartido = Replace(sUltimoPartido, "/", "")
                    n = Int(sUltimoPartido)

                    snNumRecibo = Strings.Left(sNumReciboD, 14) & n + 1
                    sNumReciboD = ""
                Else
                    sNumReciboD = snNumRecibo

                End If

            Loop

        End If
        ' The new receipt copies the original's invoice, dates, payment method, client or supplier
        ' code, name, bank account and control text. Its total and pending amounts are both set to
        ' the new amount, and bolPendiente is set to 1.
        sCampos = "strNumRecibo"
        sValores = "'" & TextoSql(snNumRecibo) & "'"

        sCampos = sCampos & ",fecFechaVto"
        sValores = sValores & ",'" & fFechaVto & "'"

        sCampos = sCampos & ",numImporteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nImporteNuevoVto, False)

        sCampos = sCampos & ",numPendienteVto"
        sValores = sValores & "," & objFunciones.PuntosXComas(nImporteNuevoVto, False)

        sCampos = sCampos & ",strConcepto"
        ' The concept reads Fra.Nº, then the invoice number, de, the due date as dd/MM/yyyy, a
        ' dash and the name.
        sValores = sValores & ",'Fra.Nº " & TextoSql(sNumFactura) & " de " & Format(fFechaVto, "dd/MM/yyyy") & "-" & Replace(sNombre, "'", "''") & "'"

        sCampos = sCampos & ",bolPendiente"
        sValores = sValores & ",1"

        sCampos = sCampos & ",strNumFactura"
        sValores = sValores & ",'" & TextoSql(sNumFactura) & "'"

        sCampos = sCampos & ",fecFechaFactura"
        sValores = sValores & ",'" & fFechaFactura & "'"

        sCampos = sCampos & ",numCdFormaPago"
        sValores = sValores & ",'" & objFunciones.QuitarNuloN(numCdFormaPago) & "'"


        sCampos = sCampos + "," & sNombreCdCliPro
        sValores = sValores + "," & nCodigo

        sCampos = sCampos & ",strNombre"

        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(sNombre), "'", "''") & "'"

        sCampos = sCampos & ",numCdCtaBancaria"

        sValores = sValores & ",'" & objFunciones.QuitarNulo(nIdBanco) & "'"


        sCampos = sCampos & ",strControl"

        sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(sControl)) & "'"

        ' numIdVencimiento comes from a counter keyed by the table name plus the current year,
        ' with the receipt's first character as the second argument.
        nId = objFunciones.Contador(sTablaVtos & Year(Now()), Strings.Left(snNumRecibo, 1))

        sCampos = sCampos & ",numIdVencimiento"
        sValores = sValores & "," & objFunciones.QuitarNuloN(nId)

        sSql = "INSERT INTO " & sTablaVtos & " (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        'Crear el Recordatorio para el Nuevo Vencimiento dado de Alta

        Dim id As Integer = objFunciones.Contador("CalendarioGeneral", "A")

        ' The reminder gets its id from the CalendarioGeneral counter, operator 0, an all-day
        ' event on the due date and the name as title. nIdDocumento holds the new receipt number,
        ' so later due-date edits find it.
        sCampos = "numId"
        sValores = id

        sCampos = sCampos & ",numCdOperario"
        sValores = sValores & ",0"

        sCampos = sCampos & ",fFechaIni"
        sValores = sValores & ",'" & fFechaVto & "'"


        sCampos = sCampos & ",fFechaFin"
        sValores = sValores & ",'" & fFechaVto & "'"


        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(sNombre) & "'"

        sCampos = sCampos & ",strDescripcion"

        Dim strTexto As String
        ' The invoice observations are read from FacProveedores or FacClientes, depending on the
        ' table. They are appended to this description and reused below for the original receipt's
        ' reminder.
        If sTablaVtos = "VtosProveedores" Then
            strTexto = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        Else
            strTexto = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", sNumFactura, NumTipoDato.Texto, NumTipoDato.Texto, "", False, Nothing)
        End If
        sValores = sValores & ",'IMPORTE: " & nImporteNuevoVto & "€ (Recibo Nº " + TextoSql(snNumRecibo) + vbNewLine & "Evento:" + vbNewLine & Replace(strTexto, "'", "''") & " '"

        sCampos = sCampos & ",bTodoDiaCalendario"
        sValores = sValores & ",1"

        sCampos = sCampos & ",sTipoCita"

        ' The reminder kind and both colour values depend only on whether the table is
        ' VtosProveedores.
        If sTablaVtos = "VtosProveedores" Then
            sValores = sValores & ",'PAGO PENDIENTE'"

            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-2031617"

            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-16777216"
        Else
            sValores = sValores & ",'COBRO PENDIENTE'"

            sCampos = sCampos & ",nColor"
            sValores = sValores & ",-65536"

            sCampos = sCampos & ",nColorF"
            sValores = sValores & ",-1"
        End If

        sCampos = sCampos & ",nIdDocumento"
        sValores = sValores & ",'" & TextoSql(snNumRecibo) & "'"

        sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql, False, Nothing)


        ' The remainder is the old amount minus the new one. When both are negative, -100 and -30
        ' become 100 and 30, 70 is computed and then negated to -70. Otherwise, 100 and 30 give
        ' 70.
        If nImporteActualVto < 0 And nImporteNuevoVto < 0 Then
            nImporteActualVto = nImporteActualVto * -1
            nImporteNuevoVto = nImporteNuevoVto * -1

            snImporte = nImporteActualVto - nImporteNuevoVto
            snImporte = snImporte * -1
        Else
            snImporte = nImporteActualVto - nImporteNuevoVto
        End If
        ' The original receipt's total and pending amounts are both overwritten with the
        ' remainder.
        sSql = "UPDATE " & sTablaVtos & " SET numImporteVto=" & objFunciones.PuntosXComas(snImporte, False) & ", numPendienteVto=" & objFunciones.PuntosXComas(snImporte, False) & " WHERE strNumRecibo='" & TextoSql(sNumRecibo) & "'"
        objFunciones.ExecuteSql(sSql, False, Nothing)

        ' The original receipt's reminder text is rewritten with the remainder, matched by receipt
        ' number and the same reminder kind.
        If sTablaVtos = "VtosProveedores" Then
            sSql = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & snImporte & "€ (Recibo Nº " + TextoSql(sNumRecibo) + vbNewLine & "Evento:" + vbNewLine & Replace(strTexto, "'", "''") & " '  WHERE nIdDocumento='" & TextoSql(sNumRecibo) & "' AND sTipoCita='PAGO PENDIENTE'"

        Else
            sSql = "UPDATE CalendarioGeneral SET strDescripcion='IMPORTE: " & snImporte & "€ (Recibo Nº " + TextoSql(sNumRecibo) + vbNewLine & "Evento:" + vbNewLine & Replace(strTexto, "'", "''") & " '  WHERE nIdDocumento='" & TextoSql(sNumRecibo) & "' AND sTipoCita='COBRO PENDIENTE'"
        End If

        objFunciones.ExecuteSql(sSql, False, Nothing)


        ' The list is rebuilt. If nbEstado is not DarkOrange, the pending list is reloaded;
        ' otherwise the pending-status view titled with today's date is shown. Editing is
        ' re-enabled in both cases.
        If nbEstado.Appearance.BackColor <> Color.DarkOrange Then
            Vencimientos(" WHERE numPendienteVto<>0  ", "Vencimientos Pendientes", True, False)
            SeñalarBoton("Pendientes")
            EditarColumnas(True)
        Else
            Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes cuya Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            EditarColumnas(True)
            SeñalarBoton("Control Pendientes")
        End If

        ' nPosicionRow holds the handle plus one, so subtracting one restores focus to the same
        ' row handle in the reloaded grid.
        GridVtosViewT.FocusedRowHandle = nPosicionRow - 1

    End Sub

    ''' <summary>
    ''' Before a value is committed, the old display text is kept in sAntiguoValor for
    ''' CellValueChanged's audit text and for the split.
    ''' </summary>
    Private Sub GridVtosViewT_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridVtosViewT.CellValueChanging
        sAntiguoValor = GridVtosViewT.GetFocusedDisplayText
        ' Outside the auto-filter row, lookup, date and boolean editors are sent an Enter key, so
        ' the choice is committed at once and CellValueChanged runs.
        If GridVtosViewT.OptionsView.ShowAutoFilterRow = False Then
            Try

                ' A column without a ColumnEdit throws here. The empty Catch then skips the Enter
                ' for that column, and the type check below still runs.
                If GridVtosViewT.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If


            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case Is = Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                    SendKeys.Send("{ENTER}")
            End Select
        End If

    End Sub


End Class
