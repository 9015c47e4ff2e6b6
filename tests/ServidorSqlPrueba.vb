Imports System.Data.SqlClient
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

' Las clases de Funciones usan un objFunciones global (CreaFunciones): cada clase de pruebas lo apunta a su base, así que no corren a la vez.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

' Arranca el sustituto de SQL Server en un puerto libre con una base nueva creada con el esquema que se entrega.
Public Class ServidorSqlPrueba
    Implements IDisposable

    ''' <summary>
    ''' Set once per process by BuscarRaiz, which climbs from the test assembly's folder to the
    ''' first folder holding TorraLio.slnx.
    ''' </summary>
    Public Shared ReadOnly RaizRepositorio As String = BuscarRaiz()
    Public ReadOnly CadenaConexion As String
    Private ReadOnly proServidor As Process

    Public Sub New()
        ' A new GUID-named temporary folder per instance keeps each server's database files apart.
        Dim sCarpeta = Path.Combine(Path.GetTempPath(), "torralio-pruebas-" & Guid.NewGuid().ToString("N"))
        Dim sServidor = Path.Combine(RaizRepositorio, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll")
        Dim sGuion = Path.Combine(RaizRepositorio, "TorraLio", "BaseDatos", "TorraLio.sql")
        ' This first run only builds the TorraLio database from the script into the data folder.
        ' Stderr is read to the end before WaitForExit, so a full pipe cannot stall the child.
        Using p = Process.Start(New ProcessStartInfo("dotnet", """" & sServidor & """ --script """ & sGuion & """ --database TorraLio --data """ & sCarpeta & """") With {.UseShellExecute = False, .RedirectStandardError = True})
            p.StandardError.ReadToEnd()
            p.WaitForExit()
        End Using
        ' The port is released before the server binds it.
        Dim numPuerto = PuertoLibre()
        proServidor = Process.Start(New ProcessStartInfo("dotnet", """" & sServidor & """ " & numPuerto & " --data """ & sCarpeta & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        ' The async reads keep draining the redirected streams, so the server never blocks on a
        ' full pipe.
        proServidor.BeginOutputReadLine()
        proServidor.BeginErrorReadLine()
        CadenaConexion = "data source=127.0.0.1," & numPuerto & ";user id=torralio;password=torralio;initial catalog=TorraLio"
        ' Polls up to 100 times, 200 ms apart (about 20 s). Because of the When filter, the 100th
        ' failed Open propagates out of the constructor instead of leaving an unusable instance.
        For i = 1 To 100
            Try
                Using cn As New SqlConnection(CadenaConexion)
                    cn.Open()
                End Using
                Exit For
            Catch When i < 100
                Threading.Thread.Sleep(200)
            End Try
        Next
    End Sub

    Private Shared Function PuertoLibre() As Integer
        ' Port 0 makes the operating system pick a free loopback port.
        Dim oyente As New TcpListener(IPAddress.Loopback, 0)
        oyente.Start()
        Dim numPuerto = CType(oyente.LocalEndpoint, IPEndPoint).Port
        oyente.Stop()
        Return numPuerto
    End Function

    Private Shared Function BuscarRaiz() As String
        Dim sRuta = Path.GetDirectoryName(GetType(ServidorSqlPrueba).Assembly.Location)
        Do Until File.Exists(Path.Combine(sRuta, "TorraLio.slnx"))
            sRuta = Path.GetDirectoryName(sRuta.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return sRuta
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the long-running server process is killed here. The data folder is not deleted.
        If Not proServidor.HasExited Then proServidor.Kill()
    End Sub
End Class
