' Stand-in for the Microsoft Jet OLE DB provider with its dBASE IV driver (Mono has no OLE DB), compiled into the program
' in place of System.Data.OleDb. Only what frmTraspasoAsientos.DataSetIntoDBF calls to write the CONTA PLUS files: a
' connection whose Data Source is a folder, and commands "CREATE TABLE tabla ([campo] tipo, ...)" and
' "INSERT INTO tabla VALUES (...)"; each table is the dBASE IV file tabla.dbf in that folder.
' Types: varchar(n) -> C n, int -> N 11, Double -> N 20,6, logical -> L, TimeStamp -> D; field names keep 10 characters.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend sCarpeta As String

        Public Sub Open()
            Dim m As Match = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            sCarpeta = m.Groups(1).Value.Trim()
            ' A missing Data Source or folder raises InvalidOperationException here. The Jet
            ' provider reports a bad path as an OleDbException.
            If Not m.Success OrElse Not Directory.Exists(sCarpeta) Then Throw New InvalidOperationException("No se encuentra la ruta '" & sCarpeta & "'.")
        End Sub

        Public Sub Close()
            sCarpeta = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        ''' <summary>
        ''' Both arguments are ignored and nothing is kept. The System.Data.OleDb adapter instead
        ''' builds its SelectCommand and connection from them.
        ''' </summary>
        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
        End Sub
    End Class

    Public Class OleDbCommand
        Private Shared ReadOnly encTexto As Encoding = Encoding.GetEncoding(1252)

        ''' <summary>
        ''' This value is stored but never read, so every CommandText is run as plain SQL text. The
        ''' real command also honours StoredProcedure and TableDirect.
        ''' </summary>
        Public Property CommandType As CommandType
        Public Property CommandText As String
        Public Property Connection As OleDbConnection

        Public Function ExecuteNonQuery() As Integer
            If Connection Is Nothing OrElse Connection.sCarpeta Is Nothing Then Throw New InvalidOperationException("La conexión no está abierta.")
            Dim m As Match = Regex.Match(CommandText, "^\s*create\s+table\s+(\w+)\s*\((.*)\)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                CrearTabla(Fichero(m.Groups(1).Value), m.Groups(2).Value)
                Return 0
            End If
            m = Regex.Match(CommandText, "^\s*insert\s+into\s+(\w+)\s+values\s*\((.*)\)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                InsertarRegistro(Fichero(m.Groups(1).Value), Valores(m.Groups(2).Value))
                Return 1
            End If
            ' Only CREATE TABLE and INSERT INTO ... VALUES are understood here. The real provider
            ' runs any Jet SQL and reports its errors, syntax errors included, as OleDbException
            ' rather than InvalidOperationException.
            Throw New InvalidOperationException("Instrucción SQL no válida: " & CommandText)
        End Function

        Private Function Fichero(ByVal sTabla As String) As String
            Return Path.Combine(Connection.sCarpeta, sTabla & ".dbf")
        End Function

        ' Cabecera de 32 bytes, un descriptor de 32 bytes por campo y el terminador 0x0D; el fichero acaba en 0x1A.
        Private Sub CrearTabla(ByVal sFichero As String, ByVal sCampos As String)
            Dim lstCampos As New List(Of Byte())
            Dim nLongRegistro As Integer = 1
            For Each m As Match In Regex.Matches(sCampos, "\[([^\]]+)\]\s*([A-Za-z.]+)\s*(?:\(\s*(\d+)\s*\))?")
                Dim sTipo As String = m.Groups(2).Value.ToLowerInvariant(), nLong As Integer = 0, nDec As Integer = 0, cTipo As Char
                Select Case sTipo
                    Case "varchar" : cTipo = "C"c : nLong = Math.Min(254, CInt(m.Groups(3).Value))
                    Case "int" : cTipo = "N"c : nLong = 11
                    Case "double" : cTipo = "N"c : nLong = 20 : nDec = 6
                    Case "logical" : cTipo = "L"c : nLong = 1
                    Case "timestamp" : cTipo = "D"c : nLong = 8
                    Case Else : Throw New InvalidOperationException("Error de sintaxis en la definición del campo [" & m.Groups(1).Value & "] " & m.Groups(2).Value)
                End Select
                Dim aDesc(31) As Byte
                Dim aNombre As Byte() = Encoding.ASCII.GetBytes(m.Groups(1).Value)
                Array.Copy(aNombre, aDesc, Math.Min(10, aNombre.Length))
                aDesc(11) = AscW(cTipo)
                aDesc(16) = CByte(nLong)
                aDesc(17) = CByte(nDec)
                lstCampos.Add(aDesc)
                nLongRegistro += nLong
            Next
            Using fs As New FileStream(sFichero, FileMode.Create)
                Dim aCab(31) As Byte
                aCab(0) = 3
                aCab(1) = CByte(Today.Year - 1900) : aCab(2) = CByte(Today.Month) : aCab(3) = CByte(Today.Day)
                BitConverter.GetBytes(CShort(32 + 32 * lstCampos.Count + 1)).CopyTo(aCab, 8)
                BitConverter.GetBytes(CShort(nLongRegistro)).CopyTo(aCab, 10)
                fs.Write(aCab, 0, 32)
                For Each aDesc As Byte() In lstCampos
                    fs.Write(aDesc, 0, 32)
                Next
                fs.WriteByte(&HD)
                fs.WriteByte(&H1A)
            End Using
        End Sub

        ' Valores entre comas: 'texto' (con '' dentro), números, NULL.
        Private Shared Function Valores(ByVal sLista As String) As List(Of String)
            Dim lstValores As New List(Of String)
            For Each m As Match In Regex.Matches(sLista, "\s*('(?:[^']|'')*'|[^,]*?)\s*(?:,|$)")
                If m.Length = 0 Then Continue For
                Dim s As String = m.Groups(1).Value
                lstValores.Add(If(s.StartsWith("'"), s.Substring(1, s.Length - 2).Replace("''", "'"), If(s.ToUpperInvariant() = "NULL", Nothing, s)))
            Next
            Return lstValores
        End Function

        Private Sub InsertarRegistro(ByVal sFichero As String, ByVal lstValores As List(Of String))
            If Not File.Exists(sFichero) Then Throw New InvalidOperationException("No se encuentra la tabla '" & sFichero & "'.")
            Using fs As New FileStream(sFichero, FileMode.Open, FileAccess.ReadWrite)
                Dim aCab(31) As Byte
                fs.Read(aCab, 0, 32)
                Dim nCampos As Integer = (BitConverter.ToInt16(aCab, 8) - 33) \ 32
                If nCampos <> lstValores.Count Then Throw New InvalidOperationException("El número de valores de la consulta y el de campos de destino no coinciden.")
                Dim aRegistro As New List(Of Byte) From {AscW(" "c)}
                For i As Integer = 0 To nCampos - 1
                    Dim aDesc(31) As Byte
                    fs.Read(aDesc, 0, 32)
                    aRegistro.AddRange(Campo(ChrW(aDesc(11)), aDesc(16), aDesc(17), lstValores(i)))
                Next
                Dim nRegistros As Integer = BitConverter.ToInt32(aCab, 4)
                fs.Position = BitConverter.ToInt16(aCab, 8) + CLng(nRegistros) * BitConverter.ToInt16(aCab, 10)
                fs.Write(aRegistro.ToArray(), 0, aRegistro.Count)
                fs.WriteByte(&H1A)
                fs.Position = 4
                fs.Write(BitConverter.GetBytes(nRegistros + 1), 0, 4)
            End Using
        End Sub

        Private Shared Function Campo(ByVal cTipo As Char, ByVal nLong As Integer, ByVal nDec As Integer, ByVal sValor As String) As Byte()
            Dim sTexto As String = ""
            If sValor IsNot Nothing Then
                Select Case cTipo
                    Case "C"c : sTexto = sValor
                    Case "N"c : sTexto = Decimal.Parse(sValor, NumberStyles.Float, CultureInfo.InvariantCulture).ToString("F" & nDec, CultureInfo.InvariantCulture).PadLeft(nLong)
                    Case "L"c : sTexto = If(sValor = "0", "F", "T")
                    Case "D"c : sTexto = Date.Parse(sValor, CultureInfo.CurrentCulture).ToString("yyyyMMdd", CultureInfo.InvariantCulture)
                End Select
            ElseIf cTipo = "L"c Then
                sTexto = "?"
            End If
            If sTexto.Length > nLong Then Throw New InvalidOperationException("Valor demasiado largo para el campo: " & sTexto)
            Return encTexto.GetBytes(sTexto.PadRight(nLong))
        End Function
    End Class

End Namespace
