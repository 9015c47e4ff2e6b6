' Stand-in for SQL Server: reads T-SQL into tokens and statements (IF, BEGIN...END, statements without ';').

''' <summary>Un token: I identificador, Q identificador entre [] o "", S cadena, N número, X binario 0x, V @variable, O operador.</summary>
Public Class Tok
    Public Tipo As Char
    Public Texto As String
    Public Sub New(t As Char, s As String)
        Tipo = t : Texto = s
    End Sub
    Public ReadOnly Property Up As String
        Get
            Return If(Tipo = "I"c, Texto.ToUpperInvariant(), If(Tipo = "O"c, Texto, ""))
        End Get
    End Property
    Public Function EsNombre() As Boolean
        Return Tipo = "I"c OrElse Tipo = "Q"c
    End Function
    Public Function Es(ParamArray palabras As String()) As Boolean
        Return Array.IndexOf(palabras, Up) >= 0
    End Function
    Public Overrides Function ToString() As String
        Select Case Tipo
            Case "Q"c : Return """" & Texto.Replace("""", """""") & """"
            Case "S"c : Return "'" & Texto.Replace("'", "''") & "'"
            Case "X"c : Return "X'" & Texto & "'"
            Case Else : Return Texto
        End Select
    End Function
End Class

''' <summary>Nodo de un lote: sentencia simple (S), IF con su condición, o bloque BEGIN...END.</summary>
Public Class Nodo
    Public Tipo As String = "S"
    Public Toks As New List(Of Tok)
    Public Entonces As Nodo, Sino As Nodo
    Public Hijos As New List(Of Nodo)
End Class

