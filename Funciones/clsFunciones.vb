Imports System.Data.SqlClient
Imports System.IO

' Funciones de acceso a datos y utilidades comunes del programa (objFunciones).
' La conexión es la del programa: la entrega frmConexion con Conexion(cn, cadena) al conectar.
Public Class clsFunciones

    Public Shared sItemBuscarKeyDown As String = ""

    Public Property Usuario As String = ""
    ''' <summary>
    ''' GuardarConfiguracionUsuario uses this as the key into ConfiguracionUsuarios and refuses to
    ''' save while it is still 0.
    ''' </summary>
    Public Property UsuarioNum As Long
    Public Property NombreEmpresa As String = ""
    ' Mientras está a True los errores de base de datos no se muestran (pantalla de conexión).
    Public Property bNoMensaje As Boolean

    ''' <summary>
    ''' Shared connection used by every query unless another database is passed. If it was never
    ''' supplied through Conexion, ConexionAbierta creates it from sCadenaConexion on first use and
    ''' keeps it.
    ''' </summary>
    Private cnConexion As SqlConnection
    Private sCadenaConexion As String = ""

#Region "Conexión y objetos del programa"

    ''' <summary>
    ''' The first instance created registers itself as objFunciones, and later instances leave it
    ''' unchanged. CreaFunciones can still replace it afterwards.
    ''' </summary>
    Public Sub New()
        If objFunciones Is Nothing Then objFunciones = Me
    End Sub

    ' Deja objFunci como las funciones de la librería y lo devuelve.
    Public Function CreaFunciones(ByVal objFunci As clsFunciones) As clsFunciones
        If objFunci Is Nothing Then objFunci = New clsFunciones()
        objFunciones = objFunci
        Return objFunci
    End Function

    ''' <summary>
    ''' objConfi must be a Configuraciones or Nothing, because CType throws on any other type. The
    ''' configuration stored here is what GuardarConfiguracionGeneral and
    ''' GuardarConfiguracionUsuario read from.
    ''' </summary>
    Public Sub IgualaObj(ByVal objConfi As Object, ByVal frm As Form)
        objConfiguracion = CType(objConfi, Configuraciones)
        frmPrincipal = frm
    End Sub

    ''' <summary>
    ''' The connection is reused as is by every later query. The string is only used if cnConexion
    ''' is still Nothing when the first query runs.
    ''' </summary>
    Public Sub Conexion(ByVal cn As SqlConnection, ByVal sCadena As String)
        cnConexion = cn
        sCadenaConexion = sCadena
    End Sub

    ''' <summary>
    ''' The other connection is used only when bOtraBD is True and cnOtraBD is not Nothing;
    ''' otherwise the shared one is used. Connections are opened on demand and never closed here, so
    ''' they stay open between calls.
    ''' </summary>
    Private Function ConexionAbierta(ByVal bOtraBD As Boolean, ByVal cnOtraBD As SqlConnection) As SqlConnection
        Dim cn As SqlConnection = If(bOtraBD AndAlso cnOtraBD IsNot Nothing, cnOtraBD, cnConexion)
        If cn Is Nothing Then
            cn = New SqlConnection(sCadenaConexion)
            cnConexion = cn
        End If
        If cn.State <> ConnectionState.Open Then
            ' A connection that is neither Open nor Closed (for example Broken) is closed first,
            ' because Open throws on a connection that is not Closed.
            If cn.State <> ConnectionState.Closed Then cn.Close()
            cn.Open()
        End If
        Return cn
    End Function

    Private Function CrearComando(ByVal strSql As String, ByVal bOtraBD As Boolean, ByVal cnOtraBD As SqlConnection, ByVal ParamArray aValores() As Object) As SqlCommand
        Dim cmd As New SqlCommand(strSql, ConexionAbierta(bOtraBD, cnOtraBD))
        For i As Integer = 0 To aValores.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, ValorParametro(aValores(i)))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Nothing is sent as DBNull.Value so the parameter reaches SQL Server as NULL. An Image is
    ''' sent as PNG bytes, so forms can pass a picture straight through.
    ''' </summary>
    Private Function ValorParametro(ByVal oValor As Object) As Object
        If oValor Is Nothing Then Return DBNull.Value
        If TypeOf oValor Is Image Then Return ImagenABytes(CType(oValor, Image))
        Return oValor
    End Function

    ''' <summary>
    ''' The error always goes to the debug output with its SQL. The message box is skipped while
    ''' bNoMensaje is True, so callers still get their False, empty table or 0 result silently.
    ''' </summary>
    Private Sub MostrarError(ByVal ex As Exception, ByVal strSql As String)
        Debug.WriteLine(ex.Message & vbCrLf & strSql)
        If bNoMensaje Then Exit Sub
        objMsgBoxVoz.Show("Error de Base de Datos: " & ex.Message, True, False, False, strSql, "")
    End Sub

#End Region

#Region "Consultas"

    ''' <summary>
    ''' No parameters can be passed here, so any values must already be inside strSql. The result is
    ''' False after the error has been reported.
    ''' </summary>
    Public Function ExecuteSql(ByVal strSql As String, Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing) As Boolean
        Return EjecutarSql(strSql, bOtraBD, cnOtraBD)
    End Function

    ''' <summary>
    ''' True means the statement ran without an exception, even if it affected no rows. The command
    ''' is disposed, but the connection stays open for the next call.
    ''' </summary>
    Private Function EjecutarSql(ByVal strSql As String, ByVal bOtraBD As Boolean, ByVal cnOtraBD As SqlConnection, ByVal ParamArray aValores() As Object) As Boolean
        Try
            Using cmd As SqlCommand = CrearComando(strSql, bOtraBD, cnOtraBD, aValores)
                cmd.ExecuteNonQuery()
            End Using
            Return True
        Catch ex As Exception
            MostrarError(ex, strSql)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' On error the result is an empty DataTable with no columns, never Nothing, so callers can
    ''' iterate Rows without a null check.
    ''' </summary>
    Public Function LlenarDataTable(ByVal strSql As String, Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing) As DataTable
        Return Consultar(strSql, bOtraBD, cnOtraBD)
    End Function

    Private Function Consultar(ByVal strSql As String, ByVal bOtraBD As Boolean, ByVal cnOtraBD As SqlConnection, ByVal ParamArray aValores() As Object) As DataTable
        Dim dtDatos As New DataTable()
        Try
            Using cmd As SqlCommand = CrearComando(strSql, bOtraBD, cnOtraBD, aValores)
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dtDatos)
                End Using
            End Using
        Catch ex As Exception
            MostrarError(ex, strSql)
        End Try
        ' Returned even after an error, in which case it has no columns. Vinculo relies on that to
        ' tell a failed query from a query with no rows.
        Return dtDatos
    End Function

    Public Function LlenarDataSet(ByVal strSql As String) As DataSet
        Dim dsDatos As New DataSet()
        ' The table keeps whatever name Consultar gave it, and it is the only table in the set.
        dsDatos.Tables.Add(Consultar(strSql, False, Nothing))
        Return dsDatos
    End Function

    ' Devuelve el valor de sCampoDevuelto de la primera fila de sTabla donde sCampoBuscado = vValor.
    ' Con NULL devuelve el vacío del tipo de la columna ("", 0, False, Nothing); sin fila, el de una columna numérica es
    ' Nothing, que leen "" las cadenas que lo reciben y 0 las variables numéricas. Las imágenes, como Image.
    Public Function Vinculo(ByVal sTabla As String, ByVal sCampoDevuelto As String, ByVal sCampoBuscado As String, ByVal vValor As Object,
                            Optional ByVal nTipoBuscado As NumTipoDato = NumTipoDato.Texto, Optional ByVal nTipoDevuelto As NumTipoDato = NumTipoDato.Texto,
                            Optional ByVal sWhere As String = "", Optional ByVal bOtraBD As Boolean = False, Optional ByVal cnOtraBD As SqlConnection = Nothing) As Object
        ' sWhere is appended raw after the "=@p0" condition, so it must begin with its own AND/OR.
        ' A Nothing value is sent as NULL, and "=NULL" matches no row in SQL Server.
        Dim dtDatos As DataTable = Consultar("SELECT TOP 1 " & Campo(sCampoDevuelto) & " FROM " & Campo(sTabla) & " WHERE " & Campo(sCampoBuscado) & "=@p0 " & sWhere,
                                             bOtraBD, cnOtraBD, If(vValor Is Nothing, DBNull.Value, vValor))
        ' When the query failed there are no columns, so the type falls back to Object and the
        ' result is decided by nTipoDevuelto further down.
        Dim tTipo As Type = If(dtDatos.Columns.Count > 0, dtDatos.Columns(0).DataType, GetType(Object))
        Dim oValor As Object = If(dtDatos.Rows.Count > 0, dtDatos.Rows(0)(0), DBNull.Value)
        ' Bytes become an Image only when either type argument says Imagen; otherwise the raw
        ' Byte() array is returned by the next line.
        If TypeOf oValor Is Byte() AndAlso (nTipoDevuelto = NumTipoDato.Imagen OrElse nTipoBuscado = NumTipoDato.Imagen) Then Return BytesAImagen(CType(oValor, Byte()))
        If Not IsDBNull(oValor) Then Return oValor
        If tTipo Is GetType(String) Then Return ""
        If tTipo Is GetType(Boolean) Then Return False
        If tTipo Is GetType(DateTime) OrElse tTipo Is GetType(Byte()) Then Return Nothing
        ' Any other column type (numeric in practice) gives 0 when a row was found with NULL, and
        ' Nothing when no row matched. So "not found" and "found but empty" can be told apart
        ' here.
        If tTipo IsNot GetType(Object) Then Return If(dtDatos.Rows.Count > 0, CObj(0), Nothing)
        ' Reached only when the query returned no columns, so the caller's declared type picks the
        ' empty value.
        Select Case nTipoDevuelto
            Case NumTipoDato.Numerico : Return 0
            Case NumTipoDato.Booleano : Return False
            Case NumTipoDato.Texto : Return ""
        End Select
        Return Nothing
    End Function

    ' Sin valor buscado: el campo de la primera fila (tablas de una sola fila, como ConfiguracionGeneral).
    Public Function Vinculo(ByVal sTabla As String, ByVal sCampoDevuelto As String, ByVal sCampoBuscado As String) As Object
        ' The rows are ordered ascending by sCampoBuscado, so the "first row" is the one with its
        ' lowest value. No row, NULL or a query error all give Nothing.
        Dim dtDatos As DataTable = Consultar("SELECT TOP 1 " & Campo(sCampoDevuelto) & " FROM " & Campo(sTabla) & " ORDER BY " & Campo(sCampoBuscado), False, Nothing)
        If dtDatos.Rows.Count = 0 OrElse IsDBNull(dtDatos.Rows(0)(0)) Then Return Nothing
        Return dtDatos.Rows(0)(0)
    End Function

    ' sOperacion: COUNT, SUM, MAX... sobre sCampo de sTabla con el WHERE que se pasa.
    Public Function VinculoSuma(ByVal sCampo As String, ByVal sTabla As String, ByVal sWhere As String, ByVal sOperacion As String) As Object
        ' sOperacion and sWhere are inserted unchecked, so sWhere must contain the WHERE keyword
        ' itself. For example, ("Importe", "Lineas", "WHERE Doc=5", "SUM") runs "SELECT
        ' SUM([Importe]) FROM [Lineas] WHERE Doc=5".
        Dim dtDatos As DataTable = Consultar("SELECT " & sOperacion & "(" & Campo(sCampo) & ") FROM " & Campo(sTabla) & " " & sWhere, False, Nothing)
        ' An aggregate without GROUP BY always returns exactly one row, so zero rows only happens
        ' when the query failed.
        If dtDatos.Rows.Count = 0 Then Return 0
        Return QuitarNuloN(dtDatos.Rows(0)(0))
    End Function

    Public Function ExisteRegistro(ByVal sTabla As String, ByVal sCampo As String, ByVal vValor As Object, Optional ByVal nTipoDato As NumTipoDato = NumTipoDato.Texto) As Boolean
        ' A Nothing vValor becomes NULL, which never matches with "=", so the result is False. A
        ' query error also gives False.
        Return Consultar("SELECT TOP 1 1 FROM " & Campo(sTabla) & " WHERE " & Campo(sCampo) & "=@p0", False, Nothing, vValor).Rows.Count > 0
    End Function

    Public Function existeTabla(ByVal sTabla As String) As Boolean
        ' The search is not limited to one schema, so a table of that name in any schema of the
        ' current database counts.
        Return Consultar("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_NAME=@p0", False, Nothing, sTabla).Rows.Count > 0
    End Function

    Public Function existeCampo(ByVal sTabla As String, ByVal sCampo As String) As Boolean
        ' Both names are passed as parameters rather than bracketed, because they are compared as
        ' data.
        Return Consultar("SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME=@p0 AND COLUMN_NAME=@p1", False, Nothing, sTabla, sCampo).Rows.Count > 0
    End Function

    ' Columna de la clave primaria de sTabla (la primera si la clave es compuesta).
    Public Function ColClavePrincipal(ByVal sTabla As String) As DataColumn
        Dim dtDatos As New DataTable()
        Try
            Using cmd As SqlCommand = CrearComando("SELECT * FROM " & Campo(sTabla) & " WHERE 1=0", False, Nothing)
                Using da As New SqlDataAdapter(cmd)
                    da.FillSchema(dtDatos, SchemaType.Source)
                End Using
            End Using
        Catch ex As Exception
            MostrarError(ex, sTabla)
        End Try
        If dtDatos.PrimaryKey.Length > 0 Then Return dtDatos.PrimaryKey(0)
        Dim dtClave As DataTable = Consultar("SELECT k.COLUMN_NAME FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS t JOIN INFORMATION_SCHEMA.KEY_COLUMN_USAGE k ON k.CONSTRAINT_NAME=t.CONSTRAINT_NAME " &
                                             "WHERE t.CONSTRAINT_TYPE='PRIMARY KEY' AND t.TABLE_NAME=@p0", False, Nothing, sTabla)
        ' Only the first key column returned by the catalog is taken, and only if the schema read
        ' above contains a column of that name.
        If dtClave.Rows.Count > 0 AndAlso dtDatos.Columns.Contains(dtClave.Rows(0)(0)) Then Return dtDatos.Columns(dtClave.Rows(0)(0))
        If dtDatos.Columns.Count > 0 Then Return dtDatos.Columns(0)
        Return New DataColumn()
    End Function

    ' Nombre de tabla o columna entre corchetes, para que no pueda cerrar la sentencia.
    Private Function Campo(ByVal sNombre As String) As String
        Return "[" & Trim(CStr(sNombre)).Replace("]", "]]") & "]"
    End Function

#End Region

#Region "Contadores"

    ' Siguiente número del contador sNomTabla en la serie sSerie (tabla Contadores, una columna por serie).
    Public Function Contador(ByVal sNomTabla As String, Optional ByVal sSerie As String = "A") As Long
        Dim nNumero As Long
        If Not existeCampo("Contadores", sSerie) Then ExecuteSql("ALTER TABLE Contadores ADD " & Campo(sSerie) & " int NOT NULL DEFAULT 0")
        Dim dtDatos As DataTable = Consultar("SELECT " & Campo(sSerie) & " FROM Contadores WHERE NomTabla=@p0", False, Nothing, sNomTabla)
        If dtDatos.Rows.Count = 0 Then
            nNumero = 1
            EjecutarSql("INSERT INTO Contadores (NomTabla, " & Campo(sSerie) & ") VALUES (@p0, @p1)", False, Nothing, sNomTabla, nNumero)
        Else
            nNumero = QuitarNuloN(dtDatos.Rows(0)(0)) + 1
            ' @p0 is the counter name and @p1 the new number, matching the argument order.
            EjecutarSql("UPDATE Contadores SET " & Campo(sSerie) & "=@p1 WHERE NomTabla=@p0", False, Nothing, sNomTabla, nNumero)
        End If
        Return nNumero
    End Function

    ' Siguiente valor de sCampo en sTabla: el máximo más uno.
    Public Function ContadorPorMaximo(ByVal sTabla As String, ByVal sCampo As String) As Long
        Dim dtDatos As DataTable = Consultar("SELECT MAX(" & Campo(sCampo) & ") FROM " & Campo(sTabla), False, Nothing)
        ' Zero rows only happen when the query failed, since MAX always returns one row.
        If dtDatos.Rows.Count = 0 Then Return 1
        Return CLng(QuitarNuloN(dtDatos.Rows(0)(0))) + 1
    End Function

#End Region

#Region "Registros de un formulario (controles con el nombre del campo en Tag)"

    ''' <summary>
    ''' The returned structure's dataset and row are only filled when a row matches; otherwise its
    ''' fields are left unset. Only the first matching row is exposed as drFila, but all matching
    ''' rows go into the table.
    ''' </summary>
    Public Function ConsultarRegistroNew(ByVal sTabla As String, ByVal sCampo As String, ByVal vValor As Object, Optional ByVal nTipoDato As NumTipoDato = NumTipoDato.Texto) As struDatos
        Dim obRegistros As New struDatos
        Dim dtDatos As DataTable = Consultar("SELECT * FROM " & Campo(sTabla) & " WHERE " & Campo(sCampo) & "=@p0", False, Nothing, vValor)
        If dtDatos.Rows.Count > 0 Then
            ' The table is named after sTabla so CargarDatosNew can later find it by that name in
            ' the dataset.
            dtDatos.TableName = sTabla
            obRegistros.dsDatos = New DataSet()
            obRegistros.dsDatos.Tables.Add(dtDatos)
            obRegistros.drFila = dtDatos.Rows(0)
        End If
        Return obRegistros
    End Function

    Public Sub CargarDatosNew(ByVal frm As Control, ByVal sTabla As String, ByVal dsDatos As DataSet, ByVal iPos As Integer)
        ' A missing dataset or a position outside the rows leaves the form untouched.
        If dsDatos Is Nothing OrElse iPos < 0 OrElse iPos >= dsDatos.Tables(sTabla).Rows.Count Then Exit Sub
        Dim drFila As DataRow = dsDatos.Tables(sTabla).Rows(iPos)
        ' Each control whose Tag names a column receives that column's value from row iPos.
        For Each ctl As Control In ControlesConCampo(frm, dsDatos.Tables(sTabla))
            AsignarValorControl(ctl, drFila(CStr(ctl.Tag)))
        Next
    End Sub

    Public Function Crear_Registro(ByVal frm As Control, ByVal sTabla As String) As Boolean
        ' WHERE 1=0 returns no rows but the full column list and types. These decide which
        ' controls are saved and how their values are converted.
        Dim dtTabla As DataTable = Consultar("SELECT * FROM " & Campo(sTabla) & " WHERE 1=0", False, Nothing)
        Dim sCampos As String = "", sValores As String = ""
        Dim lValores As New List(Of Object)
        For Each ctl As Control In ControlesConCampo(frm, dtTabla)
            ' Column names and parameter names are built in step. With Tags Codigo and Nombre the
            ' statement becomes "INSERT INTO [T] ([Codigo], [Nombre]) VALUES (@p0, @p1)". Columns
            ' with no control are left to their database defaults.
            sCampos &= If(sCampos = "", "", ", ") & Campo(ctl.Tag)
            sValores &= If(sValores = "", "", ", ") & "@p" & lValores.Count
            lValores.Add(ValorCampo(ctl, dtTabla.Columns(CStr(ctl.Tag)).DataType))
        Next
        ' Nothing to insert when no control matches a column, which includes the case where the
        ' schema query failed.
        If sCampos = "" Then Return False
        Return EjecutarSql("INSERT INTO " & Campo(sTabla) & " (" & sCampos & ") VALUES (" & sValores & ")", False, Nothing, lValores.ToArray())
    End Function

    Public Function Modificar_Registro(ByVal frm As Control, ByVal sTabla As String, ByVal sCampoClave As String, ByVal vValorClave As Object, Optional ByVal sComillas As String = "'") As Boolean
        Dim dtTabla As DataTable = Consultar("SELECT * FROM " & Campo(sTabla) & " WHERE 1=0", False, Nothing)
        Dim sCampos As String = ""
        ' @p0 is reserved for the key value, so the first field written is @p1. With key Codigo
        ' and Tags Nombre and Precio, this builds "UPDATE [T] SET [Nombre]=@p1, [Precio]=@p2 WHERE
        ' [Codigo]=@p0".
        Dim lValores As New List(Of Object) From {vValorClave}
        For Each ctl As Control In ControlesConCampo(frm, dtTabla)
            ' The control bound to the key column (compared case-insensitively) is skipped, so the
            ' key is only used in the WHERE clause and never rewritten.
            If String.Compare(CStr(ctl.Tag), sCampoClave, True) = 0 Then Continue For
            sCampos &= If(sCampos = "", "", ", ") & Campo(ctl.Tag) & "=@p" & lValores.Count
            lValores.Add(ValorCampo(ctl, dtTabla.Columns(CStr(ctl.Tag)).DataType))
        Next
        If sCampos = "" Then Return False
        Return EjecutarSql("UPDATE " & Campo(sTabla) & " SET " & sCampos & " WHERE " & Campo(sCampoClave) & "=@p0", False, Nothing, lValores.ToArray())
    End Function

    ''' <summary>
    ''' Only the controls contained in ctl are examined, not ctl itself, because ControlesConCampo
    ''' walks the children of the control it receives.
    ''' </summary>
    Public Function Modificar_RegistroCtl(ByVal ctl As Control, ByVal sTabla As String, ByVal sCampoClave As String, ByVal vValorClave As Object, Optional ByVal sComillas As String = "'") As Boolean
        Return Modificar_Registro(ctl, sTabla, sCampoClave, vValorClave, sComillas)
    End Function

    Public Function Eliminar_Registro(ByVal sTabla As String, ByVal sCampo As String, ByVal vValor As Object, Optional ByVal sComillas As String = "'",
                                      Optional ByVal sCampo2 As String = "", Optional ByVal vValor2 As Object = "") As Boolean
        Dim strSql As String = "DELETE FROM " & Campo(sTabla) & " WHERE " & Campo(sCampo) & "=@p0"
        If sCampo2 <> "" Then strSql &= " AND " & Campo(sCampo2) & "=@p1"
        ' @p1 is always sent. When sCampo2 is empty the statement doesn't reference it, and the
        ' delete uses only the first condition.
        Return EjecutarSql(strSql, False, Nothing, vValor, vValor2)
    End Function

    ' Controles (también dentro de contenedores) cuyo Tag es el nombre de una columna de dtTabla.
    Private Function ControlesConCampo(ByVal ctlPadre As Control, ByVal dtTabla As DataTable) As List(Of Control)
        Dim lControles As New List(Of Control)
        For Each ctl As Control In ctlPadre.Controls
            If TypeOf ctl.Tag Is String AndAlso CStr(ctl.Tag) <> "" AndAlso dtTabla.Columns.Contains(CStr(ctl.Tag)) Then
                If Not lControles.Exists(Function(c) String.Compare(CStr(c.Tag), CStr(ctl.Tag), True) = 0) Then lControles.Add(ctl)
            ElseIf ctl.HasChildren Then
                ' Controls found inside a container are added only if no control already collected
                ' uses the same column.
                lControles.AddRange(ControlesConCampo(ctl, dtTabla).FindAll(Function(c) Not lControles.Exists(Function(x) String.Compare(CStr(x.Tag), CStr(c.Tag), True) = 0)))
            End If
        Next
        Return lControles
    End Function

    ' Valor de un control para guardar en una columna del tipo tTipo; vacío da 0, False, "" o NULL según el tipo, y un número
    ' tecleado ("25,50") se lee con la cultura del programa (es-ES) y se guarda con el tipo numérico de la columna.
    Private Function ValorCampo(ByVal ctl As Control, ByVal tTipo As Type) As Object
        Dim oValor As Object = ValorControl(ctl)
        If TypeOf oValor Is Image Then Return ImagenABytes(CType(oValor, Image))
        ' An empty string counts as empty only for non-text columns. A text column keeps "" as is,
        ' and Nothing or DBNull also become "" for it.
        If oValor Is Nothing OrElse IsDBNull(oValor) OrElse (TypeOf oValor Is String AndAlso CStr(oValor) = "" AndAlso tTipo IsNot GetType(String)) Then
            If tTipo Is GetType(String) Then Return ""
            If tTipo Is GetType(Boolean) Then Return False
            If tTipo Is GetType(DateTime) OrElse tTipo Is GetType(Byte()) Then Return DBNull.Value
            Return 0
        End If
        If tTipo Is GetType(Boolean) Then Return CBool(oValor)
        If tTipo Is GetType(String) Then Return CStr(oValor)
        ' The TypeCode range SByte to Decimal covers every integer type as well as Single, Double
        ' and Decimal. Text such as a date string for a DateTime column is returned unchanged, and
        ' SQL Server converts it.
        If TypeOf oValor Is String AndAlso IsNumeric(oValor) AndAlso Type.GetTypeCode(tTipo) >= TypeCode.SByte AndAlso Type.GetTypeCode(tTipo) <= TypeCode.Decimal Then Return Convert.ChangeType(CDec(oValor), tTipo)
        Return oValor
    End Function

    ' Los editores (EditValue) y las casillas (Checked) se leen por su valor; los demás por Text.
    Private Function ValorControl(ByVal ctl As Control) As Object
        Dim objCtl As Object = ctl
        ' EditValue is checked first, so a control that has it is read through it even if it is
        ' also a CheckBox or PictureBox. The call is late-bound through Object because the
        ' property's type varies by editor.
        If TienePropiedad(ctl, "EditValue") Then Return objCtl.EditValue
        If TypeOf ctl Is CheckBox Then Return CType(ctl, CheckBox).Checked
        If TypeOf ctl Is PictureBox Then Return CType(ctl, PictureBox).Image
        Return ctl.Text
    End Function

    ' Sin GetProperty: un editor puede ocultar (Shadows) una propiedad de su base con otro tipo.
    Private Function TienePropiedad(ByVal objControl As Object, ByVal sNombre As String) As Boolean
        ' Type.GetProperty(name) throws AmbiguousMatchException when two properties share the
        ' name. Any only checks whether at least one exists.
        Return objControl.GetType().GetProperties().Any(Function(p) p.Name = sNombre)
    End Function

    Private Sub AsignarValorControl(ByVal ctl As Control, ByVal oValor As Object)
        Dim objCtl As Object = ctl
        ' Stored bytes become an Image for a PictureBox or for any control exposing an Image
        ' property, before the branches below choose how to assign the value.
        If TypeOf oValor Is Byte() AndAlso (TypeOf ctl Is PictureBox OrElse TienePropiedad(ctl, "Image")) Then oValor = BytesAImagen(CType(oValor, Byte()))
        If TienePropiedad(ctl, "EditValue") Then
            ' DBNull is not passed to editors, which receive Nothing instead.
            objCtl.EditValue = If(IsDBNull(oValor), Nothing, oValor)
        ElseIf TypeOf ctl Is CheckBox Then
            ' NULL unchecks the box; any other value goes through CBool.
            CType(ctl, CheckBox).Checked = Not IsDBNull(oValor) AndAlso CBool(oValor)
        ElseIf TypeOf ctl Is PictureBox Then
            ' Anything that is not an Image, including DBNull or bytes that failed to decode,
            ' clears the picture.
            CType(ctl, PictureBox).Image = TryCast(oValor, Image)
        Else
            ctl.Text = QuitarNulo(oValor)
        End If
    End Sub

