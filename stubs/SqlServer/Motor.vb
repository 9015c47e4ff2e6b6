' Stand-in for SQL Server: runs the statements of a batch against the SQLite file of the current database.
Imports System.IO

''' <summary>Lo que una sentencia devuelve: filas con sus columnas, filas afectadas, o un cambio de base o de transacción.</summary>
Public Class Resultado
    Public Columnas As List(Of Columna)
    Public Filas As New List(Of Object())
    Public Cuenta As Long = -1
    Public NuevaBase As String
    Public Transaccion As Char ' B iniciada, C confirmada, R deshecha
End Class

Partial Public Class Motor
    Public Shared Carpeta As String = "."
    Private Shared ReadOnly Versiones As New Concurrent.ConcurrentDictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
    Public Base As String
    Public cn As SqliteConnection
    Public bEnTransaccion As Boolean
    Public bSinCuenta As Boolean
    Public bSoloFormato As Boolean ' SET FMTONLY ON: sólo las columnas, sin filas ni cambios
    Public bInfoClave As Boolean ' SET NO_BROWSETABLE ON: FillSchema y SqlCommandBuilder piden tabla y clave de cada columna
    Public Salida As Action(Of Resultado)
    Public Atencion As Func(Of Boolean) ' el cliente ha mandado una atención (cancela la petición en curso)
    Private objEsquema As Esquema, numVersion As Integer = -1

    Public Shared Function Ruta(sBase As String) As String
        Dim f = Directory.GetFiles(Carpeta, "*.db").FirstOrDefault(Function(x) Path.GetFileNameWithoutExtension(x).Equals(sBase, StringComparison.OrdinalIgnoreCase))
        Return If(f, Path.Combine(Carpeta, sBase & ".db"))
    End Function

    Public Shared Function Existe(sBase As String) As Boolean
        Return File.Exists(Ruta(sBase))
    End Function

    Public Sub Abrir(sBase As String)
        If Not Existe(sBase) Then Throw New ErrorSql(911, "Database '" & sBase & "' does not exist. Make sure that the name is entered correctly.")
        Cerrar()
        Base = Path.GetFileNameWithoutExtension(Ruta(sBase))
        cn = New SqliteConnection("Data Source=" & Ruta(sBase) & ";Pooling=False;Default Timeout=30")
        cn.Open()
        FuncionesTsql.Registrar(cn)
        Dim sNombre = Base
        cn.CreateFunction(Of Object)("tsql_db_name", Function() sNombre)
        cn.CreateFunction(Of Object)("db_id", Function() CLng(ListaBases().IndexOf(sNombre) + 1))
        Lanzar("PRAGMA journal_mode=WAL; PRAGMA busy_timeout=20000; PRAGMA recursive_triggers=OFF;" & Vistas)
        objEsquema = Nothing
    End Sub

    Public Sub Cerrar()
        If cn Is Nothing Then Return
        If bEnTransaccion Then Lanzar("ROLLBACK") : bEnTransaccion = False
        cn.Dispose() : cn = Nothing
    End Sub

    ''' <summary>
    ''' These catalog views are built from SQLite's schema and differ from SQL Server's: every
    ''' object is in schema dbo, NUMERIC_PRECISION and NUMERIC_SCALE are always NULL, table
    ''' constraints list only a primary key named PK_ plus the table name, sys_indexes gives each
    ''' table one primary-key row whether it has a key or not, and sys_service_queues and
    ''' sys_services are always empty, while SQL Server lists its built-in queues and services
    ''' there.
    ''' </summary>
    Private Const Vistas As String = "
CREATE TEMP VIEW information_schema_tables AS SELECT tsql_db_name() TABLE_CATALOG, 'dbo' TABLE_SCHEMA, name COLLATE TSQL TABLE_NAME,
  CASE type WHEN 'view' THEN 'VIEW' ELSE 'BASE TABLE' END TABLE_TYPE FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%';
CREATE TEMP VIEW information_schema_columns AS SELECT tsql_db_name() TABLE_CATALOG, 'dbo' TABLE_SCHEMA, m.name COLLATE TSQL TABLE_NAME, p.name COLLATE TSQL COLUMN_NAME,
  p.cid + 1 ORDINAL_POSITION, p.dflt_value COLUMN_DEFAULT, CASE WHEN p.""notnull"" THEN 'NO' ELSE 'YES' END IS_NULLABLE,
  CASE tsql_tipo(p.type) WHEN 'integer' THEN 'int' ELSE tsql_tipo(p.type) END COLLATE TSQL DATA_TYPE, tsql_largo(p.type) CHARACTER_MAXIMUM_LENGTH,
  NULL NUMERIC_PRECISION, NULL NUMERIC_SCALE, 'Modern_Spanish_CI_AS' COLLATION_NAME
  FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%';
CREATE TEMP VIEW information_schema_table_constraints AS SELECT 'PK_' || name CONSTRAINT_NAME, name COLLATE TSQL TABLE_NAME, 'PRIMARY KEY' CONSTRAINT_TYPE
  FROM main.sqlite_master m WHERE type = 'table' AND EXISTS (SELECT 1 FROM pragma_table_info(m.name) WHERE pk > 0);
CREATE TEMP VIEW information_schema_key_column_usage AS SELECT 'PK_' || m.name CONSTRAINT_NAME, m.name COLLATE TSQL TABLE_NAME, p.name COLLATE TSQL COLUMN_NAME, p.pk ORDINAL_POSITION
  FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' AND p.pk > 0;
CREATE TEMP VIEW sys_objects AS SELECT name COLLATE TSQL name, rowid object_id, CASE type WHEN 'view' THEN 'V' ELSE 'U' END type, CASE type WHEN 'view' THEN 'VIEW' ELSE 'USER_TABLE' END type_desc, 1 schema_id
  FROM main.sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%';
CREATE TEMP VIEW sys_tables AS SELECT * FROM sys_objects WHERE type = 'U';
CREATE TEMP VIEW sys_views AS SELECT * FROM sys_objects WHERE type = 'V';
CREATE TEMP VIEW sysobjects AS SELECT name, object_id id, type xtype, type, 1 uid FROM sys_objects;
CREATE TEMP VIEW sys_columns AS SELECT m.rowid object_id, p.name COLLATE TSQL name, p.cid + 1 column_id, 1 - p.""notnull"" is_nullable, tsql_largo(p.type) max_length
  FROM main.sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type IN ('table','view') AND m.name NOT LIKE 'sqlite%';
CREATE TEMP VIEW syscolumns AS SELECT object_id id, name, column_id colid, max_length length FROM sys_columns;
CREATE TEMP VIEW sys_indexes AS SELECT m.rowid object_id, 'PK_' || m.name name, 1 is_primary_key FROM main.sqlite_master m WHERE type = 'table';
CREATE TEMP VIEW sys_service_queues AS SELECT '' name WHERE 0;
CREATE TEMP VIEW sys_services AS SELECT '' name WHERE 0;
CREATE TEMP VIEW sys_database_principals AS SELECT 'dbo' name, 1 principal_id, 'S' type;
CREATE TEMP TABLE sys_databases (name TEXT COLLATE TSQL, database_id INTEGER, dbid INTEGER, crdate TEXT, create_date TEXT, is_broker_enabled bit, state INTEGER, compatibility_level INTEGER);
CREATE TEMP VIEW sysdatabases AS SELECT * FROM sys_databases;"

    Public Function Esq() As Esquema
        Dim v = Versiones.GetOrAdd(Base, 0)
        If objEsquema Is Nothing OrElse v <> numVersion Then objEsquema = New Esquema(cn) : numVersion = v
        Return objEsquema
    End Function

    Private Sub CambioEsquema()
        Versiones.AddOrUpdate(Base, 1, Function(k, v) v + 1)
    End Sub

    Public Function Lanzar(sql As String, Optional params As Dictionary(Of String, Object) = Nothing) As Integer
        Using cmd = cn.CreateCommand()
            cmd.CommandText = sql
            Parametros(cmd, params)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Shared Sub Parametros(cmd As SqliteCommand, params As Dictionary(Of String, Object))
        If params Is Nothing Then Return
        For Each kv In params
            If cmd.CommandText.IndexOf(kv.Key, StringComparison.OrdinalIgnoreCase) >= 0 Then cmd.Parameters.AddWithValue(kv.Key, If(kv.Value, DBNull.Value))
        Next
    End Sub

    ' ---------- Lotes ----------

    Public Sub EjecutarLote(sTexto As String, params As Dictionary(Of String, Object))
        For Each nd In Sentencias(Tokens(sTexto))
            Ejecutar(nd, params)
        Next
    End Sub

    Private Sub Ejecutar(nd As Nodo, params As Dictionary(Of String, Object))
        Select Case nd.Tipo
            Case "BLOQUE"
                For Each h In nd.Hijos : Ejecutar(h, params) : Next
            Case "IF"
                Dim bSi = Condicion(nd.Toks, params)
                If bSi AndAlso nd.Entonces IsNot Nothing Then Ejecutar(nd.Entonces, params)
                If Not bSi AndAlso nd.Sino IsNot Nothing Then Ejecutar(nd.Sino, params)
            Case "WHILE"
                ' No hay bucles en lo que envía el programa: se omiten.
            Case Else
                Dim r = Sentencia(nd.Toks, params)
                If r IsNot Nothing Then Salida(r)
        End Select
    End Sub

    Private Function Condicion(l As List(Of Tok), params As Dictionary(Of String, Object)) As Boolean
        Dim t As New List(Of Tok) From {New Tok("I"c, "SELECT"), New Tok("I"c, "CASE"), New Tok("I"c, "WHEN")}
        t.AddRange(l)
        t.AddRange({New Tok("I"c, "THEN"), New Tok("N"c, "1"), New Tok("I"c, "ELSE"), New Tok("N"c, "0"), New Tok("I"c, "END")})
        Dim r = Consulta(Traducir(t, Esq(), params), params)
        Return CLng(r.Filas(0)(0)) = 1
    End Function

    Private Shared Function Cuenta(n As Long) As Resultado
        Return New Resultado With {.Cuenta = n}
    End Function

    ''' <summary>Una sentencia simple: DML traducido, DDL sobre el esquema, o una orden de sesión.</summary>
    Public Function Sentencia(l As List(Of Tok), params As Dictionary(Of String, Object)) As Resultado
        Dim k = l(0).Up
        Dim k2 = If(l.Count > 1, l(1).Up, "")
        Select Case k
            Case "SELECT", "WITH"
                If l.Any(Function(t) t.Tipo = "Q"c AndAlso (t.Texto = "sys_databases" OrElse t.Texto = "sysdatabases") OrElse t.Up = "SYSDATABASES" OrElse t.Up = "DATABASES") Then Bases()
                Dim p = 0
                For i = 1 To l.Count - 2
                    If l(i).Texto = "(" Then p += 1
                    If l(i).Texto = ")" Then p -= 1
                    If p = 0 AndAlso l(i).Up = "INTO" Then Return SelectInto(l, i, params)
                Next
                Return Consulta(Traducir(l, Esq(), params), params)
            Case "INSERT", "UPDATE", "DELETE"
                If bSoloFormato Then Return Cuenta(0)
                l = New List(Of Tok)(l)
                If k = "INSERT" AndAlso k2 <> "INTO" Then l.Insert(1, New Tok("I"c, "INTO"))
                If k = "DELETE" AndAlso k2 <> "FROM" Then l.Insert(1, New Tok("I"c, "FROM"))
                Dim n = Lanzar(Traducir(l, Esq(), params), params)
                If n > 0 Then Notificaciones.Cambio(Me, l)
                Return Cuenta(n)
            Case "TRUNCATE"
                ' TRUNCATE becomes a DELETE and reports the rows removed, where SQL Server's
                ' TRUNCATE TABLE reports no row count.
                Return Cuenta(Lanzar("DELETE FROM " & Texto(l.Skip(2))))
            Case "CREATE"
                Dim j = 1
                While j < l.Count AndAlso l(j).Es("UNIQUE", "CLUSTERED", "NONCLUSTERED") : j += 1 : End While
                ' Only TABLE, INDEX, VIEW and DATABASE are created; CREATE PROCEDURE, FUNCTION,
                ' TRIGGER, SCHEMA and the rest succeed without doing anything, unlike SQL Server,
                ' which creates the object.
                Select Case l(j).Up
                    Case "TABLE" : CrearTabla(l)
                    Case "INDEX" : CrearIndice(l, j, k2 = "UNIQUE")
                    Case "VIEW" : Lanzar(Traducir(l, Esq(), params)) : CambioEsquema()
                    Case "DATABASE" : CrearBase(l(2).Texto)
                End Select
                Return Cuenta(-1)
            Case "ALTER"
                If k2 = "TABLE" Then AlterarTabla(l)
                Return Cuenta(-1)
            Case "DROP"
                Dim j = 2
                If l.Count > 3 AndAlso l(2).Up = "IF" Then j = 4
                Nombres(l, Esq())
                Select Case k2
                    Case "TABLE", "VIEW"
                        For Each t In l.Skip(j).Where(Function(x) x.EsNombre())
                            If Not Esq().Tablas.ContainsKey(t.Texto) Then
                                If j = 4 Then Continue For
                                ' The message says table even for DROP VIEW, where SQL Server
                                ' names the object as a view.
                                Throw New ErrorSql(3701, "Cannot drop the table '" & t.Texto & "', because it does not exist or you do not have permission.")
                            End If
                            Lanzar("DROP " & k2 & " " & New Tok("Q"c, Esq().Nombres(t.Texto)).ToString())
                        Next
                        CambioEsquema()
                    Case "INDEX"
                        ' IF EXISTS is always added, so dropping a missing index succeeds
                        ' silently, unlike SQL Server, which raises error 3701 when IF EXISTS is
                        ' not written.
                        Lanzar("DROP INDEX IF EXISTS " & New Tok("Q"c, l(j).Texto).ToString())
                    Case "DATABASE"
                        If l(j).Texto.Equals(Base, StringComparison.OrdinalIgnoreCase) Then Throw New ErrorSql(3702, "Cannot drop database """ & l(j).Texto & """ because it is currently in use.")
                        ' A database that does not exist is skipped without error, unlike SQL
                        ' Server, which raises error 3701 unless IF EXISTS is written.
                        If Existe(l(j).Texto) Then File.Delete(Ruta(l(j).Texto))
                End Select
                Return Cuenta(-1)
            Case "USE"
                Abrir(l(1).Texto)
                Return New Resultado With {.NuevaBase = Base}
            Case "SET"
                If k2 = "NOCOUNT" Then bSinCuenta = l(2).Up = "ON"
                If k2 = "NO_BROWSETABLE" Then bInfoClave = l(2).Up = "ON"
                If k2 = "FMTONLY" Then bSoloFormato = l(2).Up = "ON"
                Return Cuenta(-1)
            Case "BEGIN", "COMMIT", "ROLLBACK"
                If k = "BEGIN" AndAlso Not {"TRAN", "TRANSACTION"}.Contains(k2) Then Return Cuenta(-1) ' BEGIN DIALOG / CONVERSATION de Service Broker
                Return Transaccion(If(k = "BEGIN", "B"c, k(0)))
            Case "EXEC", "EXECUTE"
                If k2 = "SP_RENAME" Then Renombrar(l.Skip(2).Where(Function(t) t.Tipo = "S"c).Select(Function(t) t.Texto).ToList())
                If k2 = "SP_EXECUTESQL" Then
                    Dim args = l.Skip(2).ToList()
                    Dim dic As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    ' Only arguments written as @name = value are bound; the parameter definition
                    ' string is not read and values passed by position are dropped, unlike SQL
                    ' Server, which binds them in order to the declared parameters.
                    For i = 0 To args.Count - 3
                        If args(i).Tipo = "V"c AndAlso args(i + 1).Texto = "=" Then
                            Dim v As Object = Nothing
                            If args(i + 2).Tipo = "V"c Then params?.TryGetValue(args(i + 2).Texto, v) Else v = If(args(i + 2).Tipo = "N"c, CObj(Numero(args(i + 2).Texto)), args(i + 2).Texto)
                            dic(args(i).Texto) = v
                        End If
                    Next
                    EjecutarLote(args(0).Texto, dic)
                End If
                Return Cuenta(-1)
            Case "WAITFOR"
                Return Notificaciones.Esperar(Me, l, params)
            Case "BACKUP"
                ' BACKUP DATABASE ... TO DISK = N'ruta': una copia del fichero de la base en esa ruta (\ como /, y C:\Temp, como en el
                ' programa, la carpeta temporal de esta máquina); WITH INIT reemplaza la copia que ya esté en ella.
                Dim tDisco = l.FirstOrDefault(Function(t) t.Tipo = "S"c)
                If tDisco IsNot Nothing Then
                    Dim sRuta = tDisco.Texto
                    If sRuta.StartsWith("C:\Temp\", StringComparison.OrdinalIgnoreCase) Then sRuta = Path.Combine(Path.GetTempPath(), sRuta.Substring(8))
                    sRuta = sRuta.Replace("\", "/")
                    ' Without WITH INIT an existing file stays, and SQLite's VACUUM INTO fails on
                    ' a target that exists and is not empty, where SQL Server would append another
                    ' backup set to it.
                    If l.Any(Function(t) t.Up = "INIT") AndAlso File.Exists(sRuta) Then File.Delete(sRuta)
                    Lanzar("VACUUM INTO " & New Tok("S"c, sRuta).ToString())
                End If
                Return Cuenta(-1)
            ' These run without effect: DECLARE creates no variable, PRINT sends no message,
            ' RAISERROR raises no error and RETURN does not end the batch, so later statements
            ' still run, all unlike SQL Server.
            Case "DECLARE", "GRANT", "DENY", "REVOKE", "PRINT", "RAISERROR", "RETURN", "SAVE", "DBCC", "CHECKPOINT", "END"
                Return Cuenta(-1)
            Case Else
                Throw New ErrorSql(102, "Incorrect syntax near '" & l(0).Texto & "'.")
        End Select
    End Function

    Public Function Transaccion(c As Char) As Resultado
        Select Case c
            Case "B"c
                ' A nested BEGIN TRANSACTION does nothing and the first COMMIT commits everything,
                ' unlike SQL Server, where each BEGIN raises @@TRANCOUNT and only the COMMIT that
                ' brings it back to zero commits.
                If Not bEnTransaccion Then Lanzar("BEGIN IMMEDIATE") : bEnTransaccion = True
            Case "C"c
                If Not bEnTransaccion Then Throw New ErrorSql(3902, "The COMMIT TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                Lanzar("COMMIT") : bEnTransaccion = False
            Case Else
                If Not bEnTransaccion Then Throw New ErrorSql(3903, "The ROLLBACK TRANSACTION request has no corresponding BEGIN TRANSACTION.")
                Lanzar("ROLLBACK") : bEnTransaccion = False : CambioEsquema()
        End Select
        Return New Resultado With {.Transaccion = c}
    End Function

    Private Sub Bases()
        Lanzar("DELETE FROM sys_databases")
        Dim i = 1
        For Each s In ListaBases()
            Lanzar("INSERT INTO sys_databases VALUES (@n, @i, @i, '2020-01-01 00:00:00', '2020-01-01 00:00:00', 1, 0, 110)",
                   New Dictionary(Of String, Object) From {{"@n", s}, {"@i", i}})
            i += 1
        Next
    End Sub

    Private Shared Function ListaBases() As List(Of String)
        Dim l As New List(Of String) From {"master", "tempdb", "model", "msdb"}
        l.AddRange(Directory.GetFiles(Carpeta, "*.db").Select(Function(f) Path.GetFileNameWithoutExtension(f)).Where(Function(s) Not l.Contains(s)).OrderBy(Function(s) s))
        Return l
    End Function

    Public Shared Sub CrearBase(sBase As String)
        If Existe(sBase) Then Throw New ErrorSql(1801, "Database '" & sBase & "' already exists. Choose a different database name.")
        Using c As New SqliteConnection("Data Source=" & Ruta(sBase) & ";Pooling=False")
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "PRAGMA journal_mode=WAL" : cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' ---------- Consultas ----------

    ''' <summary>Ejecuta un SELECT y tipa cada columna por su tipo declarado, o por sus valores si es una expresión.</summary>
    Public Function Consulta(sql As String, params As Dictionary(Of String, Object)) As Resultado
        Dim r As New Resultado With {.Columnas = New List(Of Columna)}
        Using cmd = cn.CreateCommand()
            cmd.CommandText = sql
            Parametros(cmd, params)
            Using rd = cmd.ExecuteReader()
                Dim tipos As New List(Of String)
                For i = 0 To rd.FieldCount - 1
                    Dim s As String
                    Try
                        s = rd.GetDataTypeName(i).Replace(" real", "")
                    Catch
                        s = ""
                    End Try
                    If {"INTEGER", "TEXT", "BLOB", ""}.Contains(s) Then s = "" Else s = If(s = "REAL", "float", s.ToLowerInvariant())
                    tipos.Add(s)
                    Dim sNombre = rd.GetName(i)
                    If sNombre.Contains("("c) OrElse sNombre = "" OrElse Not (Char.IsLetter(sNombre(0)) OrElse sNombre(0) = "_"c) Then sNombre = "" ' expresión sin alias
                    r.Columnas.Add(New Columna(sNombre, TipoTds(s)))
                Next
                If bInfoClave OrElse r.Columnas.Any(Function(c) c.Tipo = "decimal") Then Escalas(rd, r.Columnas)
                While Not bSoloFormato AndAlso rd.Read()
                    Dim v(rd.FieldCount - 1) As Object
                    rd.GetValues(v)
                    r.Filas.Add(v)
                End While
                For i = 0 To r.Columnas.Count - 1
                    If tipos(i) = "" Then r.Columnas(i).Tipo = Inferir(r.Filas, i)
                    Dim c = r.Columnas(i)
                    For Each f In r.Filas : f(i) = Valor(f(i), c.Tipo) : Next
                    If c.Tipo = "int" AndAlso r.Filas.Any(Function(f) TypeOf f(i) Is Long AndAlso (CLng(f(i)) > Integer.MaxValue OrElse CLng(f(i)) < Integer.MinValue)) Then c.Tipo = "bigint"
                    If c.Tipo = "nvarchar" AndAlso r.Filas.Any(Function(f) TypeOf f(i) Is String AndAlso CStr(f(i)).Length > 4000) Then c.Tipo = "nvarcharmax"
                Next
            End Using
        End Using
        Return r
    End Function

    Private Sub Escalas(rd As SqliteDataReader, cols As List(Of Columna))
        Dim t = rd.GetSchemaTable()
        For i = 0 To cols.Count - 1
            Dim sTabla = TryCast(t.Rows(i)("BaseTableName"), String), sCol = TryCast(t.Rows(i)("BaseColumnName"), String)
            If sTabla IsNot Nothing AndAlso sCol IsNot Nothing Then cols(i).Tabla = sTabla : cols(i).ColBase = sCol : cols(i).EsClave = Equals(t.Rows(i)("IsKey"), True) : cols(i).NoNulo = Equals(t.Rows(i)("AllowDBNull"), False)
            If cols(i).Tipo <> "decimal" Then Continue For
            Dim sTipo = If(sTabla Is Nothing OrElse Not Esq().Tablas.ContainsKey(sTabla), Nothing, Esq().Tipo(sCol, {sTabla}))
            Dim m = If(sTipo Is Nothing, Nothing, Text.RegularExpressions.Regex.Match(sTipo, "\((\d+)\s*,\s*(\d+)\)"))
            If m IsNot Nothing AndAlso m.Success Then cols(i).Precision = CByte(m.Groups(1).Value) : cols(i).Escala = CByte(m.Groups(2).Value)
        Next
    End Sub

    Public Shared Function TipoTds(s As String) As String
        Select Case s
            Case "int", "integer" : Return "int"
            Case "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "smalldatetime", "date", "datetime" : Return s
            Case "double" : Return "float"
            Case "smallmoney" : Return "money"
            Case "decimal", "numeric" : Return "decimal"
            Case "datetime2", "datetimeoffset" : Return "datetime"
            Case "uniqueidentifier" : Return "guid"
            Case "varbinary", "binary", "image", "timestamp", "rowversion" : Return "varbinarymax"
            Case "ntext", "text", "xml" : Return "nvarcharmax"
            Case Else : Return "nvarchar"
        End Select
    End Function

    Private Shared Function Inferir(filas As List(Of Object()), i As Integer) As String
        Dim vals = filas.Select(Function(f) f(i)).Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull).ToList()
        If vals.Count = 0 Then Return If(filas.Count = 0, "nvarchar", "int")
        If vals.All(Function(v) TypeOf v Is Long) Then Return "int"
        If vals.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double) Then Return "float"
        If vals.All(Function(v) TypeOf v Is Byte()) Then Return "varbinarymax"
        If vals.All(Function(v) TypeOf v Is String AndAlso EsIso(CStr(v))) Then Return "datetime"
        Return "nvarchar"
    End Function

    ''' <summary>Convierte un valor de SQLite al tipo CLR que SqlClient espera de la columna (o DBNull).</summary>
    Public Shared Function Valor(v As Object, sTipo As String) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case sTipo
                Case "int", "bigint", "smallint", "tinyint"
                    If TypeOf v Is Long Then Return v
                    Dim d = Numero(v)
                    Return If(d.HasValue, CObj(CLng(Math.Truncate(d.Value))), DBNull.Value)
                Case "bit"
                    Dim d = Numero(v)
                    Return If(d.HasValue, CObj(d.Value <> 0), DBNull.Value)
                Case "float", "real"
                    Dim d = Numero(v)
                    Return If(d.HasValue, CObj(d.Value), DBNull.Value)
                Case "money", "decimal"
                    Dim d = Numero(v)
                    Return If(d.HasValue, CObj(CDec(d.Value)), DBNull.Value)
                Case "datetime", "smalldatetime", "date"
                    Dim f = LeerFecha(v)
                    Return If(f.HasValue, CObj(f.Value), DBNull.Value)
                Case "guid"
                    Return If(TypeOf v Is Byte(), New Guid(CType(v, Byte())), Guid.Parse(CStr(v)))
                Case "varbinarymax"
                    Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
                Case Else
                    If TypeOf v Is Byte() Then Return Encoding.Unicode.GetString(CType(v, Byte()))
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
                    Return Convert.ToString(v, Inv)
            End Select
        Catch ex As FormatException
            Return DBNull.Value
        End Try
    End Function

    Private Function SelectInto(l As List(Of Tok), i As Integer, params As Dictionary(Of String, Object)) As Resultado
        l = New List(Of Tok)(l)
        Nombres(l, Esq())
        Dim sTabla = l(i + 1).Texto
        l.RemoveRange(i, 2)
        Dim sql = Traducir(l, Esq(), params)
        Dim def As New TablaDef With {.Nombre = sTabla}
        Using cmd = cn.CreateCommand()
            cmd.CommandText = sql
            Parametros(cmd, params)
            Using rd = cmd.ExecuteReader()
                Dim t = rd.GetSchemaTable()
                For c = 0 To rd.FieldCount - 1
                    Dim sBase = TryCast(t.Rows(c)("BaseTableName"), String), sCol = TryCast(t.Rows(c)("BaseColumnName"), String)
                    Dim sTipo = If(sBase IsNot Nothing AndAlso Esq().Tablas.ContainsKey(sBase), Esq().Tipo(sCol, {sBase}), Nothing)
                    ' Only a column taken straight from a known table keeps its declared type; any
                    ' expression becomes nvarchar(max), and only name and type are set, unlike SQL
                    ' Server's SELECT INTO, which derives each expression's type and also copies
                    ' nullability and the IDENTITY property.
                    def.Cols.Add(New ColDef With {.Nombre = rd.GetName(c), .Tipo = If(sTipo, "nvarchar(max)")})
                Next
            End Using
        End Using
        Crear(def)
        Return Cuenta(Lanzar("INSERT INTO " & New Tok("Q"c, sTabla).ToString() & " " & sql, params))
    End Function
End Class
