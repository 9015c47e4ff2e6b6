' Handles the closing of the customer search lookup on an appointment note form and applies the
' chosen customer. When the form has an event id, it copies the customer's data onto every
' PreClientes, PedClientes, AlbClientes and FacClientes row of that event, and onto CRM_Eventos
' and CRM_HojasRuta. It then updates VtosClientes for each of the event's invoices and flags a VAT
' difference against the event's previous customer. Without an event it only fills the
' shipping-address lookup and address text. The shipping-address drop-down is opened last, and the
' contact fields are filled only when the event branch did not finish.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.UI
Imports System.ComponentModel

Partial Public Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IDXManagerPopupMenu

    ''' <summary>
    ''' e.Cancel is never set, so the lookup always closes. The chosen customer is read again from
    ''' the focused row of slueViewNombre each time it is needed, not kept in one variable.
    ''' </summary>
    Private Sub slueCliente_QueryCloseUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles slueCliente.QueryCloseUp
        Dim strSql As String
        Dim dtClient As DataTable
        Dim drClient As DataRow
        Dim strDomici As String
        Dim strCodPos As String
        Dim strPoblaci As String
        Dim strProvinc As String
        Dim strNombre As String
        Dim strDomicilio As String
        Dim nIdClienteReal As Long
        Dim nIdClienteNuevo As Long

        ' A nonzero nIdEvento means the form is linked to a stored event, and only this branch
        ' writes to the database. The Else branch only changes the form's controls.
        If nIdEvento <> 0 Then
            ' The customer id is put into the SQL without quotes, so it must be numeric. Only the
            ' columns that are later copied into the documents are selected.
            strSql = "SELECT numCdCliente, strNombre, strNif, numCdFormaPago, numCdCtaBancaria, numCdDomiEnvio FROM Clientes WHERE numCdCliente=" & slueViewNombre.GetFocusedRowCellValue("numCdCliente")
            dtClient = objFunciones.LlenarDataTable(strSql, False, Nothing)
            ' If no Clientes row matches, none of the updates run. Control then falls through to
            ' the contact-field fill and the popup at the end of the method.
            If dtClient.Rows.Count > 0 Then
                drClient = dtClient.Rows(0)
                ' The event's current customer is read before CRM_Eventos is updated further down.
                ' If it were read after that update, it would return the new customer, and the VAT
                ' check would compare the customer with itself.
                nIdClienteReal = CLng(objFunciones.QuitarNuloN(objFunciones.Vinculo("CRM_Eventos", "nCdCliente", "numID", nIdEvento, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)))
                nIdClienteNuevo = CLng(drClient("numCdCliente"))
                ' Address work is done only when the customer's default shipping address id is
                ' nonzero after QuitarNuloN. Otherwise the display is cleared in the Else branch.
                If objFunciones.QuitarNuloN(drClient("numCdDomiEnvio")) <> 0 Then
                    ' Reloads slueDomiEnvio's list with this customer's addresses before its
                    ' EditValue is set at the end of this branch.
                    objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
                    ' Each address field is a separate Vinculo lookup on DomEnvioClien, keyed by
                    ' the customer's default numIdDomEnvio.
                    strDomici = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", drClient("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strCodPos = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", drClient("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strPoblaci = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", drClient("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strProvinc = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", drClient("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    strNombre = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", drClient("numCdDomiEnvio"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                    ' Example: name N, street D, postcode C, town P and province R give "N    D
                    ' C   P   R", with four spaces after the name and three between the others.
                    ' This string is what gets written into the documents below.
                    strDomicilio = strNombre & "    " & strDomici & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc
                    txtInfoDomicilio.Text = strNombre & "    " & strDomici & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc
                    slueDomiEnvio.EditValue = drClient("numCdDomiEnvio")
                Else
                    ' With no default address, the text is emptied and the lookup is set to 0.
                    txtInfoDomicilio.Text = ""
                    slueDomiEnvio.EditValue = 0
                End If

                'Actualizar PreClientes
                strSql = "UPDATE PreClientes SET numCdCliente=" & drClient("numCdCliente") _
                    & ", strNomCliente='" & Replace(drClient("strNombre").ToString(), "'", "''") & "', strNifCif='" _
                    & Replace(objFunciones.QuitarNulo(drClient("strNif")), "'", "''") & "', numCdFormaPago=" _
                    & objFunciones.QuitarNuloN(drClient("numCdFormaPago")) & ", numIdDomEnvio=" _
                    & objFunciones.QuitarNuloN(drClient("numCdDomiEnvio")) & ", numCdCtaBancaria=" _
                    & objFunciones.QuitarNuloN(drClient("numCdCtaBancaria")) & ", strDomicilio='" _
                    & Replace(strDomicilio, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar PedClientes
                strSql = "UPDATE PedClientes SET numCdCliente=" & drClient("numCdCliente") _
                    & ", strNomCliente='" & Replace(drClient("strNombre").ToString(), "'", "''") & "', strNifCif='" _
                    & Replace(objFunciones.QuitarNulo(drClient("strNif")), "'", "''") & "', numCdFormaPago=" _
                    & objFunciones.QuitarNuloN(drClient("numCdFormaPago")) & ", numIdDomEnvio=" _
                    & objFunciones.QuitarNuloN(drClient("numCdDomiEnvio")) & ", numCdCtaBancaria=" _
                    & objFunciones.QuitarNuloN(drClient("numCdCtaBancaria")) & ", strDomicilio='" _
                    & Replace(strDomicilio, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar AlbClientes
                strSql = "UPDATE AlbClientes SET numCdCliente=" & drClient("numCdCliente") _
                    & ", strNomCliente='" & Replace(drClient("strNombre").ToString(), "'", "''") & "', strNifCif='" _
                    & Replace(objFunciones.QuitarNulo(drClient("strNif")), "'", "''") & "', numCdFormaPago=" _
                    & objFunciones.QuitarNuloN(drClient("numCdFormaPago")) & ", numIdDomEnvio=" _
                    & objFunciones.QuitarNuloN(drClient("numCdDomiEnvio")) & ", numCdCtaBancaria=" _
                    & objFunciones.QuitarNuloN(drClient("numCdCtaBancaria")) & ", strDomicilio='" _
                    & Replace(strDomicilio, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar FacClientes
                strSql = "UPDATE FacClientes SET numCdCliente=" & drClient("numCdCliente") _
                    & ", strNomCliente='" & Replace(drClient("strNombre").ToString(), "'", "''") & "', strNifCif='" _
                    & Replace(objFunciones.QuitarNulo(drClient("strNif")), "'", "''") & "', numCdFormaPago=" _
                    & objFunciones.QuitarNuloN(drClient("numCdFormaPago")) & ", numIdDomEnvio=" _
                    & objFunciones.QuitarNuloN(drClient("numCdDomiEnvio")) & ", numCdCtaBancaria=" _
                    & objFunciones.QuitarNuloN(drClient("numCdCtaBancaria")) & ", strDomicilio='" _
                    & Replace(strDomicilio, "'", "''") & "' WHERE numIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar CRM_Eventos
                strSql = "UPDATE CRM_Eventos SET nCdCliente=" & drClient("numCdCliente") _
                    & " WHERE numID=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar CRM_HojasRuta
                strSql = "UPDATE CRM_HojasRuta SET strNombreCliente='" & Replace(drClient("strNombre").ToString(), "'", "''") _
                    & "' WHERE nIdEvento=" & nIdEvento
                objFunciones.ExecuteSql(strSql, False, Nothing)

                'Actualizar Abonos
                strSql = "SELECT * FROM FacClientes WHERE numIdEvento=" & nIdEvento
                dtClient = objFunciones.LlenarDataTable(strSql, False, Nothing)
                If dtClient.Rows.Count > 0 Then
                    drClient = dtClient.Rows(0)
                    For Each drClient In dtClient.Rows
                        ' VtosClientes rows are matched by invoice number rather than event id, so
                        ' every row with that strNumFactura is updated.
                        strSql = "UPDATE VtosClientes SET numCdCliente=" & drClient("numCdCliente") & ", strNombre='" & Replace(drClient("strNomCliente").ToString(), "'", "''") & "', numCdCtaBancaria=" & objFunciones.QuitarNuloN(drClient("numCdCtaBancaria")) & " WHERE strNumFactura='" & Replace(drClient("strNumFactura").ToString(), "'", "''") & "'"
                        objFunciones.ExecuteSql(strSql, False, Nothing)
                    Next
                End If

                ' The previous customer's VAT type and regime are compared with the new
                ' customer's. The warning label is shown when either differs and hidden when both
                ' match.
                Dim nCdTipoIvaCabe As Integer = CInt(objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nIdClienteReal, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
                Dim strCdRegiIvaCabe As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nIdClienteReal, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                Dim nCdTipoIvaDomi As Integer = CInt(objFunciones.Vinculo("Clientes", "numTipoIva", "numCdCliente", nIdClienteNuevo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing))
                Dim strCdRegiIvaDomi As String = objFunciones.Vinculo("Clientes", "strRegiIva", "numCdCliente", nIdClienteNuevo, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
                ' Example: old type 1 and new type 1 hide the label here. If the regimes are "A"
                ' and "B", the next line shows it again. The next line can only turn the label on,
                ' never off.
                lblInfoTipoIvaDistinto.Visible = (nCdTipoIvaCabe <> nCdTipoIvaDomi)
                If strCdRegiIvaCabe <> strCdRegiIvaDomi Then lblInfoTipoIvaDistinto.Visible = True

                ' Opens the address drop-down so the user can confirm or change the address. Exit
                ' Sub skips the contact-field fill below, so on this path the email and phone
                ' boxes are left as they are.
                slueDomiEnvio.ShowPopup()
                Exit Sub
            End If
        Else
            ' With no event, the address list is loaded first. The customer's default
            ' numCdDomiEnvio from Clientes is then set as EditValue. The address lookups below key
            ' on slueDomiEnvio.EditValue, so they must follow that assignment.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, slueViewNombre.GetFocusedRowCellValue("numCdCliente"), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            slueDomiEnvio.EditValue = objFunciones.Vinculo("Clientes", "numCdDomiEnvio", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
            strDomici = objFunciones.Vinculo("DomEnvioClien", "strDomici", "numIdDomEnvio", slueDomiEnvio.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            strCodPos = objFunciones.Vinculo("DomEnvioClien", "strCodPos", "numIdDomEnvio", slueDomiEnvio.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            strPoblaci = objFunciones.Vinculo("DomEnvioClien", "strPoblaci", "numIdDomEnvio", slueDomiEnvio.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            strProvinc = objFunciones.Vinculo("DomEnvioClien", "strProvinc", "numIdDomEnvio", slueDomiEnvio.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            strNombre = objFunciones.Vinculo("DomEnvioClien", "strNombre", "numIdDomEnvio", slueDomiEnvio.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
            txtInfoDomicilio.Text = strNombre & "    " & strDomici & "   " & strCodPos & "   " & strPoblaci & "   " & strProvinc
        End If

        ' Only empty boxes are filled, so values already typed are kept. Each value is its own
        ' Clientes lookup by the focused customer id.
        If txtEmail.Text = "" Then txtEmail.Text = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If txtTelfono1.Text = "" Then txtTelfono1.Text = objFunciones.Vinculo("Clientes", "strTelefo", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If txtTelfono2.Text = "" Then txtTelfono2.Text = objFunciones.Vinculo("Clientes", "strMovil", "numCdCliente", slueViewNombre.GetFocusedRowCellValue("numCdCliente"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)
        ' Reached when there is no event, or when the event's selected customer was not found in
        ' Clientes.
        slueDomiEnvio.ShowPopup()

    End Sub
End Class
