' Stand-in for SQL Server: its built-in functions, dates of a Spanish login and the CI_AI collation, as SQLite functions.
Imports System.Text.RegularExpressions

''' <summary>
''' Imitates SQL Server's built-in T-SQL functions inside SQLite. Registrar binds a collation and
''' the functions on a connection. The functions share LeerFecha and Numero to read their arguments
''' and return dates as ISO text through Iso. Conversion failures throw ErrorSql carrying SQL
''' Server's error number.
''' </summary>
Public Module FuncionesTsql
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly Meses As String() = {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"}
    Private ReadOnly Dias As String() = {"Domingo", "Lunes", "Martes", "Miércoles", "Jueves", "Viernes", "Sábado"}
    Private ReadOnly FormatosFecha As String() = {"yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF",
        "yyyyMMdd", "yyyyMMdd HH:mm:ss", "d/M/yyyy", "d/M/yyyy H:mm:ss", "d/M/yyyy H:mm", "d/M/yyyy H:mm:ss.FFF", "d-M-yyyy", "d.M.yyyy", "d/M/yy",
        "d-M-yyyy H:mm:ss", "d.M.yyyy H:mm:ss", "d/M/yyyy h:mm:ss tt", "MMM d yyyy h:mmtt"}
    Public ReadOnly PatronDmy As New Regex("^\d{1,2}/\d{1,2}/\d{4}( \d{1,2}:\d{2}(:\d{2}(\.\d+)?)?)?$")
    Public ReadOnly PatronHora As New Regex("^\d{1,2}:\d{2}(:\d{2})?$")

    ''' <summary>Lee una fecha como SQL Server con DATEFORMAT dmy: cadena ISO o dd/MM/yyyy, HH:mm (1900-01-01), o días desde 1900.</summary>
    Public Function LeerFecha(v As Object) As DateTime?
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        Dim s = CStr(v).Trim()
        If s = "" Then Return New DateTime(1900, 1, 1) ' '' es 1900-01-01, como en SQL Server
        Dim f As DateTime
        If DateTime.TryParseExact(s, FormatosFecha, Inv, DateTimeStyles.AllowWhiteSpaces, f) Then Return f
        If DateTime.TryParseExact(s, {"H:mm", "H:mm:ss", "H:mm:ss.FFF"}, Inv, DateTimeStyles.None, f) Then Return New DateTime(1900, 1, 1).Add(f.TimeOfDay)
        If DateTime.TryParse(s, CultureInfo.GetCultureInfo("es-ES"), DateTimeStyles.None, f) Then Return f
        Return Nothing
    End Function

    ''' <summary>Forma en que se guardan las fechas en SQLite: yyyy-MM-dd HH:mm:ss[.fff], que se compara como texto.</summary>
    Public Function Iso(f As DateTime) As String
        Return f.ToString(If(f.Millisecond = 0, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.fff"), Inv)
    End Function

    Private Function IsoONulo(f As DateTime?) As Object
        Return If(f.HasValue, Iso(f.Value), Nothing)
    End Function

    Public Function Numero(v As Object) As Double?
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        If TypeOf v Is String Then
            Dim d As Double
            If Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Return d
            If CStr(v).Trim().Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1
            If CStr(v).Trim().Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0
            Return Nothing
        End If
        If TypeOf v Is Byte() Then Return Nothing
        Return Convert.ToDouble(v, Inv)
    End Function

    ''' <summary>Clave de comparación de Modern_Spanish_CI_AI: sin mayúsculas, sin acentos (la ñ aparte) ni espacios finales.</summary>
    Public Function Plegar(s As String, Optional bOrden As Boolean = True) As String
        Dim sb As New StringBuilder(s.Length)
        For Each c In s.TrimEnd(" "c).ToUpperInvariant()
            Select Case c
                Case "Á"c, "À"c, "Â"c, "Ä"c, "Ã"c : sb.Append("A"c)
                Case "É"c, "È"c, "Ê"c, "Ë"c : sb.Append("E"c)
                Case "Í"c, "Ì"c, "Î"c, "Ï"c : sb.Append("I"c)
                Case "Ó"c, "Ò"c, "Ô"c, "Ö"c, "Õ"c : sb.Append("O"c)
                Case "Ú"c, "Ù"c, "Û"c, "Ü"c : sb.Append("U"c)
                Case "Ç"c : sb.Append("C"c)
                Case "Ñ"c : sb.Append(If(bOrden, "N~", "Ñ")) ' para ordenar, la ñ va entre la n y la o
                Case Else : sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private ReadOnly CacheLike As New Concurrent.ConcurrentDictionary(Of String, Regex)

    Public Function Como(patron As Object, valor As Object) As Object
        If patron Is Nothing OrElse valor Is Nothing OrElse TypeOf patron Is DBNull OrElse TypeOf valor Is DBNull Then Return Nothing
        Dim re = CacheLike.GetOrAdd(Plegar(Convert.ToString(patron, Inv), False), Function(p)
                                                                                Dim sb As New StringBuilder("^")
                                                                                Dim i = 0
                                                                                While i < p.Length
                                                                                    Dim c = p(i)
                                                                                    If c = "%"c Then
                                                                                        sb.Append(".*")
                                                                                    ElseIf c = "_"c Then
                                                                                        sb.Append("."c)
                                                                                    ElseIf c = "["c AndAlso p.IndexOf("]"c, i) > i Then
                                                                                        Dim f = p.IndexOf("]"c, i)
                                                                                        Dim cl = p.Substring(i + 1, f - i - 1)
                                                                                        sb.Append(If(cl.StartsWith("^"), "[^" & Regex.Escape(cl.Substring(1)) & "]", "[" & Regex.Escape(cl).Replace("\-", "-") & "]"))
                                                                                        i = f
                                                                                    Else
                                                                                        sb.Append(Regex.Escape(c.ToString()))
                                                                                    End If
                                                                                    i += 1
                                                                                End While
                                                                                Return New Regex(sb.Append("$").ToString(), RegexOptions.Singleline)
                                                                            End Function)
        Return If(re.IsMatch(Plegar(Convert.ToString(valor, Inv), False)), 1L, 0L)
    End Function

    Private Function Parte(s As Object) As String
        Select Case CStr(s).ToLowerInvariant()
            Case "yyyy", "yy", "year" : Return "y"
            Case "qq", "q", "quarter" : Return "q"
            Case "mm", "m", "month" : Return "m"
            Case "dy", "y", "dayofyear" : Return "dy"
            Case "dd", "d", "day" : Return "d"
            Case "wk", "ww", "week" : Return "wk"
            Case "dw", "w", "weekday" : Return "dw"
            Case "hh", "hour" : Return "h"
            Case "mi", "n", "minute" : Return "mi"
            Case "ss", "s", "second" : Return "s"
            Case "ms", "millisecond" : Return "ms"
            Case Else : Throw New ErrorSql(155, "'" & CStr(s) & "' is not a recognized datepart option.")
        End Select
    End Function

    Public Function DatePart(p As Object, v As Object) As Object
        Dim f = LeerFecha(v)
        If Not f.HasValue Then Return Nothing
        Dim d = f.Value
        Select Case Parte(p)
            Case "y" : Return CLng(d.Year)
            Case "q" : Return CLng((d.Month + 2) \ 3)
            Case "m" : Return CLng(d.Month)
            Case "dy" : Return CLng(d.DayOfYear)
            Case "d" : Return CLng(d.Day)
            ' Weeks here always start on Sunday, whatever weekday numbering dw uses; SQL Server
            ' counts DATEPART(wk) weeks from the DATEFIRST day, so with DATEFIRST 1 they start on
            ' Monday.
            Case "wk" : Return CLng((d.DayOfYear + CInt(New DateTime(d.Year, 1, 1).DayOfWeek) - 1) \ 7 + 1)
            Case "dw" : Return CLng((CInt(d.DayOfWeek) + 6) Mod 7 + 1) ' DATEFIRST 1 (español)
            Case "h" : Return CLng(d.Hour)
            Case "mi" : Return CLng(d.Minute)
            Case "s" : Return CLng(d.Second)
            Case Else : Return CLng(d.Millisecond)
        End Select
    End Function

    Public Function DateName(p As Object, v As Object) As Object
        Dim f = LeerFecha(v)
        If Not f.HasValue Then Return Nothing
        Select Case Parte(p)
            Case "m" : Return Meses(f.Value.Month - 1)
            Case "dw" : Return Dias(CInt(f.Value.DayOfWeek))
            Case Else : Return Convert.ToString(DatePart(p, v), Inv)
        End Select
    End Function

    Public Function DateAdd(p As Object, n As Object, v As Object) As Object
        Dim f = LeerFecha(v)
        Dim k = Numero(n)
        If Not f.HasValue OrElse Not k.HasValue Then Return Nothing
        Dim d = f.Value, i = CInt(Math.Truncate(k.Value))
        Select Case Parte(p)
            Case "y" : d = d.AddYears(i)
            Case "q" : d = d.AddMonths(3 * i)
            Case "m" : d = d.AddMonths(i)
            Case "d", "dy", "dw" : d = d.AddDays(i)
            Case "wk" : d = d.AddDays(7 * i)
            Case "h" : d = d.AddHours(i)
            Case "mi" : d = d.AddMinutes(i)
            Case "s" : d = d.AddSeconds(i)
            Case Else : d = d.AddMilliseconds(i)
        End Select
        Return Iso(d)
    End Function

    Public Function DateDiff(p As Object, a As Object, b As Object) As Object
        Dim fa = LeerFecha(a), fb = LeerFecha(b)
        If Not fa.HasValue OrElse Not fb.HasValue Then Return Nothing
        Dim x = fa.Value, y = fb.Value
        Select Case Parte(p)
            Case "y" : Return CLng(y.Year - x.Year)
            Case "q" : Return CLng((y.Year * 4 + (y.Month - 1) \ 3) - (x.Year * 4 + (x.Month - 1) \ 3))
            Case "m" : Return CLng((y.Year * 12 + y.Month) - (x.Year * 12 + x.Month))
            Case "d", "dy", "dw" : Return CLng((y.Date - x.Date).Days)
            Case "wk" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).Days \ 7)
            Case "h" : Return CLng(Math.Floor((y - x.Date).TotalHours) - Math.Floor((x - x.Date).TotalHours))
            Case "mi" : Return CLng(Math.Floor((y - x.Date).TotalMinutes) - Math.Floor((x - x.Date).TotalMinutes))
            Case "s" : Return CLng(Math.Floor((y - x.Date).TotalSeconds) - Math.Floor((x - x.Date).TotalSeconds))
            Case Else : Return CLng((y - x).TotalMilliseconds)
        End Select
    End Function

    ''' <summary>CONVERT(tipo, valor[, estilo]) y CAST(valor AS tipo).</summary>
    Public Function Convertir(tipo As Object, v As Object, estilo As Object) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
        Dim t = CStr(tipo).ToLowerInvariant()
        Dim p = t.IndexOf("("c)
        Dim nLargo = If(p > 0 AndAlso Not t.Contains("max"), CInt(Val(t.Substring(p + 1))), 0)
        If p > 0 Then t = t.Substring(0, p).Trim()
        Dim nEstilo = If(estilo Is Nothing OrElse TypeOf estilo Is DBNull, -1, CInt(Numero(estilo).GetValueOrDefault(-1)))
        Select Case t
            Case "date", "datetime", "smalldatetime", "datetime2", "datetimeoffset"
                Dim f As DateTime?
                If TypeOf v Is String AndAlso nEstilo = 101 Then
                    Dim g As DateTime
                    f = If(DateTime.TryParseExact(CStr(v).Trim(), {"M/d/yyyy", "M/d/yyyy H:mm:ss"}, Inv, DateTimeStyles.None, g), g, Nothing)
                Else
                    f = LeerFecha(v)
                End If
                If Not f.HasValue Then Throw New ErrorSql(241, "Conversion failed when converting date and/or time from character string.")
                Return Iso(If(t = "date", f.Value.Date, If(t = "smalldatetime", f.Value.AddSeconds(-f.Value.Second).AddMilliseconds(-f.Value.Millisecond), f.Value)))
            ' Any text Numero can read is accepted and truncated, so '12.5' gives 12 and 'true'
            ' gives 1, and no range is checked for tinyint or smallint. SQL Server raises error
            ' 245 for such strings and an overflow error for out-of-range values.
            Case "int", "bigint", "smallint", "tinyint"
                Dim d = Numero(v)
                If Not d.HasValue Then Throw New ErrorSql(245, "Conversion failed when converting the varchar value '" & CStr(v) & "' to data type int.")
                Return CLng(Math.Truncate(d.Value))
            ' Text that is not a number gives NULL here, where SQL Server raises a conversion
            ' error; both accept 'true' and 'false'.
            Case "bit"
                Dim d = Numero(v)
                Return If(d.HasValue, If(d.Value <> 0, 1L, 0L), Nothing)
            Case "float", "real", "money", "decimal", "numeric", "smallmoney"
                Dim d = Numero(v)
                If Not d.HasValue Then Throw New ErrorSql(8114, "Error converting data type varchar to numeric.")
                Dim m = Regex.Match(CStr(tipo), ",\s*(\d+)")
                If m.Success Then Return Math.Round(d.Value, CInt(m.Groups(1).Value))
                If t = "decimal" OrElse t = "numeric" Then Return Math.Round(d.Value)
                Return d.Value
            ' No format check is made, whereas SQL Server fails when converting a string that is
            ' not a valid GUID.
            Case "uniqueidentifier"
                Return CStr(v).ToUpperInvariant()
            Case "varbinary", "binary", "image"
                Return If(TypeOf v Is Byte(), v, Encoding.Unicode.GetBytes(Convert.ToString(v, Inv)))
            Case Else
                Dim s As String
                If TypeOf v Is String AndAlso (nEstilo >= 0 OrElse EsIso(CStr(v))) AndAlso LeerFecha(v).HasValue Then
                    Dim f = LeerFecha(v).Value
                    Select Case nEstilo
                        Case 103 : s = f.ToString("dd/MM/yyyy", Inv)
                        Case 3 : s = f.ToString("dd/MM/yy", Inv)
                        Case 101 : s = f.ToString("MM/dd/yyyy", Inv)
                        Case 104 : s = f.ToString("dd.MM.yyyy", Inv)
                        Case 105 : s = f.ToString("dd-MM-yyyy", Inv)
                        Case 108, 8 : s = f.ToString("HH:mm:ss", Inv)
                        Case 112 : s = f.ToString("yyyyMMdd", Inv)
                        Case 120, 20 : s = f.ToString("yyyy-MM-dd HH:mm:ss", Inv)
                        ' Style 126 here puts a space between date and time, while SQL Server's
                        ' style 126 is ISO 8601 with a T separator.
                        Case 121, 21, 126 : s = f.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
                        Case Else : s = f.ToString("MMM d yyyy h:mmtt", Inv)
                    End Select
                ElseIf TypeOf v Is Double Then
                    s = CDbl(v).ToString("0.############", Inv)
                Else
                    s = Convert.ToString(v, Inv)
                End If
                If nLargo > 0 AndAlso s.Length > nLargo Then s = s.Substring(0, nLargo)
                Return s
        End Select
    End Function

    Public Function EsIso(s As String) As Boolean
        Return s.Length >= 19 AndAlso s(4) = "-"c AndAlso s(7) = "-"c AndAlso s(10) = " "c AndAlso s(13) = ":"c AndAlso s.Length <= 23 AndAlso Char.IsDigit(s(0))
    End Function

    Private Function Cadena(v As Object) As String
        Return If(v Is Nothing OrElse TypeOf v Is DBNull, Nothing, Convert.ToString(v, Inv))
    End Function

    ''' <summary>Registra en la conexión SQLite la intercalación y las funciones de T-SQL.</summary>
    Public Sub Registrar(cn As SqliteConnection)
        cn.CreateCollation("TSQL", Function(a, b) String.CompareOrdinal(Plegar(a), Plegar(b)))
        cn.CreateFunction(Of Object, Object, Object)("like", Function(p, v) Como(p, v))
        ' The third argument, the escape character SQLite passes for LIKE ... ESCAPE, is ignored,
        ' so escaped wildcards still act as wildcards; SQL Server honours ESCAPE.
        cn.CreateFunction(Of Object, Object, Object, Object)("like", Function(p, v, e) Como(p, v))
        Dim ahora As Func(Of Object) = Function() Iso(DateTime.Now)
        For Each s In {"getdate", "sysdatetime", "current_timestamp_"}
            cn.CreateFunction(s, ahora, False)
        Next
        cn.CreateFunction(Of Object)("getutcdate", Function() Iso(DateTime.UtcNow), False)
        cn.CreateFunction(Of Object, Object, Object)("datepart", AddressOf DatePart)
        cn.CreateFunction(Of Object, Object, Object)("datename", AddressOf DateName)
        cn.CreateFunction(Of Object, Object, Object, Object)("dateadd", AddressOf DateAdd)
        cn.CreateFunction(Of Object, Object, Object, Object)("datediff", AddressOf DateDiff)
        cn.CreateFunction(Of Object, Object)("year", Function(v) DatePart("yyyy", v))
        cn.CreateFunction(Of Object, Object)("month", Function(v) DatePart("mm", v))
        cn.CreateFunction(Of Object, Object)("day", Function(v) DatePart("dd", v))
        cn.CreateFunction(Of Object, Object)("isdate", Function(v) If(TypeOf v Is String AndAlso CStr(v).Trim() <> "" AndAlso LeerFecha(v).HasValue, 1L, 0L))
        cn.CreateFunction(Of Object, Object)("isnumeric", Function(v) If(Numero(v).HasValue, 1L, 0L))
        cn.CreateFunction(Of Object, Object, Object)("tsql_convert", Function(t, v) Convertir(t, v, Nothing))
        cn.CreateFunction(Of Object, Object, Object, Object)("tsql_convert", AddressOf Convertir)
        cn.CreateFunction(Of Object, Object)("tsql_fecha", Function(v) IsoONulo(LeerFecha(v)))
        cn.CreateFunction(Of Object, Object)("tsql_numero", Function(v) If(TypeOf v Is String AndAlso CStr(v).Trim() = "", 0L, If(Numero(v).HasValue, CObj(Numero(v).Value), v)))
        cn.CreateFunction(Of Object, Object)("tsql_bit", Function(v) If(Numero(v).HasValue, If(Numero(v).Value <> 0, 1L, 0L), If(TypeOf v Is String AndAlso CStr(v).Trim() = "", CObj(0L), Nothing)))
        cn.CreateFunction(Of Object, Object)("len", Function(v) If(Cadena(v) Is Nothing, Nothing, CObj(CLng(Cadena(v).TrimEnd(" "c).Length))))
        ' Any non-binary value counts two bytes per character of its text form, so an int 12345
        ' gives 10 and a varchar gives twice its length. SQL Server gives 4 for an int and one
        ' byte per character for varchar in a single-byte code page.
        cn.CreateFunction(Of Object, Object)("datalength", Function(v) If(v Is Nothing OrElse TypeOf v Is DBNull, Nothing, CObj(CLng(If(TypeOf v Is Byte(), CType(v, Byte()).Length, Cadena(v).Length * 2)))))
        ' A negative length gives an empty string here, where SQL Server's LEFT raises an invalid
        ' length error.
        cn.CreateFunction(Of Object, Object, Object)("tsql_left", Function(v, n) If(Cadena(v) Is Nothing, Nothing, Cadena(v).Substring(0, Math.Max(0, Math.Min(CInt(Numero(n)), Cadena(v).Length)))))
        cn.CreateFunction(Of Object, Object, Object)("tsql_right", Function(v, n)
                                                                      Dim s = Cadena(v)
                                                                      If s Is Nothing Then Return Nothing
                                                                      Dim k = Math.Max(0, Math.Min(CInt(Numero(n)), s.Length))
                                                                      Return s.Substring(s.Length - k)
                                                                  End Function)
        cn.CreateFunction(Of Object, Object, Object)("charindex", Function(a, b) If(Cadena(a) Is Nothing OrElse Cadena(b) Is Nothing, Nothing, CObj(CLng(Plegar(Cadena(b), False).IndexOf(Plegar(Cadena(a), False), StringComparison.Ordinal) + 1))))
        ' Unlike the two-argument form, this compares with OrdinalIgnoreCase without Plegar, so
        ' accents count. Under a CI_AI collation, SQL Server's CHARINDEX ignores them.
        cn.CreateFunction(Of Object, Object, Object, Object)("charindex", Function(a, b, c)
                                                                              If Cadena(a) Is Nothing OrElse Cadena(b) Is Nothing Then Return Nothing
                                                                              Dim k = Math.Max(0, CInt(Numero(c)) - 1)
                                                                              Dim s = Cadena(b)
                                                                              Return CLng(If(k >= s.Length, 0, s.IndexOf(Cadena(a), k, StringComparison.OrdinalIgnoreCase) + 1))
                                                                          End Function)
        ' A negative count throws here, in both space and replicate below, where SQL Server's
        ' SPACE and REPLICATE return NULL.
        cn.CreateFunction(Of Object, Object)("space", Function(n) New String(" "c, CInt(Numero(n))))
        cn.CreateFunction(Of Object, Object, Object)("replicate", Function(s, n) If(Cadena(s) Is Nothing, Nothing, String.Concat(Enumerable.Repeat(Cadena(s), CInt(Numero(n))))))
        cn.CreateFunction(Of Object, Object)("ceiling", Function(v) If(Numero(v).HasValue, CObj(Math.Ceiling(Numero(v).Value)), Nothing))
        cn.CreateFunction(Of Object, Object)("floor", Function(v) If(Numero(v).HasValue, CObj(Math.Floor(Numero(v).Value)), Nothing))
        cn.CreateFunction(Of Object, Object, Object, Object)("round", Function(v, n, f)
                                                                          Dim d = Numero(v)
                                                                          If Not d.HasValue Then Return Nothing
                                                                          Dim k = Math.Pow(10, CInt(Numero(n)))
                                                                          Return If(Numero(f).GetValueOrDefault() <> 0, Math.Truncate(d.Value * k) / k, Math.Round(d.Value * k, MidpointRounding.AwayFromZero) / k)
                                                                      End Function)
        cn.CreateFunction(Of Object, Object, Object)("round", Function(v, n)
                                                                  Dim d = Numero(v)
                                                                  If Not d.HasValue Then Return Nothing
                                                                  Dim k = Math.Pow(10, CInt(Numero(n)))
                                                                  Return Math.Round(d.Value * k, MidpointRounding.AwayFromZero) / k
                                                              End Function)
        cn.CreateFunction(Of Object, Object)("tsql_nombreobj", Function(v) If(Cadena(v) Is Nothing, Nothing, Cadena(v).Split("."c).Last().Trim("["c, "]"c, """"c)))
        cn.CreateFunction(Of Object)("newid", Function() Guid.NewGuid().ToString().ToUpperInvariant(), False)
        cn.CreateFunction(Of Object, Object)("tsql_tipo", Function(v) Cadena(v).Split("("c)(0).Replace(" real", "").Trim().ToLowerInvariant())
        cn.CreateFunction(Of Object, Object)("tsql_largo", Function(v)
                                                               Dim s = Cadena(v).ToLowerInvariant()
                                                               If Not s.Contains("char") AndAlso Not s.Contains("binary") Then Return Nothing
                                                               If s.Contains("max") Then Return -1L
                                                               Dim p = s.IndexOf("("c)
                                                               Return If(p > 0, CLng(Val(s.Substring(p + 1))), 1L)
                                                           End Function)
    End Sub
End Module

''' <summary>Error que llega al cliente como token ERROR, con el número de SQL Server.</summary>
Public Class ErrorSql
    Inherits Exception
    Public Numero As Integer
    Public Sub New(n As Integer, s As String)
        MyBase.New(s)
        Numero = n
    End Sub
End Class
