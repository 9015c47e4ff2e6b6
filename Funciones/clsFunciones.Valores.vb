Imports System.Globalization
Imports System.Text.RegularExpressions

' Valores: nulos, números para SQL, longitudes fijas, fechas, porcentajes y cuentas bancarias.
Partial Public Class clsFunciones

#Region "Nulos y texto"

    Public Function QuitarNulo(ByVal oValor As Object) As String
        If oValor Is Nothing OrElse IsDBNull(oValor) Then Return ""
        Return CStr(oValor)
    End Function

    Public Function QuitarNuloN(ByVal oValor As Object) As Double
        If oValor Is Nothing OrElse IsDBNull(oValor) Then Return 0
        If TypeOf oValor Is String AndAlso Not IsNumeric(oValor) Then Return 0
        Return CDbl(oValor)
    End Function

    ' Fecha del valor, o Nothing para dejar vacío el control de fecha.
    Public Function QuitarNuloFecha(ByVal oValor As Object) As Object
        If oValor Is Nothing OrElse IsDBNull(oValor) OrElse Not IsDate(oValor) Then Return Nothing
        Return CDate(oValor)
    End Function

    ' Dobla las comillas simples para poder poner el texto dentro de un literal SQL.
    Public Function CaracterNoValido(ByVal sTexto As Object) As String
        Return QuitarNulo(sTexto).Replace("'", "''")
    End Function

    Public Function EliminaCadena(ByVal sTexto As String, ByVal sQuitar As String) As String
        Return QuitarNulo(sTexto).Replace(sQuitar, "")
    End Function

    ' Traducción de los textos de pantalla al idioma del usuario. El programa no guarda textos traducidos,
    ' así que se devuelven tal cual.
    Public Function TraducirTexto(ByVal sTexto As String, Optional ByVal bTodo As Boolean = False) As String
        Return QuitarNulo(sTexto)
    End Function

    Public Function validar_Mail(ByVal sEmail As Object) As Boolean
        Return Regex.IsMatch(QuitarNulo(sEmail).Trim(), "^[^@\s;,]+@[^@\s;,]+\.[^@\s;,]+$")
    End Function

    ' Color guardado como número ARGB, nombre (Red) o #RRGGBB.
    Public Function GetColorFromString(ByVal sColor As String) As Color
        sColor = QuitarNulo(sColor).Trim()
        If sColor = "" Then Return Color.Empty
        If IsNumeric(sColor) Then Return Color.FromArgb(CInt(CDbl(sColor)))
        Try
            Return ColorTranslator.FromHtml(sColor)
        Catch ex As Exception
            Return Color.FromName(sColor)
        End Try
    End Function

#End Region

#Region "Números"

    ' Número con punto decimal y sin separador de miles, para escribirlo en una sentencia SQL.
    Public Function PuntosXComas(ByVal oValor As Object, Optional ByVal bComillas As Boolean = False) As String
        Dim sNumero As String = "0"
        If oValor IsNot Nothing AndAlso Not IsDBNull(oValor) AndAlso IsNumeric(oValor) Then
            sNumero = CDec(oValor).ToString(CultureInfo.InvariantCulture)
        End If
        Return If(bComillas, "'" & sNumero & "'", sNumero)
    End Function

    Public Function Redondear(ByVal nValor As Object, ByVal nDecimales As Integer) As Double
        Dim rValor As Double = QuitarNuloN(nValor)
        If Double.IsInfinity(rValor) OrElse Double.IsNaN(rValor) Then Return rValor ' un porcentaje sobre cero queda como está
        Return CDbl(RedondearDec(nValor, nDecimales))
    End Function

    Public Function RedondearDec(ByVal nValor As Object, ByVal nDecimales As Integer) As Decimal
        Return Math.Round(CDec(QuitarNuloN(nValor)), nDecimales, MidpointRounding.AwayFromZero)
    End Function

    ' Importe con nDecimales decimales y punto decimal (ficheros de factura electrónica).
    Public Function CalculateDecimals(ByVal nValor As Object, ByVal nDecimales As Integer) As String
        Return RedondearDec(nValor, nDecimales).ToString("F" & nDecimales, CultureInfo.InvariantCulture)
    End Function

    Public Function CalculaImporte(ByVal nPrecio As Object, ByVal nCantidad As Object, ByVal nPorDto As Object) As Double
        Return Redondear(QuitarNuloN(nPrecio) * QuitarNuloN(nCantidad) * (1 - QuitarNuloN(nPorDto) / 100), 2)
    End Function

    ' Tanto por ciento nPorcentaje de nImporte.
    Public Function CalcuPorcentaje(ByVal nPorcentaje As Object, ByVal nImporte As Object) As Double
        Return QuitarNuloN(nImporte) * QuitarNuloN(nPorcentaje) / 100
    End Function

    Public Function RestaTantoporCiento(ByVal nValor As Object, ByVal nPorcentaje As Object) As Double
        Return QuitarNuloN(nValor) - CalcuPorcentaje(nPorcentaje, nValor)
    End Function

    Public Function SumaTantoporCiento(ByVal nValor As Object, ByVal nPorcentaje As Object) As Double
        Return QuitarNuloN(nValor) + CalcuPorcentaje(nPorcentaje, nValor)
    End Function

    ' Porcentaje que le falta a nValor para llegar a nTotal (descuento real de una fórmula de descuentos).
    Public Function ObtenPorcentaje(ByVal nValor As Object, ByVal nTotal As Object) As Double
        If QuitarNuloN(nTotal) = 0 Then Return 0
        Return (QuitarNuloN(nTotal) - QuitarNuloN(nValor)) * 100 / QuitarNuloN(nTotal)
    End Function

    ' "Cos": coste de nCosteBase con el descuento nPorDto. "Por": descuento que lleva de nCosteBase a nCoste.
    Public Function CalculaPorcentajeOcoste(ByVal nCosteBase As Object, ByVal nPorDto As Object, ByVal nCoste As Object, ByVal sCalculo As String) As Double
        If sCalculo = "Por" Then Return ObtenPorcentaje(nCoste, nCosteBase)
        Return RestaTantoporCiento(nCosteBase, nPorDto)
    End Function