#End Region

#Region "Configuración"

    ' Columnas de ConfiguracionGeneral y ConfiguracionUsuarios que corresponden a cada campo de Configuraciones
    ' (las que leen CargarConfiguracionGeneral y CargarUsuario).
    Private Shared ReadOnly aCamposGeneral As String(,) = {
        {"DivisaBase", "nDivisaBase"}, {"NoMostrarCostes", "bNoMostrarCostes"}, {"NombreEmpresa", "sNombreEmpresa"}, {"CifEmp", "sCifEmp"},
        {"DirEmp", "sDirEmp"}, {"CodPosEmp", "sCodPosEmp"}, {"PoblacionEmp", "sPoblacionEmp"}, {"ProvinciaEmp", "sProvinciaEmp"},
        {"EmailEmp", "strEmail"}, {"Tel1Emp", "strTel1"}, {"Tel2Emp", "strTel2"}, {"FaxEmp", "strFax"}, {"bEsEmpresaAlquiler", "bEsEmpresaAlquiler"},
        {"bolPartEstad", "bolPartEstad"}, {"nDiaDefectoVtoCli", "nDiaDefectoVtoCli"}, {"nDecimalPre", "nDecimalPre"}, {"nDecimalCant", "nDecimalCant"},
        {"nDecimalPorcent", "nDecimalPorcent"}, {"bRestaDiaFebrero", "bRestaDiaFebrero"}, {"bRedonDiaVto", "bRedonDiaVto"}, {"bDesgloAsien", "bDesgloAsien"},
        {"sCtaVentaPortes", "sCtaVentaPortes"}, {"sCtaCompraPortes", "sCtaCompraPortes"}, {"sCtaRectencion", "sCtaRectencion"}, {"sCtaRecFinan", "sCtaRecFinan"},
        {"sCtaProntoPago", "sCtaProntoPago"}, {"bNoVenderSTcero", "bNoVenderSTcero"}, {"sLicencia", "sLicencia"}, {"bCalcularSobreCoste", "bCalcularSobreCoste"},
        {"bolPedirNumSeries", "bolPedirNumSeries"}, {"DiasValidezPresu", "nDiasValidezPresu"}, {"PermitirFacSinDevol", "bolPermitFacSinDevol"},
        {"RutaContabilidad", "strRutaContabilidad"}, {"DigitosConta", "numDigitosConta"}, {"ImpClausulas", "bolClausulas"}, {"bNoUsarCoef", "bolNoUsarCoef"},
        {"DiasDuraEvento", "numDiasDuraEvento"}, {"NoImprimirCerosDetail", "bNoImprimirCero"}, {"AvisarCopiaSegFTP", "bolAvisarCopiaSegFTP"},
        {"CdClienteEA", "numCdClienteEA"}, {"UtilEan", "bolUtilEan"}, {"EmailCambioEtapa", "strEmailCambioEtapa"}, {"CambiarEtapaAlCrearDoc", "strCambioGruposPedido"},
        {"EtapaAvisoEmail", "strEtapaAvisoEmail"}, {"AutoCodBarraslote", "bAutoCodBarraslote"}, {"IgualarFecCrmDoc", "bIgualarFecCrmDoc"},
        {"PedirNumDocCompra", "bPedirNumDocCompra"}, {"ControlDisponibilidad", "bControlDispo"}, {"BloquearPreDispo", "bBloqPreDispo"},
        {"BloquearPedDispo", "bBloqPedDispo"}, {"BloquearAlbDispo", "bBloqAlbDispo"}, {"ConfirmarVersion", "bConfirmarVersion"}, {"MarcaModeloGD", "bMarcaModeloGD"},
        {"CalGoogleTipoEvento", "bolCalGoogleTipoEvento"}, {"bMultiAlmacen", "bMultiAlmacen"}, {"bEanVencom", "bEanVencom"}}

    ''' <summary>
    ''' In each pair, the first entry is the name of a field in the configuration structure, read by
    ''' reflection in GuardarConfiguracion, and the second is the table column it is saved to. Pairs
    ''' whose column does not exist in the table are skipped, so the list may name more columns than
    ''' the table has.
    ''' </summary>
    Private Shared ReadOnly aCamposUsuario As String(,) = {
        {"IdiomaSeleccionado", "strIdioma"}, {"sDepartamento", "strDepartamento"}, {"sCategoria", "strCategoria"}, {"sContraUsu", "strClave"},
        {"bNoVerPrecios", "bNoVerPrecios"}, {"RutaPDF", "sRutaPDF"}, {"strPresuVentas", "strPresuVentas"}, {"strPediVentas", "strPediVentas"},
        {"strAlbaVentas", "strAlbaVentas"}, {"strFactuVentas", "strFactuVentas"}, {"strPresuCompras", "strPresuCompras"}, {"strPedidoCompras", "strPedidoCompras"},
        {"strAlbaCompra", "strAlbaCompra"}, {"strFactuCompra", "strFactuCompra"}, {"strEtiqueta", "strEtiqueta"}, {"strRestoDocu", "strRestoDocu"},
        {"strAlaAtencion", "strAlaAtencion"}, {"strLeAdjuntamos", "strLeAdjuntamos"}, {"strSinOtroParti", "strSinOtroParti"}, {"strDepaComercial", "strDepaComercial"},
        {"strPresupuesto", "strPresupuesto"}, {"strPedido", "strPedido"}, {"strAlbaran", "strAlbaran"}, {"strFactura", "strFactura"},
        {"strDeCompra", "strDeCompra"}, {"strDeVenta", "strDeVenta"}, {"strDeAlquiler", "strDeAlquiler"}, {"sCuentaEmailUsuario", "sCuentaEmailUsuario"},
        {"sContraseña", "sContraseña"}, {"nPuerto", "nPuerto"}, {"bSSL", "bSSL"}, {"sSMTP", "sSMTP"}, {"bEntSalMatAlq", "bEntSalMatAlq"}, {"bAutoCRM", "bAutoCRM"},
        {"UsuarioEmpresa", "bUsuarioEmpresa"}, {"sCuentaEmailUsuarioGM", "sCuentaEmailUsuarioGM"}, {"sContraseñaGM", "sContraseñaGM"}, {"nPuertoGM", "nPuertoGM"},
        {"bSSLGM", "bSSLGM"}, {"sSMTPGM", "sSMTPGM"}, {"bImprimirLote", "bImprimirLote"}, {"MultiUsuarioCRM", "bolMultiUsuCRM"},
        {"ImprimirCompoLotePre", "bImprimirCompoLotePre"}, {"ImprimirCompoLotePed", "bImprimirCompoLotePed"}, {"ImprimirCompoLoteAlb", "bImprimirCompoLoteAlb"},
        {"ImprimirCompoLoteFac", "bImprimirCompoLoteFac"}, {"CtaEmailPred", "sCtaEmailPred"}, {"AvisoEmailSalMat", "strAvisoEmailSalMat"},
        {"AvisoEmailEntMat", "strAvisoEmailEntMat"}, {"MensajesVoz", "bolMensajesVoz"}, {"NoDevolTotal", "bolNoDevolTotal"}, {"NoElimDocNiDetal", "bolNoElimDocNiDetal"},
        {"AutoCodUsuario", "bolAutoCodUsuario"}, {"Calendario", "bolCalendario"}, {"EventosActivos", "bolEventosActivos"}, {"UtilFechaMyD", "bolUtilFechaMyD"},
        {"UsarFechaRecyDev", "bUsarFechaRecyDev"}, {"OrdenDocuRejilla", "sOrdenDocuRejilla"}, {"IgualarPresu", "bolIgualarPresu"}, {"bNoAltasFacturas", "bNoAltasFacturas"},
        {"NoElimEvenCRM", "bolNoElimEvenCRM"}, {"SerieVentas", "strSerieVentas"}, {"AlmaPredetV", "numAlmaPredetV"}, {"RutaImagenEspera", "strRutaImagenEspera"},
        {"GoogleCalendario", "bGoogleCalendario"}, {"nEtpaInicioCRM", "nEtapaInicioCRM"}, {"nEtpaConfirmadoCRM", "nEtapaConfirmadoCRM"},
        {"nEtpaRechazadoCRM", "nEtapaRechazadoCRM"}, {"bSat", "bSat"}, {"bSatCli", "bSatCli"}, {"EmimRefPendSalir", "bEmimRefPendSalir"},
        {"UsarFirmaDig", "bUsarFirmaDig"}, {"bGoogleDrive", "bGoogleDrive"}, {"FuenteRejilla", "strFuenteRejilla"}, {"nIdGrupoUsuario", "nGrupoUsuario"},
        {"FuenteSizeRejilla", "numFuenteSizeRejilla"}}

    Public Function GuardarConfiguracionGeneral() As Boolean
        If objConfiguracion Is Nothing Then Return False
        ' Writes only to the row with Id 1. If that row is missing, the UPDATE affects nothing and
        ' still returns True.
        Return GuardarConfiguracion("ConfiguracionGeneral", objConfiguracion.struConfiGeneral, aCamposGeneral, "Id", 1)
    End Function

    Public Function GuardarConfiguracionUsuario() As Boolean
        ' Without a loaded configuration or a logged-in user number there is no row to update, so
        ' nothing is written.
        If objConfiguracion Is Nothing OrElse UsuarioNum = 0 Then Return False
        Return GuardarConfiguracion("ConfiguracionUsuarios", objConfiguracion.struConfiUsuarios, aCamposUsuario, "numIdUsuario", UsuarioNum)
    End Function

    ' Escribe los campos de la estructura en las columnas que existen en la tabla.
    Private Function GuardarConfiguracion(ByVal sTabla As String, ByVal struDatos As Object, ByVal aCampos As String(,), ByVal sCampoClave As String, ByVal vClave As Object) As Boolean
        ' sTabla and sCampoClave are inserted without brackets; only constant names from the two
        ' callers above are passed in.
        Dim dtTabla As DataTable = Consultar("SELECT * FROM " & sTabla & " WHERE 1=0", False, Nothing)
        Dim sCampos As String = ""
        Dim lValores As New List(Of Object) From {vClave}
        For i As Integer = 0 To aCampos.GetUpperBound(0)
            If Not dtTabla.Columns.Contains(aCampos(i, 1)) Then Continue For
            ' Reads the field of the passed structure named in the first entry of the pair. It is
            ' written to the column named in the second entry, so the two names need not match.
            Dim oValor As Object = struDatos.GetType().GetField(aCampos(i, 0)).GetValue(struDatos)
            ' Booleans are written as 1/0, for example bNoMostrarCostes = True is stored as 1. A
            ' Nothing value is stored as "".
            If TypeOf oValor Is Boolean Then oValor = If(CBool(oValor), 1, 0)
            sCampos &= If(sCampos = "", "", ", ") & Campo(aCampos(i, 1)) & "=@p" & lValores.Count
            lValores.Add(If(oValor, ""))
        Next
        If sCampos = "" Then Return False
        Return EjecutarSql("UPDATE " & sTabla & " SET " & sCampos & " WHERE " & sCampoClave & "=@p0", False, Nothing, lValores.ToArray())
    End Function

