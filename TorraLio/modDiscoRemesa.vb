' Builds the fixed-width lines of two collection file layouts, named 1914 and 58 in the method
' names, and writes each line to a StreamWriter that the caller supplies. Each public Sub
' concatenates its fields in a fixed order. Text fields are forced to their width by
' ForzarLongitudCadena and numeric fields by ForzarLongitudNumero. The finished line goes to
' FicheroEscribirLinea, which shows any write error and raises it again. The module keeps no state
' between calls, so the caller must call the writers in file order and pass in every running sum,
' count and line number itself. Identificador is separate from the writers: it turns an identifier
' string into a two-digit check value computed with mod 97.
Imports System.IO
Module modDiscoRemesa

    ''' <summary>
    ''' Writes the 01 record. An empty strSufijo becomes "000" before use, so both the identifier
    ''' field and the trailing reference carry three suffix characters. The first two characters of
    ''' sIban are taken as given, without removing spaces.
    ''' </summary>
    Public Sub CrearLinea1914_CabeceraPresentador(ByVal strNif As String, ByVal strSufijo As String, ByVal fecFecha As Date, ByVal strNombre As String, ByVal numEntidad As String, ByVal numOficina As String, sIban As String, sVersion As String, sIdenti As String, ByVal sw As StreamWriter)
        Dim strLinea As String
        If strSufijo = "" Then
            strSufijo = "000"
        End If

        strLinea = ""
        strLinea = strLinea & "01"  'Tipo de Registro
        strLinea = strLinea & sVersion 'Versión de Formato 
        strLinea = strLinea & "001" 'Clave de Normalización
        ' The identifier is built from the first two characters of sIban, then sIdenti, the suffix
        ' and the NIF without hyphens, forced to 35 positions. The 02 header builds it the same
        ' way. The 04 and 05 totals write a fixed "ES" in place of the sIban prefix.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(CType(Strings.Left(sIban, 2) & sIdenti & strSufijo & modInicio.objFunciones.EliminaCadena(strNif, "-"), String), 35)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 70)
        strLinea = strLinea & Format(fecFecha, "yyyyMMdd")
        ' Because the reference includes the current clock time as HHmmss, two runs with equal
        ' inputs in different seconds give different references. numEntidad and numOficina are
        ' appended with no forced length, so the line's total width depends on what the caller
        ' passes.
        strLinea = strLinea & "PRE" & Format(fecFecha, "yyyyMMdd") & Format(Now, "HHmmss") & "00000" & strSufijo & modInicio.objFunciones.EliminaCadena(strNif, "-") & " " & numEntidad & numOficina
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 02 record. Unlike the other writers, it also catches a failure while the line is
    ''' being built, not only while it is being written.
    ''' </summary>
    Public Sub CrearLinea1914_CabeceraOrdenante(ByVal strNif As String, ByVal strSufijo As String, ByVal fecFecha As Date, ByVal fecFechaCargo As Date, ByVal strNombre As String, ByVal numEntidad As String, ByVal numOficina As String, ByVal numDC As String, ByVal numCuenta As String, ByVal sIban As String, sVersion As String, sIdenti As String, ByVal sw As StreamWriter)
        Dim strLinea As String
        Try
            If strSufijo = "" Then
                strSufijo = "000"
            End If

            strLinea = ""
            strLinea = strLinea & "02"  'Tipo de Registro
            strLinea = strLinea & sVersion ' Versión de Formato
            strLinea = strLinea & "002" 'Clave de Normalización
            strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(Strings.Left(sIban, 2) & sIdenti & strSufijo & modInicio.objFunciones.EliminaCadena(strNif, "-"), 35)
            strLinea = strLinea & Format(fecFecha, "yyyyMMdd")
            strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 70)
            ' These four blank runs fill 142 positions in total between the name and the IBAN.
            strLinea = strLinea & Space(50)
            strLinea = strLinea & Space(50)
            strLinea = strLinea & Space(40)
            strLinea = strLinea & Space(2)
            ' Spaces are removed before forcing the field to 34 positions, so an IBAN typed in
            ' groups does not spend positions on blanks.
            sIban = Replace(sIban, " ", "")
            strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(CStr(sIban), 34)
            FicheroEscribirLinea(strLinea, sw)
        Catch ex As Exception
            ' A failure is shown to the user and raised again, so the caller learns that the
            ' header line is missing.
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Writes one 03 line per receipt. numCantReg feeds the per-line number in the 35-position
    ''' reference, so each call needs a different value for the references to differ.
    ''' </summary>
    Public Sub CrearLinea1914_IndividualObligatorio(ByVal strNif As String, ByVal strSufijo As String, ByVal strReferencia As String, ByVal strNombre As String, ByVal numImporte As Double, ByVal strConcepto As String, ByVal sIban As String, ByVal numCantReg As Long, ByVal sFecha As Date, sVersion As String, ByVal sw As StreamWriter)

        Dim strLinea As String
        Dim sNumId As String
        Dim sNumOrd As String

        ' The name is uppercased first, so the replacements below only need the uppercase accented
        ' letters.
        strNombre = UCase(strNombre)

        strNombre = Replace(strNombre, "Á", "A")
        strNombre = Replace(strNombre, "É", "E")
        strNombre = Replace(strNombre, "Í", "I")
        strNombre = Replace(strNombre, "Ó", "O")
        strNombre = Replace(strNombre, "Ú", "U")
        strNombre = Replace(strNombre, "À", "A")
        strNombre = Replace(strNombre, "È", "E")
        strNombre = Replace(strNombre, "Ì", "I")
        strNombre = Replace(strNombre, "Ò", "O")
        strNombre = Replace(strNombre, "Ù", "U")
        strNombre = Replace(strNombre, "Ç", "C")

        ' Because one operand is a Long, the string literal is converted to a number and added
        ' arithmetically rather than concatenated. For numCantReg = 4 the result is the literal's
        ' value plus 5, and the conversion drops the literal's leading zero.
        sNumId = "09303800000" + numCantReg + 1
        ' This puts back in front the zero that the numeric conversion on the previous line
        ' dropped.
        sNumId = "0" + sNumId


        ' Rounding to two decimals first means Str yields at most two digits after the point,
        ' which the cents conversion below relies on.
        numImporte = objFunciones.Redondear(numImporte, 2)

        strLinea = ""
        strLinea = strLinea & "03"  'Tipo de Registro
        strLinea = strLinea & sVersion ' Versión de Formato
        strLinea = strLinea & "003" 'Clave de Normalización
        ' The reference is the current date as yyyyMMdd followed by sNumId, not a date passed by
        ' the caller.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(Format(Now, "yyyyMMdd") & sNumId, 35)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strReferencia, 35)

        'Tipo de operación Código fijo = RCUR Recibo entidades distintas a administraciones públicas y Recurrente.
        strLinea = strLinea & "RCUR"

        'Código elección opción (modalidad) Se rellenará con espacios en blanco.
        strLinea = strLinea & Space(4)

        'Importe
        sNumOrd = Str(numImporte)
        ' Str always uses "." as the decimal separator, whatever the regional settings, and puts a
        ' leading space before non-negative values. These two checks bring the text to exactly two
        ' decimals: " 12.5" gains "0" to become " 12.50", while " 12" matches neither dot position
        ' and gains ".00". Removing the dot then gives the amount in cents (" 1250" or " 1200"),
        ' which is forced to 11 positions.
        If (Left(Right(sNumOrd, 2), 1) = ".") Then
            sNumOrd = sNumOrd & "0"
        End If
        If (Left(Right(sNumOrd, 3), 1) <> ".") And (Left(Right(sNumOrd, 2), 1) <> ".") Then
            sNumOrd = sNumOrd & ".00"
        End If
        sNumOrd = Replace(sNumOrd, ".", "")
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sNumOrd), 11)
        If Not IsDate(sFecha) Then
            strLinea = strLinea & Format(Now, "yyyyMMdd")
        Else
            strLinea = strLinea & Format(sFecha, "yyyyMMdd")
        End If

        ' Eleven blank positions separate the collection date from the debtor name.
        strLinea = strLinea & Space(11)

        ' Line breaks are stripped so a multi-line name cannot split the record when WriteLine
        ' writes it. vbNewLine goes first, so a CR LF pair is removed as one unit, and any lone CR
        ' or LF is removed after it.
        strNombre = Replace(strNombre, vbNewLine, "")
        strNombre = Replace(strNombre, vbCr, "")
        strNombre = Replace(strNombre, vbLf, "")

        'Nombre del Deudor
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 70)

        'Dirección del Deudor
        strLinea = strLinea & Space(50)

        'Localidad del Deudor
        strLinea = strLinea & Space(50)

        'Provincia del Deudor
        strLinea = strLinea & Space(40)

        'Código de pais de la entidad Deudora
        strLinea = strLinea & Left(sIban, 2)

        'Código de identificador de la entidad Deudora
        'Se rellenará con espacios en blanco.
        strLinea = strLinea & Space(1)

        'Identificación única del Deudor asignada por el Acreedor
        'Se rellenará con espacios en blanco.
        strLinea = strLinea & Space(36)

        'Número del contrato del Deudor
        'Se rellenará con espacios en blanco.
        strLinea = strLinea & Space(35)

        'Tipo de cuenta IBAN
        'A
        strLinea = strLinea & "A"

        'IBAN de la cuenta del Deudor
        sIban = Replace(sIban, " ", "")
        ' Spaces are removed only here, after the country code has already been read from the
        ' unmodified start of sIban.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(CStr(sIban), 34)

        'Código fórmula de la cuenta
        'Se rellenará con espacios en blanco
        strLinea = strLinea & Space(4)

        'Concepto Comunicado al Deudor
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strConcepto, 140)


        ' The concept field is the last one. The line ends after its 140 forced positions with
        ' nothing appended.
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 04 record. The sum and both counts come from the caller, because nothing in this
    ''' module accumulates them, so they must agree with the 03 lines already written for this
    ''' ordenante.
    ''' </summary>
    Public Sub CrearLinea1914_TotalClienteOrdenante(ByVal strNif As String, ByVal strSufijo As String, ByVal numSuma As Double, ByVal numCreditosOrdenante As Long, ByVal numRegistrosOrdenante As Long, sIdenti As String, ByVal fecFecha As Date, ByVal sw As StreamWriter)
        Dim strLinea As String
        Dim sNumSuma As String

        numSuma = objFunciones.Redondear(numSuma, 2)

        If strSufijo = "" Then
            strSufijo = "000"
        End If

        strLinea = ""
        strLinea = strLinea & "04"  'Tipo de Registro
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena("ES" & sIdenti & strSufijo & modInicio.objFunciones.EliminaCadena(strNif, "-"), 35)
        strLinea = strLinea & Format(fecFecha, "yyyyMMdd")
        ' This is the same two-decimal cents conversion as for the 03 amount, here for a
        ' 17-position field. For example, 1500.75 becomes " 1500.75" and then " 150075".
        sNumSuma = Str(numSuma)
        If (Left(Right(sNumSuma, 2), 1) = ".") Then
            sNumSuma = sNumSuma & "0"
        End If
        If (Left(Right(sNumSuma, 3), 1) <> ".") And (Left(Right(sNumSuma, 2), 1) <> ".") Then
            sNumSuma = sNumSuma & ".00"
        End If
        sNumSuma = Replace(sNumSuma, ".", "")

        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sNumSuma), 17)
        ' The credit count is forced to 8 positions and the record count to 10. The 05 and 99
        ' records use the same widths.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCreditosOrdenante), 8)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numRegistrosOrdenante), 10)

        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 05 record. Its layout matches 04 except that it has no date field after the
    ''' identifier.
    ''' </summary>
    Public Sub CrearLinea1914_TotalGeneral(ByVal strNif As String, ByVal strSufijo As String, ByVal numSuma As Double, ByVal numCreditos As Long, ByVal numRegistros As Long, sIdenti As String, ByVal sw As StreamWriter)
        Dim strLinea As String
        Dim sSuma As String

        numSuma = objFunciones.Redondear(numSuma, 2)

        If strSufijo = "" Then
            strSufijo = "000"
        End If

        strLinea = ""
        strLinea = strLinea & "05"  'Tipo de Registro
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena("ES" & sIdenti & strSufijo & modInicio.objFunciones.EliminaCadena(strNif, "-"), 35)
        ' Same cents conversion: 100 gives " 100", which gains ".00" and ends as " 10000".
        sSuma = Str(numSuma)
        If (Left(Right(sSuma, 2), 1) = ".") Then
            sSuma = sSuma & "0"
        End If
        If (Left(Right(sSuma, 3), 1) <> ".") And (Left(Right(sSuma, 2), 1) <> ".") Then
            sSuma = sSuma & ".00"
        End If
        sSuma = Replace(sSuma, ".", "")

        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sSuma), 17)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCreditos), 8)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numRegistros), 10)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the closing 99 record, which holds only the type, the sum and the two counts, with no
    ''' identifier or suffix.
    ''' </summary>
    Public Sub CrearLinea1914_TotalRegistroGeneral(ByVal strNif As String, ByVal strSufijo As String, ByVal numSuma As Double, ByVal numCreditos As Long, ByVal numRegistros As Long, ByVal sw As StreamWriter)
        Dim strLinea As String
        Dim sSuma As String

        numSuma = objFunciones.Redondear(numSuma, 2)

        strLinea = ""
        strLinea = strLinea & "99"  'Tipo de Registro
        ' Same cents conversion as the other totals, also into 17 positions.
        sSuma = Str(numSuma)
        If (Left(Right(sSuma, 2), 1) = ".") Then
            sSuma = sSuma & "0"
        End If
        If (Left(Right(sSuma, 3), 1) <> ".") And (Left(Right(sSuma, 2), 1) <> ".") Then
            sSuma = sSuma & ".00"
        End If
        sSuma = Replace(sSuma, ".", "")

        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sSuma), 17)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCreditos), 8)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numRegistros), 10)

        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 53 record of the 58 layout. Unlike the 1914 writers, an empty strSufijo is not
    ''' replaced by "000" here; it goes straight to ForzarLongitudNumero.
    ''' </summary>
    Public Sub CrearLinea58_CabeceraOrdenante(ByVal strNif As String, ByVal strSufijo As String, ByVal fecFecha As Date, ByVal strNombre As String _
                                                                                   , ByVal numEntidad As Integer, ByVal numOficina As Integer, ByVal numDC As Integer, ByVal numCuenta As Double, ByVal numINE As Long, ByVal sw As StreamWriter)
        Dim strLinea As String
        strLinea = ""
        strLinea = strLinea & "53"  'Tipo de Registro
        strLinea = strLinea & "70"  'Código de Operación
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & Format(fecFecha, "yyyyMMdd")
        strLinea = strLinea & Space(6)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 40)
        ' Entity, office, control digits and account arrive as numbers and are turned into text
        ' with CStr, so leading zeros from the caller's values are absent before each is forced to
        ' its width.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numEntidad), 4)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numOficina), 4)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numDC), 2)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCuenta), 10)
        strLinea = strLinea & Space(8)
        ' A fixed "06" sits between the 8-position and 10-position blank runs.
        strLinea = strLinea & "06"
        strLinea = strLinea & Space(10)
        strLinea = strLinea & Space(40)
        strLinea = strLinea & Space(2)
        ' numINE is forced to 9 positions and followed by 3 blanks that close the line.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numINE), 9)
        strLinea = strLinea & Space(3)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 56/70 individual record for one debtor of the 58 layout. The name gets the same
    ''' uppercasing and accent mapping as in the 1914 writer, but its line breaks are not stripped.
    ''' </summary>
    Public Sub CrearLinea58_IndividualObligatorio(ByVal strNif As String, ByVal strSufijo As String, ByVal strReferencia As String, _
ByVal strNombre As String, ByVal numEntidad As Integer, ByVal numOficina As Integer, ByVal numDC As Integer, _
ByVal numCuenta As Double, ByVal numImporte As Double, ByVal strCdDevol As String, ByVal strCdRefInterna As String, ByVal strConcepto As String, ByVal fecVencimiento As Date, ByVal sw As StreamWriter)

        Dim strLinea As String

        strNombre = UCase(strNombre)

        strNombre = Replace(strNombre, "Á", "A")
        strNombre = Replace(strNombre, "É", "E")
        strNombre = Replace(strNombre, "Í", "I")
        strNombre = Replace(strNombre, "Ó", "O")
        strNombre = Replace(strNombre, "Ú", "U")
        strNombre = Replace(strNombre, "À", "A")
        strNombre = Replace(strNombre, "È", "E")
        strNombre = Replace(strNombre, "Ì", "I")
        strNombre = Replace(strNombre, "Ò", "O")
        strNombre = Replace(strNombre, "Ù", "U")
        strNombre = Replace(strNombre, "Ç", "C")

        numImporte = objFunciones.Redondear(numImporte, 2)

        strLinea = ""
        strLinea = strLinea & "56"  'Tipo de Registro
        strLinea = strLinea & "70"  'Código de Operación
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strReferencia, 12)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 40)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numEntidad), 4)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numOficina), 4)
        ' When there is a nonzero account and zero control digits, the field is written as the
        ' literal "00" instead of CStr(0) = "0". When both are zero, the Else branch hands "0" to
        ' ForzarLongitudNumero.
        If numCuenta <> 0 And numDC = 0 Then
            strLinea = strLinea & "00"
        Else
            strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numDC), 2)
        End If
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCuenta), 10)
        Dim sNumOrd As String
        ' Same cents conversion, here into 10 positions. For example, 7.05 becomes " 7.05" and
        ' then " 705".
        sNumOrd = Str(numImporte)
        If (Left(Right(sNumOrd, 2), 1) = ".") Then
            sNumOrd = sNumOrd & "0"
        End If
        If (Left(Right(sNumOrd, 3), 1) <> ".") And (Left(Right(sNumOrd, 2), 1) <> ".") Then
            sNumOrd = sNumOrd & ".00"
        End If
        sNumOrd = Replace(sNumOrd, ".", "")

        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sNumOrd), 10)
        ' The return code, internal reference and concept are forced to 6, 10 and 40 positions.
        ' The due date follows, then 2 blanks.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strCdDevol, 6)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strCdRefInterna, 10)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strConcepto, 40)
        strLinea = strLinea & Format(fecVencimiento, "yyyyMMdd")
        strLinea = strLinea & Space(2)
        FicheroEscribirLinea(strLinea, sw)

    End Sub

    ''' <summary>
    ''' Writes the 56/76 address record. It shares the record type and the NIF, suffix and reference
    ''' fields with the 56/70 record, but has operation code 76.
    ''' </summary>
    Public Sub CrearLinea58_Domicilio(ByVal strNif As String, ByVal strSufijo As String, ByVal strReferencia As String, _
 ByVal strDomicilio As String, ByVal strPlazaDomicilio As String, ByVal numCP As Long, ByVal strPoblacion As String, _
 ByVal numCdProvincia As Integer, ByVal fecOrigen As Date, ByVal sw As StreamWriter)

        Dim strLinea As String

        ' While this is in force, an error in any later step, including one that
        ' FicheroEscribirLinea raises again after showing it, does not reach the caller, and
        ' execution continues at the next statement.
        On Error Resume Next

        If numCP = 0 Then
            ' A zero postal code is replaced by the province code times 1000. For example,
            ' province 8 gives 8000, which is then forced to 5 positions.
            numCP = numCdProvincia * 1000
        End If

        strLinea = ""
        strLinea = strLinea & "56"  'Tipo de Registro
        strLinea = strLinea & "76"  'Código de Operación
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strReferencia, 12)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strDomicilio, 40)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strPlazaDomicilio, 35)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCP), 5)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strPoblacion, 38)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCdProvincia), 2)
        strLinea = strLinea & Format(fecOrigen, "yyyyMMdd")
        strLinea = strLinea & Space(8)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 58 record. It has 72 blank positions before the sum, and the credit and record
    ''' counts are forced to 10 positions each.
    ''' </summary>
    Public Sub CrearLinea58_TotalClienteOrdenante(ByVal strNif As String, ByVal strSufijo As String, ByVal numSuma As Double, ByVal numCreditosOrdenante As Long, ByVal numRegistrosOrdenante As Long, ByVal sw As StreamWriter)

        Dim strLinea As String
        Dim sNumSuma As String
        numSuma = objFunciones.Redondear(numSuma, 2)

        strLinea = ""
        strLinea = strLinea & "58"  'Tipo de Registro
        strLinea = strLinea & "70"  'Código de Operación
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & Space(12)
        strLinea = strLinea & Space(40)
        strLinea = strLinea & Space(20)
        ' Same cents conversion, into 10 positions followed by 6 blanks.
        sNumSuma = Str(numSuma)
        If (Left(Right(sNumSuma, 2), 1) = ".") Then
            sNumSuma = sNumSuma & "0"
        End If
        If (Left(Right(sNumSuma, 3), 1) <> ".") And (Left(Right(sNumSuma, 2), 1) <> ".") Then
            sNumSuma = sNumSuma & ".00"
        End If
        sNumSuma = Replace(sNumSuma, ".", "")
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sNumSuma), 10)
        strLinea = strLinea & Space(6)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCreditosOrdenante), 10)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numRegistrosOrdenante), 10)
        strLinea = strLinea & Space(20)
        strLinea = strLinea & Space(18)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 59 record. Its layout follows 58, except for the fixed 4-position field inside
    ''' the blank run.
    ''' </summary>
    Public Sub CrearLinea58_TotalGeneral(ByVal strNif As String, ByVal strSufijo As String, ByVal numSuma As Double, ByVal numCreditos As Long, ByVal numRegistros As Long, ByVal sw As StreamWriter)
        Dim strLinea As String
        Dim sNumSuma As String
        numSuma = objFunciones.Redondear(numSuma, 2)

        strLinea = ""
        strLinea = strLinea & "59"  'Tipo de Registro
        strLinea = strLinea & "70"  'Cabecera Individual
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & Space(12)
        strLinea = strLinea & Space(40)
        ' The constant 1 is written into 4 positions, whatever the caller passes.
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(1), 4)
        strLinea = strLinea & Space(16)
        sNumSuma = Str(numSuma)
        If (Left(Right(sNumSuma, 2), 1) = ".") Then
            sNumSuma = sNumSuma & "0"
        End If
        If (Left(Right(sNumSuma, 3), 1) <> ".") And (Left(Right(sNumSuma, 2), 1) <> ".") Then
            sNumSuma = sNumSuma & ".00"
        End If
        sNumSuma = Replace(sNumSuma, ".", "")
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(sNumSuma), 10)
        strLinea = strLinea & Space(6)

        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numCreditos), 10)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numRegistros), 10)
        strLinea = strLinea & Space(20)
        strLinea = strLinea & Space(18)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' Writes the 51 record that opens the 58 layout. Entity and office are numbers turned into
    ''' text with CStr, as in the 53 record.
    ''' </summary>
    Public Sub CrearLinea58_CabeceraPresentador(ByVal strNif As String, ByVal strSufijo As String, ByVal fecFecha As Date, ByVal strNombre As String, ByVal numEntidad As Integer, ByVal numOficina As Integer, ByVal sw As StreamWriter)
        Dim strLinea As String
        strLinea = ""
        strLinea = strLinea & "51"  'Tipo de Registro
        strLinea = strLinea & "70"  'Código de Operación
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(modInicio.objFunciones.EliminaCadena(strNif, "-"), 9) 'NIF
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(strSufijo, 3) 'Sufijo
        strLinea = strLinea & Format(fecFecha, "yyyyMMdd")
        strLinea = strLinea & Space(6)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudCadena(strNombre, 40)
        strLinea = strLinea & Space(20)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numEntidad), 4)
        strLinea = strLinea & modInicio.objFunciones.ForzarLongitudNumero(CStr(numOficina), 4)
        strLinea = strLinea & Space(12)
        strLinea = strLinea & Space(40)
        strLinea = strLinea & Space(14)
        FicheroEscribirLinea(strLinea, sw)
    End Sub

    ''' <summary>
    ''' A write error is shown to the user and then raised again, so the caller learns that the
    ''' line is missing.
    ''' </summary>
    Private Sub FicheroEscribirLinea(ByVal strLinea As String, ByVal sw As StreamWriter)
        Try
            ' The writer is neither flushed nor closed here, so that stays with the caller that
            ' owns it.
            sw.WriteLine(strLinea)
        Catch ex As Exception
            objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Has no As clause, so it returns Object: a two-character string on success, or Nothing when
    ''' an error reaches errores.
    ''' </summary>
    Public Function Identificador(ByVal sIden As String)
        'Rutina de cálculo de control de identificador
        Dim PT As String 'P: Paises, T: Tipo Iden
        Dim Ident As String
        Dim mylong As Object
        Dim ini As String
        Dim longi As Object
        Dim Num1 As String
        Dim Num2 As String
        Dim Comp1 As Single
        Dim Comp2 As Single
        Dim subj As Object
        Dim Result As Object
        Dim Num As Integer
        Dim orden As String
        Dim sIdenAux As String

        ' This is read from the raw input, before cleaning. A first character that is not a digit
        ' (a letter or a space) leaves Num at 0, and the letter code then goes in front of
        ' the digits below.
        Num = Val(Strings.Left(sIden, 1))
        If Num = 0 And Strings.Left(sIden, 1) <> "0" Then orden = "I"
        On Error GoTo errores
        ' Separators and punctuation are stripped and the text is uppercased. sIdenAux then keeps
        ' this cleaned text, while sIden is reduced below to its non-digit characters.
        sIden = Replace(sIden, " ", "")
        sIden = Replace(sIden, "/", "")
        sIden = Replace(sIden, "-", "")
        sIden = Replace(sIden, "?", "")
        sIden = Replace(sIden, ":", "")
        sIden = Replace(sIden, "(", "")
        sIden = Replace(sIden, ")", "")
        sIden = Replace(sIden, ".", "")
        sIden = Replace(sIden, ",", "")
        sIden = Replace(sIden, "'", "")
        sIden = Replace(sIden, "+", "")
        sIden = UCase(sIden)
        sIdenAux = sIden
        ' After the digits are removed, sIden holds only letters and any other characters not
        ' stripped above. The Select uses it to decide how letters become digits.
        sIden = Replace(sIden, "0", "")
        sIden = Replace(sIden, "1", "")
        sIden = Replace(sIden, "2", "")
        sIden = Replace(sIden, "3", "")
        sIden = Replace(sIden, "4", "")
        sIden = Replace(sIden, "5", "")
        sIden = Replace(sIden, "6", "")
        sIden = Replace(sIden, "7", "")
        sIden = Replace(sIden, "8", "")
        sIden = Replace(sIden, "9", "")

        ' Each single letter maps to 10 through 35. With no letter, PT stays empty and only the
        ' digits are used. With two or more, PT stays empty and each letter is replaced in place
        ' by its code.
        Select Case sIden
            Case "A" : PT = "10"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "B" : PT = "11"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "C" : PT = "12"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "D" : PT = "13"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "E" : PT = "14"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "F" : PT = "15"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "G" : PT = "16"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "H" : PT = "17"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "I" : PT = "18"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "J" : PT = "19"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "K" : PT = "20"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "L" : PT = "21"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "M" : PT = "22"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "N" : PT = "23"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "O" : PT = "24"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "P" : PT = "25"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "Q" : PT = "26"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "R" : PT = "27"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "S" : PT = "28"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "T" : PT = "29"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "U" : PT = "30"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "V" : PT = "31"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "W" : PT = "32"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "X" : PT = "33"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "Y" : PT = "34"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case "Z" : PT = "35"
                sIdenAux = Replace(sIdenAux, sIden, "")
            Case Else
                For Each c As Char In sIden
                    If c >= "A"c AndAlso c <= "Z"c Then
                        ' Asc(c) - 55 gives the same codes as the single-letter cases, "A" = 10
                        ' through "Z" = 35. Replace changes every occurrence at once, so a
                        ' repeated letter is fully converted on its first pass. Characters outside
                        ' A–Z stay in sIdenAux.
                        sIdenAux = Replace(sIdenAux, CStr(c), CStr(Asc(c) - 55))
                    End If
                Next
        End Select
        ' When orden is empty (the first character was a digit), the letter code goes after the
        ' digits; otherwise it goes before them. In both cases "142800" is appended.
        If orden = "" Then
            Ident = sIdenAux & PT & "142800"
        Else
            Ident = PT & sIdenAux & "142800"
        End If

        ' The mod 97 is done in two chunks: first the leading nine characters, then that remainder
        ' prefixed to the next eight. Each Val therefore sees at most ten digits, and characters
        ' after the 17th are never used.
        Num1 = Mid(Ident, 1, 9)
        Num2 = Mid(Ident, 10, 8)
        Comp1 = Val(Num1) Mod 97
        Comp2 = Val(Format(Comp1, "") & Num2) Mod 97
        ' Worked example for "B12345678": orden = "I" and PT = "11", so Ident =
        ' "1112345678142800". Then 111234567 Mod 97 = 11, and "11" & "8142800" = 118142800 Mod 97
        ' = 1, so Result = 98 - 1 = "97".
        Result = Format((98 - Comp2), "")
        ' Comp2 lies between 0 and 96, so Result lies between 2 and 98. Values 2 to 9 get a
        ' leading zero, giving for example "07".
        If Len(Trim(Result)) = 1 Then
            sIden = "0" & Result
        Else
            sIden = Result
        End If

        Return sIden
' An error jumps here and the function ends without reaching Return, so it yields Nothing.
errores:
    End Function

End Module
