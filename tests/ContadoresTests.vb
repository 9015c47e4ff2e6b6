Imports System.Data.SqlClient
Imports Funciones
Imports Xunit

' Numeración de documentos (Contadores) sobre la base que se entrega.
Public Class ContadoresTests
    Implements IClassFixture(Of ServidorSqlPrueba)

    Private ReadOnly objFunciones As New clsFunciones()

    Public Sub New(servidor As ServidorSqlPrueba)
        ' Points the shared clsFunciones at the fixture's test server, passing both a new
        ' SqlConnection and the same connection string.
        objFunciones.Conexion(New SqlConnection(servidor.CadenaConexion), servidor.CadenaConexion)
    End Sub

    <Fact>
    Public Sub ContadorSigueLaSerieYCreaLaFilaDeUnAñoNuevo()
        ' Each call takes the next number of the FACTURAVENTAS2026 counter for one series: B gives
        ' 1 then 2, while A and Z each start at 1 on their own.
        Assert.Equal(1L, objFunciones.Contador("FACTURAVENTAS2026", "B"))
        Assert.Equal(2L, objFunciones.Contador("FACTURAVENTAS2026", "B"))
        Assert.Equal(1L, objFunciones.Contador("FACTURAVENTAS2026", "A"))
        Assert.Equal(1L, objFunciones.Contador("FACTURAVENTAS2026", "Z"))
    End Sub
End Class
