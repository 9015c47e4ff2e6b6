' Registers, in one step, the collection of a customer receipt or the payment of a supplier
' receipt. The receipt is the row focused in the CtlVencimientosII1 grid, and it is settled
' against the open cash box. CobroPago first validates the document fields, the selected receipt
' and the cash date. It then inserts a CajaMovi row and creates the accounting entry through
' AsientoCobroRecibo or AsientoPagoRecibo. Next it writes that entry number back, marks the
' receipt as settled, logs the event and, for document-based methods, links the Caja_Docu row.
' Everything is read from the focused grid row before EliminarRow removes it, after which the form
' is reset and the totals recalculated.
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Converts a null to a string through QuitarNulo, then doubles every apostrophe so the value
    ''' can sit between single quotes in the SQL built below; for example "d'Or" becomes "d''Or".
    ''' </summary>
    Private Function TextoSql(ByVal oValor As Object) As String
        Return CStr(objFunciones.QuitarNulo(oValor)).Replace("'", "''")
    End Function

    Private Sub CobroPago()
        ' Does nothing when nNumeroCaja is 0, because the cash number is written into CajaMovi and
        ' used to find the Caja_Docu row.
        If nNumeroCaja = 0 Then Exit Sub
        Dim sSql, sCampos, sValores As String
        Dim nId As Long
        Dim nAsiento As Long
        Dim sTable As String
        Dim sMensaje As String
        ' The document checks apply only while TabTalon is shown and the method is one of the four
        ' document methods; other methods skip them entirely.
        If TabTalon.Visible Then
            Select Case cboFormaPago.Text
                Case "Pagaré", "Talón", "Cheque Ban.", "Confirming"
                    ' El documento, tiene que tener siempre una fecha de emision y un vencimiento
                    If Not IsDate(fecEmisionDoc.EditValue) Then
                        objMsgBoxVoz.Show("Introduzca la Fecha de emisión del Documento", False, False, False, "", "")
                        fecEmisionDoc.ShowPopup()
                        Exit Sub
                    End If
                    If Not IsDate(fecVtoDoc.EditValue) Then
                        objMsgBoxVoz.Show("Introduzca la Fecha del Vencimiento del Documento", False, False, False, "", "")
                        fecVtoDoc.ShowPopup()
                        Exit Sub
                    End If
                    If txtNumDoc.Text = "" Then
                        objMsgBoxVoz.Show("Introduzca el número del documento", False, False, False, "", "")
                        txtNumDoc.Focus()
                        Exit Sub
                    End If
                    If slueCtaDoc.Text = "" Then
                        objMsgBoxVoz.Show("Introduzca la cuenta contable para el documento", False, False, False, "", "")
                        slueCtaDoc.ShowPopup()
                        Exit Sub
                    End If
                    ' Si existe cuenta bancaria controlamos que sea correcta
                    If txtEntidad.Text <> "" And txtSucursal.Text <> "" And txtDc.Text <> "" And txtCuenta.Text <> "" Then
                        ' A control-digit value of "**" bypasses the BancoControlDigito check.
                        If txtDc.Text <> "**" Then
                            Dim sIBan As String = objFunciones.BancoControlDigito(txtEntidad.Text, txtSucursal.Text, txtDc.Text, txtCuenta.Text)
                            ' BancoControlDigito returns "Correcto" when the typed control digits
                            ' are right (otherwise the digits it computed).
                            If sIBan <> "Correcto" Then
                                objMsgBoxVoz.Show("La cuenta es incorrecta, revísela", False, False, False, "", "")
                                txtEntidad.Focus()
                                Exit Sub
                            End If
                        End If
                    End If
            End Select
        End If
        ' The next three checks read the focused grid row, which supplies the receipt number,
        ' amount, due date, party and name for every statement below.
        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") = "" Then
            objMsgBoxVoz.Show("Seleccione antes un Recibo", False, False, False, "", "")
            Exit Sub
        End If
        ' A receipt with a pending amount of zero is rejected, since that amount is the only
        ' figure written to the movement.
        If CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto") = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            Exit Sub
        End If
        If Not IsDate(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("fecFechaVto")) Then
            objMsgBoxVoz.Show("Este Vencimiento No tiene Fecha, Imposible Gestionarlo", False, False, False, "", "")
            Exit Sub
        End If
        ' The cash date is required; the whole insert-and-settle sequence sits in the Else branch.
        If Not IsDate(dtFecha.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Caja para realizar la gestión del documento", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        Else
            ' Column names and values are built in two parallel strings, so each column appended
            ' to sCampos must be followed by exactly one value in sValores, in the same order.
            sCampos = "numIdCaja"
            sValores = txtIdCaja.Text

            sCampos = sCampos & ",numID"
            ' nId is fixed before the insert and reused later to attach the accounting entry
            ' number and the Caja_Docu row to this same movement.
            nId = objFunciones.ContadorPorMaximo("CajaMovi", "numID")
            sValores = sValores & "," & nId

            sCampos = sCampos & ",strCdCaja"
            sValores = sValores & "," & nNumeroCaja

            sCampos = sCampos & ",strNumRecibo"
            sValores = sValores & ",'" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"
            sCampos = sCampos & ",fecFechaCaja"
            ' The cash date is stored as a quoted dd/MM/yyyy literal; for example 5 March 2024
            ' becomes '05/03/2024'.
            sValores = sValores & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"

            sCampos = sCampos & ",fecFechaDoc"
            sValores = sValores & ",'" & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("fecFechaVto") & "'"

            sCampos = sCampos & ",numCodigo"
            ' The mode is decided by comparing the caption with the translated "COBROS CAJA" text;
            ' any other caption is handled as a supplier payment.
            If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA", False) Then
                ' Cobro
                sValores = sValores & "," & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente")
                ' sCtaContableCliPro is a form-level field: it is set here, written as
                ' strCuentaConta further down, and cleared at the end.
                sCtaContableCliPro = objFunciones.Vinculo("Clientes", "strCtaContable", "numCdCliente", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                sCampos = sCampos & ",strCif"
                sValores = sValores & ",'" & TextoSql(objFunciones.Vinculo("Clientes", "strNif", "numCdCliente", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)) & "'"
            Else
                sValores = sValores & "," & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor")
                sCtaContableCliPro = objFunciones.Vinculo("Proveedores", "strCtaContable", "numCdProveedor", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                sCampos = sCampos & ",strCif"
                sValores = sValores & ",'" & TextoSql(objFunciones.Vinculo("Proveedores", "strNif", "numCdProveedor", CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numCdProveedor"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)) & "'"
            End If

            sCampos = sCampos & ",strNombre"
            sValores = sValores & ",'" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre")) & "'"
            sCampos = sCampos & ",strOperario"
            sValores = sValores & ",'" & TextoSql(objFunciones.Usuario) & "'"

            ' Aqui averiguamos el ¿como va a ser el cobro, efectivo?»
            Select Case cboFormaPago.Text
                Case "Efectivo", "TPV"
                    ' Importe en Efectivo que nos han cobrado (Ojo, con el importe efectivamente)
                    sCampos = sCampos & ",numEfectivo"
                Case "Pagaré"
                    sCampos = sCampos & ",numPagare"
                Case "Talón"
                    ' Importe en Talón que nos han cobrado (Ojo, con el importe efectivamente)
                    sCampos = sCampos & ",numTalon"
                Case "Tarjeta"
                    ' Importe cargado a una Tarjeta de Cŕedito Directamente
                    sCampos = sCampos & ",numTarjeta"
                Case "Transferencia"
                    ' Si nos han pagado por este Sistema
                    sCampos = sCampos & ",numTransferencia"
                Case "Cheque Ban."
                    ' Si nos han pagado con Cheque
                    sCampos = sCampos & ",numChequeBan"
                Case "Pago Domi."
                    ' Si nos han puesto en cuenta un RECIBO DOMICILIADO
                    sCampos = sCampos & ",numPagoDomi"
                Case "Extracto"
                    ' Si nos han puesto en cuenta un RECIBO DOMICILIADO
                    sCampos = sCampos & ",numEstracto"
                Case "Compensación"
                    ' Si quieren restar un importe a favor experado por otro por el que nos tienen que pagar (Deudas confundidas)
                    sCampos = sCampos & ",numCompensacion"
                Case "Confirming"
                    ' Si nos han puesto en cuenta un RECIBO DOMICILIADO
                    sCampos = sCampos & ",numConfirming"
                Case "Giro"
                    ' Si nos han cobrado desde valores bancarios
                    sCampos = sCampos & ",numGiro"
            End Select

            ' This value pairs with whichever payment-method column the Select Case above
            ' appended, so the pending amount is recorded under the chosen method.
            sValores = sValores & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)

            ' Si el mimporte es superior, al cobro, generamos el Pago a Proveedor ESta claro que si es menor el cobro
            ' Hemos de generar una aplicación al Proveedor || o devolución de efectivo, Cheques...
            sCampos = sCampos & ",numImporte"
            ' The full pending amount is written as the movement amount, which matches the later
            ' update that sets the receipt's pending amount to 0.
            sValores = sValores & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)

            sCampos = sCampos & ",strConcepto"
            sValores = sValores & ",'" & TextoSql(txtConcepto.Text) & "'"

            sCampos = sCampos & ",strFormaPago"
            sValores = sValores & ",'" & TextoSql(cboFormaPago.Text) & "'"
            If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA", False) Then

                ' Este cobro es de un Vencimiento del Cliente (todavía NO tenemos Facturas de Clientes)
                sCampos = sCampos & ",bolCobro"
                ' sTable records which receipt table the final settle update must target.
                sValores = sValores & ",1"
                sTable = "VtosClientes"

                ' Signo
                sCampos = sCampos & ",numImporteCobros"
                ' Collections fill numImporteCobros and payments fill numImportePagos, each with
                ' the same pending amount.
                sValores = sValores & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)
            Else
                ' Este pago es de un Vencimiento del Proveedor (todavía NO tenemos Facturas del Proveedor)
                sCampos = sCampos & ",bolPago"
                sValores = sValores & ",1"
                sTable = "VtosProveedores"

                sCampos = sCampos & ",numImportePagos"
                sValores = sValores & "," & objFunciones.PuntosXComas(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("numPendienteVto"), False)

            End If
            sCampos = sCampos & ",strCuentaCaja"
            sValores = sValores & ",'" & TextoSql(lblCtaCaja.Text) & "'"

            sCampos = sCampos & ",strCuentaConta"
            sValores = sValores & ",'" & TextoSql(sCtaContableCliPro) & "'"

            sCampos = sCampos & ",strSerie"
            sValores = sValores & ",'" & TextoSql(slueSerie.Text) & "'"

            sCampos = sCampos & ",strNotas"
            sValores = sValores & ",'" & TextoSql(txtNotas.Text) & "'"

            ' The asiento number is not known yet, so the row is inserted without it and completed
            ' by the UPDATE after the entry is created.
            sSql = "INSERT INTO CajaMovi (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql, False, Nothing)

            If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA", False) Then

                nAsiento = AsientoCobroRecibo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), slueSerie.Text, nId, dtFecha.EditValue)

                ' Removes the pending-collection calendar entry keyed by the receipt number.
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'", False, Nothing)
            Else
                ' Supplier payments use AsientoPagoRecibo and clear the "PAGO PENDIENTE" calendar
                ' entry instead.
                nAsiento = AsientoPagoRecibo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo"), slueSerie.Text, nId, dtFecha.EditValue)
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'", False, Nothing)
            End If

            sSql = "UPDATE CajaMovi SET numAsiento=" & nAsiento & " WHERE numID=" & nId
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Stamps the payment method on the XDiario rows of the new entry.
            sSql = "UPDATE XDiario SET strFormaPagoCobro='" & TextoSql(cboFormaPago.Text) & "' WHERE ASIEN=" & nAsiento
            objFunciones.ExecuteSql(sSql, False, Nothing)

            ' Marks the receipt settled in the table chosen above; both tables use bolCobrado and
            ' bolPendiente.
            sSql = "UPDATE " & sTable & " SET numPendienteVto=0 , bolCobrado=1,bolPendiente=0 WHERE strNumRecibo='" & TextoSql(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo")) & "'"
            objFunciones.ExecuteSql(sSql, False, Nothing)
            If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA", False) Then
                sMensaje = "Cobro del Recibo Nº " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & " Cliente: " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre") & " Forma de Pago: " & cboFormaPago.Text
            Else
                sMensaje = "Pago del Recibo Nº " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumRecibo") & " Proveedor: " & CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNombre") & " Forma de Pago: " & cboFormaPago.Text
            End If
            ' Logs the operation against "CAJA" plus the cash id, with a message built from the
            ' receipt, the name and the method.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CAJA" & txtIdCaja.Text, "", sMensaje)

            ' Document handling runs for every method except Efectivo, Compensación and Giro, so
            ' TPV, Tarjeta and Transferencia also go through CobrarPagarConDocumento.
            If cboFormaPago.Text <> "Efectivo" Then
                If cboFormaPago.Text <> "Compensación" Then
                    If cboFormaPago.Text <> "Giro" Then
                        CobrarPagarConDocumento()
                        ' Hay que modificar el Docu
                        sSql = "UPDATE Caja_Docu Set numIdMovCaja=" & nId & " WHERE strNumTalon='" & TextoSql(txtNumDoc.Text) & "' AND numIdCaja=" & nNumeroCaja
                        objFunciones.ExecuteSql(sSql, False, Nothing)
                        ' Hay que limpiar
                        txtNumDoc.Text = ""
                        fecEmisionDoc.EditValue = ""
                        fecVtoDoc.EditValue = ""
                        txtEntidad.Text = ""
                        txtSucursal.Text = ""
                        txtDc.Text = ""
                        txtCuenta.Text = ""
                        ' Valores por defecto
                        cboFormaPago.Text = "Efectivo"
                        TabTalon.Visible = False
                    End If
                End If
            End If

            If lblInfoSeleccion.Caption = objFunciones.TraducirTexto("COBROS CAJA", False) Then

                ' Ajustar la Etapa, sólo si el evento de la factura origen
                Dim nIdComercial As Integer = objFunciones.Vinculo("ConfiguracionGeneral", "nCambioEtapaCobrado", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                If nIdComercial <> 0 Then
                    ' The CRM event is found through the invoice number held on the focused
                    ' receipt row.
                    Dim nIdEvento As Long = objFunciones.Vinculo("FacClientes", "numIdEvento", "strNumFactura", objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetFocusedRowCellValue("strNumFactura")), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                    objFunciones.ExecuteSql("UPDATE CRM_Eventos SET IdEtapa=" & nIdComercial & " WHERE numID=" & nIdEvento, False, Nothing)
                End If

            End If

            ' Removes the receipt from the grid; after this the focused row changes, so all reads
            ' of it have to happen above.
            objFunciones.EliminarRow(CtlVencimientosII1.GridTesoreria)

            ' Limpiamos los campos
            txtConcepto.Text = ""
            slueCtaDoc.Text = ""
            sCtaContableCliPro = ""
            txtNotas.Text = ""

            ' Recalculamos los Importes Totales
            CalcularTotales()

            ' Ocultamos la edición del Panel
            PanelCobroPago.Visible = False
            ' Re-enables the grid once the edit panel is hidden, so the next receipt can be
            ' selected.
            CtlVencimientosII1.GridTesoreria.Enabled = True

            ' Llevamos el top de los Documentos
            CtlVencimientosII1.Focus()

            lblInfo.Text = ""

        End If
    End Sub
End Class
