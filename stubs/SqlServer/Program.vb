' Stand-in for SQL Server: starts the TDS listener, or runs a T-SQL script into a new database as sqlcmd would.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Private Const Uso As String = "Uso: SqlServer [puerto] [--data CARPETA]  |  SqlServer --script guion.sql --database NOMBRE [--data CARPETA]"

    Function Main(args As String()) As Integer
        Dim numPuerto = 1433
        Dim sGuion As String = Nothing, sBase As String = Nothing
        Dim i = 0
        While i < args.Length
            Select Case args(i).ToLowerInvariant()
                Case "--data", "-d" : i += 1 : Motor.Carpeta = args(i)
                Case "--script", "-i" : i += 1 : sGuion = args(i)
                Case "--database", "--db" : i += 1 : sBase = args(i)
                Case "--port", "-p" : i += 1 : numPuerto = CInt(args(i))
                Case Else
                    If Not Integer.TryParse(args(i), numPuerto) Then Console.Error.WriteLine(Uso) : Return 2
            End Select
            i += 1
        End While
        Directory.CreateDirectory(Motor.Carpeta)
        If Not Motor.Existe("master") Then Motor.CrearBase("master")
        If sGuion IsNot Nothing Then Return Guion(sGuion, sBase)
        ' Binds to the loopback address only, so unlike SQL Server, which can listen on every
        ' interface, no other machine can connect.
        Dim oyente As New TcpListener(IPAddress.Loopback, numPuerto)
        oyente.Start()
        Console.WriteLine("SqlServer escuchando en 127.0.0.1," & numPuerto & " (datos en " & Path.GetFullPath(Motor.Carpeta) & ")")
        Do
            Dim cliente = oyente.AcceptTcpClient()
            cliente.NoDelay = True
            Dim t As New Thread(Sub()
                                    Using cliente
                                        Call New Sesion(cliente).Atender()
                                    End Using
                                End Sub) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Crea la base (si no existe) y ejecuta el guion lote a lote (separados por GO); un lote que falla se informa y se sigue.</summary>
    Private Function Guion(sGuion As String, sBase As String) As Integer
        If sBase Is Nothing Then Console.Error.WriteLine(Uso) : Return 2
        If Not Motor.Existe(sBase) Then Motor.CrearBase(sBase)
        Dim m As New Motor()
        m.Abrir(sBase)
        m.Salida = Sub(r)
                   End Sub
        Dim numErrores = 0, numLinea = 0, numInicio = 1
        Dim lote As New StringBuilder()
        For Each linea In File.ReadAllLines(sGuion).Concat({"GO"})
            numLinea += 1
            ' GO with a repeat count, as in GO 3, is not a separator here and stays in the batch,
            ' unlike sqlcmd, which runs the batch that many times.
            If linea.Trim().Equals("GO", StringComparison.OrdinalIgnoreCase) Then
                Try
                    If lote.ToString().Trim() <> "" Then m.EjecutarLote(lote.ToString(), Nothing)
                Catch ex As Exception
                    numErrores += 1
                    Console.Error.WriteLine("Msg " & Errores.Convertir(ex).Numero & ", line " & numInicio & ": " & Errores.Convertir(ex).Message)
                End Try
                lote.Clear() : numInicio = numLinea + 1
            Else
                lote.AppendLine(linea)
            End If
        Next
        m.Cerrar()
        Return If(numErrores = 0, 0, 1)
    End Function
End Module
