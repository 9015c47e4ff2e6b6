' Renumbers suppliers, either all at once from a starting code upwards or one at a time to a
' chosen free code. Each change rewrites the supplier code and its derived ledger account in every
' table this form updates. The button handler picks the path by tab: the first page runs Cambiar,
' which checks the start code and then calls RenumerarDesdeCodigoInicial, and the other runs
' Renumerar, which checks its inputs and then calls CambiarCodigoProveedor. Both paths read the
' supplier row before any update, so the old code and old account stay available for every later
' statement. The form load stores the current highest code, which the bulk path checks against.
Imports DevExpress.XtraEditors

Public Class RenumerarProveedores

    ''' <summary>
    ''' A start code is accepted only if it is at least the highest existing code. Then each new
    ''' code (start + 1, start + 2, ...) is above every current code, so no update can land on a
    ''' code another supplier still holds. A DBNull highest code skips the check.
    ''' </summary>
    Private Sub Cambiar()
        If Not IsDBNull(txtCodigoMasAlto.EditValue) AndAlso (txtCodigo.EditValue < txtCodigoMasAlto.EditValue) Then
            objMsgBoxVoz.Show("El Código Inicial Debe ser Mayor que el Código Más Alto", False)
            txtCodigo.Focus()
        Else
            RenumerarDesdeCodigoInicial()
        End If

    End Sub
    ''' <summary>
    ''' Renumbers every supplier in ascending order of its current code, giving each the start code
    ''' plus its position. For each supplier it rewrites the code in related tables and moves
    ''' journal and subaccount references to the new account. It then replaces the SubCuentas row
    ''' through AltaSubCuentaProveedor instead of updating it in place.
    ''' </summary>
    Private Sub RenumerarDesdeCodigoInicial()
        Dim Cuenta As String
        Dim Codigo As Long
        Dim CodigoViejo As Long
        Dim txt As New TextEdit
        Dim sSql As String
        Dim dt As DataTable
        Dim dtrow As DataRow
        Dim iCont As Long
        sSql = "SELECT bolAcreedor, numCdProveedor, strCtaContable, strNif, strNombre FROM Proveedores ORDER BY numCdProveedor"
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dtrow = dt.Rows(0)
            ' Rows come from a snapshot taken before any update, so strCtaContable still holds the
            ' old account after Proveedores has been rewritten in the same pass.
            For Each dtrow In dt.Rows
                iCont += 1
                lblInfo1.Text = "Renumerando Proveedor " & iCont & " de " & dt.Rows.Count
                ' DoEvents lets the progress label repaint while the long loop runs.
                Application.DoEvents()
                Codigo = dtrow.Item("numCdProveedor")
                ' The first supplier gets the start code plus one. For example, start 500 with
                ' suppliers 3, 7 and 12 gives 501, 502 and 503.
                CodigoViejo = (txtCodigo.EditValue) + iCont
                txt.Text = ""
                ' Creditors get prefix 41 and others get 40. Str puts a leading space before
                ' positive numbers, so the zero count is DigitosConta - 2 - digits and the account
                ' is DigitosConta characters long. With DigitosConta 8 and code 503, Len(Str(503))
                ' is 4, which gives 3 zeros and 40000503.
                If dtrow.Item("bolAcreedor") = True Then
                    txt.Text = "41" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(CodigoViejo)), "0"c) & CodigoViejo
                Else
                    txt.Text = "40" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(CodigoViejo)), "0"c) & CodigoViejo
                End If
                Cuenta = txt.Text
                txt.Text = ""

                ' Each table is matched on the old code. Type filters limit the shared tables to
                ' supplier or payment rows, and CajaMovi and Proveedores also receive the new
                ' account.
                objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & CodigoViejo & " WHERE numCdProvedor=" & Codigo)
                objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & CodigoViejo & " WHERE numCPRTA=" & Codigo & " AND strTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & CodigoViejo & " WHERE numCodigo=" & Codigo & " AND strTipo='Pago'")
                objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & CodigoViejo & ", strCuentaConta='" & Cuenta & "' WHERE numCodigo=" & Codigo & " AND bolPago=1")
                objFunciones.ExecuteSql("UPDATE Proveedores SET numCdProveedor=" & CodigoViejo & ", strCtaContable='" & Cuenta & "' WHERE numCdProveedor=" & Codigo)
                objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & CodigoViejo & " WHERE numCdProve=" & Codigo)
                objFunciones.ExecuteSql("UPDATE PreProveedores Set numCdProvedor=" & CodigoViejo & " WHERE numCdProvedor=" & Codigo)
                objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & CodigoViejo & " WHERE numCdProvedor=" & Codigo)
                objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & CodigoViejo & " WHERE numCdProvedor=" & Codigo)
                objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & CodigoViejo & " WHERE numCodCliPro=" & Codigo & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')")
                objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & CodigoViejo & " WHERE numIdProve=" & Codigo)
                objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & CodigoViejo & " WHERE numCodigo=" & Codigo & " AND sTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & CodigoViejo & " WHERE numCodigo=" & Codigo & " AND strTipo='Proveedor'")
                objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & CodigoViejo & " WHERE numCodigo=" & Codigo)
                objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & CodigoViejo & " WHERE numCdProveedor=" & Codigo)

                ' Journal and subaccount-list rows are matched on the old account text from the
                ' snapshot, in both the subaccount and counterpart columns.
                objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & Cuenta & "' WHERE subcta='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")
                objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & Cuenta & "' WHERE contra='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")
                objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & Cuenta & "' WHERE cod='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")

                ' The old subaccount is deleted and a new one is inserted. The new row holds only
                ' the code, the supplier name as title, the no-edit flag and the epigraph.
                objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")
                AltaSubCuentaProveedor(CodigoViejo, dtrow.Item("strNombre"), dtrow.Item("bolAcreedor"))
            Next
        End If
        ' This message is shown even when the table has no suppliers.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False)
    End Sub
    ''' <summary>
    ''' The account is the padded prefix built from zero, converted to a number, with
    ''' Codigo then added arithmetically. For example, with DigitosConta 8,
    ''' the prefix is 40000000, and Codigo 503 gives 40000503. strEpigrafe takes the first two
    ''' characters of the account.
    ''' </summary>
    Public Sub AltaSubCuentaProveedor(Codigo As String, Titulo As String, bAcreedor As Boolean)
        Dim Cuenta As String
        Dim txt As New TextEdit
        Dim lCodigo As Long

        txt.Text = ""
        ' The prefix is built like the account in the renumbering loop, but with zero as the code.
        ' Adding Codigo therefore yields the same account text that the loop writes to Proveedores
        ' for the same code and flag.
        If bAcreedor = True Then
            txt.Text = "41" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(0)), "0"c) & 0
        Else
            txt.Text = "40" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(0)), "0"c) & 0
        End If
        lCodigo = txt.Text
        ' Codigo is a String parameter; the caller passes a Long, and it is converted implicitly
        ' for the addition.
        lCodigo += Codigo
        Cuenta = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) " & _
                                "VALUES ('" & lCodigo & _
                                "','" & objFunciones.CaracterNoValido(Titulo) & _
                                "',1,'" & Strings.Left(lCodigo, 2) & "')"
        objFunciones.ExecuteSql(Cuenta)

    End Sub

    Private Sub RenumerarProveedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sSql As String
        Dim dt As DataTable
        Dim dtRow As DataRow

        objFunciones.InicializaForm(Me)

        objSlueGrid.CargarCliPro(slueDeProveedorView, slueDeProveedor, "Proveedores", "numCdProveedor")

        ' MAX over an empty table still returns one row, holding NULL, which is why Cambiar tests
        ' for DBNull.
        sSql = "SELECT MAX(numCdProveedor) AS nCodigo FROM Proveedores"
        dt = objFunciones.LlenarDataTable(sSql)
        ' A nonzero row count is treated as True.
        If dt.Rows.Count Then
            dtRow = dt.Rows(0)
            txtCodigoMasAlto.EditValue = dtRow("nCodigo")
        End If

    End Sub

    ''' <summary>
    ''' Checks the selected supplier and the new code before moving that one supplier. Afterwards
    ''' the lookup is reloaded so it shows the new code, and reopened for the next pick.
    ''' </summary>
    Private Sub Renumerar()
        Dim CodigoViejo As Long
        Dim dtrow As DataRowView
        Dim c As Long

        If slueDeProveedor.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False)
            slueDeProveedor.ShowPopup()
            Exit Sub
        End If

        ' A new code of zero is treated as not entered; the fields are reset to zero after each
        ' outcome.
        If txtCodigoNuevo.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca el Código Nuevo", False)
            txtCodigoNuevo.Focus()
            Exit Sub
        End If

        ' A nonzero result from Vinculo is treated as the new code already being in use.
        c = objFunciones.Vinculo("Proveedores", "numCdProveedor", "numCdProveedor", txtCodigoNuevo.EditValue)

        If c Then
            objMsgBoxVoz.Show("El Código NO está Libre", False)
            txtCodigoNuevo.EditValue = 0
            txtCodigoNuevo.Focus()
            Exit Sub
        End If

        dtrow = slueDeProveedor.Properties.GetRowByKeyValue(slueDeProveedor.EditValue)
        ' The old code is taken from the first column of the lookup row whose key matches the
        ' selection.
        CodigoViejo = CLng(CStr(dtrow.Row.ItemArray(0)))

        CambiarCodigoProveedor(CodigoViejo)
        txtCodigoNuevo.EditValue = 0

        objSlueGrid.CargarCliPro(slueDeProveedorView, slueDeProveedor, "Proveedores", "numCdProveedor")
        slueDeProveedor.ShowPopup()

    End Sub
    ''' <summary>
    ''' Moves one supplier to the code in txtCodigoNuevo, updating the same tables as the bulk path.
    ''' Unlike that path, it renames the SubCuentas row in place, so the row's other columns are
    ''' kept. If no supplier has nCdViejo, nothing is changed.
    ''' </summary>
    Private Sub CambiarCodigoProveedor(nCdViejo As Long)
        Dim Cuenta As String
        Dim nCdNuevo As Long
        Dim txt As New TextEdit
        Dim sSql As String
        Dim dt As DataTable
        Dim dtrow As DataRow
        sSql = "SELECT bolAcreedor, numCdProveedor, strCtaContable, strNif, strNombre FROM Proveedores WHERE numCdProveedor=" & nCdViejo
        dt = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            dtrow = dt.Rows(0)
            nCdNuevo = txtCodigoNuevo.EditValue
            nCdViejo = dtrow.Item("numCdProveedor")


            txt.Text = ""
            ' Same account layout as the bulk path. For example, with DigitosConta 8, a creditor
            ' and new code 75, Len(Str(75)) is 3, which gives 4 zeros and 41000075.
            If dtrow.Item("bolAcreedor") = True Then
                txt.Text = "41" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(nCdNuevo)), "0"c) & nCdNuevo
            Else
                txt.Text = "40" & txt.Text.PadRight((objConfiguracion.struConfiGeneral.DigitosConta - 1) - Len(Str(nCdNuevo)), "0"c) & nCdNuevo
            End If
            Cuenta = txt.Text

            objFunciones.ExecuteSql("UPDATE AlbProveedores SET numCdProvedor=" & nCdNuevo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE BancosProveedores SET numCPRTA=" & nCdNuevo & " WHERE numCPRTA=" & nCdViejo & " AND strTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & nCdNuevo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Pago'")
            objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & nCdNuevo & ", strCuentaConta='" & Cuenta & "' WHERE numCodigo=" & nCdViejo & " AND bolPago=1")
            objFunciones.ExecuteSql("UPDATE Proveedores SET numCdProveedor=" & nCdNuevo & ", strCtaContable='" & Cuenta & "' WHERE numCdProveedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE ConProve SET numCdProve=" & nCdNuevo & " WHERE numCdProve=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PreProveedores Set numCdProvedor=" & nCdNuevo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PedProveedores SET numCdProvedor=" & nCdNuevo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FacProveedores SET numCdProvedor=" & nCdNuevo & " WHERE numCdProvedor=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & nCdNuevo & " WHERE numCodCliPro=" & nCdViejo & " AND (strTipoDocu='Ped_Compra' OR strTipoDocu='Pre_Compra')")
            objFunciones.ExecuteSql("UPDATE DomRecoProv SET numIdProve=" & nCdNuevo & " WHERE numIdProve=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & nCdNuevo & " WHERE numCodigo=" & nCdViejo & " AND sTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & nCdNuevo & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Proveedor'")
            objFunciones.ExecuteSql("UPDATE VtosAgruPro SET numCodigo=" & nCdNuevo & " WHERE numCodigo=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosProveedores SET numCdProveedor=" & nCdNuevo & " WHERE numCdProveedor=" & nCdViejo)

            ' The old account comes from the row read before Proveedores was updated, so it still
            ' matches the journal entries.
            objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & Cuenta & "' WHERE subcta='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")
            objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & Cuenta & "' WHERE contra='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")
            objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & Cuenta & "' WHERE cod='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")

            objFunciones.ExecuteSql("UPDATE SubCuentas SET strCodigo='" & Cuenta & "' WHERE strCodigo='" & objFunciones.CaracterNoValido(dtrow.Item("strCtaContable").ToString()) & "'")

        End If

    End Sub


    Private Sub nbRenumerar_Click(sender As Object, e As EventArgs) Handles nbRenumerar.Click
        ' The bulk loop calls DoEvents, which would let a second click start another run. The
        ' button stays disabled until Finally, which re-enables it even if a step throws.
        nbRenumerar.Enabled = False
        Try
            If TabPane.SelectedPageIndex = 0 Then
                Cambiar()
            Else
                Renumerar()
            End If
        Finally
            nbRenumerar.Enabled = True
        End Try
    End Sub

    Private Sub RenumerarProveedores_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Disposes the form's components through DisposeAll before disposing the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
