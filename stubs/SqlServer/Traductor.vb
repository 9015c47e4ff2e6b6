' Stand-in for SQL Server: turns the T-SQL of a statement into SQLite's dialect.

''' <summary>Tablas y columnas de una base, para saber el tipo de un nombre y su forma escrita.</summary>
Public Class Esquema
    Public ReadOnly Tablas As New Dictionary(Of String, List(Of String()))(StringComparer.OrdinalIgnoreCase) ' tabla -> {columna, tipo}
    Public ReadOnly Nombres As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly TipoGlobal As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(cn As SqliteConnection)
        Using cmd = cn.CreateCommand()
            cmd.CommandText = "SELECT m.name, p.name, p.type FROM sqlite_master m LEFT JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%'"
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim t = r.GetString(0)
                    If Not Tablas.ContainsKey(t) Then Tablas(t) = New List(Of String()) : Nombres(t) = t
                    If r.IsDBNull(1) Then Continue While
                    Dim c = r.GetString(1), sTipo = r.GetString(2).ToLowerInvariant().Replace(" real", "")
                    Tablas(t).Add({c, sTipo})
                    Nombres(c) = c
                    If Not TipoGlobal.ContainsKey(c) Then TipoGlobal(c) = sTipo
                End While
            End Using
        End Using
    End Sub

    Public Function Tipo(sColumna As String, tablas As IEnumerable(Of String)) As String
        For Each t In tablas
            Dim c = Me.Tablas(t).FirstOrDefault(Function(x) x(0).Equals(sColumna, StringComparison.OrdinalIgnoreCase))
            If c IsNot Nothing Then Return c(1)
        Next
        Dim s As String = Nothing
        TipoGlobal.TryGetValue(sColumna, s)
        Return s
    End Function

    Public Shared Function EsTexto(sTipo As String) As Boolean
        Return sTipo IsNot Nothing AndAlso (sTipo.Contains("char") OrElse sTipo.Contains("text"))
    End Function
    Public Shared Function EsFecha(sTipo As String) As Boolean
        Return sTipo IsNot Nothing AndAlso (sTipo.StartsWith("date") OrElse sTipo.StartsWith("smalldate"))
    End Function
End Class

Public Module Traductor
    Private ReadOnly Catalogo As String() = {"TABLES", "COLUMNS", "OBJECTS", "DATABASES", "SYSOBJECTS", "SYSCOLUMNS", "SYSDATABASES", "KEY_COLUMN_USAGE",
        "TABLE_CONSTRAINTS", "INDEXES", "SERVICE_QUEUES", "SERVICES", "DATABASE_PRINCIPALS", "VIEWS", "SCHEMATA"}
    Private ReadOnly PatronIsoCorta As New Text.RegularExpressions.Regex("^(\d{4}-\d{2}-\d{2}|\d{8})([ T]\d{1,2}:\d{2}(:\d{2})?)?$")
    Private ReadOnly FuncTexto As String() = {"TSQL_LEFT", "TSQL_RIGHT", "SUBSTR", "SUBSTRING", "REPLACE", "UPPER", "LOWER", "LTRIM", "RTRIM", "TRIM",
        "DATENAME", "SPACE", "REPLICATE", "NEWID"}

    ''' <summary>Traduce una sentencia DML (SELECT, INSERT, UPDATE, DELETE) o una expresión.</summary>
    Public Function Traducir(l As List(Of Tok), esq As Esquema, params As Dictionary(Of String, Object)) As String
        l = New List(Of Tok)(l)
        Nombres(l, esq)
        Funciones(l)
        Top(l)
        JoinsAnidados(l)
        OrdenConTabla(l)
        Dim tablas = l.Where(Function(t) t.EsNombre() AndAlso esq.Tablas.ContainsKey(t.Texto)).Select(Function(t) t.Texto).Distinct().ToList()
        Sumas(l, esq, tablas, params)
        FechasComparadas(l, esq, tablas)
        Return Texto(l)
    End Function

    Private Function Cierre(l As List(Of Tok), i As Integer) As Integer
        Dim p = 0
        For j = i To l.Count - 1
            If l(j).Texto = "(" AndAlso l(j).Tipo = "O"c Then p += 1
            If l(j).Texto = ")" AndAlso l(j).Tipo = "O"c Then p -= 1 : If p = 0 Then Return j
        Next
        Return l.Count - 1
    End Function

    Private Function Apertura(l As List(Of Tok), i As Integer) As Integer
        Dim p = 0
        For j = i To 0 Step -1
            If l(j).Texto = ")" AndAlso l(j).Tipo = "O"c Then p += 1
            If l(j).Texto = "(" AndAlso l(j).Tipo = "O"c Then p -= 1 : If p = 0 Then Return j
        Next
        Return 0
    End Function

    Private Function Op(t As Tok, s As String) As Boolean
        Return t.Tipo = "O"c AndAlso t.Texto = s
    End Function

    ''' <summary>Quita dbo. y base.dbo., nombra las vistas de catálogo y escribe cada nombre como está en el esquema.</summary>
    Public Sub Nombres(l As List(Of Tok), esq As Esquema)
        Dim i = 0
        While i < l.Count
            Dim t = l(i)
            If t.EsNombre() AndAlso i + 1 < l.Count AndAlso Op(l(i + 1), ".") Then
                If t.Texto.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then l.RemoveRange(i, 2) : Continue While
                If i + 2 < l.Count AndAlso Op(l(i + 2), ".") Then l.RemoveRange(i, 3) : Continue While
                If i + 3 < l.Count AndAlso l(i + 2).Texto.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso Op(l(i + 3), ".") Then l.RemoveRange(i, 4) : Continue While
                If (t.Up = "INFORMATION_SCHEMA" OrElse t.Up = "SYS") AndAlso i + 2 < l.Count AndAlso Catalogo.Contains(l(i + 2).Texto.ToUpperInvariant()) Then
                    l(i) = New Tok("Q"c, (t.Texto & "_" & l(i + 2).Texto).ToLowerInvariant()) : l.RemoveRange(i + 1, 2) : Continue While
                End If
            End If
            If t.EsNombre() AndAlso (t.Up = "SYSOBJECTS" OrElse t.Up = "SYSCOLUMNS" OrElse t.Up = "SYSDATABASES") Then l(i) = New Tok("Q"c, t.Texto.ToLowerInvariant())
            If t.EsNombre() AndAlso t.Texto.Any(Function(c) AscW(c) > 127) Then
                Dim s As String = Nothing
                If esq.Nombres.TryGetValue(t.Texto, s) Then l(i) = New Tok("Q"c, s)
            End If
            i += 1
        End While
    End Sub

    ''' <summary>Funciones de T-SQL que SQLite no tiene o escribe de otro modo.</summary>
    Private Sub Funciones(l As List(Of Tok))
        For i = l.Count - 1 To 0 Step -1
            Dim t = l(i)
            Dim bLlamada = i + 1 < l.Count AndAlso Op(l(i + 1), "(")
            If t.Tipo = "V"c Then
                Select Case t.Texto.ToUpperInvariant()
                    Case "@@IDENTITY" : l(i) = New Tok("I"c, "last_insert_rowid()")
                    ' @@ROWCOUNT becomes changes(), which counts only rows changed by INSERT,
                    ' UPDATE or DELETE; SQL Server's @@ROWCOUNT also counts the rows a SELECT
                    ' returned.
                    Case "@@ROWCOUNT" : l(i) = New Tok("I"c, "changes()")
                    ' @@VERSION becomes one fixed text in this stub, whereas SQL Server reports
                    ' the version of the server that is actually running.
                    Case "@@VERSION" : l(i) = New Tok("S"c, "Microsoft SQL Server 2012 - 11.0.2100.60 (stand-in)")
                    ' @@SPID is always 51 in this stub, whereas SQL Server gives the id of the
                    ' current session, which differs between connections.
                    Case "@@SPID" : l(i) = New Tok("N"c, "51")
                    ' @@TRANCOUNT is always 0 here, even inside an open transaction, whereas SQL
                    ' Server counts the nesting level of BEGIN TRANSACTION.
                    Case "@@TRANCOUNT" : l(i) = New Tok("N"c, "0")
                End Select
                Continue For
            End If
            If t.Tipo <> "I"c Then Continue For
            If t.Up = "CURRENT_TIMESTAMP" Then l(i) = New Tok("I"c, "getdate()") : Continue For
            ' The collation name after COLLATE is replaced by TSQL whatever it was, so a collation
            ' that the query asks for is not applied as SQL Server would apply it.
            If t.Up = "COLLATE" AndAlso i + 1 < l.Count Then l(i + 1) = New Tok("I"c, "TSQL") : Continue For
            ' Table hints written as WITH (NOLOCK, ...) are removed along with their parentheses,
            ' so they have no effect here, whereas SQL Server applies them to its locking.
            If t.Up = "WITH" AndAlso bLlamada AndAlso i + 2 < l.Count AndAlso l(i + 2).Es("NOLOCK", "ROWLOCK", "UPDLOCK", "READUNCOMMITTED", "HOLDLOCK") Then l.RemoveRange(i, Cierre(l, i + 1) - i + 1) : Continue For
            If Not bLlamada Then Continue For
            If t.Es("YEAR", "MONTH", "DAY", "DATEPART") Then
                ' YEAR(x) = '2026': SQL Server convierte el texto a número; SQLite no lo hace con el resultado de una función.
                Dim f = Cierre(l, i + 1)
                If f + 2 < l.Count AndAlso l(f + 1).Tipo = "O"c AndAlso {"=", "<>", "<", ">", "<=", ">="}.Contains(l(f + 1).Texto) AndAlso l(f + 2).Tipo = "S"c AndAlso IsNumeric(l(f + 2).Texto) Then l(f + 2) = New Tok("N"c, l(f + 2).Texto.Trim())
            End If
            Select Case t.Up
                Case "ISNULL" : l(i) = New Tok("I"c, "ifnull")
                Case "LEFT", "RIGHT" : l(i) = New Tok("I"c, "tsql_" & t.Texto.ToLowerInvariant())
                ' SCOPE_IDENTITY and @@IDENTITY both become last_insert_rowid, so the scope rule
                ' SQL Server keeps is lost: in SQL Server, an insert made by a trigger changes
                ' @@IDENTITY but not SCOPE_IDENTITY.
                Case "SCOPE_IDENTITY" : l(i) = New Tok("I"c, "last_insert_rowid")
                Case "DB_NAME" : l(i) = New Tok("I"c, "tsql_db_name")
                Case "DATEPART", "DATEADD", "DATEDIFF", "DATENAME"
                    If i + 2 < l.Count AndAlso l(i + 2).EsNombre() Then l(i + 2) = New Tok("S"c, l(i + 2).Texto)
                Case "CONVERT"
                    Dim j = i + 2, k = j
                    If l(k).Tipo <> "I"c Then Continue For
                    k += 1
                    If Op(l(k), "(") Then k = Cierre(l, k) + 1
                    Dim sTipo = String.Concat(l.GetRange(j, k - j).Select(Function(x) x.Texto))
                    l.RemoveRange(j, k - j) : l.Insert(j, New Tok("S"c, sTipo))
                    l(i) = New Tok("I"c, "tsql_convert")
                Case "CAST"
                    Dim f = Cierre(l, i + 1), p = 0, a = -1
                    For j = i + 2 To f - 1
                        If Op(l(j), "(") Then p += 1
                        If Op(l(j), ")") Then p -= 1
                        If p = 0 AndAlso l(j).Up = "AS" Then a = j
                    Next
                    If a < 0 Then Continue For
                    Dim sTipo = String.Concat(l.GetRange(a + 1, f - a - 1).Select(Function(x) x.Texto))
                    l.RemoveRange(a, f - a)
                    l.Insert(i + 2, New Tok("S"c, sTipo)) : l.Insert(i + 3, New Tok("O"c, ","))
                    l(i) = New Tok("I"c, "tsql_convert")
                Case "OBJECT_ID", "COL_LENGTH"
                    Dim f = Cierre(l, i + 1), p = 0, c = -1
                    For j = i + 2 To f - 1
                        If Op(l(j), "(") Then p += 1
                        If Op(l(j), ")") Then p -= 1
                        If p = 0 AndAlso Op(l(j), ",") AndAlso c < 0 Then c = j
                    Next
                    Dim arg = l.GetRange(i + 2, If(c < 0, f, c) - i - 2)
                    Dim sql As String
                    If t.Up = "OBJECT_ID" Then
                        sql = "(SELECT rowid FROM sqlite_master WHERE type IN ('table','view') AND name = tsql_nombreobj(" & Texto(arg) & ") COLLATE TSQL)"
                    Else
                        sql = "(SELECT CASE WHEN tsql_largo(type) IS NULL THEN 4 WHEN tsql_largo(type) < 0 THEN -1 ELSE tsql_largo(type) * 2 END FROM pragma_table_info(tsql_nombreobj(" & Texto(arg) &
                              ")) WHERE name = " & Texto(l.GetRange(c + 1, f - c - 1)) & " COLLATE TSQL)"
                    End If
                    l.RemoveRange(i, f - i + 1) : l.Insert(i, New Tok("I"c, sql))
            End Select
        Next
    End Sub

    ''' <summary>A JOIN B JOIN C ON x ON y (el ON cierra el último JOIN abierto) pasa a A JOIN (B JOIN C ON x) ON y.</summary>
    Private Sub JoinsAnidados(l As List(Of Tok))
        For i = l.Count - 1 To 0 Step -1
            If l(i).Up <> "ON" Then Continue For
            Dim p = 0, nOn = 0, bDentro = False
            For j = i - 1 To 0 Step -1
                If Op(l(j), ")") Then p += 1
                If Op(l(j), "(") Then p -= 1 : If p < 0 Then Exit For
                If p <> 0 Then Continue For
                If l(j).Up = "ON" Then nOn += 1
                If l(j).Up = "JOIN" Then
                    If nOn = 0 Then
                        If bDentro Then l.Insert(i, New Tok("O"c, ")")) : l.Insert(j + 1, New Tok("O"c, "("))
                        Exit For
                    End If
                    nOn -= 1 : bDentro = True
                End If
                If l(j).Es("FROM", "WHERE", "SELECT") Then Exit For
            Next
        Next
    End Sub

    ''' <summary>ORDER BY de la consulta exterior: un nombre sin tabla que la lista del SELECT lleva con tabla toma esa tabla,
    ''' como SQL Server lo resuelve por la columna elegida (SQLite lo da por ambiguo si está en dos tablas del FROM).</summary>
    Private Sub OrdenConTabla(l As List(Of Tok))
        Dim p = 0, iSelect = -1, iFrom = -1, iOrden = -1
        For i = 0 To l.Count - 1
            If Op(l(i), "(") Then p += 1
            If Op(l(i), ")") Then p -= 1
            If p <> 0 Then Continue For
            If l(i).Up = "SELECT" Then iSelect = i : iFrom = -1
            If l(i).Up = "FROM" AndAlso iFrom < 0 Then iFrom = i
            If l(i).Up = "ORDER" AndAlso i + 1 < l.Count AndAlso l(i + 1).Up = "BY" Then iOrden = i + 2
        Next
        If iSelect < 0 OrElse iFrom < 0 OrElse iOrden < 0 Then Return
        For i = l.Count - 1 To iOrden Step -1
            If Not l(i).EsNombre() OrElse Op(l(i - 1), ".") OrElse (i + 1 < l.Count AndAlso Op(l(i + 1), ".")) Then Continue For
            For j = iSelect + 3 To iFrom - 1
                If Op(l(j - 1), ".") AndAlso l(j).EsNombre() AndAlso l(j).Texto.Equals(l(i).Texto, StringComparison.OrdinalIgnoreCase) Then
                    l.InsertRange(i, {l(j - 2), l(j - 1)}) : Exit For
                End If
            Next
        Next
    End Sub

    ''' <summary>TOP n y TOP (n) pasan a LIMIT al final de su SELECT.</summary>
    Private Sub Top(l As List(Of Tok))
        For i = l.Count - 1 To 1 Step -1
            If l(i).Up <> "TOP" OrElse Not l(i - 1).Es("SELECT", "DISTINCT", "ALL") Then Continue For
            Dim n As List(Of Tok)
            If Op(l(i + 1), "(") Then
                Dim f = Cierre(l, i + 1)
                n = l.GetRange(i + 1, f - i) : l.RemoveRange(i, f - i + 1)
            Else
                n = l.GetRange(i + 1, 1) : l.RemoveRange(i, 2)
            End If
            ' PERCENT is dropped and the number becomes a row count, so TOP 10 PERCENT gives LIMIT
            ' 10, that is 10 rows, where SQL Server returns ten percent of the rows.
            If i < l.Count AndAlso l(i).Up = "PERCENT" Then l.RemoveAt(i)
            Dim p = 0, fin = l.Count
            For j = i To l.Count - 1
                If Op(l(j), "(") Then p += 1
                If Op(l(j), ")") Then p -= 1
                If p < 0 OrElse (p = 0 AndAlso l(j).Es("UNION", "EXCEPT", "INTERSECT")) Then fin = j : Exit For
            Next
            l.InsertRange(fin, {New Tok("I"c, "LIMIT")}.Concat(n))
        Next
    End Sub

    ''' <summary>+ entre cadenas pasa a ||: cuando un operando es texto (literal, columna de texto, parámetro de texto o función de texto).</summary>
    Private Sub Sumas(l As List(Of Tok), esq As Esquema, tablas As List(Of String), params As Dictionary(Of String, Object))
        Dim esTexto = Function(t As Tok) As Boolean
                          If t.Tipo = "S"c Then Return True
                          If t.Tipo = "V"c Then Return params IsNot Nothing AndAlso params.ContainsKey(t.Texto) AndAlso TypeOf params(t.Texto) Is String
                          If t.EsNombre() Then Return Esquema.EsTexto(esq.Tipo(t.Texto, tablas))
                          Return False
                      End Function
        Dim grupo = Function(a As Integer, f As Integer) As Boolean
                        If a > 0 AndAlso l(a - 1).Tipo = "I"c Then
                            Dim fn = l(a - 1).Up
                            If fn = "TSQL_CONVERT" Then Return Esquema.EsTexto(l(a + 1).Texto.ToLowerInvariant())
                            If fn = "IFNULL" OrElse fn = "COALESCE" Then Return Enumerable.Range(a + 1, f - a - 1).Any(Function(k) esTexto(l(k)))
                            Return FuncTexto.Contains(fn)
                        End If
                        Return Enumerable.Range(a + 1, f - a - 1).Any(Function(k) l(k).Tipo = "S"c OrElse Op(l(k), "||"))
                    End Function
        For i = 1 To l.Count - 2
            If Not Op(l(i), "+") Then Continue For
            Dim izq = l(i - 1), der = l(i + 1)
            Dim b = False
            If Op(izq, ")") Then b = grupo(Apertura(l, i - 1), i - 1) Else b = esTexto(izq)
            If Not b Then
                Dim j = i + 1
                While j + 2 < l.Count AndAlso der.EsNombre() AndAlso Op(l(j + 1), ".") : j += 2 : der = l(j) : End While
                If der.Tipo = "I"c AndAlso j + 1 < l.Count AndAlso Op(l(j + 1), "(") Then
                    b = grupo(j + 1, Cierre(l, j + 1))
                ElseIf Op(der, "(") Then
                    b = grupo(j, Cierre(l, j))
                Else
                    b = esTexto(der)
                End If
            End If
            If b Then l(i) = New Tok("O"c, "||")
        Next
    End Sub

    ''' <summary>'dd/MM/yyyy' (y 'HH:mm' frente a una columna de fecha) comparado con algo que no es texto pasa a la forma guardada.</summary>
    Private Sub FechasComparadas(l As List(Of Tok), esq As Esquema, tablas As List(Of String))
        Dim comparadores = {"=", "<", ">", "<=", ">=", "<>", "!="}
        For i = 0 To l.Count - 1
            Dim t = l(i)
            If t.Tipo <> "S"c Then Continue For
            Dim bDmy = PatronDmy.IsMatch(t.Texto), bHora = PatronHora.IsMatch(t.Texto) OrElse PatronIsoCorta.IsMatch(t.Texto)
            If Not bDmy AndAlso Not bHora Then Continue For
            Dim otro As Tok = Nothing
            If i > 0 AndAlso l(i - 1).Tipo = "O"c AndAlso comparadores.Contains(l(i - 1).Texto) AndAlso i > 1 Then
                otro = l(i - 2)
            ElseIf i + 2 < l.Count AndAlso l(i + 1).Tipo = "O"c AndAlso comparadores.Contains(l(i + 1).Texto) Then
                otro = l(i + 2)
                If i + 4 < l.Count AndAlso Op(l(i + 3), ".") Then otro = l(i + 4)
            ElseIf i > 1 AndAlso l(i - 1).Up = "BETWEEN" Then
                otro = l(If(l(i - 2).Up = "NOT", i - 3, i - 2))
            ElseIf i > 3 AndAlso l(i - 1).Up = "AND" AndAlso l(i - 3).Up = "BETWEEN" Then
                otro = l(If(l(i - 4).Up = "NOT", i - 5, i - 4))
            Else
                Continue For
            End If
            Dim sTipo = If(otro.EsNombre(), esq.Tipo(otro.Texto, tablas), Nothing)
            If Esquema.EsTexto(sTipo) Then Continue For
            If bHora AndAlso Not Esquema.EsFecha(sTipo) Then Continue For
            Dim f = LeerFecha(t.Texto)
            If f.HasValue Then l(i) = New Tok("S"c, Iso(f.Value))
        Next
    End Sub
End Module