#End Region

#Region "Longitudes fijas y números de documento"

    ' Número con ceros a la izquierda hasta nLongitud (ficheros bancarios).
    Public Function ForzarLongitudNumero(ByVal sNumero As String, ByVal nLongitud As Integer) As String
        Return Right(New String("0"c, nLongitud) & QuitarNulo(sNumero).Trim(), nLongitud)
    End Function

    ' Texto con espacios a la derecha hasta nLongitud, cortado si es más largo.
    Public Function ForzarLongitudCadena(ByVal sTexto As String, ByVal nLongitud As Integer) As String
        Return Left(QuitarNulo(sTexto) & Space(nLongitud), nLongitud)
    End Function

    ' Texto de longitud fija: bDerecha lo alinea a la derecha (importes); bCeros rellena con ceros en vez de espacios.
    Public Function AsignarLongitudCadena(ByVal sTexto As Object, ByVal nLongitud As Integer, Optional ByVal bDerecha As Boolean = False, Optional ByVal bCeros As Boolean = False) As String
        Dim sRelleno As New String(If(bCeros, "0"c, " "c), nLongitud)
        If bDerecha Then Return Right(sRelleno & QuitarNulo(sTexto), nLongitud)
        Return Left(QuitarNulo(sTexto) & sRelleno, nLongitud)
    End Function

    ' Serie + año + número de seis cifras: A2024000123.
    Public Function ComponerNumeroDoc(ByVal sSerie As Object, ByVal nAño As Object, ByVal nNumero As Object) As String
        Return QuitarNulo(sSerie) & QuitarNulo(nAño) & Format(CLng(QuitarNuloN(nNumero)), "000000")
    End Function

#End Region

#Region "Fechas"

    ' Hora del texto (HH:mm) para comparar; vacía o no válida da las 00:00.
    Public Function DevuelveHora(ByVal sHora As Object) As Date
        If Not IsDate(QuitarNulo(sHora)) Then Return Date.MinValue
        Return Date.MinValue.Add(CDate(sHora).TimeOfDay)
    End Function

    ' Fecha del día, mes y año; un día que el mes no tiene pasa al último día del mes.
    Public Function CompruebaFecha(ByVal nDia As Integer, ByVal nMes As Integer, ByVal nAño As Integer) As Date
        Return New Date(nAño, nMes, Math.Max(1, Math.Min(nDia, Date.DaysInMonth(nAño, nMes))))
    End Function

    Public Function Es_Bisiesto(ByVal nAño As Integer) As Boolean
        Return Date.IsLeapYear(nAño)
    End Function

    ' Añade ",campo='dd/MM/yyyy'" (o ",campo=NULL" sin fecha) a la lista de un UPDATE.
    Public Function AgregarFechaCampoSQL(ByVal sSql As String, ByVal sCampo As String, ByVal oFecha As Object) As String
        If QuitarNuloFecha(oFecha) Is Nothing Then Return sSql & "," & sCampo & "=NULL"
        Dim fecFecha As Date = CDate(oFecha)
        Return sSql & "," & sCampo & "='" & Format(fecFecha, If(fecFecha.TimeOfDay = TimeSpan.Zero, "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss")) & "'"
    End Function

#End Region

#Region "Cuentas bancarias"

    ' Comprueba los dígitos de control de una cuenta española: "Correcto", o los dígitos que le corresponden.
    Public Function BancoControlDigito(ByVal sEntidad As String, ByVal sOficina As String, ByVal sDc As String, ByVal sCuenta As String) As String
        Dim sDigitos As String = DigitoCuenta("00" & QuitarNulo(sEntidad) & QuitarNulo(sOficina)) & DigitoCuenta(QuitarNulo(sCuenta))
        If sDigitos = QuitarNulo(sDc) Then Return "Correcto"
        Return sDigitos
    End Function

    Private Function DigitoCuenta(ByVal sNumero As String) As String
        Dim aPesos() As Integer = {1, 2, 4, 8, 5, 10, 9, 7, 3, 6}
        Dim nSuma As Integer
        If sNumero.Length <> 10 OrElse Not Regex.IsMatch(sNumero, "^\d+$") Then Return "*"
        For i As Integer = 0 To 9
            nSuma += CInt(sNumero.Substring(i, 1)) * aPesos(i)
        Next
        nSuma = 11 - nSuma Mod 11
        Return If(nSuma = 11, "0", If(nSuma = 10, "1", CStr(nSuma)))
    End Function

    ' Prefijo IBAN (país y dígitos de control) de la cuenta sCuenta; sin país, España.
    Public Function IBAN_DigitoControl(ByVal sCuenta As String, ByVal sPais As String) As String
        If QuitarNulo(sPais) = "" Then sPais = "ES"
        Dim sNumero As String = ""
        For Each c As Char In (QuitarNulo(sCuenta).Replace(" ", "") & sPais.ToUpper() & "00")
            sNumero &= If(Char.IsLetter(c), CStr(Asc(c) - 55), CStr(c))
        Next
        Dim nResto As Integer = 0
        For Each c As Char In sNumero
            If Not Char.IsDigit(c) Then Continue For
            nResto = (nResto * 10 + CInt(CStr(c))) Mod 97
        Next
        Return sPais.ToUpper() & Format(98 - nResto, "00")
    End Function

#End Region

End Class