#End Region

#Region "Claves de usuario"

    ' Las claves de los usuarios (ConfiguracionUsuarios.strClave, nvarchar(30)) se guardan cifradas: "sal$hash", 9 bytes de sal al
    ' azar y los 12 primeros del PBKDF2 (HMAC-SHA256, 100000 vueltas) de la clave con esa sal, en Base64 (29 caracteres).
    Private Const nVueltasClave As Integer = 100000

    Public Function CifrarClave(ByVal sClave As String) As String
        ' aSal(8) declares 9 bytes. Nine bytes encode to 12 Base64 characters with no padding, and
        ' the 12-byte hash to 16, so "salt$hash" is 12+1+16 characters.
        Dim aSal(8) As Byte
        Using rng As New Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(aSal)
        End Using
        ' A new random salt is drawn each time, so the same password gives a different stored
        ' string on every call.
        Return Convert.ToBase64String(aSal) & "$" & HashClave(sClave, aSal)
    End Function

    ' Si sClave es la clave guardada (cifrada) sGuardada.
    Public Function ClaveCorrecta(ByVal sClave As String, ByVal sGuardada As String) As Boolean
        ' A value that does not have the hashed format is rejected outright, so passwords still
        ' stored as plain text never match until CifrarClavesUsuarios has converted them.
        If Not ClaveCifrada(sGuardada) Then Return False
        ' The first 12 characters decode back to the 9 salt bytes. Everything after the "$" at
        ' index 12 is the stored hash that the recomputed one must equal.
        Return HashClave(sClave, Convert.FromBase64String(sGuardada.Substring(0, 12))) = sGuardada.Substring(13)
    End Function

    ' Si el valor guardado es una clave cifrada (las versiones anteriores las guardaban tal cual).
    Private Function ClaveCifrada(ByVal sGuardada As String) As Boolean
        ' The pattern has no "=" because 9 and 12 bytes need no Base64 padding. A Nothing value is
        ' tested as "" and fails.
        Return Text.RegularExpressions.Regex.IsMatch(If(sGuardada, ""), "^[A-Za-z0-9+/]{12}\$[A-Za-z0-9+/]{16}$")
    End Function

    Private Shared Function HashClave(ByVal sClave As String, ByVal aSal As Byte()) As String
        ' Nothing is hashed as "". Rfc2898DeriveBytes needs a salt of at least 8 bytes, and the 9
        ' used here meet that.
        Using kdf As New Security.Cryptography.Rfc2898DeriveBytes(If(sClave, ""), aSal, nVueltasClave, Security.Cryptography.HashAlgorithmName.SHA256)
            Return Convert.ToBase64String(kdf.GetBytes(12))
        End Using
    End Function

    ' Si sClave es la de algún usuario ADMINISTRADOR.
    Public Function ClaveAdministrador(ByVal sClave As String) As Boolean
        ' Stops at the first administrator whose stored hash matches. Each comparison runs the
        ' full PBKDF2, so the check takes longer the more administrators there are.
        Return ConsultarSql("SELECT strClave FROM ConfiguracionUsuarios WHERE strCategoria='ADMINISTRADOR'").Rows.Cast(Of DataRow)().Any(Function(dr) ClaveCorrecta(sClave, QuitarNulo(dr(0))))
    End Function

    ' Cifra las claves de usuario que aún se guardan tal cual.
    Public Sub CifrarClavesUsuarios()
        For Each dr As DataRow In ConsultarSql("SELECT numIdUsuario, strClave FROM ConfiguracionUsuarios WHERE strClave IS NOT NULL").Rows
            ' Parameters go in order: @p0 id, @p1 old plain password, @p2 new hashed value.
            ' Matching the old value as well means a password changed since it was read is not
            ' overwritten. Already-hashed rows are skipped, so the method can be run repeatedly.
            If Not ClaveCifrada(CStr(dr(1))) Then EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET strClave=@p2 WHERE numIdUsuario=@p0 AND strClave=@p1", dr(0), dr(1), CifrarClave(CStr(dr(1))))
        Next
    End Sub

