' Stand-in for SQL Server: the TDS packets and tokens that SqlClient reads and writes.
Imports System.IO
Imports System.Net.Sockets

''' <summary>Columna de un resultado con su tipo T-SQL (int, bit, money, nvarchar, nvarcharmax...).</summary>
Public Class Columna
    Public Nombre As String
    Public Tipo As String
    Public Precision As Byte = 38
    Public Escala As Byte = 0
    Public Tabla As String, ColBase As String, EsClave As Boolean, NoNulo As Boolean ' para FillSchema / SqlCommandBuilder (NO_BROWSETABLE)
    Public Sub New(sNombre As String, sTipo As String, Optional nEscala As Integer = 0)
        Nombre = sNombre : Tipo = sTipo : Escala = CByte(nEscala)
    End Sub
End Class

''' <summary>Lee mensajes (varios paquetes) del cliente y escribe la respuesta en paquetes.</summary>
Public Class CanalTds
    Private ReadOnly objRed As NetworkStream
    Public TamPaquete As Integer = 4096

    Public Sub New(red As NetworkStream)
        objRed = red
    End Sub

    ''' <summary>Devuelve el tipo de mensaje, su estado (bit 8 = reiniciar conexión) y sus datos; Nothing al cerrar.</summary>
    Public Function Leer(ByRef numTipo As Byte, ByRef numEstado As Byte) As Byte()
        Dim ms As New MemoryStream()
        Dim cab(7) As Byte
        Dim bPrimero = True
        Do
            If Not LeerTodo(cab, 8) Then Return Nothing
            If bPrimero Then numTipo = cab(0) : numEstado = cab(1) : bPrimero = False
            Dim numLargo = (CInt(cab(2)) << 8) Or cab(3)
            Dim datos(numLargo - 9) As Byte
            If numLargo > 8 AndAlso Not LeerTodo(datos, numLargo - 8) Then Return Nothing
            ms.Write(datos, 0, numLargo - 8)
            If (cab(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    ''' <summary>El cliente ha escrito algo que aún no se ha leído (en mitad de una petición, sólo puede ser una atención).</summary>
    Public Function HayDatos() As Boolean
        Return objRed.DataAvailable
    End Function

    Private Function LeerTodo(buf As Byte(), n As Integer) As Boolean
        Dim i = 0
        While i < n
            Dim r = objRed.Read(buf, i, n - i)
            If r <= 0 Then Return False
            i += r
        End While
        Return True
    End Function

    Public Sub Enviar(numTipo As Byte, datos As Byte())
        Dim i = 0, numPaquete = 1
        Do
            Dim n = Math.Min(TamPaquete - 8, datos.Length - i)
            Dim bUltimo = i + n >= datos.Length
            Dim p(n + 7) As Byte
            p(0) = numTipo : p(1) = If(bUltimo, 1, 0)
            p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And 255)
            ' Header bytes 4 and 5, the SPID, stay zero here, while SQL Server fills them with the
            ' session's id.
            p(6) = CByte(numPaquete And 255)
            Array.Copy(datos, i, p, 8, n)
            objRed.Write(p, 0, p.Length)
            i += n : numPaquete += 1
            If bUltimo Then Exit Do
        Loop
    End Sub
End Class

''' <summary>Lector little-endian de los datos de un mensaje.</summary>
Public Class Lector
    Public Datos As Byte()
    Public Pos As Integer
    Public Sub New(b As Byte(), Optional i As Integer = 0)
        Datos = b : Pos = i
    End Sub
    Public Function U8() As Byte
        Pos += 1 : Return Datos(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2 : Return BitConverter.ToUInt16(Datos, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4 : Return BitConverter.ToInt32(Datos, Pos - 4)
    End Function
    Public Function I64() As Long
        Pos += 8 : Return BitConverter.ToInt64(Datos, Pos - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Array.Copy(Datos, Pos, b, 0, n) : Pos += n
        Return b
    End Function
    Public Function Unicode(numCaracteres As Integer) As String
        Pos += numCaracteres * 2
        Return Encoding.Unicode.GetString(Datos, Pos - numCaracteres * 2, numCaracteres * 2)
    End Function
    ''' <summary>Valor troceado (PLP) de los tipos (max).</summary>
    Public Function Plp() As Byte()
        Dim numTotal = I64()
        If numTotal = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = I32()
            If n = 0 Then Exit Do
            ms.Write(Datos, Pos, n) : Pos += n
        Loop
        Return ms.ToArray()
    End Function
End Class

