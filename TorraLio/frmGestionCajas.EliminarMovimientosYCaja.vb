Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Handles Delete on the movement grid. After a confirmation and three blocking checks, it
    ''' removes the focused movement from the database, dependent rows first. It then reopens the
    ''' linked due item when there is one, adds a calendar reminder and a change-log entry, and
    ''' drops the row from the grid. Every value is read from the focused row, so that row must stay
    ''' focused until the end.
    ''' </summary>
    Private Sub grdMovimientos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMovimientos.KeyDown

        Dim sSql, sIncidencia As String
        Dim numIdRef As Integer
        Dim FilaDiario As DataRow
        Dim TDiario As DataTable

        Select Case e.KeyCode
            ' Enter returns here, so it skips the totals recalculation at the end, while any key
            ' other than Delete falls straight through to it.
            Case Keys.Enter
                Exit Sub
            Case Keys.Delete
                If objMsgBoxVoz.Show("¿Desea Eliminar El Movimiento?", False, True) = MsgBoxResult.Yes Then
                    ' The confirmation comes before this empty check, so on an empty grid the user
                    ' answers Yes and is then told there is nothing to delete.
                    If grdMovimientosView.RowCount = 0 Then
                        objMsgBoxVoz.Show("No hay Movimientos para Eliminar.")
                        Exit Sub
                    End If
                    ' The cell at index 18 of the focused row is read by position, and the
                    ' movement is blocked when its first 13 characters are "Abono de Vale".
                    If Strings.Left(CStr(grdMovimientosView.GetFocusedRowCellValue(18)), 13) = "Abono de Vale" Then
                        objMsgBoxVoz.Show("Imposible Eliminar un Movimiento que contenga Vales de Abono.")
                        Exit Sub
                    End If
                    'Comprobamos Contabilizacion
                    sSql = "Select * FROM XDiario WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                    TDiario = objFunciones.LlenarDataTable(sSql)
                    ' Only the first journal line of the entry is checked, and when its BOLTRAS
                    ' flag is set the movement counts as posted and nothing is deleted.
                    If TDiario.Rows.Count > 0 Then
                        FilaDiario = TDiario.Rows(0)
                        If FilaDiario.Item("BOLTRAS") = True Then
                            objMsgBoxVoz.Show("Movimiento de Caja Contabilizado, Imposible eliminarlo")
                            Exit Sub
                        End If
                    End If
                    'Comprobamos si se eliminó en Documentos
                    If grdMovimientosView.GetFocusedRowCellValue("strFormaPago") <> "Efectivo" Then

                        sSql = "DELETE FROM Caja_Docu WHERE numIdMovCaja=" & grdMovimientosView.GetFocusedRowCellValue("numID")
                        objFunciones.ExecuteSql(sSql)

                    End If

                    'Eliminamos el Apunte de Contabilidad
                    If grdMovimientosView.GetFocusedRowCellValue("numAsiento") > 0 Then
                        sSql = "DELETE FROM XDiario WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                        objFunciones.ExecuteSql(sSql)
                        sSql = "DELETE FROM XSubCta WHERE ASIEN=" & grdMovimientosView.GetFocusedRowCellValue("numAsiento")
                        objFunciones.ExecuteSql(sSql)
                    End If

                    ' The movement row is matched by both its own id and its box id.
                    sSql = "DELETE FROM CajaMovi WHERE numId=" & grdMovimientosView.GetFocusedRowCellValue("numID") & " And  numIdCaja='" & Replace(grdMovimientosView.GetFocusedRowCellValue("numIdCaja") & "", "'", "''") & "'"
                    objFunciones.ExecuteSql(sSql)

                    ' A bolDirecto of False marks a movement that settled a receipt. The receipt
                    ' is set back to pending and the amount is added to what remains, so a receipt
                    ' with 20 pending and a 50 movement ends with 70. bolCobro chooses the
                    ' customer or supplier tables, and the vencimientos control is reloaded with
                    ' the matching set.
                    If grdMovimientosView.GetFocusedRowCellValue("bolDirecto") = False Then
                        If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = True Then
                            sSql = "UPDATE VtosClientes SET bolCobrado=0, bolDevolucion=0, bolPendiente=1, numPendienteVto=numPendienteVto+(" & objFunciones.PuntosXComas(grdMovimientosView.GetFocusedRowCellValue("numImporte")) & ") WHERE strNumRecibo='" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                            CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "GestionCajas", "Clientes")
                        Else
                            sSql = "UPDATE VtosProveedores SET bolCobrado=0, bolDevolucion=0, bolPendiente=1, numPendienteVto=numPendienteVto+(" & objFunciones.PuntosXComas(grdMovimientosView.GetFocusedRowCellValue("numImporte")) & ") WHERE strNumRecibo='" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                            objFunciones.ExecuteSql(sSql)
                            CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "GestionCajas", "Proveedores")
                        End If

                        ' The column list grows in sSql and the value list in sIncidencia step by
                        ' step, so each column and its value must be appended in the same order or
                        ' the INSERT puts values in the wrong columns.
                        numIdRef = objFunciones.Contador("CalendarioGeneral", "A")
                        sSql = "numId"
                        sIncidencia = numIdRef
                        sSql = sSql & ",numCdOperario"
                        sIncidencia = sIncidencia & ",0"
                        sSql = sSql & ",fFechaIni"
                        sIncidencia = sIncidencia & ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("fecFechaDoc") & "", "'", "''") & "'"
                        sSql = sSql & ",fFechaFin"
                        sIncidencia = sIncidencia & ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("fecFechaDoc") & "", "'", "''") & "'"
                        sSql = sSql & ",strTitulo"
                        sIncidencia = sIncidencia & ",'" & objFunciones.CaracterNoValido(grdMovimientosView.GetFocusedRowCellValue("strNombre")) & "'"
                        Dim sVinculo As String
                        sSql = sSql & ",strDescripcion"
                        If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = False Then
                            ' The first 11 characters of the receipt number are looked up as an
                            ' invoice number, and that invoice's strObserva becomes part of the
                            ' description.
                            sVinculo = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", Strings.Left(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo"), 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        Else
                            sVinculo = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", Strings.Left(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo"), 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
                        End If
                        sIncidencia = sIncidencia & ",'IMPORTE: " & objFunciones.Redondear(grdMovimientosView.GetFocusedRowCellValue("numImporte"), 2) & "€ (Recibo Nº " & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & ")" & vbNewLine & "Evento:" & vbNewLine & Replace(sVinculo & "", "'", "''") & " '"
                        sSql = sSql & ",bTodoDiaCalendario"
                        sIncidencia = sIncidencia & ",1"
                        sSql = sSql & ",sTipoCita"
                        ' Payments and collections get different titles and colour pairs, and the
                        ' colours are stored as signed integers.
                        If grdMovimientosView.GetFocusedRowCellValue("bolCobro") = False Then
                            sIncidencia = sIncidencia & ",'PAGO PENDIENTE'"
                            sSql = sSql & ",nColor"
                            sIncidencia = sIncidencia & ",-2031617"
                            sSql = sSql & ",nColorF"
                            sIncidencia = sIncidencia & ",-16777216"
                        Else
                            sIncidencia = sIncidencia & ",'COBRO PENDIENTE'"
                            sSql = sSql & ",nColor"
                            sIncidencia = sIncidencia & ",-65536"
                            sSql = sSql & ",nColorF"
                            sIncidencia = sIncidencia & ",-1"
                        End If
                        sSql = sSql & ",nIdDocumento"
                        sIncidencia = sIncidencia & ",'" & Replace(grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & "", "'", "''") & "'"
                        sSql = "INSERT INTO CalendarioGeneral (" & sSql & ") VALUES (" & sIncidencia & ")"
                        objFunciones.ExecuteSql(sSql)
                    End If

                    txtConcepto.Text = ""


                    sSql = "SELECT  CajaMovi.*, Cajas.strNombre AS sNomCaja FROM CajaMovi INNER JOIN Cajas ON CajaMovi.strCdCaja = Cajas.numCodigo WHERE strCdCaja=" & nNumeroCaja & " AND numIdCaja=" & txtIdCaja.EditValue & " ORDER BY fecFechaDoc ASC"

                    ' The log text is read from the focused row before DeleteSelectedRows removes
                    ' it from the grid.
                    sIncidencia = "Se Eliminó el Recibo/Documento Nº: " & grdMovimientosView.GetFocusedRowCellValue("strNumRecibo") & " por un Importe de: " & grdMovimientosView.GetFocusedRowCellValue("numImporte")
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", sIncidencia)

                    ' The database rows are already gone, so this only removes the grid row, and
                    ' UpdateCurrentRow commits the change in the view.
                    grdMovimientosView.DeleteSelectedRows()
                    grdMovimientosView.UpdateCurrentRow()
                End If
        End Select

        ' Runs after any key other than Enter, including when the user declines the deletion.
        CalcularTotales()

    End Sub


    ''' <summary>
    ''' Deletes the open box only when the grid shows no movements, then logs the deletion and
    ''' reloads through CargarCrearCaja(False).
    ''' </summary>
    Private Sub EliminarCaja()

        Dim sSql, sIncidencia As String

        If grdMovimientosView.RowCount > 0 Then
            objMsgBoxVoz.Show("No se puede Eliminar una Caja con Movimientos")
            Exit Sub
        End If

        Dim Respuesta As Microsoft.VisualBasic.MsgBoxResult = objMsgBoxVoz.Show("Esta caja no tiene ningún movimiento. ¿Desea eliminarla?", False, True)
        If Respuesta = Microsoft.VisualBasic.MsgBoxResult.Yes Then

            ' The box id is the box number followed by the text form of the date, and the log text
            ' below uses the same concatenation.
            sSql = "DELETE FROM CajaNEW WHERE numIdCaja='" & nNumeroCaja & dtFecha.EditValue & " '"
            objFunciones.ExecuteSql(sSql)

            sIncidencia = "Caja Eliminada: " & nNumeroCaja & dtFecha.EditValue
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "", "", sIncidencia)

            CargarCrearCaja(False)
        End If
    End Sub

End Class