#End Region

#Region "Imágenes y archivos"

    ' Guarda la imagen en sCampoImagen de la fila de sTabla cuya clave es vClave (sWhere añade condiciones).
    Public Function GuardarImagen(ByVal sTabla As String, ByVal sCampoClave As String, ByVal sCampoImagen As String, ByVal nTipoDato As NumTipoDato,
                                  ByVal imgImagen As Image, ByVal vClave As Object, Optional ByVal sWhere As String = "") As Boolean
        ' La ficha nueva (alta de artículo) aún no tiene fila de imagen: se crea con su clave.
        If imgImagen IsNot Nothing AndAlso sWhere = "" AndAlso CInt(ConsultarSql("SELECT COUNT(*) FROM " & Campo(sTabla) & " WHERE " & Campo(sCampoClave) & "=@p0", vClave).Rows(0)(0)) = 0 Then
            ' A row holding only the key is inserted when an image is being saved, no sWhere is
            ' given and no row with that key exists; its other columns take their defaults. With
            ' sWhere, the row must already exist.
            EjecutarSql("INSERT INTO " & Campo(sTabla) & " (" & Campo(sCampoClave) & ") VALUES (@p0)", False, Nothing, vClave)
        End If
        ' @p0 is the key, and @p1 is the PNG bytes or NULL, so passing Nothing clears the image.
        ' sWhere is appended raw and must start with AND/OR.
        Return EjecutarSql("UPDATE " & Campo(sTabla) & " SET " & Campo(sCampoImagen) & "=@p1 WHERE " & Campo(sCampoClave) & "=@p0 " & sWhere, False, Nothing,
                           vClave, If(imgImagen Is Nothing, CObj(DBNull.Value), ImagenABytes(imgImagen)))
    End Function

    Public Function EliminarImagen(ByVal sTabla As String, ByVal sCampoClave As String, ByVal sCampoImagen As String, ByVal vClave As Object) As Boolean
        ' Every row with that key has its image cleared, not just the first.
        Return EjecutarSql("UPDATE " & Campo(sTabla) & " SET " & Campo(sCampoImagen) & "=NULL WHERE " & Campo(sCampoClave) & "=@p0", False, Nothing, vClave)
    End Function

    ' Guarda el contenido del archivo sRuta en el documento nId de Docu_Fotos.
    Public Function GuardarArchivo(ByVal nId As Long, ByVal sRuta As String) As Boolean
        Dim bytArchivo As Byte() = ArchivoABytes(sRuta)
        ' A read failure has already been reported by ArchivoABytes, so the database is left
        ' untouched and False is returned.
        If bytArchivo Is Nothing Then Return False
        Return EjecutarSql("UPDATE Docu_Fotos SET memFichero=@p1 WHERE numID=@p0", False, Nothing, nId, bytArchivo)
    End Function

    ' Escribe los bytes en sRuta y devuelve la ruta, para abrir el archivo con otro control.
    Public Function AbrirArchivo(ByVal sRuta As String, ByVal bytArchivo As Byte()) As String
        ' The returned path is sRuta exactly as passed, whether or not the write succeeded. A
        ' failed write is reported through MostrarError.
        BytesAArchivo(bytArchivo, sRuta)
        Return sRuta
    End Function

    Public Function ArchivoABytes(ByVal sRuta As String) As Byte()
        Try
            ' Any read error, such as a missing file or a denied path, is reported and turned into
            ' Nothing.
            Return File.ReadAllBytes(sRuta)
        Catch ex As Exception
            MostrarError(ex, sRuta)
            Return Nothing
        End Try
    End Function

    ' Rutas escritas con "\" en una máquina que separa con "/".
    Public Shared Function RutaLocal(ByVal sRuta As String) As String
        ' Nothing becomes "". On a system whose separator is "/", "Docs\a.pdf" becomes
        ' "Docs/a.pdf"; on Windows the path is returned unchanged.
        sRuta = If(sRuta, "")
        If Path.DirectorySeparatorChar <> "\"c Then sRuta = sRuta.Replace("\"c, Path.DirectorySeparatorChar)
        Return sRuta
    End Function

    Public Function BytesAArchivo(ByVal bytArchivo As Object, ByVal sRuta As String) As Boolean
        ' The parameter is Object so a DataRow value can be passed directly. DBNull or any value
        ' that is not a Byte() array gives False without writing.
        If Not TypeOf bytArchivo Is Byte() Then Return False
        sRuta = RutaLocal(sRuta)
        Try
            ' GetFullPath comes first so a bare file name yields the current directory.
            ' GetDirectoryName alone would return "", which Directory.CreateDirectory rejects.
            Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(sRuta)))
            File.WriteAllBytes(sRuta, CType(bytArchivo, Byte()))
            Return True
        Catch ex As Exception
            MostrarError(ex, sRuta)
            Return False
        End Try
    End Function

    Private Function ImagenABytes(ByVal imgImagen As Image) As Byte()
        Using ms As New MemoryStream()
            ' The image is redrawn into a new Bitmap and that copy is saved as PNG, whatever the
            ' original format. Only the copy is disposed; the caller's image is left as it was.
            Using bmp As New Bitmap(imgImagen)
                bmp.Save(ms, Imaging.ImageFormat.Png)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Private Function BytesAImagen(ByVal bytImagen As Byte()) As Image
        ' Nothing or empty data gives no image instead of an exception.
        If bytImagen Is Nothing OrElse bytImagen.Length = 0 Then Return Nothing
        Try
            Using ms As New MemoryStream(bytImagen)
                ' Image.FromStream needs its stream to stay open for the image's lifetime, so a
                ' Bitmap copy is returned and the MemoryStream can be disposed. Undecodable data
                ' gives Nothing without a message.
                Return New Bitmap(Image.FromStream(ms))
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

#End Region

End Class
