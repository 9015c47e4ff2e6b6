Option Strict Off
Option Explicit On

Public Class frmDarAltaCliente

    ''' <summary>
    ''' Runs on every activation, not only the first, so returning to this form always puts the
    ''' cursor back in the name field.
    ''' </summary>
    Private Sub frmDarAltaCliente_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtNombre.Focus()
    End Sub

    Private Sub frmDarAltaCliente_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub Crear()

        ' The client code is set first because the audit message, the ledger subaccount and the
        ' UPDATE statements that follow all read txtCodigo.EditValue.
        txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Clientes", "numCdCliente")
        Dim mensaje As String = "ALTA" & vbCrLf & CStr(txtCodigo.EditValue) & " " & txtNombre.Text & "     Fecha: " & Now
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CLIENTES", CStr(txtCodigo.EditValue), mensaje)
        AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
        ' AltaDomicilio and AsignaValoresDefecto come after Crear_Registro because both issue
        ' UPDATE statements against the Clientes row with this code, and an UPDATE that matches no
        ' row changes nothing.
        objFunciones.Crear_Registro(Me, "Clientes")
        AltaDomicilio()

        AsignaValoresDefecto()

    End Sub
    Private Sub AsignaValoresDefecto()

        ' Only the first row of ValoresPorDefecto is used. If the table is empty, the new client
        ' keeps whatever values it was created with.
        Dim codigo As String = "SELECT * FROM ValoresPorDefecto"
        Dim registro As DataRow
        Dim DtbMaestro As DataTable = objFunciones.LlenarDataTable(codigo, False, Nothing)
        Dim Sql As String
        Dim numRepre As Long
        If DtbMaestro.Rows.Count > 0 Then
            registro = DtbMaestro.Rows(0)
            ' Each default column, mostly named with a trailing C, is copied into the matching
            ' Clientes column. Text values are quoted and numeric values from QuitarNuloN are
            ' written bare.
            Sql = "strRegiIva='" & objFunciones.QuitarNulo(registro("strRegiIvaC")) & "'"
            Sql = Sql & ", strFormatoPresu='" & objFunciones.QuitarNulo(registro("strFormatoPre")) & "'"
            Sql = Sql & ", strFormatoPedi='" & objFunciones.QuitarNulo(registro("strFormatoPed")) & "'"
            Sql = Sql & ", strFormatoAlba='" & objFunciones.QuitarNulo(registro("strFormatoAlb")) & "'"
            Sql = Sql & ", strFormatoFactu='" & objFunciones.QuitarNulo(registro("strFormatoFac")) & "'"
            Sql = Sql & ", strSeriePre='" & objFunciones.QuitarNulo(registro("strSeriePre")) & "'"
            Sql = Sql & ", strSeriePed='" & objFunciones.QuitarNulo(registro("strSeriePed")) & "'"
            Sql = Sql & ", strSerieAlb='" & objFunciones.QuitarNulo(registro("strSerieAlb")) & "'"
            Sql = Sql & ", strSerieFac='" & objFunciones.QuitarNulo(registro("strSerieFac")) & "'"
            Sql = Sql & ", numCdFormaPago=" & objFunciones.QuitarNuloN(registro("numFormaPagoC"))
            ' When the user belongs to a group (nIdGrupoUsuario not 0), the representative is the
            ' one in Representantes whose numCdUsuario equals the current user number, instead of
            ' the default representative.
            If objConfiguracion.struConfiUsuarios.nIdGrupoUsuario <> 0 Then   'es representante
                numRepre = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)
                Sql = Sql & ", numCdRepresentante=" & numRepre
            Else
                Sql = Sql & ", numCdRepresentante=" & objFunciones.QuitarNuloN(registro("numRepresentanteC"))
            End If
            Sql = Sql & ", numCdTransportista=" & objFunciones.QuitarNuloN(registro("numTransportistaC"))
            Sql = Sql & ", numTipoIva=" & objFunciones.QuitarNuloN(registro("numTipoIvaC"))
            Sql = Sql & ", numCdAlmacen=" & objFunciones.QuitarNuloN(registro("numAlmacenC"))
            Sql = Sql & ", numCdCtaBancaria=" & objFunciones.QuitarNuloN(registro("numBancoC"))
            Sql = Sql & ", numTarifa=" & objFunciones.QuitarNuloN(registro("numTarifa"))
            codigo = "UPDATE Clientes SET " & Sql & " WHERE numCdCliente=" & txtCodigo.EditValue
            objFunciones.ExecuteSql(codigo, False, Nothing)
        End If
    End Sub
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs)

        ' With an empty postal code the town, province and country fields are left as the user
        ' typed them.
        If txtCodPos.Text = "" Then
            Exit Sub
        End If

        ' Each control's Tag names the CodPos column to read, matched on strCodigo. The same
        ' pattern appears in the CIF check, where the second argument is the column returned.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

        ' The three checks run one after another, and each moves focus again, so only the country
        ' check decides where focus ends: txtEmail if a country was found, otherwise txtPais.
        If txtPoblacion.Text <> "" Then
            txtEmail.Focus()
        Else
            txtPoblacion.Focus()
        End If
        If txtProvincia.Text <> "" Then
            txtEmail.Focus()
        Else
            txtProvincia.Focus()
        End If

        If txtPais.Text <> "" Then
            txtEmail.Focus()
        Else
            txtPais.Focus()
        End If

    End Sub
    Private Sub AltaSubCuenta(ByVal Codigo As String, ByVal Titulo As String)

        Dim Sql As String

        ' The field is emptied so that PadRight pads an empty string and produces only zeros
        ' between the "43" prefix and the code.
        txtCtaContable.Text = ""
        ' The width is DigitosConta minus 2 for the prefix minus the code length. For example,
        ' DigitosConta 10 and code "57" give 6 zeros, so the result is "4300000057". If the code
        ' is longer than DigitosConta minus 2, the width is negative and PadRight throws.
        txtCtaContable.Text = "43" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 2 - Len(Codigo), "0"c) & Codigo
        ' Any existing subaccount with the same code is removed first, so the INSERT below does
        ' not create a second row for it.
        Sql = "DELETE FROM SubCuentas WHERE strCodigo='" & txtCtaContable.Text & "'"
        objFunciones.ExecuteSql(Sql, False, Nothing)
        ' strEpigrafe takes the first two characters of the account, which are always "43" here.
        ' bolNoEditar is set to 1.
        Sql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & txtCtaContable.Text & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Strings.Left(txtCtaContable.Text, 2) & "')"
        objFunciones.ExecuteSql(Sql, False, Nothing)

    End Sub
    Private Sub AltaDomicilio()
        Dim Sql As String
        Dim numIdDomEnvio As Object
        Dim campos As String
        Dim valores As String
        Dim DtbDom As DataTable

        Sql = "SELECT * FROM DomEnvioClien WHERE numIdCliente=" & CInt(txtCodigo.EditValue)
        DtbDom = objFunciones.LlenarDataTable(Sql, False, Nothing)
        ' A shipping address is created only when the client has none yet, so a repeated call does
        ' not add a duplicate.
        If DtbDom.Rows.Count = 0 Then
            numIdDomEnvio = objFunciones.ContadorPorMaximo("DomEnvioClien", "numIdDomEnvio")
            campos = "numIdDomEnvio"
            valores = numIdDomEnvio
            campos = campos & ",numIdCliente"
            valores = valores & "," & CInt(txtCodigo.EditValue)
            campos = campos & ",strNombre"
            valores = valores & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(txtNombre.Text)) & "'"
            campos = campos & ",strNif"
            ' Fields that don't go through CaracterNoValido have single quotes doubled for the SQL
            ' literal, so O'Neil becomes 'O''Neil'.
            valores = valores & ",'" & objFunciones.QuitarNulo(txtCif.Text).Replace("'", "''") & "'"
            campos = campos & ",strDomici"
            valores = valores & ",'" & objFunciones.CaracterNoValido(txtDomicilio.Text) & "'"
            campos = campos & ",strCodPos"
            valores = valores & ",'" & objFunciones.QuitarNulo(txtCodPos.Text).Replace("'", "''") & "'"
            campos = campos & ",strPoblaci"
            valores = valores & ",'" & objFunciones.CaracterNoValido(txtPoblacion.Text) & "'"
            campos = campos & ",strProvinc"
            valores = valores & ",'" & objFunciones.CaracterNoValido(txtProvincia.Text) & "'"
            campos = campos & ",strPais"
            valores = valores & ",'" & objFunciones.CaracterNoValido(txtPais.Text) & "'"
            campos = campos & ",strTelefo"
            valores = valores & ",'" & objFunciones.QuitarNulo(txtTel.Text).Replace("'", "''") & "'"
            Sql = "INSERT INTO DomEnvioClien (" & campos & ") VALUES (" & valores & ")"
            objFunciones.ExecuteSql(Sql, False, Nothing)


            ' The new address id is then linked to the client as its shipping address.
            ' numIdDomEnvio is an Object, so it is converted with CInt here.
            Sql = "UPDATE Clientes SET numCdDomiEnvio=" & CInt(numIdDomEnvio) & " WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
            objFunciones.ExecuteSql(Sql, False, Nothing)
        End If
    End Sub
    Private Sub cmdCrear_Click(sender As Object, e As EventArgs) Handles cmdCrear.Click
        Dim Cliente As String

        ' The checks run in this order. The first missing or invalid field shows its message,
        ' takes focus, and stops the creation.
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If
        If txtDomicilio.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Domicilio", False, False, False, "", "")
            txtDomicilio.Focus()
            Exit Sub
        End If
        If txtCif.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el C.I.F.", False, False, False, "", "")
            txtCif.Focus()
            Exit Sub
        End If

        ' A non-empty result means some client already has this strNif, so the same CIF cannot be
        ' registered twice.
        Cliente = objFunciones.Vinculo("Clientes", "strNif", "strNif", txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)
        If Cliente <> "" Then
            objMsgBoxVoz.Show("El C.I.F. ya existe, Introduzca otro", False, False, False, "", "")
            txtCif.Focus()
            Exit Sub
        End If
        If txtCodPos.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Código Postal", False, False, False, "", "")
            txtCodPos.Focus()
            Exit Sub
        End If
        If txtPoblacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Población", False, False, False, "", "")
            txtPoblacion.Focus()
            Exit Sub
        End If
        If txtProvincia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca la Provincia", False, False, False, "", "")
            txtProvincia.Focus()
            Exit Sub
        End If
        If txtPais.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el País", False, False, False, "", "")
            txtPais.Focus()
            Exit Sub
        End If
        ' The form closes only after the full creation sequence finishes. Its Closed handler then
        ' releases the form's resources.
        Crear()
        Close()


    End Sub

    Private Sub frmDarAltaCliente_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' DisposeAll runs before the form's own Dispose, so it still has access to the form when
        ' it is called.
        objFunciones.DisposeAll(Me)
        Dispose()
    End Sub

End Class