''' <summary>Escritor de los tokens de una respuesta.</summary>
Public Class Respuesta
    Public ReadOnly ms As New MemoryStream()
    Private ReadOnly w As New BinaryWriter(ms, Encoding.Unicode)
    ''' <summary>
    ''' Every character column and the login's collation change use this one fixed collation,
    ''' whatever collation the database or column has, unlike SQL Server.
    ''' </summary>
    Public Shared ReadOnly Cotejo As Byte() = {&HA, &HC, &HD0, 0, 0} ' Modern_Spanish_CI_AS
    Private Shared ReadOnly Base1900 As New DateTime(1900, 1, 1)

    Public Sub B(ParamArray v As Byte())
        w.Write(v)
    End Sub
    Public Sub U16(n As Integer)
        w.Write(CUShort(n And &HFFFF))
    End Sub
    Public Sub I32(n As Integer)
        w.Write(n)
    End Sub
    Public Sub BVarchar(s As String)
        s = If(s, "") : w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(s As String)
        s = If(s, "") : U16(s.Length) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>Un token con longitud de 2 bytes delante.</summary>
    Public Sub ConLargo(numToken As Byte, escribir As Action(Of Respuesta))
        Dim r As New Respuesta()
        escribir(r)
        Dim d = r.ms.ToArray()
        B(numToken) : U16(d.Length) : w.Write(d)
    End Sub

    Public Sub EnvCambio(numTipo As Byte, sNuevo As String, sViejo As String)
        ConLargo(&HE3, Sub(r)
                           r.B(numTipo) : r.BVarchar(sNuevo) : r.BVarchar(sViejo)
                       End Sub)
    End Sub
    Public Sub EnvBytes(numTipo As Byte, nuevo As Byte(), viejo As Byte())
        ConLargo(&HE3, Sub(r)
                           r.B(numTipo, CByte(nuevo.Length)) : r.B(nuevo) : r.B(CByte(viejo.Length)) : r.B(viejo)
                       End Sub)
    End Sub

    Public Sub Mensaje(bError As Boolean, numError As Integer, sTexto As String, numClase As Byte, Optional numLinea As Integer = 1)
        ConLargo(If(bError, &HAA, &HAB), Sub(r)
                                               r.I32(numError) : r.B(1, numClase) : r.UsVarchar(sTexto)
                                               r.BVarchar("SqlServer") : r.BVarchar("") : r.I32(numLinea)
                                           End Sub)
    End Sub

    Public Sub Done(numToken As Byte, numEstado As Integer, numFilas As Long, Optional numOrden As Integer = 0)
        B(numToken) : U16(numEstado) : U16(numOrden) : w.Write(numFilas)
    End Sub

    ''' <summary>COLMETADATA: tipo TDS de cada columna según su tipo T-SQL.</summary>
    Public Sub Metadatos(cols As List(Of Columna))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            ' Every column is flagged updatable and never identity or computed, unlike SQL Server,
            ' which sets these flags from the column's definition.
            I32(0) : U16(If(c.NoNulo, 8, 9)) ' usertype, flags: nullable y actualizable
            Dim numFijo = Fijo(c)
            If numFijo <> 0 Then B(numFijo) : BVarchar(c.Nombre) : Continue For
            Select Case c.Tipo
                Case "int" : B(&H26, 4)
                Case "bigint" : B(&H26, 8)
                Case "smallint" : B(&H26, 2)
                Case "tinyint" : B(&H26, 1)
                Case "bit" : B(&H68, 1)
                Case "float" : B(&H6D, 8)
                Case "real" : B(&H6D, 4)
                Case "money" : B(&H6E, 8)
                ' Decimal is always described with length 17 and written in 17 bytes whatever its
                ' precision, where SQL Server uses 5, 9, 13 or 17 bytes according to precision.
                Case "decimal" : B(&H6A, 17, c.Precision, c.Escala)
                Case "datetime" : B(&H6F, 8)
                Case "smalldatetime" : B(&H6F, 4)
                Case "date" : B(&H28)
                Case "guid" : B(&H24, 16)
                Case "varbinarymax" : B(&HA5) : U16(&HFFFF)
                Case "nvarcharmax" : B(&HE7) : U16(&HFFFF) : B(Cotejo)
                Case "xml" : B(&HF1, 0)
                ' Any other type, varchar and char included, is described as nvarchar of up to
                ' 8000 bytes and sent as UTF-16, unlike SQL Server, which keeps the column's own
                ' type.
                Case Else : B(&HE7) : U16(8000) : B(Cotejo)
            End Select
            BVarchar(c.Nombre)
        Next
    End Sub

    ''' <summary>Tipo de longitud fija con que SQL Server describe una columna NOT NULL (sus valores van sin byte de longitud); 0 si no lo hay.</summary>
    Private Shared Function Fijo(c As Columna) As Byte
        If Not c.NoNulo Then Return 0
        Dim i = Array.IndexOf({"int", "bigint", "smallint", "tinyint", "bit", "float", "real", "money", "datetime", "smalldatetime"}, c.Tipo)
        Return If(i < 0, CByte(0), {&H38, &H7F, &H34, &H30, &H32, &H3E, &H3B, &H3C, &H3D, &H3A}(i))
    End Function

    ''' <summary>TABNAME y COLINFO: tabla de origen, nombre base y clave de cada columna.</summary>
    Public Sub InfoClave(cols As List(Of Columna))
        Dim tablas = cols.Where(Function(c) c.Tabla IsNot Nothing).Select(Function(c) c.Tabla).Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        ConLargo(&HA4, Sub(r)
                           For Each t In tablas : r.B(1) : r.UsVarchar(t) : Next
                       End Sub)
        ConLargo(&HA5, Sub(r)
                           For i = 0 To cols.Count - 1
                               Dim c = cols(i)
                               Dim k = tablas.FindIndex(Function(t) t.Equals(c.Tabla, StringComparison.OrdinalIgnoreCase)) + 1
                               Dim bOtro = k > 0 AndAlso Not c.ColBase.Equals(c.Nombre, StringComparison.Ordinal)
                               r.B(CByte(i + 1), CByte(k), CByte(If(k = 0, 4, 0) Or If(c.EsClave, 8, 0) Or If(bOtro, &H20, 0)))
                               If bOtro Then r.BVarchar(c.ColBase)
                           Next
                       End Sub)
    End Sub

    ''' <summary>ROW: cada valor ya convertido al tipo CLR de su columna (o DBNull).</summary>
    Public Sub Fila(cols As List(Of Columna), valores As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim v = valores(i)
            Dim bNulo = v Is Nothing OrElse TypeOf v Is DBNull
            If Fijo(cols(i)) <> 0 Then
                Dim r As New Respuesta()
                r.Fila({cols(i).Nombre}.Select(Function(n) New Columna(n, cols(i).Tipo)).ToList(), {If(bNulo, Valor0(cols(i).Tipo), v)})
                B(r.ms.ToArray().Skip(2).ToArray()) ' sin el token ni el byte de longitud
                Continue For
            End If
            Select Case cols(i).Tipo
                Case "int" : If bNulo Then B(0) Else B(4) : w.Write(CInt(v))
                Case "bigint" : If bNulo Then B(0) Else B(8) : w.Write(CLng(v))
                Case "smallint" : If bNulo Then B(0) Else B(2) : w.Write(CShort(v))
                Case "tinyint" : If bNulo Then B(0) Else B(1) : w.Write(CByte(v))
                Case "bit" : If bNulo Then B(0) Else B(1, If(CBool(v), 1, 0))
                Case "float" : If bNulo Then B(0) Else B(8) : w.Write(CDbl(v))
                Case "real" : If bNulo Then B(0) Else B(4) : w.Write(CSng(v))
                Case "money"
                    If bNulo Then
                        B(0)
                    Else
                        Dim n = CLng(Math.Round(CDec(v) * 10000D))
                        B(8) : w.Write(CInt(n >> 32)) : w.Write(CUInt(n And &HFFFFFFFFL))
                    End If
                Case "decimal"
                    If bNulo Then
                        B(0)
                    Else
                        Dim d = Math.Round(CDec(v), cols(i).Escala)
                        Dim m = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * CDec(Math.Pow(10, cols(i).Escala))))
                        B(17, If(d < 0, 0, 1)) : I32(m(0)) : I32(m(1)) : I32(m(2)) : I32(0)
                    End If
                Case "datetime"
                    If bNulo Then
                        B(0)
                    Else
                        Dim f = CDate(v)
                        B(8) : I32((f.Date - Base1900).Days) : w.Write(CUInt(Math.Round(f.TimeOfDay.TotalMilliseconds * 0.3)))
                    End If
                Case "smalldatetime"
                    If bNulo Then
                        B(0)
                    Else
                        Dim f = CDate(v)
                        B(4) : U16((f.Date - Base1900).Days) : U16(CInt(f.TimeOfDay.TotalMinutes))
                    End If
                Case "date"
                    If bNulo Then
                        B(0)
                    Else
                        Dim n = (CDate(v).Date - DateTime.MinValue).Days
                        B(3, CByte(n And 255), CByte((n >> 8) And 255), CByte(n >> 16))
                    End If
                Case "guid" : If bNulo Then B(0) Else B(16) : B(CType(v, Guid).ToByteArray())
                Case "varbinarymax" : Plp(If(bNulo, Nothing, CType(v, Byte())))
                Case "nvarcharmax", "xml" : Plp(If(bNulo, Nothing, Encoding.Unicode.GetBytes(CStr(v))))
                Case Else
                    If bNulo Then U16(&HFFFF) Else U16(CStr(v).Length * 2) : B(Encoding.Unicode.GetBytes(CStr(v)))
            End Select
        Next
    End Sub

    Private Shared Function Valor0(sTipo As String) As Object
        Return If(sTipo.Contains("date"), CObj(New DateTime(1900, 1, 1)), If(sTipo = "bit", CObj(False), 0))
    End Function

    Private Sub Plp(d As Byte())
        If d Is Nothing Then w.Write(-1L) : Return
        w.Write(CLng(d.Length))
        If d.Length > 0 Then I32(d.Length) : B(d)
        I32(0)
    End Sub
End Class