Public Module Lexico
    Public Function Tokens(s As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i = 0, n = s.Length
        While i < n
            Dim c = s(i)
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso i + 1 < n AndAlso s(i + 1) = "-"c Then
                While i < n AndAlso s(i) <> vbLf : i += 1 : End While
            ElseIf c = "/"c AndAlso i + 1 < n AndAlso s(i + 1) = "*"c Then
                Dim f = s.IndexOf("*/", i + 2)
                i = If(f < 0, n, f + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso i + 1 < n AndAlso s(i + 1) = "'"c) Then
                If c <> "'"c Then i += 1
                l.Add(New Tok("S"c, Cita(s, i, "'"c, "'"c)))
            ElseIf c = "["c Then
                l.Add(New Tok("Q"c, Cita(s, i, "["c, "]"c)))
            ElseIf c = """"c Then
                l.Add(New Tok("Q"c, Cita(s, i, """"c, """"c)))
            ElseIf c = "0"c AndAlso i + 1 < n AndAlso (s(i + 1) = "x"c OrElse s(i + 1) = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                l.Add(New Tok("X"c, s.Substring(i + 2, j - i - 2))) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso i + 1 < n AndAlso Char.IsDigit(s(i + 1))) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c) : j += 1 : End While
                If j < n AndAlso (s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse s(j + 1) = "-"c OrElse s(j + 1) = "+"c) Then
                    j += 2
                    While j < n AndAlso Char.IsDigit(s(j)) : j += 1 : End While
                End If
                l.Add(New Tok("N"c, s.Substring(i, j - i))) : i = j
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                Dim j = i + 1
                While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_$#@".Contains(s(j))) : j += 1 : End While
                l.Add(New Tok(If(c = "@"c, "V"c, "I"c), s.Substring(i, j - i))) : i = j
            Else
                Dim dos = If(i + 1 < n, s.Substring(i, 2), "")
                ' Only these two-character operators are kept whole; compound assignments such as
                ' += or *= and the :: qualifier come out as two one-character O tokens, which
                ' Texto then rejoins with a space between them.
                If {"<=", ">=", "<>", "!=", "!<", "!>", "||"}.Contains(dos) Then
                    l.Add(New Tok("O"c, dos)) : i += 2
                Else
                    l.Add(New Tok("O"c, c.ToString())) : i += 1
                End If
            End If
        End While
        Return l
    End Function

    Private Function Cita(s As String, ByRef i As Integer, abre As Char, cierra As Char) As String
        Dim sb As New StringBuilder()
        i += 1
        While i < s.Length
            If s(i) = cierra Then
                If i + 1 < s.Length AndAlso s(i + 1) = cierra Then
                    sb.Append(cierra) : i += 2 : Continue While
                End If
                i += 1 : Return sb.ToString()
            End If
            sb.Append(s(i)) : i += 1
        End While
        Return sb.ToString()
    End Function

    Public Function Texto(l As IEnumerable(Of Tok)) As String
        Return String.Join(" ", l.Select(Function(t) t.ToString()))
    End Function

    ' ---------- Sentencias ----------

    Private ReadOnly Inicios As String() = {"INSERT", "DELETE", "UPDATE", "SELECT", "CREATE", "ALTER", "DROP", "USE", "DECLARE", "GRANT", "EXEC", "EXECUTE",
        "TRUNCATE", "IF", "BEGIN", "COMMIT", "ROLLBACK", "PRINT", "RETURN", "WAITFOR", "SAVE", "BACKUP", "RAISERROR", "SET", "WHILE", "END", "ELSE"}
    Private ReadOnly Objetos As String() = {"TABLE", "DATABASE", "INDEX", "VIEW", "PROCEDURE", "PROC", "QUEUE", "SERVICE", "FUNCTION", "TRIGGER",
        "SCHEMA", "USER", "LOGIN", "UNIQUE", "CLUSTERED", "NONCLUSTERED", "STATISTICS", "TYPE", "ROLE"}

    Public Function Sentencias(l As List(Of Tok)) As List(Of Nodo)
        Dim i = 0
        Return Lista(l, i, False)
    End Function

    Private Function Lista(l As List(Of Tok), ByRef i As Integer, bHastaEnd As Boolean) As List(Of Nodo)
        Dim r As New List(Of Nodo)
        While i < l.Count
            If l(i).Texto = ";" Then i += 1 : Continue While
            If bHastaEnd AndAlso l(i).Up = "END" AndAlso Not (i + 1 < l.Count AndAlso l(i + 1).Up = "CONVERSATION") Then
                i += 1
                If i < l.Count AndAlso l(i).Es("TRY", "CATCH") Then i += 1
                Return r
            End If
            ' Outside a BEGIN...END block a stray END or ELSE is skipped silently, unlike SQL
            ' Server, which rejects it as a syntax error.
            If (l(i).Up = "END" AndAlso Not (i + 1 < l.Count AndAlso l(i + 1).Up = "CONVERSATION")) OrElse l(i).Up = "ELSE" Then i += 1 : Continue While
            r.Add(Uno(l, i))
        End While
        Return r
    End Function

    Private Function Uno(l As List(Of Tok), ByRef i As Integer) As Nodo
        Dim nd As New Nodo()
        Dim t = l(i)
        If t.Up = "IF" OrElse t.Up = "WHILE" Then
            nd.Tipo = t.Up : i += 1
            Dim p = 0
            While i < l.Count
                If p = 0 AndAlso nd.Toks.Count > 0 AndAlso Inicios.Contains(l(i).Up) AndAlso l(i).Up <> "ELSE" Then Exit While
                If l(i).Texto = "(" Then p += 1
                If l(i).Texto = ")" Then p -= 1
                nd.Toks.Add(l(i)) : i += 1
            End While
            If i < l.Count Then nd.Entonces = Uno(l, i)
            While i < l.Count AndAlso l(i).Texto = ";" : i += 1 : End While
            If i < l.Count AndAlso l(i).Up = "ELSE" Then i += 1 : If i < l.Count Then nd.Sino = Uno(l, i)
            Return nd
        End If
        If t.Up = "BEGIN" AndAlso Not (i + 1 < l.Count AndAlso l(i + 1).Es("TRAN", "TRANSACTION", "DIALOG", "CONVERSATION", "DISTRIBUTED")) Then
            nd.Tipo = "BLOQUE" : i += 1
            If i < l.Count AndAlso l(i).Es("TRY", "CATCH") Then i += 1
            nd.Hijos = Lista(l, i, True)
            Return nd
        End If
        Dim k = t.Up
        Dim bTodo = k = "CREATE" AndAlso i + 1 < l.Count AndAlso l(i + 1).Es("PROCEDURE", "PROC", "FUNCTION", "TRIGGER", "VIEW")
        Dim par = 0, casos = 0
        nd.Toks.Add(t) : i += 1
        While i < l.Count
            Dim x = l(i)
            If x.Up = "CASE" Then casos += 1
            If casos > 0 AndAlso (x.Up = "ELSE" OrElse x.Up = "END") Then
                If x.Up = "END" Then casos -= 1
                nd.Toks.Add(x) : i += 1 : Continue While
            End If
            If Not bTodo AndAlso par = 0 Then
                If x.Texto = ";" Then Exit While
                If x.Tipo = "I"c AndAlso Corta(k, x.Up, l(i - 1).Up, If(i + 1 < l.Count, l(i + 1).Up, "")) Then Exit While
            End If
            If x.Texto = "(" Then par += 1
            If x.Texto = ")" Then par -= 1
            nd.Toks.Add(x) : i += 1
        End While
        Return nd
    End Function

    ''' <summary>¿Empieza en este token otra sentencia? k es la primera palabra de la actual.</summary>
    Private Function Corta(k As String, x As String, ant As String, sig As String) As Boolean
        If Not Inicios.Contains(x) Then Return False
        If {"GRANT", "DENY", "REVOKE"}.Contains(k) Then Return False
        Select Case x
            Case "END", "ELSE" : Return True
            Case "SELECT" : Return Not {"INSERT", "CREATE", "IF", "WHILE"}.Contains(k) AndAlso Not {"UNION", "ALL", "EXCEPT", "INTERSECT"}.Contains(ant)
            Case "UPDATE", "DELETE", "INSERT" : Return ant <> "ON" AndAlso ant <> "FOR"
            Case "SET" : Return k <> "UPDATE" AndAlso k <> "ALTER" AndAlso ant <> "DELETE" AndAlso ant <> "UPDATE"
            Case "CREATE", "ALTER", "DROP" : Return Objetos.Contains(sig)
            Case "BEGIN" : Return k <> "ALTER" ' conversation timer... (contenido de WAITFOR)
            Case Else : Return True
        End Select
    End Function
End Module
