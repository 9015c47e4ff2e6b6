' Builds fixed-width text records for an accounting export and writes them to a StreamWriter that
' the caller owns and keeps open. Each method reads XDiario rows of one entry number that are
' marked selected (bolSeleccionTMP=1) and not yet transferred (BOLTRAS=0). It then joins, in a
' fixed order: a leading "4", the form's sCodigoEmpresa, the date as yyyyMMdd, a one-character
' record kind, the padded subaccount, padded texts, amounts with ten integer digits, and a closing
' "E" and "N". The three invoice methods each write at most one line, from the row whose SUBCTA
' equals the given subaccount. The collection method writes up to two lines, then hands the first
' row's subaccount to AltaClienteProveA3SOFTWARE.
Imports System.IO
Imports Funciones

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes one invoice line of kind "1" for the party subaccount sSubCta, including the party's
    ''' NIF and name. If no selected, untransferred row of entry nAsiento has that SUBCTA, nothing
    ''' is written.
    ''' </summary>
    Private Sub A3AsientosFACTURAS1LINEA(ByVal nAsiento As Long, ByVal sw As StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        Dim sSql As String
        Dim sFecha As String
        Dim sEjercicio As String
        Dim sEmpresa As String
        Dim sCodigo As String
        Dim strFactura As String
        Dim strOperator As String
        Dim sImporte As String
        Dim sNif As String
        Dim sNombre As String
        Dim sSigla As String
        Dim sConcepto As String
        Dim s1to As String
        Dim dtTemporal As DataTable

        ' The subaccount is quoted by doubling any apostrophe, so a value like O'B cannot end the
        ' SQL literal early. Only Rows(0) is used below, so extra matching rows are ignored.
        sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"
        dtTemporal = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtTemporal.Rows.Count > 0 Then
            Dim topolinea1 As DataRow = dtTemporal.Rows(0)
            If bFacVenta Then
                ' Asks Vinculo for the NIF and name of the Clientes record (sales) or Proveedores
                ' record (purchases) whose strCtaContable matches the row's SUBCTA.
                sNif = objFunciones.Vinculo("Clientes", "strNif", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                sNombre = objFunciones.Vinculo("Clientes", "strNombre", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            Else
                sNif = objFunciones.Vinculo("Proveedores", "strNif", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            End If

            ' Separators are stripped from the NIF before it is padded to 14, e.g. "A-12.34/5 6"
            ' becomes "A123456".
            sNif = Replace(sNif, "-", "")
            sNif = Replace(sNif, ".", "")
            sNif = Replace(sNif, "/", "")
            sNif = Replace(sNif, " ", "")

            sCodigo = "4"
            sCodigo = sCodigo & sCodigoEmpresa

            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sEjercicio = "1"
            sCodigo = sCodigo & sEjercicio

            ' Pads the subaccount to a 12-character field, e.g. with DigitosConta 8, "43000001"
            ' becomes "430000010000", and with 9, "430000001" becomes "430000001000". For any
            ' other DigitosConta, sEmpresa stays Nothing and concatenating it adds no characters.
            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case = 8
                    sEmpresa = topolinea1.Item("SUBCTA") & "0000"
                Case = 9
                    sEmpresa = topolinea1.Item("SUBCTA") & "000"
            End Select

            sCodigo = sCodigo & sEmpresa

            sImporte = objFunciones.AsignarLongitudCadena(topolinea1.Item("Titulo"), 30, False, False)
            sCodigo = sCodigo & sImporte 'titulo

            If bFacVenta Then
                strFactura = "1"
            Else
                strFactura = "2"
            End If
            sCodigo = sCodigo & strFactura

            ' Writes the first five and the last five characters of the document number, so a
            ' ten-character "FAC0000123" is written whole ("FAC00" + "00123"). A shorter "A7" is
            ' written twice as "A7A7", because Left and Right both return the whole string.
            sCodigo = sCodigo & Strings.Left(topolinea1.Item("sDOCUMENTO"), 5)
            sCodigo = sCodigo & Strings.Right(topolinea1.Item("sDOCUMENTO"), 5)

            strOperator = "I"
            sCodigo = sCodigo & strOperator

            sConcepto = objFunciones.AsignarLongitudCadena(topolinea1.Item("Concepto"), 30, False, False)
            sCodigo = sCodigo & sConcepto

            ' The amount is appended only when the subaccount starts with "4". Sales take the
            ' debit column and purchases the credit column. The leading 0 in the format forces all
            ' ten integer digits, so 1234.5 becomes "+0000001234.50". Any comma decimal separator
            ' from the current culture is then turned into a dot.
            If Strings.Left(topolinea1.Item("SUBCTA"), 1) = "4" Then 'RESTO DE CLIENTES
                If bFacVenta Then
                    sImporte = "+" & Format(topolinea1.Item("EURODEBE"), "0#########.00")
                Else
                    sImporte = "+" & Format(topolinea1.Item("EUROHABER"), "0#########.00")
                End If
                sImporte = Replace(sImporte, ",", ".")
                sCodigo = sCodigo & sImporte
            End If

            ' A 62-wide filler block comes from AsignarLongitudCadena applied to s1to, which
            ' nothing in this method assigns; the same pattern gives the other filler widths
            ' further down.
            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(s1to, 62, False, False)
            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(sNif, 14, False, False)
            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(sNombre, 40, False, False)
            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(sSigla, 5, False, False)
            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(s1to, 2, False, False)

            ' The entry date is written twice more here, in the same yyyyMMdd form as the header
            ' date.
            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sCodigo = sCodigo & "E"
            sCodigo = sCodigo & "N"

            sw.WriteLine(sCodigo)

        End If

    End Sub

    ''' <summary>
    ''' Writes the detail invoice line (kind "9", marker "C", operator "U"). It carries the income
    ''' or expense subaccount, the base, the VAT percentage, the total and the IRPF withholding,
    ''' while the document number, concept and amounts still come from the row of sSubCta.
    ''' </summary>
    Private Sub A3AsientosFACTURAS2LINEA(ByVal nAsiento As Long, ByVal sw As StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        Dim sSql As String
        Dim sFecha As String
        Dim sEjercicio As String
        Dim sEmpresa As String
        Dim sCodigo As String
        Dim strFactura As String
        Dim strOperator As String
        Dim sImporte As String
        Dim sConcepto As String
        Dim s1to As String

        Dim sIVA As String
        Dim sIRPF As String

        Dim dtTemporal As DataTable

        sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"
        dtTemporal = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtTemporal.Rows.Count > 0 Then
            Dim topolinea1 As DataRow = dtTemporal.Rows(0)

            sCodigo = "4"
            sCodigo = sCodigo & sCodigoEmpresa

            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sEjercicio = "9"
            sCodigo = sCodigo & sEjercicio

            ' The account written on this line is not sSubCta but the lowest SUBCTA of the same
            ' entry starting with "700" for sales, or with "6" for purchases. If no such row
            ' exists, neither the account nor its title is appended.
            If bFacVenta Then
                sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND LEFT(SUBCTA, 3) = '700' ORDER BY SUBCTA ASC"
            Else
                sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND LEFT(SUBCTA, 1) = '6' ORDER BY SUBCTA ASC"
            End If

            Dim dtTemporal3 As DataTable = objFunciones.LlenarDataTable(sSql, False, Nothing)
            Dim topolinea2 As DataRow
            If dtTemporal3.Rows.Count > 0 Then
                topolinea2 = dtTemporal3.Rows(0)
                Select Case objConfiguracion.struConfiGeneral.DigitosConta
                    Case = 8
                        sEmpresa = topolinea2.Item("SUBCTA") & "0000"
                    Case = 9
                        sEmpresa = topolinea2.Item("SUBCTA") & "000"
                End Select
                sCodigo = sCodigo & sEmpresa

                sImporte = objFunciones.AsignarLongitudCadena(topolinea2.Item("Titulo"), 30, False, False)
                sCodigo = sCodigo & sImporte 'titulo
            End If

            strFactura = "C"
            sCodigo = sCodigo & strFactura

            sCodigo = sCodigo & Strings.Left(topolinea1.Item("sDOCUMENTO"), 5)
            sCodigo = sCodigo & Strings.Right(topolinea1.Item("sDOCUMENTO"), 5)

            strOperator = "U"
            sCodigo = sCodigo & strOperator

            sConcepto = objFunciones.AsignarLongitudCadena(topolinea1.Item("Concepto"), 30, False, False)
            sCodigo = sCodigo & sConcepto

            ' Only a "4" subaccount adds the base amount, prefixed "01", e.g. base 1000 gives
            ' "01+0000001000.00".
            If Strings.Left(topolinea1.Item("SUBCTA"), 1) = "4" Then 'RESTO DE CLIENTES
                sImporte = "01" & "+" & Format(topolinea1.Item("BASEEURO"), "0#########.00")
                sImporte = Replace(sImporte, ",", ".")
                sCodigo = sCodigo & sImporte
            End If

            ' The VAT rate comes from the lowest-SUBCTA row of the entry whose IVA is nonzero,
            ' written as two digits plus ".00", so 21 becomes "21.00". When no row has nonzero
            ' IVA, nothing is appended and every later field starts five characters earlier.
            sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND IVA <> 0  ORDER BY SUBCTA ASC"
            dtTemporal3 = objFunciones.LlenarDataTable(sSql, False, Nothing)
            If dtTemporal3.Rows.Count > 0 Then
                topolinea2 = dtTemporal3.Rows(0)
                sIVA = Format(topolinea2.Item("IVA"), "00") & ".00"
                sCodigo = sCodigo & sIVA
            End If

            ' Here the sides are the reverse of the header line: sales take the credit column and
            ' purchases the debit column, and the amount is written with four decimals, e.g.
            ' "+0000001234.5000".
            If bFacVenta Then
                sImporte = "+" & Format(topolinea1.Item("EUROHABER"), "0#########.0000")
            Else
                sImporte = "+" & Format(topolinea1.Item("EURODEBE"), "0#########.0000")
            End If
            sImporte = Replace(sImporte, ",", ".")
            sCodigo = sCodigo & sImporte

            ' A constant block appended unchanged on every detail line.
            sCodigo = sCodigo & ".00+0000000000.00"

            ' IRPF is looked up only for purchases, in FacProveedores by invoice number, and only
            ' where numPorIrpf is nonzero. In the amount format the "3" and "S" after three
            ' decimal places are literal characters, so 150 becomes "+0000000150.0003S". That is
            ' the same 17 characters as the constant used when there is no withholding or the
            ' invoice is a sale.
            If Not bFacVenta Then
                sSql = "SELECT numPorIrpf, numImporteIrpf FROM FacProveedores WHERE strNumFactura = '" & Replace(topolinea1.Item("sDOCUMENTO").ToString(), "'", "''") & "' AND numPorIrpf <> 0"
                dtTemporal3 = objFunciones.LlenarDataTable(sSql, False, Nothing)
                If dtTemporal3.Rows.Count > 0 Then
                    topolinea2 = dtTemporal3.Rows(0)
                    sIRPF = Format(topolinea2.Item("numPorIrpf"), "00") & ".00"
                    sCodigo = sCodigo & sIRPF

                    sImporte = "+" & Format(topolinea2.Item("numImporteIrpf"), "0#########.0003S")
                    sImporte = Replace(sImporte, ",", ".")
                    sCodigo = sCodigo & sImporte
                Else
                    sCodigo = sCodigo & "00.00+0000000000.0003S"
                End If
            Else
                sCodigo = sCodigo & "00.00+0000000000.0003S"
            End If

            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(s1to, 77, False, False)


            sCodigo = sCodigo & "E"
            sCodigo = sCodigo & "N"

            sw.WriteLine(sCodigo)

        End If

    End Sub

    ''' <summary>
    ''' Writes the third invoice line (kind "V", marker "P", blank operator) for the party
    ''' subaccount. Its layout matches the header line up to the amount; after that it carries one
    ''' more copy of the date and a 131-wide filler instead of the NIF and name.
    ''' </summary>
    Private Sub A3AsientosFACTURAS3LINEA(ByVal nAsiento As Long, ByVal sw As StreamWriter, ByVal bFacVenta As Boolean, ByVal sSubCta As String)

        Dim sSql As String
        Dim sFecha As String
        Dim sEjercicio As String
        Dim sEmpresa As String
        Dim sCodigo As String
        Dim strFactura As String
        Dim strOperator As String
        Dim sImporte As String
        Dim sNif As String
        Dim sNombre As String
        Dim sConcepto As String
        Dim s1to As String
        Dim dtTemporal As DataTable

        sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " AND SUBCTA='" & Replace(sSubCta, "'", "''") & "' ORDER BY SUBCTA ASC"
        dtTemporal = objFunciones.LlenarDataTable(sSql, False, Nothing)
        If dtTemporal.Rows.Count > 0 Then
            Dim topolinea1 As DataRow = dtTemporal.Rows(0)
            ' The NIF and name are fetched and cleaned exactly as in the header method, but no
            ' field of this line uses them.
            If bFacVenta Then
                sNif = objFunciones.Vinculo("Clientes", "strNif", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                sNombre = objFunciones.Vinculo("Clientes", "strNombre", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            Else
                sNif = objFunciones.Vinculo("Proveedores", "strNif", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
                sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "strCtaContable", topolinea1.Item("SUBCTA"), NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
            End If

            sNif = Replace(sNif, "-", "")
            sNif = Replace(sNif, ".", "")
            sNif = Replace(sNif, "/", "")
            sNif = Replace(sNif, " ", "")

            sCodigo = "4"
            sCodigo = sCodigo & sCodigoEmpresa

            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sEjercicio = "V"
            sCodigo = sCodigo & sEjercicio

            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case = 8
                    sEmpresa = topolinea1.Item("SUBCTA") & "0000"
                Case = 9
                    sEmpresa = topolinea1.Item("SUBCTA") & "000"
            End Select

            sCodigo = sCodigo & sEmpresa

            sImporte = objFunciones.AsignarLongitudCadena(topolinea1.Item("Titulo"), 30, False, False)
            sCodigo = sCodigo & sImporte 'titulo

            strFactura = "P"
            sCodigo = sCodigo & strFactura

            sCodigo = sCodigo & Strings.Left(topolinea1.Item("sDOCUMENTO"), 5)
            sCodigo = sCodigo & Strings.Right(topolinea1.Item("sDOCUMENTO"), 5)

            strOperator = " "
            sCodigo = sCodigo & strOperator

            sConcepto = objFunciones.AsignarLongitudCadena(topolinea1.Item("Concepto"), 30, False, False)
            sCodigo = sCodigo & sConcepto

            ' The same rule as the header line applies: an amount appears only for a "4"
            ' subaccount, debit for sales and credit for purchases.
            If Strings.Left(topolinea1.Item("SUBCTA"), 1) = "4" Then 'RESTO DE CLIENTES
                If bFacVenta Then
                    sImporte = "+" & Format(topolinea1.Item("EURODEBE"), "0#########.00")
                Else
                    sImporte = "+" & Format(topolinea1.Item("EUROHABER"), "0#########.00")
                End If
                sImporte = Replace(sImporte, ",", ".")
                sCodigo = sCodigo & sImporte
            End If

            ' sFecha still holds the entry date formatted earlier, so the date appears a second
            ' time.
            sCodigo = sCodigo & sFecha

            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(s1to, 131, False, False)

            sCodigo = sCodigo & "E"
            sCodigo = sCodigo & "N"

            sw.WriteLine(sCodigo)

        End If

    End Sub

    ''' <summary>
    ''' Writes a payment or collection entry as two lines, one per row of the entry in ascending
    ''' SUBCTA order, with kind "0" and the payment method padded to 10. It then registers the party
    ''' of the first row through AltaClienteProveA3SOFTWARE.
    ''' </summary>
    Private Sub CobroVtoA3SOFTWARE(ByVal nAsiento As Long, ByVal sw As StreamWriter)

        Dim sSql As String
        Dim sFecha As String
        Dim sEjercicio As String
        Dim sEmpresa As String
        Dim sCodigo As String
        Dim strOperator As String
        Dim sImporte As String
        Dim s1 As String
        Dim s1to As String
        Dim dtTemporal As DataTable
        Dim k As Integer
        Dim bHaberCliente As Boolean
        Dim sImporteEuro As String
        Dim sctaBase As String

        sSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & nAsiento & " ORDER BY SUBCTA ASC"
        dtTemporal = objFunciones.LlenarDataTable(sSql, False, Nothing)
        ' k counts rows, starting at 0 and raised before use, so the first row is k = 1. Only rows
        ' 1 and 2 are written, and any later row is formatted but skipped.
        For Each topolinea1 As DataRow In dtTemporal.Rows
            k = k + 1
            If k = 1 Then
                ' The first row decides the direction for the whole entry: a subaccount starting
                ' "43" marks a customer collection. For example, rows "43000001" then "57200000"
                ' give H then D. A first row such as "40000001" gives D then H.
                If Strings.Left(topolinea1.Item("SUBCTA"), 2) = "43" Then
                    bHaberCliente = True
                Else
                    bHaberCliente = False
                End If
            End If

            sCodigo = "4"
            sCodigo = sCodigo & sCodigoEmpresa

            sFecha = Format(topolinea1.Item("FECHA"), "yyyyMMdd")
            sCodigo = sCodigo & sFecha

            sEjercicio = "0"
            sCodigo = sCodigo & sEjercicio

            Select Case objConfiguracion.struConfiGeneral.DigitosConta
                Case = 8
                    sEmpresa = topolinea1.Item("SUBCTA") & "0000"
                Case = 9
                    sEmpresa = topolinea1.Item("SUBCTA") & "000"
            End Select

            sCodigo = sCodigo & sEmpresa

            sImporte = objFunciones.AsignarLongitudCadena(topolinea1.Item("Titulo"), 30, False, False)
            sCodigo = sCodigo & sImporte 'titulo

            ' For rows beyond the second, strOperator and s1 keep the second row's values, but
            ' those lines are never written.
            If k = 1 Then
                If bHaberCliente Then
                    strOperator = "H"
                Else
                    strOperator = "D"
                End If
            End If
            If k = 2 Then
                If bHaberCliente Then
                    strOperator = "D"
                Else
                    strOperator = "H"
                End If
            End If

            sCodigo = sCodigo & strOperator

            sImporte = objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(topolinea1.Item("strFormaPagoCobro")), 10, False, False)
            sCodigo = sCodigo & sImporte 'forma de pago

            If k = 1 Then
                s1 = "I"
            End If
            If k = 2 Then
                s1 = "U"
            End If
            sCodigo = sCodigo & s1

            s1 = objFunciones.AsignarLongitudCadena(topolinea1.Item("Concepto"), 30, False, False)
            sCodigo = sCodigo & s1

            ' Each line takes the column matching its own side: for a customer the first row uses
            ' EUROHABER and the second EURODEBE, and the reverse for a supplier.
            If k = 1 Then
                If bHaberCliente Then
                    sImporteEuro = "+" & Format(topolinea1.Item("EUROHABER"), "0#########.00")
                Else
                    sImporteEuro = "+" & Format(topolinea1.Item("EURODEBE"), "0#########.00")
                End If
                sImporteEuro = Replace(sImporteEuro, ",", ".")
                sCodigo = sCodigo & sImporteEuro
            End If

            If k = 2 Then
                If bHaberCliente Then
                    sImporteEuro = "+" & Format(topolinea1.Item("EURODEBE"), "0#########.00")
                Else
                    sImporteEuro = "+" & Format(topolinea1.Item("EUROHABER"), "0#########.00")
                End If
                sImporteEuro = Replace(sImporteEuro, ",", ".")
                sCodigo = sCodigo & sImporteEuro
            End If

            sCodigo = sCodigo & objFunciones.AsignarLongitudCadena(s1to, 137, False, False)

            sCodigo = sCodigo & "NN"

            sCodigo = sCodigo & "E"
            sCodigo = sCodigo & "N"
            If k <= 2 Then
                sw.WriteLine(sCodigo)
            End If
            ' The first row's subaccount is kept as the party to register after the loop.
            If k = 1 Then
                sctaBase = topolinea1.Item("SUBCTA")
            End If
        Next
        ' If the entry has no rows, nothing is written in the loop, bHaberCliente stays False and
        ' sctaBase stays Nothing. AltaClienteProveA3SOFTWARE is still called with "Proveedores".
        If bHaberCliente Then
            AltaClienteProveA3SOFTWARE("Clientes", sctaBase, sw, "")
        Else
            AltaClienteProveA3SOFTWARE("Proveedores", sctaBase, sw, "")
        End If
    End Sub


End Class
