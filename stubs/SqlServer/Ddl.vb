' Stand-in for SQL Server: CREATE/ALTER TABLE as SQL Server scripts them, kept in SQLite by rebuilding the table.

Public Class ColDef
    Public Nombre As String
    Public Tipo As String
    Public NoNulo As Boolean
    Public DefNombre As String
    Public DefExpr As List(Of Tok)
    Public Identidad As Boolean
End Class

Public Class TablaDef
    Public Nombre As String
    Public Cols As New List(Of ColDef)
    Public PkNombre As String
    Public PkCols As New List(Of String)
    Public Function Col(s As String) As ColDef
        Return Cols.FirstOrDefault(Function(c) c.Nombre.Equals(s, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

Partial Public Class Motor
    Private Shared Function Q(s As String) As String
        Return New Tok("Q"c, s).ToString()
    End Function

    ''' <summary>Parte una lista entre paréntesis por sus comas de primer nivel.</summary>
    Private Shared Function Partes(l As List(Of Tok), a As Integer, f As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim p = 0
        For i = a To f - 1
            If l(i).Tipo = "O"c AndAlso l(i).Texto = "(" Then p += 1
            If l(i).Tipo = "O"c AndAlso l(i).Texto = ")" Then p -= 1
            If p = 0 AndAlso l(i).Tipo = "O"c AndAlso l(i).Texto = "," Then r.Add(New List(Of Tok)) Else r.Last().Add(l(i))
        Next
        Return r.Where(Function(x) x.Count > 0).ToList()
    End Function

    Private Shared Function Grupo(l As List(Of Tok), i As Integer) As Integer
        Dim p = 0
        For j = i To l.Count - 1
            If l(j).Texto = "(" Then p += 1
            If l(j).Texto = ")" Then p -= 1 : If p = 0 Then Return j
        Next
        Return l.Count - 1
    End Function

    ''' <summary>Lee una definición de columna: nombre tipo[(n)] IDENTITY NULL/NOT NULL [CONSTRAINT x] DEFAULT (...) PRIMARY KEY...</summary>
    Private Shared Function LeerColumna(d As List(Of Tok), def As TablaDef) As ColDef
        Dim c As New ColDef With {.Nombre = d(0).Texto, .Tipo = ""}
        Dim i = 1
        If i < d.Count AndAlso d(i).EsNombre() Then
            c.Tipo = d(i).Texto.ToLowerInvariant() : i += 1
            If i < d.Count AndAlso d(i).Up = "REAL" Then i += 1 ' la marca de afinidad que pone Sql()
            If i < d.Count AndAlso d(i).Texto = "(" Then
                Dim f = Grupo(d, i)
                c.Tipo &= ("(" & String.Concat(d.GetRange(i + 1, f - i - 1).Select(Function(t) t.Texto.ToLowerInvariant())) & ")").Replace("(-1)", "(max)")
                i = f + 1
            End If
        End If
        Dim sRestr As String = Nothing
        While i < d.Count
            Select Case d(i).Up
                Case "IDENTITY", "AUTOINCREMENT"
                    c.Identidad = True
                    ' The seed and increment of IDENTITY(seed, increment) are skipped. The column
                    ' becomes an SQLite AUTOINCREMENT numbered from 1 in steps of 1, where SQL
                    ' Server starts at the seed and steps by the increment.
                    If i + 1 < d.Count AndAlso d(i + 1).Texto = "(" Then i = Grupo(d, i + 1)
                Case "NOT" : c.NoNulo = True : i += 1
                Case "CONSTRAINT" : sRestr = d(i + 1).Texto : i += 1
                Case "DEFAULT"
                    Dim f = If(d(i + 1).Texto = "(", Grupo(d, i + 1), If(d(i + 1).Texto = "-", i + 2, i + 1))
                    If d(i + 1).Tipo = "I"c AndAlso i + 2 < d.Count AndAlso d(i + 2).Texto = "(" Then f = Grupo(d, i + 2)
                    c.DefExpr = d.GetRange(i + 1, f - i) : c.DefNombre = sRestr : i = f
                Case "PRIMARY"
                    If Not c.Identidad Then def.PkNombre = sRestr : def.PkCols.Add(c.Nombre)
                    i += 1
                ' The named collation is dropped. Sql() gives text columns the TSQL collation
                ' whatever COLLATE says, while SQL Server keeps the declared one.
                Case "COLLATE" : i += 1
                ' CHECK and REFERENCES clauses are read past and not kept, so neither the check
                ' nor the foreign key is enforced, unlike in SQL Server.
                Case "CHECK", "REFERENCES"
                    While i + 1 < d.Count AndAlso d(i + 1).Texto <> "(" : i += 1 : End While
                    If i + 1 < d.Count Then i = Grupo(d, i + 1)
            End Select
            i += 1
        End While
        If c.Identidad Then c.NoNulo = True
        Return c
    End Function

    ''' <summary>Lee CREATE TABLE (de un guion de SQL Server o el que guardó este servidor).</summary>
    Private Function LeerTabla(l As List(Of Tok)) As TablaDef
        Nombres(l, Esq())
        Dim j = l.FindIndex(Function(t) t.Up = "TABLE") + 1
        Dim def As New TablaDef With {.Nombre = l(j).Texto}
        Dim a = j + 1
        For Each d In Partes(l, a + 1, Grupo(l, a))
            ' UNIQUE, FOREIGN KEY and CHECK table constraints are parsed but dropped here. Only a
            ' PRIMARY KEY survives, so SQL Server's uniqueness, reference and check rules do not
            ' apply.
            If d(0).Up = "CONSTRAINT" OrElse d(0).Es("PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                Dim k = d.FindIndex(Function(t) t.Up = "PRIMARY")
                If k >= 0 Then
                    def.PkNombre = If(d(0).Up = "CONSTRAINT", d(1).Texto, Nothing)
                    Dim p = d.FindIndex(k, Function(t) t.Texto = "(")
                    def.PkCols = d.GetRange(p + 1, Grupo(d, p) - p - 1).Where(Function(t) t.EsNombre() AndAlso Not t.Es("ASC", "DESC")).Select(Function(t) t.Texto).ToList()
                End If
            Else
                def.Cols.Add(LeerColumna(d, def))
            End If
        Next
        Return def
    End Function

    Private Function Definicion(sTabla As String) As TablaDef
        Using cmd = cn.CreateCommand()
            cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type='table' AND name = @t COLLATE TSQL"
            cmd.Parameters.AddWithValue("@t", sTabla)
            Dim s = TryCast(cmd.ExecuteScalar(), String)
            If s Is Nothing Then Throw New ErrorSql(4902, "Cannot find the object """ & sTabla & """ because it does not exist or you do not have permissions.")
            Return LeerTabla(Tokens(s))
        End Using
    End Function

    ''' <summary>CREATE TABLE de SQLite: texto con intercalación TSQL, defaults traducidos, IDENTITY como AUTOINCREMENT.</summary>
    Private Function Sql(def As TablaDef, sNombre As String) As String
        Dim sb As New StringBuilder("CREATE TABLE " & Q(sNombre) & " (")
        Dim bPk = def.PkCols.Count > 0
        For Each c In def.Cols
            If c IsNot def.Cols(0) Then sb.Append(", ")
            sb.Append(Q(c.Nombre)).Append(" "c)
            If c.Identidad Then
                sb.Append("integer PRIMARY KEY AUTOINCREMENT")
                If def.PkCols.Count = 1 AndAlso def.PkCols(0).Equals(c.Nombre, StringComparison.OrdinalIgnoreCase) Then bPk = False
                Continue For
            End If
            ' money y decimal se guardan como números reales (afinidad REAL de SQLite por la marca " real" tras el nombre del tipo,
            ' que se quita al leerlo): SQL Server no los hace enteros, y 45 * 10 / 100 da 4,5 y no 4.
            sb.Append(Text.RegularExpressions.Regex.Replace(c.Tipo.Replace("(max)", "(-1)"), "^((small)?money|decimal|numeric)\b", "$1 real"))
            If Esquema.EsTexto(c.Tipo) OrElse c.Tipo.StartsWith("uniqueid") Then sb.Append(" COLLATE TSQL")
            If c.NoNulo Then sb.Append(" NOT NULL")
            If c.DefNombre IsNot Nothing Then sb.Append(" CONSTRAINT ").Append(Q(c.DefNombre))
            If c.DefExpr IsNot Nothing Then
                Dim sDef = Text.RegularExpressions.Regex.Replace(Traducir(c.DefExpr, Esq(), Nothing), "\s*([()])\s*", "$1")
                sb.Append(" DEFAULT ").Append(If(c.DefExpr(0).Texto = "(" AndAlso Grupo(c.DefExpr, 0) = c.DefExpr.Count - 1, sDef, "(" & sDef & ")"))
            End If
        Next
        If bPk Then sb.Append(If(def.PkNombre Is Nothing, "", ", CONSTRAINT " & Q(def.PkNombre))).Append(", PRIMARY KEY (").Append(String.Join(", ", def.PkCols.Select(AddressOf Q))).Append(")"c)
        Return sb.Append(")"c).ToString()
    End Function

    Private Sub CrearTabla(l As List(Of Tok))
        Dim def = LeerTabla(New List(Of Tok)(l))
        If Esq().Tablas.ContainsKey(def.Nombre) Then Throw New ErrorSql(2714, "There is already an object named '" & def.Nombre & "' in the database.")
        Crear(def)
    End Sub

    Private Sub Crear(def As TablaDef)
        Lanzar(Sql(def, def.Nombre))
        Disparadores(def)
        CambioEsquema()
    End Sub

    ''' <summary>Bits escritos como -1 o True quedan en 1, y fechas dd/MM/yyyy o HH:mm en la forma guardada, sea cual sea la sentencia que escribe.</summary>
    Private Sub Disparadores(def As TablaDef)
        Dim sets As New List(Of String), conds As New List(Of String)
        For Each c In def.Cols
            If c.Tipo = "bit" Then
                sets.Add(Q(c.Nombre) & " = tsql_bit(" & Q(c.Nombre) & ")")
                conds.Add("(" & Q(c.Nombre) & " IS NOT NULL AND " & Q(c.Nombre) & " NOT IN (0, 1))")
            ElseIf Array.IndexOf({"int", "bigint", "smallint", "tinyint", "money", "real", "float"}, c.Tipo) >= 0 OrElse c.Tipo.StartsWith("decimal") OrElse c.Tipo.StartsWith("numeric") Then
                sets.Add(Q(c.Nombre) & " = tsql_numero(" & Q(c.Nombre) & ")") ' '' es 0, como en SQL Server
                conds.Add("typeof(" & Q(c.Nombre) & ") = 'text'")
            ElseIf Esquema.EsFecha(c.Tipo) Then
                sets.Add(Q(c.Nombre) & " = tsql_fecha(" & Q(c.Nombre) & ")")
                conds.Add("(" & Q(c.Nombre) & " IS NOT NULL AND NOT " & Q(c.Nombre) & " GLOB '[0-9][0-9][0-9][0-9]-[0-9][0-9]-[0-9][0-9] [0-9][0-9]:[0-9][0-9]:[0-9][0-9]*')")
            End If
        Next
        For Each s In {"INSERT", "UPDATE"}
            Lanzar("DROP TRIGGER IF EXISTS " & Q("tsql_" & s & "_" & def.Nombre))
            If sets.Count = 0 Then Continue For
            Lanzar("CREATE TRIGGER " & Q("tsql_" & s & "_" & def.Nombre) & " AFTER " & s & " ON " & Q(def.Nombre) & " BEGIN UPDATE " & Q(def.Nombre) &
                   " SET " & String.Join(", ", sets) & " WHERE rowid = NEW.rowid AND (" & String.Join(" OR ", conds) & "); END")
        Next
    End Sub

    ''' <summary>Vuelve a crear la tabla con la nueva definición y copia las filas (SQLite no cambia columnas ni restricciones).</summary>
    Private Sub Reconstruir(nuevo As TablaDef, Optional conversion As Dictionary(Of String, String) = Nothing)
        Dim viejo = Definicion(nuevo.Nombre)
        Dim indices As New List(Of String)
        Using cmd = cn.CreateCommand()
            cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type='index' AND sql IS NOT NULL AND tbl_name = @t COLLATE TSQL"
            cmd.Parameters.AddWithValue("@t", nuevo.Nombre)
            Using r = cmd.ExecuteReader()
                While r.Read() : indices.Add(r.GetString(0)) : End While
            End Using
        End Using
        Dim comunes = nuevo.Cols.Where(Function(c) viejo.Col(c.Nombre) IsNot Nothing).ToList()
        Dim origen = comunes.Select(Function(c)
                                        Dim s As String = Nothing
                                        If conversion IsNot Nothing AndAlso conversion.TryGetValue(c.Nombre, s) Then Return s
                                        Return Q(viejo.Col(c.Nombre).Nombre)
                                    End Function)
        Lanzar("SAVEPOINT tsql_reconstruir")
        Try
            Lanzar("DROP TABLE IF EXISTS tsql_nueva")
            Lanzar(Sql(nuevo, "tsql_nueva"))
            If comunes.Count > 0 Then Lanzar("INSERT INTO tsql_nueva (" & String.Join(", ", comunes.Select(Function(c) Q(c.Nombre))) & ") SELECT " & String.Join(", ", origen) & " FROM " & Q(nuevo.Nombre))
            Lanzar("DROP TABLE " & Q(nuevo.Nombre))
            Lanzar("ALTER TABLE tsql_nueva RENAME TO " & Q(nuevo.Nombre))
            For Each s In indices
                Try
                    Lanzar(s)
                Catch ex As SqliteException
                End Try
            Next
            Disparadores(nuevo)
            Lanzar("RELEASE tsql_reconstruir")
        Catch
            Lanzar("ROLLBACK TO tsql_reconstruir") : Lanzar("RELEASE tsql_reconstruir")
            Throw
        Finally
            CambioEsquema()
        End Try
    End Sub

    Private Sub AlterarTabla(l As List(Of Tok))
        l = New List(Of Tok)(l)
        Nombres(l, Esq())
        Dim def = Definicion(l(2).Texto)
        Dim i = 3
        If l(i).Up = "WITH" Then i += 2
        Dim accion = l(i).Up
        Dim resto = l.GetRange(i + 1, l.Count - i - 1)
        Dim noExiste = Function(s As String, sCol As String) New ErrorSql(4924, "ALTER TABLE " & s & " failed because column '" & sCol & "' does not exist in table '" & def.Nombre & "'.")
        Select Case accion
            Case "ADD"
                Dim bReconstruir = False
                For Each d In Partes(resto, 0, resto.Count)
                    If d(0).Up = "COLUMN" Then d.RemoveAt(0)
                    If d(0).Up = "DEFAULT" OrElse (d(0).Up = "CONSTRAINT" AndAlso d.Count > 2 AndAlso d(2).Up = "DEFAULT") Then
                        Dim f = d.FindIndex(Function(t) t.Up = "FOR"), a = d.FindIndex(Function(t) t.Up = "DEFAULT") + 1
                        Dim c = def.Col(d(f + 1).Texto)
                        If c Is Nothing Then Throw New ErrorSql(1752, "Column '" & d(f + 1).Texto & "' in table '" & def.Nombre & "' is invalid for creating a default constraint.")
                        If c.DefExpr IsNot Nothing Then Throw New ErrorSql(1781, "Column already has a DEFAULT bound to it.")
                        ' The generated name DF__tabla__columna lacks the hexadecimal suffix that
                        ' SQL Server appends to default names it makes up.
                        c.DefNombre = If(a = 1, "DF__" & def.Nombre & "__" & c.Nombre, d(1).Texto) : c.DefExpr = d.GetRange(a, f - a) : bReconstruir = True
                    ElseIf d(0).Up = "CONSTRAINT" OrElse d(0).Es("PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then
                        Dim k = d.FindIndex(Function(t) t.Up = "PRIMARY")
                        ' A UNIQUE, FOREIGN KEY or CHECK constraint added through ALTER TABLE is
                        ' skipped without error and never enforced.
                        If k < 0 Then Continue For
                        If def.PkCols.Count > 0 Then Throw New ErrorSql(1779, "Table '" & def.Nombre & "' already has a primary key defined on it.")
                        def.PkNombre = If(d(0).Up = "CONSTRAINT", d(1).Texto, Nothing)
                        Dim p = d.FindIndex(k, Function(t) t.Texto = "(")
                        def.PkCols = d.GetRange(p + 1, Grupo(d, p) - p - 1).Where(Function(t) t.EsNombre() AndAlso Not t.Es("ASC", "DESC")).Select(Function(t) def.Col(t.Texto).Nombre).ToList()
                        bReconstruir = True
                    Else
                        Dim c = LeerColumna(d, def)
                        If def.Col(c.Nombre) IsNot Nothing Then Throw New ErrorSql(2705, "Column names in each table must be unique. Column name '" & c.Nombre & "' in table '" & def.Nombre & "' is specified more than once.")
                        def.Cols.Add(c)
                        If c.Identidad OrElse def.PkCols.Contains(c.Nombre) Then bReconstruir = True : Continue For
                        Dim s = Sql(New TablaDef With {.Nombre = "x", .Cols = {c}.ToList()}, "x")
                        s = s.Substring(s.IndexOf("("c) + 1) : s = s.Substring(0, s.Length - 1)
                        If c.NoNulo AndAlso c.DefExpr Is Nothing Then s = s.Replace(" NOT NULL", "")
                        Try
                            Lanzar("ALTER TABLE " & Q(def.Nombre) & " ADD COLUMN " & s)
                        Catch ex As SqliteException
                            bReconstruir = True
                        End Try
                    End If
                Next
                If bReconstruir Then Reconstruir(def) Else Disparadores(def) : CambioEsquema()
            Case "ALTER"
                If resto(0).Up = "COLUMN" Then resto.RemoveAt(0)
                Dim nuevo = LeerColumna(resto, def)
                Dim c = def.Col(nuevo.Nombre)
                If c Is Nothing Then Throw noExiste("ALTER COLUMN", nuevo.Nombre)
                Dim conv As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                ' Only changes to bit, to a date, and from a date to text convert the stored
                ' values. Other values are copied under SQLite type affinity, so non-numeric text
                ' stays in an int column where SQL Server fails the ALTER.
                If nuevo.Tipo = "bit" Then conv(c.Nombre) = "tsql_bit(" & Q(c.Nombre) & ")"
                If Esquema.EsFecha(nuevo.Tipo) Then conv(c.Nombre) = "tsql_fecha(" & Q(c.Nombre) & ")"
                If Esquema.EsTexto(nuevo.Tipo) AndAlso Esquema.EsFecha(c.Tipo) Then conv(c.Nombre) = "tsql_convert('nvarchar', " & Q(c.Nombre) & ")"
                c.Tipo = nuevo.Tipo : c.NoNulo = nuevo.NoNulo
                Reconstruir(def, conv)
            Case "DROP"
                Dim bColumna = resto(0).Up = "COLUMN"
                Dim bRestr = resto(0).Up = "CONSTRAINT"
                If bColumna OrElse bRestr Then resto.RemoveAt(0)
                If resto.Count > 1 AndAlso resto(0).Up = "IF" Then resto.RemoveRange(0, 2)
                For Each d In Partes(resto, 0, resto.Count)
                    Dim s = d(0).Texto
                    If bRestr OrElse (Not bColumna AndAlso def.Col(s) Is Nothing) Then
                        Dim c = def.Cols.FirstOrDefault(Function(x) s.Equals(x.DefNombre, StringComparison.OrdinalIgnoreCase))
                        If c IsNot Nothing Then
                            c.DefNombre = Nothing : c.DefExpr = Nothing
                        ElseIf s.Equals(def.PkNombre, StringComparison.OrdinalIgnoreCase) OrElse (def.PkCols.Count > 0 AndAlso s.Equals("PK_" & def.Nombre, StringComparison.OrdinalIgnoreCase)) Then
                            def.PkCols.Clear() : def.PkNombre = Nothing
                        Else
                            ' Only defaults and primary keys are kept. Dropping a UNIQUE, CHECK or
                            ' foreign key constraint by name therefore fails here with 3728, where
                            ' SQL Server would drop it.
                            Throw New ErrorSql(3728, "'" & s & "' is not a constraint.")
                        End If
                    Else
                        Dim c = def.Col(s)
                        If c Is Nothing Then Throw noExiste("DROP COLUMN", s)
                        If c.DefNombre IsNot Nothing Then Throw New ErrorSql(5074, "The object '" & c.DefNombre & "' is dependent on column '" & c.Nombre & "'.")
                        If def.PkCols.Contains(c.Nombre, StringComparer.OrdinalIgnoreCase) Then Throw New ErrorSql(5074, "The object '" & If(def.PkNombre, "PK_" & def.Nombre) & "' is dependent on column '" & c.Nombre & "'.")
                        def.Cols.Remove(c)
                    End If
                Next
                Reconstruir(def)
        End Select
    End Sub

    Private Sub CrearIndice(l As List(Of Tok), j As Integer, bUnico As Boolean)
        l = New List(Of Tok)(l)
        Nombres(l, Esq())
        Dim a = l.FindIndex(j, Function(t) t.Texto = "(")
        Dim cols = l.GetRange(a + 1, Grupo(l, a) - a - 1).Where(Function(t) t.EsNombre() AndAlso Not t.Es("ASC", "DESC"))
        ' ASC and DESC are filtered out, so every index is ascending. IF NOT EXISTS also makes a
        ' duplicate index name pass silently, where SQL Server raises an error.
        Lanzar("CREATE " & If(bUnico, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Q(l(j + 1).Texto) & " ON " & Q(l(j + 3).Texto) & " (" & String.Join(", ", cols.Select(Function(t) Q(t.Texto))) & ")")
    End Sub

    ''' <summary>sp_rename 'tabla', 'nueva' o sp_rename 'tabla.columna', 'nueva', 'COLUMN'.</summary>
    Private Sub Renombrar(a As List(Of String))
        Dim p = a(0).Replace("[", "").Replace("]", "").Split("."c).Where(Function(x) Not x.Equals("dbo", StringComparison.OrdinalIgnoreCase)).ToArray()
        ' The third argument of sp_rename is never read, so any dotted name is renamed as a
        ' column. A rename with 'INDEX' is therefore not done as SQL Server does it.
        If p.Length = 1 Then
            Lanzar("ALTER TABLE " & Q(p(0)) & " RENAME TO " & Q(a(1)))
        Else
            Lanzar("ALTER TABLE " & Q(p(0)) & " RENAME COLUMN " & Q(p(1)) & " TO " & Q(a(1)))
        End If
        Disparadores(Definicion(If(p.Length = 1, a(1), p(0))))
        CambioEsquema()
    End Sub
End Class
