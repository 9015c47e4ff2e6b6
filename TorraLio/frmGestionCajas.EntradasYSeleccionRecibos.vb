' Records manual cash entries and picks a due receipt to collect or pay. It also moves focus
' between input fields when Enter is pressed. Entrada checks the input and inserts a CajaMovi row.
' It then posts a two-line journal entry, writes that entry's number back onto the row, logs the
' change and clears the inputs. The vencimientos control raises ClickRecibos first, which stores
' the clicked column in sCol. DobleClickRecibos reads sCol and acts only on the selection column.
' Both receipt paths fill the concept and series from the focused row, show PanelCobroPago and
' disable the treasury grid.
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Needs a non-empty account, a non-zero amount and a document number. The movement row is
    ''' inserted before the journal entry exists, so its numAsiento is set afterwards with an
    ''' UPDATE.
    ''' </summary>
    Private Sub Entrada()
        Dim strSQL As String
        Dim strVal As String
        Dim strCol As String
        Dim lMovimiento As Long
        Dim nAsiento As Long
        Dim fHaber As Decimal = 0
        Dim fDebe As Decimal = 0
        Dim strCta As String


        'Comprobamos datos a introducir
        If slueCtaGastos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable")
            slueCtaGastos.Focus()
            Exit Sub
        End If

        ' Only zero is rejected, so a negative amount passes this check.
        If txtImpGasto.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Importe")
            txtImpGasto.Focus()
            Exit Sub
        End If

        If txtNumDocGasto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Número de Documento")
            txtNumDocGasto.Focus()
            Exit Sub
        End If

        ' strCol and strVal grow together, one column and its value at a time, so both lists must
        ' stay in the same order.
        strCol = "numIdCaja"
        strVal = txtIdCaja.Text

        strCol = strCol & ",numID"
        ' Takes the next ID from the highest numID in CajaMovi. The same value is used in the
        ' final UPDATE to find this row again.
        lMovimiento = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
        strVal = strVal & "," & lMovimiento

        strCol = strCol & ",strCdCaja"
        strVal = strVal & "," & nNumeroCaja

        strCol = strCol & ",strNumRecibo"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(txtNumDocGasto.Text)) & "'"

        strCol = strCol & ",fecFechaCaja"
        ' The movement date and the document date both come from dtFecha as day/month/year text.
        strVal = strVal & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        strCol = strCol & ",fecFechaDoc"
        strVal = strVal & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

        strCol = strCol & ",numCodigo"
        strVal = strVal & ",0"

        strCol = strCol & ",strNombre"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(txtDescriCtaGastos.Text)) & "'"


        strCol = strCol & ",strOperario"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(objFunciones.Usuario)) & "'"

        strCol = strCol & ",numEfectivo"
        ' The one amount goes into numEfectivo, numImporte and numImporteCobros, each formatted
        ' through PuntosXComas.
        strVal = strVal & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue)

        strCol = strCol & ",numImporte"
        strVal = strVal & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue)

        strCol = strCol & ",strConcepto"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(txtConcepGasto.Text)) & "'"

        strCol = strCol & ",strFormaPago"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(cboFormaPago1.Text)) & "'"

        strCol = strCol & ",bolCobro"
        ' Marks this movement with bolCobro set to 1.
        strVal = strVal & "," & 1

        strCol = strCol & ",strCuentaCaja"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(lblCtaCaja.Text)) & "'"

        strCol = strCol & ",strCuentaConta"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(slueCtaGastos.Text)) & "'"

        strCol = strCol & ",strSerie"
        strVal = strVal & ",'" & TextoSql(slueSerieES.Text) & "'"

        strCol = strCol & ",strNotas"
        strVal = strVal & ",'" & TextoSql(objFunciones.QuitarNulo(txtNotas.Text)) & "'"

        strCol = strCol & ",numImporteCobros"
        strVal = strVal & "," & objFunciones.PuntosXComas(txtImpGasto.EditValue)


        strSQL = "INSERT INTO CajaMovi (" & strCol & ") VALUES (" & strVal & ")"

        objFunciones.ExecuteSql(strSQL)

        ' The entry number comes from the highest ASIEN in XDiario. Both journal lines below share
        ' it.
        nAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        'Línea debe
        fDebe = txtImpGasto.EditValue
        ' The debit line goes to the cash account in lblCtaCaja. fHaber is still 0 here, so the
        ' line is debit only. For an amount of 50, the cash account gets debit 50.
        If fDebe <> 0 Then
            strCta = lblCtaCaja.Text
            objFunciones.insertaLineaAsi(fDebe, fHaber, dtFecha.EditValue, nAsiento, txtNumDocGasto.Text,
                                         strCta, txtConcepGasto.Text, txtDescriCtaGastos.Text, "CajaMovi", slueSerieES.Text)
        End If

        'Línea haber
        fDebe = 0
        ' fDebe was reset to 0 first, so this line is credit only. For an amount of 50, the chosen
        ' expense account gets credit 50, which balances the entry.
        fHaber = txtImpGasto.EditValue
        If fHaber <> 0 Then
            strCta = slueCtaGastos.Text
            objFunciones.insertaLineaAsi(fDebe, fHaber, dtFecha.EditValue, nAsiento, txtNumDocGasto.Text,
                                         strCta, txtConcepGasto.Text, txtDescriCtaGastos.Text, "CajaMovi", slueSerieES.Text)

        End If

        ' Links the movement row inserted above to the journal entry just posted.
        strSQL = "UPDATE CajaMovi SET numAsiento=" & nAsiento & " WHERE numID=" & lMovimiento
        objFunciones.ExecuteSql(strSQL)


        ' Logs the change under the key "CAJA" plus the box ID, with account, amount, payment
        ' method and concept.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", lblInfoSeleccion.Caption & ": Cuenta:" & slueCtaGastos.Text & " Importe: " & txtImpGasto.EditValue & " Forma de Pago: " & cboFormaPago1.Text & " Concepto: " & txtConcepGasto.Text)

        CalcularTotales()

        ' Clears only the expense fields. Date, payment method, series and notes stay filled for
        ' the next entry.
        Me.txtNumDocGasto.Text = ""
        Me.txtImpGasto.EditValue = 0.0
        Me.txtConcepGasto.Text = ""
        Me.slueCtaGastos.Text = ""
        Me.txtDescriCtaGastos.Text = ""

    End Sub

    Private Sub slueCtaGastos_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCtaGastos.QueryCloseUp
        ' Copies strTitulo of the chosen account into the description field, then moves on to the
        ' document number.
        txtDescriCtaGastos.Text = slueCtaGastosView.GetFocusedRowCellValue("strTitulo")
        txtNumDocGasto.Focus()
    End Sub

    Private Sub slueCtaGastos_Popup(sender As Object, e As EventArgs) Handles slueCtaGastos.Popup
        ' Both lookups share the same popup helper.
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueCtaDoc_Popup(sender As Object, e As EventArgs) Handles slueCtaDoc.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub CtlVencimientosII1_DobleClickRecibos() Handles CtlVencimientosII1.DobleClickRecibos
        ' Does nothing on an empty grid.
        If CtlVencimientosII1.GridVtosViewT.RowCount = 0 Then Exit Sub


        ' Acts only when the last click, stored in sCol by ClickRecibos, was on the selection
        ' image column.
        If sCol = "colimgSeleccion" Then
            ' Shows the receipt number, its pending amount rounded to 2 decimals, and its concept.
            lblInfo.Text = "  " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & "     Importe: " & objFunciones.Redondear(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), 2) & " €     " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")
            strNumReciboOut = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")
            txtConcepto.Text = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")
            ' The series is the first character of the receipt number. For example, "A0012" gives
            ' "A".
            slueSerie.EditValue = Microsoft.VisualBasic.Left(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 1)
            slueSerie.Refresh()

            ' Shows the collect/pay panel. It also disables the grid and hides the navigation and
            ' the box and outflow tabs.
            PanelCobroPago.Visible = True
            CtlVencimientosII1.GridTesoreria.Enabled = False
            strNumReciboOut = ""
            nbCobros.Visible = False
            nbPagos.Visible = False
            TabCajas.PageVisible = False
            TabSalidas.PageVisible = False
        End If
    End Sub

    Private Sub CtlVencimientosII1_ClickRecibos(e As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn) Handles CtlVencimientosII1.ClickRecibos
        ' Stores the clicked column's name for the double-click handler.
        sCol = e.Name
    End Sub

    ''' <summary>
    ''' Proceeds only when at most one row has bolSeleccionTMP set, then opens the collect/pay panel
    ''' for the focused receipt.
    ''' </summary>
    Private Sub SeleccionarRecibo()

        If CtlVencimientosII1.GridVtosViewT.RowCount = 0 Then Exit Sub


        ' If the focused row has no receipt number, focus moves one row down before it is read.
        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then CtlVencimientosII1.GridVtosViewT.MoveNext()


        Dim i As Integer
        Dim nSeleccion As Integer
        For i = 0 To CtlVencimientosII1.GridVtosViewT.RowCount
            If CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "bolSeleccionTMP") = True Then


                ' For example, two flagged rows bring nSeleccion to 2, so a message is shown and
                ' the panel is not opened.
                nSeleccion = nSeleccion + 1
                If nSeleccion > 1 Then
                    objMsgBoxVoz.Show("Sólo se Permite Seleccionar 1 Vencimiento")
                    Exit Sub
                End If
            End If
        Next
        ' With no stored receipt, the focused row must have a receipt number or nothing happens.
        ' Otherwise the stored value is refreshed from the focused row.
        If strNumReciboOut = "" Then
            If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then Exit Sub
        Else

            strNumReciboOut = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")
        End If
        txtConcepto.Text = CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strConcepto")
        slueSerie.EditValue = Microsoft.VisualBasic.Left(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), 1)
        slueSerie.Refresh()

        PanelCobroPago.Visible = True
        CtlVencimientosII1.GridTesoreria.Enabled = False
        strNumReciboOut = ""

    End Sub

    Private Sub frmGestionCajas_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        ' The form closes as soon as it loses activation.
        Me.Close()
    End Sub

    Private Sub cmdCancelGasto_Click(sender As Object, e As EventArgs) Handles cmdCancelGasto.Click
        ' Clears only the amount and concept. Account, description and document number are kept.
        txtImpGasto.EditValue = 0.0
        txtConcepGasto.Text = ""
    End Sub

    Private Sub chkVariosItems_CheckedChanged(sender As Object, e As EventArgs) Handles chkVariosItems.CheckedChanged
        If chkVariosItems.Checked = True Then
            ' Or finds rows matching any typed word, while And requires all of them.
            grdMovimientosView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.Or
        Else
            grdMovimientosView.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.And
        End If
    End Sub

    Private Sub frmGestionCajas_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposes the form's controls through the helper, then the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub txtCuenta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCuenta.KeyDown
        ' Enter moves focus in order: account, document number, issue date, due date, account
        ' lookup, collect/pay button.
        If e.KeyCode = Keys.Enter Then txtNumDoc.Focus()
    End Sub

    Private Sub txtNumDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDoc.KeyDown
        If e.KeyCode = Keys.Enter Then fecEmisionDoc.Focus()
    End Sub

    Private Sub fecEmisionDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles fecEmisionDoc.KeyDown
        If e.KeyCode = Keys.Enter Then fecVtoDoc.Focus()
    End Sub

    Private Sub fecVtoDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles fecVtoDoc.KeyDown
        If e.KeyCode = Keys.Enter Then slueCtaDoc.Focus()
    End Sub

    Private Sub slueCtaDoc_KeyDown(sender As Object, e As KeyEventArgs) Handles slueCtaDoc.KeyDown
        If e.KeyCode = Keys.Enter Then cmdCobroPago.Focus()
    End Sub


    Private Sub txtDescriCtaGastos_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescriCtaGastos.KeyDown
        ' Expense fields follow this order: description, concept, document number, amount, accept
        ' button.
        If e.KeyCode = Keys.Enter Then txtConcepGasto.Focus()
    End Sub

    Private Sub txtConcepGasto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConcepGasto.KeyDown
        If e.KeyCode = Keys.Enter Then txtNumDocGasto.Focus()
    End Sub

    Private Sub txtNumDocGasto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumDocGasto.KeyDown
        If e.KeyCode = Keys.Enter Then txtImpGasto.Focus()
    End Sub

    Private Sub txtImpGasto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtImpGasto.KeyDown
        If e.KeyCode = Keys.Enter Then cmdAcepGasto.Focus()
    End Sub

    Private Sub cboFormaPago1_KeyDown(sender As Object, e As KeyEventArgs) Handles cboFormaPago1.KeyDown
        ' From the payment method, Enter jumps to the expense document number.
        If e.KeyCode = Keys.Enter Then txtNumDocGasto.Focus()
    End Sub

    Private Sub slueSerieES_KeyDown(sender As Object, e As KeyEventArgs) Handles slueSerieES.KeyDown
        ' From the series, Enter jumps straight to the amount.
        If e.KeyCode = Keys.Enter Then txtImpGasto.Focus()
    End Sub

End Class
