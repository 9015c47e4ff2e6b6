Imports Xunit

' Inicio de sesión: la base se pone al día y se cargan el usuario y la empresa.
Public Class SesionTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba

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
End Class
