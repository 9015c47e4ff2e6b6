Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Inicio de sesión: la base se pone al día y se cargan el usuario y la empresa.
Public Class SesionTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
    End Sub

    <Fact>
    Public Sub AlEntrarLaBaseQuedaAlDiaYSeCarganUsuarioYEmpresa()
        Assert.Equal("0.0.9.5", programa.Funciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False))
        Assert.True(programa.Funciones.existeCampo("PreClientes", "bolRecoge"))
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Assert.Equal("EMPRESA DE PRUEBAS", objConfi.struConfiGeneral.NombreEmpresa)
    End Sub

    Private Shared Sub Llamar(objFrm As Object, sMetodo As String, ParamArray aArgs() As Object)
        Reflejo.Llamar(objFrm, sMetodo, aArgs)
        Application.DoEvents()
    End Sub
    ' Abre un diálogo (DirectXForm) con la llamada dada; cuando se ve, hace en él lo indicado. Devuelve si se cerró solo.
    Private Shared Function Dialogo(abrir As Action, accion As Action(Of Form)) As Boolean
        Dim bCerrado = True
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f Is DemoDirectXForm AndAlso f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 accion(frm)
                                 If Not frm.IsDisposed AndAlso frm.Visible Then bCerrado = False : frm.Close()
                             End Sub
        tmr.Start()
        abrir()
        Return bCerrado
    End Function

    Private Function Valor(sSql As String, ParamArray aValores() As Object) As Object
        Return programa.Funciones.ConsultarSql(sSql, aValores).Rows(0)(0)
    End Function

    <Fact>
    Public Sub AccesoRechazaLaClaveErroneaYEntraConLaBuena()
        Dim sCarpeta = Path.Combine(Path.GetTempPath(), "torralio-acceso-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sCarpeta)
        ProgramaPrueba.Programa.GetType("modInicio").GetField("sRutaExeGESinPRO").SetValue(Nothing, sCarpeta)
        Dim sServidor = New SqlClient.SqlConnectionStringBuilder(programa.CadenaConexion).DataSource
        Dim aFicheros = {"Conexiones.xml", "<Conexiones><Conexion><ConexionID>EMP0001</ConexionID><Empresa>EMPRESA DE PRUEBAS</Empresa><Server>" & sServidor &
                          "</Server><UseWinAuth>False</UseWinAuth><Login>torralio</Login><Password>torralio</Password><DbName>TorraLio</DbName></Conexion></Conexiones>",
                         "UltimoInicio.xml", "<UltimaConexion><IdUsuario>1</IdUsuario><NombreUsuario>Administrador</NombreUsuario><NombreEmpresa>EMPRESA DE PRUEBAS</NombreEmpresa>" &
                          "<RutaExeGESinPRO></RutaExeGESinPRO><UConexion>TorraLio</UConexion><NombrePC></NombrePC><Server>" & sServidor & "</Server><UseWinAuth>False</UseWinAuth></UltimaConexion>"}
        For i = 0 To 2 Step 2
            ' Sin MONO_IOMAP la ruta del programa (carpeta & "\fichero") y la que lee XmlTextReader son dos: se escriben las dos.
            File.WriteAllText(sCarpeta & "\" & aFicheros(i), aFicheros(i + 1))
            File.WriteAllText(Path.Combine(sCarpeta, aFicheros(i)), aFicheros(i + 1))
        Next
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=0")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm As New frmConexion
        Dialogo(AddressOf frm.DoShow2, Sub(f)
                                           Ctl(frm, "txtClave").Text = "9"
                                           Llamar(frm, "txtClave_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                           Assert.False(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
                                           Ctl(frm, "txtClave").Text = "1"
                                           ' La versión del pie se lee de TorraLio.exe junto al ejecutable, que aquí es el de xunit.
                                           Try
                                               Llamar(frm, "txtClave_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                           Catch ex As TargetInvocationException When TypeOf ex.InnerException Is FileNotFoundException
                                           End Try
                                       End Sub)
        tmr.Stop()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.Equal("Administrador", programa.Funciones.Usuario)
        Assert.True(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub
End Class
