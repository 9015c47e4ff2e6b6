' Stand-in for SQL Server: typed RPC parameter values as SqlClient sends them, and the error numbers it reports.

Public Module Valores
    Public FinTipo As Integer ' dónde acaba el TYPE_INFO del último parámetro leído
    Private ReadOnly Base1900 As New DateTime(1900, 1, 1)

    ''' <summary>Lee TYPE_INFO y valor de un parámetro y lo deja en la forma que guarda SQLite.</summary>
    Public Function Leer(l As Lector, ini As Integer) As Object
        Dim t = l.U8()
        Dim fijo = Function(k As Integer) As Integer
                       FinTipo = l.Pos : Return k
                   End Function
        Dim n As Integer
        Select Case t
            Case &H30 : n = fijo(1)
            Case &H32 : n = fijo(1) : Return CLng(l.U8())
            Case &H34 : n = fijo(2)
            Case &H38 : n = fijo(4)
            Case &H7F : n = fijo(8)
            Case &H3B : fijo(0) : Return CDbl(BitConverter.ToSingle(l.Bytes(4), 0))
            Case &H3E : fijo(0) : Return BitConverter.ToDouble(l.Bytes(8), 0)
            Case &H3C : fijo(0) : Return Dinero(l, 8)
            Case &H7A : fijo(0) : Return Dinero(l, 4)
            Case &H3D : fijo(0) : Return Fecha(l, 8)
            Case &H3A : fijo(0) : Return Fecha(l, 4)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                l.U8() : FinTipo = l.Pos
                n = l.U8()
                If n = 0 Then Return Nothing
                Select Case t
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(l.Bytes(4), 0)), BitConverter.ToDouble(l.Bytes(8), 0))
                    Case &H6E : Return Dinero(l, n)
                    Case &H6F : Return Fecha(l, n)
                    Case &H24 : Return New Guid(l.Bytes(16)).ToString().ToUpperInvariant()
                    Case &H68 : Return CLng(If(l.U8() <> 0, 1, 0))
                End Select
            Case &H6A, &H6C
                l.U8() : Dim numEscala = l.Bytes(2)(1) : FinTipo = l.Pos
                n = l.U8()
                If n = 0 Then Return Nothing
                Dim bPositivo = l.U8() = 1
                Dim m = l.Bytes(n - 1)
                Dim partes(3) As Integer
                For i = 0 To Math.Min(3, (n - 1) \ 4 - 1) : partes(i) = BitConverter.ToInt32(m, i * 4) : Next
                ' The value is built exactly as a Decimal but returned as a Double, so digits
                ' beyond a Double's precision are lost, while SQL Server keeps such a value exact.
                Return CDbl(New Decimal(partes(0), partes(1), partes(2), Not bPositivo, numEscala))
            Case &H28
                FinTipo = l.Pos
                If l.U8() = 0 Then Return Nothing
                Return Iso(DateTime.MinValue.AddDays(Dias3(l)))
            Case &H29, &H2A, &H2B
                Dim numEscala = l.U8() : FinTipo = l.Pos
                n = l.U8()
                If n = 0 Then Return Nothing
                Dim nTiempo = If(t = &H2A, n - 3, If(t = &H2B, n - 5, n))
                Dim b = l.Bytes(nTiempo)
                Dim numTicks = 0L
                For i = nTiempo - 1 To 0 Step -1 : numTicks = numTicks * 256 + b(i) : Next
                Dim hora = TimeSpan.FromTicks(numTicks * CLng(Math.Pow(10, 7 - numEscala)))
                If t = &H29 Then Return New DateTime(1900, 1, 1).Add(hora).ToString("HH:mm:ss")
                Dim f = DateTime.MinValue.AddDays(Dias3(l)).Add(hora)
                If t = &H2B Then l.U16()
                Return Iso(f)
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                Dim numMax = l.U16()
                If t <> &HA5 AndAlso t <> &HAD Then l.Bytes(5)
                FinTipo = l.Pos
                Dim b As Byte()
                If numMax = &HFFFF Then
                    b = l.Plp()
                Else
                    n = l.U16()
                    If n = &HFFFF Then Return Nothing
                    b = l.Bytes(n)
                End If
                If b Is Nothing Then Return Nothing
                If t = &HA5 OrElse t = &HAD Then Return b
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b))
            Case &H63, &H23, &H22
                l.I32()
                If t <> &H22 Then l.Bytes(5)
                FinTipo = l.Pos
                n = l.I32()
                If n = -1 Then Return Nothing
                Dim b = l.Bytes(n)
                Return If(t = &H22, CObj(b), If(t = &H63, Encoding.Unicode.GetString(b), Encoding.Latin1.GetString(b)))
            Case &HF1
                l.U8() : FinTipo = l.Pos
                Dim b = l.Plp()
                Return If(b Is Nothing, Nothing, Encoding.Unicode.GetString(b))
            Case Else
                Throw New ErrorSql(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect. Type " & t & " is not supported.")
        End Select
        Dim v = l.Bytes(n)
        Select Case n
            Case 1 : Return CLng(v(0))
            Case 2 : Return CLng(BitConverter.ToInt16(v, 0))
            Case 4 : Return CLng(BitConverter.ToInt32(v, 0))
            Case Else : Return BitConverter.ToInt64(v, 0)
        End Select
    End Function

    Private Function Dias3(l As Lector) As Integer
        Dim b = l.Bytes(3)
        Return b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
    End Function

    Private Function Dinero(l As Lector, n As Integer) As Object
        If n = 4 Then Return l.I32() / 10000.0
        Dim alto = CLng(l.I32()), bajo = CLng(CUInt(l.I32() And &HFFFFFFFFL))
        Return CDbl(CDec((alto << 32) Or bajo) / 10000D)
    End Function

    Private Function Fecha(l As Lector, n As Integer) As Object
        If n = 4 Then
            Dim d = l.U16(), m = l.U16()
            Return Iso(Base1900.AddDays(d).AddMinutes(m))
        End If
        Dim dias = l.I32(), ticks = CUInt(l.I32() And &HFFFFFFFFL)
        Return Iso(Base1900.AddDays(dias).AddMilliseconds(Math.Round(ticks / 0.3)))
    End Function

    ''' <summary>Valor NULL en el formato del tipo (para los parámetros de salida).</summary>
    Public Sub EscribirNulo(r As Respuesta, t As Byte)
        Select Case t
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD : r.U16(&HFFFF)
            Case &H63, &H23, &H22 : r.I32(-1)
            Case Else : r.B(0)
        End Select
    End Sub
