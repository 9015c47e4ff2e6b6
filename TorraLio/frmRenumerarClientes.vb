''' <summary>
''' Renumbers customer codes and rebuilds each customer's ledger account from the new code, either
''' for all customers in one pass or for one chosen customer, and carries each change through every
''' table that refers to the customer. The button handler picks the path from the selected tab. The
''' first tab runs Cambiar, which checks the starting code against the current highest code before
''' RenumerarClientes runs. The other tab runs Renumerar, which checks the picked customer and a
''' free target code before CambiarCodigoCliente runs. Both paths build the "43" account the same
''' way and find every row by the old code or the old account, read before any change.
''' </summary>
Public Class frmRenumerarClientes

    Private Sub Cambiar()

        ' Refuse a start below the highest code. New codes run from start+1 upward, so with start
        ' at or above the highest they never land on a code still waiting to be moved. The highest
        ' is read again here, as an earlier renumbering in this session may have raised it.
        txtCodigoMasAlto.EditValue = objFunciones.VinculoSuma("numCdCliente", "Clientes", "", "MAX")
        If txtCodigo.EditValue < txtCodigoMasAlto.EditValue Then
            objMsgBoxVoz.Show("El Código Inicial Debe ser Mayor que el Código Más Alto")
            txtCodigo.Focus()
        Else
            ' A start equal to the highest code passes, since the first code given out is start+1.
            RenumerarClientes()
        End If

    End Sub

    ''' <summary>
    ''' Gives every customer a new consecutive code in ascending order of its old one. With a start
    ''' of 1000, the lowest code becomes 1001, the next becomes 1002, and so on. All rows are read
    ''' into dtC before the loop. Each row therefore still holds its old code and old account when
    ''' its updates run, and no renumbered row is read again.
    ''' </summary>
    Private Sub RenumerarClientes()

        Dim nCodigo As Long
        Dim NuevoCod As Long
        Dim ContRegistros As Long

        Dim NumAck As New DevExpress.XtraEditors.TextEdit()
        Dim strCtaNueva As String

        Dim strSql As String
        Dim dtC As DataTable
        Dim drCliente As DataRow

        strSql = "SELECT numCdCliente, strCtaContable, strNif, strNombre " &
                        "FROM Clientes ORDER BY numCdCliente"

        dtC = objFunciones.LlenarDataTable(strSql)
        ' An empty Clientes table skips the loop but still shows the success message.
        If dtC.Rows.Count > 0 Then

            drCliente = dtC.Rows(0)

            For Each drCliente In dtC.Rows
                ContRegistros = ContRegistros + 1
                lblInfo1.Text = "Renumerando Cliente " & ContRegistros & " de " & dtC.Rows.Count
                ' Lets the form repaint the progress label while the long run of statements goes
                ' on.
                Application.DoEvents()

                nCodigo = drCliente.Item("numCdCliente")

                ' ContRegistros is already 1 for the first row, so the start code itself is never
                ' given out.
                NuevoCod = txtCodigo.EditValue + ContRegistros

                ' NumAck is only a string buffer. Clearing it makes the PadRight below yield
                ' nothing but zeros.
                NumAck.Text = ""

                ' Str puts a leading space before a positive number, so Len counts one more than
                ' its digits. The zero run is then DigitosConta-2-digits long, and the whole
                ' account is DigitosConta characters. With DigitosConta 10 and code 501, Len("
                ' 501") is 4 and the width is 5, giving 4300000501. A code longer than
                ' DigitosConta-2 digits gives a negative width, and PadRight throws.
                NumAck.Text = "43" & NumAck.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(NuevoCod)), "0") & NuevoCod
                strCtaNueva = NumAck.Text

                objFunciones.ExecuteSql("UPDATE Clientes SET numCdCliente=" & NuevoCod & ", strCtaContable='" & strCtaNueva & "' WHERE numCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & NuevoCod & " WHERE nCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)

                ' Type filters like this one move only rows of the listed kinds. Rows of other
                ' types that carry the same number keep it.
                objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & NuevoCod & " WHERE numCodCliPro=" & nCodigo &
                                        " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')")

                ' Unlike the single-customer path, this moves every BancosClientes row with the
                ' old number, whatever its strTipo.
                objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & NuevoCod & " WHERE numCPRTA=" & nCodigo)

                objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCodigo & " AND strTipo='Cobro'")

                ' Cash movements store the account next to the code, so both change together.
                objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & NuevoCod & ", strCuentaConta='" & strCtaNueva & "' WHERE numCodigo=" & nCodigo &
                                        " AND bolCobro=1")

                objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)

                objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & NuevoCod & " WHERE numIdCliente=" & nCodigo)

                objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCodigo & " AND sTipo='Cliente'")

                objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)

                objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)

                objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCodigo & " AND strTipo='Cliente'")

                objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)


                objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)


                objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCodigo)
                objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCodigo)

                ' A Sage tb
                objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strCtaNueva & "' WHERE subcta='" & drCliente.Item("strCtaContable") & "'")
                objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strCtaNueva & "' WHERE contra='" & drCliente.Item("strCtaContable") & "'")

                objFunciones.ExecuteSql("UPDATE ClientesArticulos SET numCdCliente='" & NuevoCod & "' WHERE numCdCliente=" & nCodigo)
                ' Each lookup by account uses strCtaContable from drCliente, the value read before
                ' the customer row was changed, so the old accounting rows are still found.
                objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strCtaNueva & "' WHERE cod='" & drCliente.Item("strCtaContable") & "'")
                ' The old sub-account is dropped, and a new non-editable one is inserted under the
                ' customer's name. The single-customer path instead renames the existing row.
                objFunciones.ExecuteSql("DELETE FROM SubCuentas WHERE strCodigo='" & drCliente.Item("strCtaContable") & "'")
                AltaSubCuenta(NuevoCod, drCliente.Item("strNombre"))

            Next
        End If

        objMsgBoxVoz.Show("Proceso realizado con éxito")
    End Sub

    ''' <summary>
    ''' Inserts a non-editable sub-account. strEpigrafe takes the first two characters of the
    ''' account, "43".
    ''' </summary>
    Public Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)

        Dim NumAck As New DevExpress.XtraEditors.TextEdit()
        NumAck.Text = ""

        ' The base is "43" followed by DigitosConta-2 zeros, with no code appended. The code is
        ' added to this base afterwards.
        NumAck.Text = "43" & NumAck.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2, "0")
        Dim nCtaNueva As Long = NumAck.Text
        ' Codigo is added as a number, not appended. With DigitosConta 10 the base is 4300000000,
        ' so 501 gives 4300000501, the same account the bulk path builds.
        nCtaNueva = nCtaNueva + Codigo

        Dim strSQL As String
        ' The title passes through CaracterNoValido before it goes between the quotes. The account
        ' code is numeric and goes in as is.
        strSQL = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe)" &
            " VALUES ('" & nCtaNueva & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Strings.Left(nCtaNueva, 2) & "')"
        objFunciones.ExecuteSql(strSQL)
    End Sub

    ''' <summary>
    ''' Fills the customer lookup and shows the current highest code, which the first tab checks the
    ''' start against.
    ''' </summary>
    Private Sub frmRenumerarClientes_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me)

        ' Carga Grid Clientes
        objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente")

        Dim strSql As String
        Dim dT As DataTable
        Dim drSerie As DataRow

        ' An aggregate without GROUP BY returns one row even on an empty table. There nCodigo is
        ' NULL, so the field receives DBNull.
        strSql = "SELECT MAX(numCdCliente) AS nCodigo FROM Clientes"

        dT = objFunciones.LlenarDataTable(strSql)
        If dT.Rows.Count > 0 Then
            drSerie = dT.Rows(0)
            txtCodigoMasAlto.EditValue = drSerie.Item("nCodigo")
        End If

    End Sub

    ''' <summary>
    ''' Single-customer path. It needs a picked customer and a non-zero target code that no customer
    ''' holds yet.
    ''' </summary>
    Private Sub Renumerar()

        If (slueDeCliente.Text = "") Then
            objMsgBoxVoz.Show("Seleccione un Cliente")
            slueDeCliente.ShowPopup()
        Else
            Dim nCdViejo As Long

            If txtCodigoNuevo.EditValue = 0 Then
                objMsgBoxVoz.Show("Introduzca el Código Nuevo")
                txtCodigoNuevo.Focus()
            Else
                ' A non-zero result from Vinculo is taken to mean the code is already in use.
                Dim ExisteCliente As Long = objFunciones.Vinculo("Clientes", "numCdCliente", "numCdCliente", txtCodigoNuevo.EditValue)
                If ExisteCliente <> 0 Then
                    objMsgBoxVoz.Show("El Código NO está Libre")
                    txtCodigoNuevo.EditValue = 0
                    txtCodigoNuevo.Focus()
                Else
                    Dim drV As Object
                    drV = slueDeCliente.Properties.GetRowByKeyValue(slueDeCliente.EditValue)
                    ' The old code is the first column of the row behind the picked lookup value.
                    nCdViejo = CLng(CStr(drV.Row.ItemArray(0)))

                    CambiarCodigoCliente(nCdViejo)

                    ' After the move, the target is cleared and the lookup is reloaded so it lists
                    ' the new code. The lookup is then opened again for the next customer.
                    txtCodigoNuevo.EditValue = 0
                    objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente")
                    slueDeCliente.ShowPopup()

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Moves one customer, and everything tied to it, to the code in txtCodigoNuevo. If no customer
    ''' has nCdViejo, nothing is changed. Unlike the bulk path, the target's digit count is not
    ''' checked against the highest code here, only against existing customers.
    ''' </summary>
    Private Sub CambiarCodigoCliente(ByVal nCdViejo As Long)
        Dim strCtaNueva As String

        Dim NuevoCod As Long

        Dim NumAck As New DevExpress.XtraEditors.TextEdit()

        Dim strSql As String
        Dim dtC As DataTable
        Dim drCliente As DataRow

        strSql = "SELECT numCdCliente, strCtaContable, strNif, strNombre " &
                        "FROM Clientes WHERE numCdCliente=" & nCdViejo

        dtC = objFunciones.LlenarDataTable(strSql)
        If dtC.Rows.Count > 0 Then

            drCliente = dtC.Rows(0)

            NuevoCod = txtCodigoNuevo.EditValue
            ' Reassigned from the fetched row, which was selected by this same value, so it does
            ' not change.
            nCdViejo = drCliente.Item("numCdCliente")

            NumAck.Text = ""

            ' Same formula as the bulk path, fed straight from txtCodigoNuevo.EditValue. Four
            ' digits with DigitosConta 10 give 43 + 0000 + code.
            NumAck.Text = "43" & NumAck.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 1 - Len(Str(txtCodigoNuevo.EditValue)), "0") & txtCodigoNuevo.EditValue
            strCtaNueva = NumAck.Text

            objFunciones.ExecuteSql("UPDATE Clientes SET numCdCliente=" & NuevoCod & ", strCtaContable='" & strCtaNueva & "' WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE CRM_Eventos Set nCdCliente=" & NuevoCod & " WHERE nCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PreClientes Set numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE PedClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE AlbClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FacClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)

            objFunciones.ExecuteSql("UPDATE Anulaciones_Docu SET numCodCliPro=" & NuevoCod & " WHERE numCodCliPro=" & nCdViejo &
                                    " AND (strTipoDocu='Ped_Venta' OR strTipoDocu='Pre_Venta')")

            ' The bank screen saves its rows with an empty strTipo, so those move along with the
            ' 'Cliente' ones.
            objFunciones.ExecuteSql("UPDATE BancosClientes SET numCPRTA=" & NuevoCod & " WHERE numCPRTA=" & nCdViejo & " AND (strTipo='Cliente' OR ISNULL(strTipo,'')='')")

            objFunciones.ExecuteSql("UPDATE Caja_Docu SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Cobro'")

            objFunciones.ExecuteSql("UPDATE CajaMovi SET numCodigo=" & NuevoCod & ", strCuentaConta='" & strCtaNueva & "' WHERE numCodigo=" & nCdViejo _
                                    & " AND bolCobro=1")

            objFunciones.ExecuteSql("UPDATE ConCliente SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DomEnvioClien SET numIdCliente=" & NuevoCod & " WHERE numIdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE DtosEspeciales SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCdViejo & " AND sTipo='Cliente'")
            objFunciones.ExecuteSql("UPDATE etiquetas SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE EtiTranspo SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE FP_NoAceptadas SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCdViejo & " AND strTipo='Cliente'")
            objFunciones.ExecuteSql("UPDATE RemCliPagare SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE RemesasCli SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE Ventas_Clientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosAgruCli SET numCodigo=" & NuevoCod & " WHERE numCodigo=" & nCdViejo)
            objFunciones.ExecuteSql("UPDATE VtosClientes SET numCdCliente=" & NuevoCod & " WHERE numCdCliente=" & nCdViejo)

            ' XDiario, XSUBCTA and SubCuentas are all matched on the old account held in
            ' drCliente, read before the customer row changed.
            objFunciones.ExecuteSql("UPDATE XDiario SET subcta='" & strCtaNueva & "' WHERE subcta='" & drCliente.Item("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE XDiario SET contra='" & strCtaNueva & "' WHERE contra='" & drCliente.Item("strCtaContable") & "'")
            objFunciones.ExecuteSql("UPDATE XSUBCTA SET cod='" & strCtaNueva & "' WHERE cod='" & drCliente.Item("strCtaContable") & "'")

            objFunciones.ExecuteSql("UPDATE ClientesArticulos SET numCdCliente='" & NuevoCod & "' WHERE numCdCliente=" & nCdViejo)

            ' Renames the existing sub-account in place. Its title and flags stay as they were,
            ' unlike the delete-and-insert of the bulk path.
            objFunciones.ExecuteSql("UPDATE SubCuentas SET strCodigo='" & strCtaNueva & "' WHERE strCodigo='" & drCliente.Item("strCtaContable") & "'")

        End If

    End Sub

    Private Sub nbRenumerar_Click(sender As Object, e As EventArgs) Handles nbRenumerar.Click

        ' Page 0 renumbers all customers. Any other page changes the picked one.
        If TabPane.SelectedPageIndex = 0 Then
            Cambiar()
        Else
            Renumerar()
        End If

    End Sub

    Private Sub slueDeCliente_CloseUp(sender As Object, e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles slueDeCliente.CloseUp

    End Sub

    Private Sub slueDeCliente_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueDeCliente.Closed
        Dim drS As Object
        ' Shows the picked customer's current code. When the value matches no row, the label keeps
        ' its previous text.
        drS = slueDeCliente.Properties.GetRowByKeyValue(slueDeCliente.EditValue)
        If drS IsNot Nothing Then
            lblCodviejo.Text = CStr(drS.Row.ItemArray(0))
        End If
    End Sub

    Private Sub frmRenumerarClientes_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Releases the form's controls through DisposeAll, then the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()

    End Sub

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

End Class
