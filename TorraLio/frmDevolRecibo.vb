' Records the return of a customer receipt. After checking the date and asking for confirmation,
' it inserts a new maturity row into VtosClientes whose receipt number is the original followed by
' "/D", and flags the original receipt as returned in both VtosClientes and RemesasCli. It then
' posts a two-line journal entry and, when expenses were entered, inserts a second row suffixed
' "/G" for that amount. Every value is read from the form's labels and editors, so these must be
' filled before Devolver is pressed. All SQL is built by string concatenation, with text passed
' through TextoSql.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors

Public Class frmDevolRecibo

    Private Sub frmDevolRecibo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Defaults the return date to the current moment; the user may change it before
        ' confirming.
        dtFecha.EditValue = Now()
    End Sub

    Private Sub nbCerrar_ElementClick(sender As Object, e As NavElementEventArgs)
        Me.Close()
    End Sub

    Private Sub nbDevolver_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDevolver.ElementClick
        Dim VtosClientes As String
        Dim dtVtos As DataTable
        ' An empty or non-date value stops here, so no row or entry is written without a usable
        ' date.
        If IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca una Fecha", False, False, False, "", "")
            dtFecha.Focus()
            Exit Sub
        End If

        ' Only an explicit Yes continues; any other answer leaves the data untouched and the form
        ' open.
        If objMsgBoxVoz.Show("¿Desea Realizar la Devolución del Recibo?", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub

        'Creamos un nuevo vencimiento con el identificador /D
        Dim strCampos As String, strValores As String
        Dim lngNumVto As Long

        ' Columns and values are built as two parallel lists, so each column added to strCampos
        ' must have its value at the same position in strValores. For receipt "R15" the first
        ' value becomes 'R15/D'.
        strCampos = "strNumRecibo"
        strValores = "'" & TextoSql(lblRecibo.Text) & "/D'"

        strCampos = strCampos & ",strNumFactura"
        strValores = strValores & ",'" & TextoSql(lblFactura.Text) & "'"

        strCampos = strCampos & ",numCdCliente"
        strValores = strValores & ",'" & TextoSql(lblCdCliente.Text) & "'"

        strCampos = strCampos & ",strNombre"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(lblCliente.Text) & "'"

        ' The counter key is the table name followed by the year of the system clock, not of
        ' dtFecha, so numbering runs per calendar year.
        lngNumVto = objFunciones.Contador("VtosClientes" & Year(Now), "A")
        strCampos = strCampos & ",numIdVencimiento"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lngNumVto) & "'"

        strCampos = strCampos & ",numCdFormaPago"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lblCdFormaPago.Text) & "'"

        strCampos = strCampos & ",numCdCtaBancaria"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lblCdCtaBanco.Text) & "'"

        strCampos = strCampos & ",fecFechaFactura"
        strValores = strValores & ",'" & TextoSql(lblFechaFactura.Text) & "'"

        strCampos = strCampos & ",fecFechaVto"
        strValores = strValores & ",'" & TextoSql(lblFechaVto.Text) & "'"

        strCampos = strCampos & ",numImporteVto"
        ' The amount is inserted without quotes after PuntosXComas formats it. Both the amount and
        ' the pending amount take the same value, and bolPendiente is 1, so the new row starts
        ' fully unpaid.
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteVto.EditValue, False)

        strCampos = strCampos & ",numPendienteVto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtImporteVto.EditValue, False)

        strCampos = strCampos & ",bolPendiente"
        strValores = strValores & ",1"

        strCampos = strCampos & ",strConcepto"
        strValores = strValores & ",'" & TextoSql(lblConcepto.Text) & "'"

        VtosClientes = "SELECT strNumRecibo FROM VtosClientes WHERE strNumRecibo='" & TextoSql(lblRecibo.Text) & "/D'"
        dtVtos = objFunciones.LlenarDataTable(VtosClientes, False, Nothing)
        ' A "/D" row already existing means the receipt was returned before. In that case nothing
        ' is inserted, flagged or posted, and no expenses row is created; the form simply closes.
        If dtVtos.Rows.Count = 0 Then
            VtosClientes = "INSERT INTO VtosClientes (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(VtosClientes, False, Nothing)

            'También actualizamos el campo bolDevolucion de la tabla 
            'VtosClientes y RemesasCli, para indicar que el recibo ha sido devuelto
            VtosClientes = "UPDATE VtosClientes SET bolDevolucion=1 WHERE strNumRecibo='" & TextoSql(lblRecibo.Text) & "'"
            objFunciones.ExecuteSql(VtosClientes, False, Nothing)
            VtosClientes = "UPDATE RemesasCli SET bolDevolucion=1 WHERE strNumRecibo='" & TextoSql(lblRecibo.Text) & "'"
            objFunciones.ExecuteSql(VtosClientes, False, Nothing)

            'Por último, creamos el asiento contable
            CrearAsiento()

            'Si tenemos gastos introducidos, creamos el vencimiento con el id /G
            If txtGastos.EditValue > 0 Then CrearReciboGasto()

        End If
        ' Runs on both paths, so the form closes whether or not anything was written.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Mirrors the "/D" insert, except that the suffix is "/G" and the amounts come from txtGastos.
    ''' Its own existence check keeps it from duplicating an expenses row.
    ''' </summary>
    Private Sub CrearReciboGasto()
        Dim strSql As String
        Dim dtVtos As DataTable
        Dim strCampos As String, strValores As String
        Dim lngNumVto As Long

        strCampos = "strNumRecibo"
        strValores = "'" & TextoSql(lblRecibo.Text) & "/G'"

        strCampos = strCampos & ",strNumFactura"
        strValores = strValores & ",'" & TextoSql(lblFactura.Text) & "'"

        strCampos = strCampos & ",numCdCliente"
        strValores = strValores & ",'" & TextoSql(lblCdCliente.Text) & "'"

        strCampos = strCampos & ",strNombre"
        strValores = strValores & ",'" & objFunciones.CaracterNoValido(lblCliente.Text) & "'"

        ' Takes a second number from the same yearly counter, so the "/D" and "/G" rows get
        ' different identifiers.
        lngNumVto = objFunciones.Contador("VtosClientes" & Year(Now), "A")
        strCampos = strCampos & ",numIdVencimiento"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lngNumVto) & "'"

        strCampos = strCampos & ",numCdFormaPago"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lblCdFormaPago.Text) & "'"

        strCampos = strCampos & ",numCdCtaBancaria"
        strValores = strValores & ",'" & objFunciones.QuitarNuloN(lblCdCtaBanco.Text) & "'"

        strCampos = strCampos & ",fecFechaFactura"
        strValores = strValores & ",'" & TextoSql(lblFechaFactura.Text) & "'"

        strCampos = strCampos & ",fecFechaVto"
        strValores = strValores & ",'" & TextoSql(lblFechaVto.Text) & "'"

        strCampos = strCampos & ",numImporteVto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtGastos.EditValue, False)

        strCampos = strCampos & ",numPendienteVto"
        strValores = strValores & "," & objFunciones.PuntosXComas(txtGastos.EditValue, False)

        strCampos = strCampos & ",bolPendiente"
        strValores = strValores & ",1"

        strCampos = strCampos & ",strConcepto"
        strValores = strValores & ",'" & TextoSql(lblConcepto.Text) & "'"

        strSql = "SELECT strNumRecibo FROM VtosClientes WHERE strNumRecibo='" & TextoSql(lblRecibo.Text) & "/G'"
        dtVtos = objFunciones.LlenarDataTable(strSql, False, Nothing)
        If dtVtos.Rows.Count = 0 Then
            strSql = "INSERT INTO VtosClientes (" & strCampos & ") VALUES (" & strValores & ")"
            objFunciones.ExecuteSql(strSql, False, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so that text can sit inside a quoted SQL literal; for example,
    ''' "D'Or" becomes "D''Or".
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Both lines share one entry number taken from ContadorPorMaximo over XDiario. For an amount
    ''' of 150, the customer account is debited 150 and the remittance account is credited 150, so
    ''' the entry balances. A zero amount skips both lines.
    ''' </summary>
    Private Function CrearAsiento() As Long
        Dim strConcepto As String, lngAsiento As Long
        Dim imDebe As Decimal
        Dim imHaber As Decimal, strTitulo As String

        strConcepto = "Devolución Recibo Nº: " & lblRecibo.Text
        lngAsiento = objFunciones.ContadorPorMaximo("XDiario", "ASIEN")

        '1- Introducimos la línea al debe: Efectos Comerciales a cobrar
        imHaber = 0
        imDebe = txtImporteVto.EditValue
        If imDebe <> 0 Then
            ' The line's title is the name found in SubCuentas for the customer's account code.
            strTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", lblCtaContableCliente.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

            ' Passes the return date as dd/MM/yyyy text and the first character of the receipt
            ' number as the final argument.
            objFunciones.insertaLineaAsi(imDebe, imHaber, Format$(dtFecha.EditValue, "dd/MM/yyyy"), lngAsiento, lblRecibo.Text, lblCtaContableCliente.Text, strConcepto, strTitulo, "RemesasCli", Strings.Left(lblRecibo.Text, 1))
        End If

        '2- Introducimos la línea al Haber: Remesas Efectos
        imDebe = 0
        imHaber = txtImporteVto.EditValue
        If imHaber <> 0 Then
            strTitulo = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", lblCtaContableRemesa.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "", False, Nothing)

            objFunciones.insertaLineaAsi(imDebe, imHaber, Format$(dtFecha.EditValue, "dd/MM/yyyy"), lngAsiento, lblRecibo.Text, lblCtaContableRemesa.Text, strConcepto, strTitulo, "RemesasCli", Strings.Left(lblRecibo.Text, 1))
        End If

    End Function

    Private Sub cmdSalir_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()
    End Sub

    Private Sub frmDevolRecibo_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Frees the form's controls through DisposeAll first, then disposes the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