End Module

Public Module Errores
    ''' <summary>Da a un fallo de SQLite el número y el texto que daría SQL Server.</summary>
    Public Function Convertir(ex As Exception) As ErrorSql
        If TypeOf ex Is ErrorSql Then Return CType(ex, ErrorSql)
        Dim s = ex.Message
        Dim m = Text.RegularExpressions.Regex.Match(s, "no such table: (?:main\.)?([^\s']+)")
        If m.Success Then Return New ErrorSql(208, "Invalid object name '" & m.Groups(1).Value & "'.")
        m = Text.RegularExpressions.Regex.Match(s, "no such column: ([^\s']+)")
        If m.Success Then Return New ErrorSql(207, "Invalid column name '" & m.Groups(1).Value.Split("."c).Last() & "'.")
        m = Text.RegularExpressions.Regex.Match(s, "table (\S+) has no column named ([^\s']+)")
        If m.Success Then Return New ErrorSql(207, "Invalid column name '" & m.Groups(2).Value & "'.")
        ' Every SQLite UNIQUE failure is reported as a primary key violation, even when it comes
        ' from a unique index or a unique constraint, which SQL Server names as such.
        If s.Contains("UNIQUE constraint failed") Then Return New ErrorSql(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & s & ")")
        ' SQL Server's message for this number names the column and the table, but here it names
        ' neither and the SQLite text is appended in parentheses.
        If s.Contains("NOT NULL constraint failed") Then Return New ErrorSql(515, "Cannot insert the value NULL into column. (" & s & ")")
        If s.StartsWith("Must add values for the following parameters") Then Return New ErrorSql(137, "Must declare the scalar variable """ & s.Substring(s.IndexOf(":"c) + 1).Trim().Split(","c)(0) & """.")
        If s.Contains("syntax error") Then Return New ErrorSql(102, "Incorrect syntax. (" & s & ")")
        Return New ErrorSql(50000, If(TypeOf ex Is SqliteException, s, ex.GetType().Name & ": " & s & ex.StackTrace))
    End Function
End Module
