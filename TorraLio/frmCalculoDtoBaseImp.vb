''' <summary>
''' Applies one discount percentage to a client quote so that its taxable base drops to the value
''' typed in txtNuevaBI. The caller fills the public fields before showing the form. The button
''' works out the percentage, writes it to each discountable line of the quote, then has
''' RecalcularPrecios rebuild the line prices and closes the form.
''' </summary>
Public Class frmCalculoDtoBaseImp

    Public sTipoDoc As String
    Public sNumDoc As String
    Public bAlquiler As Boolean
    Public bGastosGenerales As Boolean
    Public nBaseImpoReal As Single
    Public nArtiConDto As Single
    Public nArtiSinDto As Single

    Private Sub frmCalculoDtoBaseImp_Load(sender As Object, e As EventArgs) Handles Me.Load

        objFunciones.InicializaForm(Me, "")

    End Sub

    Private Sub cmdBaseImpDto_Click(sender As Object, e As EventArgs) Handles cmdBaseImpDto.Click

        Dim sqlPrec As String
        Dim dtPrec As DataTable
        Dim rowPrec As DataRow
        ' Example: real base 1000, lines without discount worth 200, new base 900 gives (1000 −
        ' 900) / (1000 − 200) × 100 = 12.5 %, taken only from the discountable part.
        Dim nDto As Single

        ' Only "Presupuesto Cliente" does any work; other values just close the form.
        Select Case sTipoDoc
            Case "Presupuesto Cliente"
                'Divide por la Base imponible con Dto sin añadir portes
                nDto = objFunciones.Redondear(((nBaseImpoReal - txtNuevaBI.EditValue) / (nBaseImpoReal - nArtiSinDto)) * 100, 2)

                'Modificar el Precio de cada línea por el Dto calculado
                sqlPrec = "SELECT ConPreClientes.nIdConPreCliente FROM ConPreClientes " &
                          "INNER JOIN Articulos ON ConPreClientes.strReferencia = Articulos.strReferencia " &
                          "WHERE        ConPreClientes.strNumPresupuesto = '" & Replace(sNumDoc, "'", "''") & "' AND Articulos.bolSinDto = 0"

                dtPrec = objFunciones.LlenarDataTable(sqlPrec, False, Nothing)
                ' Lines whose article has bolSinDto set are filtered out, so they keep their own
                ' discount.
                If dtPrec.Rows.Count > 0 Then
                    rowPrec = dtPrec.Rows(0)
                    For Each rowPrec In dtPrec.Rows
                        sqlPrec = "UPDATE ConPreClientes SET numDto =" & objFunciones.PuntosXComas(nDto, False) & "  WHERE nIdConPreCliente =" & rowPrec("nIdConPreCliente")
                        objFunciones.ExecuteSql(sqlPrec, False, Nothing)
                    Next
                End If

                'Recalculamos lo precios
                sqlPrec = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene " &
                          "FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'"

                ' This must run after the updates so the new numDto values are read back for every
                ' line of the quote.
                RecalcularPrecios(sqlPrec, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", bAlquiler, "numPrecio", bGastosGenerales)

        End Select

        Me.Close()

    End Sub

    Private Sub frmCalculoDtoBaseImp_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        ' Runs however the form closes, including after the button's Me.Close.
        objFunciones.DisposeAll(Me)

        Me.Dispose()

    End Sub
End Class
