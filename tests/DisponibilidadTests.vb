Imports System.Data.SqlClient
Imports Funciones
Imports Xunit

' Disponibilidad del material de alquiler que reservan las líneas de los documentos (clsDisponibilidad).
Public Class DisponibilidadTests
    Implements IClassFixture(Of ServidorSqlPrueba)

    Private ReadOnly objF As New clsFunciones()
    Private ReadOnly objD As New clsDisponibilidad()
    Private ReadOnly fec1 As New Date(2027, 3, 1), fec3 As New Date(2027, 3, 3), fec4 As New Date(2027, 3, 4)

    Public Sub New(servidor As ServidorSqlPrueba)
        objF.CreaFunciones(objF)
        objF.Conexion(New SqlConnection(servidor.CadenaConexion), servidor.CadenaConexion)
    End Sub

    ' Stock 5 y dos pedidos de 3 que coinciden el día 3 (como reservan las pantallas de pedidos al guardar).
    Private Sub ReservarDosPedidos(sRef As String)
        objF.EjecutarSqlParam("INSERT INTO Almacen1 (IdArticulo, numStock) VALUES (@p0, 5)", sRef)
        objD.CrearDisponibilidad("Pedido", sRef & "-1", sRef, 1, 1, fec1, fec3, 3, "CREAR", "")
        objD.CrearDisponibilidad("Pedido", sRef & "-2", sRef, 7, 1, fec3, fec4, 3, "CREAR", "")
    End Sub

    Private Function Dispo(sRef As String, fecDia As Date) As String
        Return String.Join(",", objF.ConsultarSql("SELECT DISTINCT sDispo FROM ControlDisponibles WHERE strReferencia=@p0 AND fecFecha=@p1", sRef, fecDia).
                                Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()))
    End Function

    <Fact>
    Public Sub LaReservaDobleFaltaYSeCubreAlBajarLaCantidadOConUnPedidoAProveedor()
        ReservarDosPedidos("CARPA")
        Assert.Equal("NO", Dispo("CARPA", fec3))
        Assert.Equal("SI", Dispo("CARPA", fec1))
        Dim dtInc = objF.ConsultarSql("SELECT strNumDoc, fDia, strTipoDoc FROM Disponibilidad_Incid WHERE strReferencia='CARPA'")
        Assert.Equal(1, dtInc.Rows.Count)
        Assert.Equal("CARPA-2", dtInc.Rows(0)("strNumDoc"))
        Assert.Equal(fec3, CDate(dtInc.Rows(0)("fDia")))

        objD.CrearDisponibilidad("Pedido", "CARPA-2", "CARPA", 7, 1, fec3, fec4, 2, "MODIFICAR", "")
        Assert.Equal("SI", Dispo("CARPA", fec3))
        objD.CrearDisponibilidad("PedidoCompra", "PP-1", "CARPA", 3, 1, fec3, fec3, 1, "CREAR", "")
        objD.CrearDisponibilidad("Pedido", "CARPA-2", "CARPA", 7, 1, fec3, fec4, 3, "MODIFICAR", "")
        Assert.Equal("SI", Dispo("CARPA", fec3))
    End Sub

    <Fact>
    Public Sub QuitarCantidadOBorrarElDocumentoLiberaSusDias()
        ReservarDosPedidos("MESA")
        objD.CrearDisponibilidad("Pedido", "MESA-1", "MESA", 1, 1, fec1, fec3, 1, "ELIMINAR", "")
        Assert.Equal("SI", Dispo("MESA", fec3))
        Assert.Equal(2.0, CDbl(objF.ConsultarSql("SELECT MAX(numPedidas) FROM ControlDisponibles WHERE strNumPedido='MESA-1'").Rows(0)(0)))

        objD.CrearDisponibilidad("Pedido", "MESA-1", "MESA", 1, 1, fec1, fec3, 3, "MODIFICAR", "")
        Assert.Equal("NO", Dispo("MESA", fec3))
        objD.EliminarDisponibilidad("Pedido", "MESA-2")
        Assert.Equal(0, objF.ConsultarSql("SELECT numID FROM ControlDisponibles WHERE strNumPedido='MESA-2'").Rows.Count)
        Assert.Equal("SI", Dispo("MESA", fec3))
    End Sub
End Class
