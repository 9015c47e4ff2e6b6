Imports System.Data.SqlClient
Imports System.IO
Imports Funciones
Imports Xunit

' Servicios del programa (TorraLio): bloqueos, incidencias, órdenes de carga y correo, con los objetos globales
' que crea su modInicio, unidos a la base de pruebas como los une frmMain.
Public Class ServiciosTests
    Implements IClassFixture(Of ServidorSqlPrueba)

    Private ReadOnly objF As clsFunciones
    Private ReadOnly objConfi As Configuraciones

    ''' <summary>
    ''' Each test gets a new instance, so this runs before every test: it takes the shared objects
    ''' that modInicio holds as static fields, registers the functions object with itself, copies
    ''' the configuration into it and then points it at a new connection to the fixture's test
    ''' database.
    ''' </summary>
    Public Sub New(servidor As ServidorSqlPrueba)
        Dim tInicio = GetType(clsBloqueosvr).Assembly.GetType("modInicio")
        objF = CType(tInicio.GetField("objFunciones").GetValue(Nothing), clsFunciones)
        objConfi = CType(tInicio.GetField("objConfiguracion").GetValue(Nothing), Configuraciones)
        objF.CreaFunciones(objF)
        objF.IgualaObj(objConfi, Nothing)
        objF.Conexion(New SqlConnection(servidor.CadenaConexion), servidor.CadenaConexion)
    End Sub

    ''' <summary>
    ''' Joins the load-order lines of one reference as "quantity:EAN" in numID order, separated by
    ''' spaces; a reference without lines gives an empty string, which the empty check for the
    ''' skipped items relies on.
    ''' </summary>
    Private Function Lineas(sReferencia As String) As String
        Return String.Join(" ", objF.ConsultarSql("SELECT numCantidad, strEan FROM OrdenesCargaEAN WHERE strReferencia=@p0 ORDER BY numID", sReferencia).
                                Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString() & ":" & r(1).ToString()))
    End Function

    <Fact>
    Public Sub UnRegistroBloqueadoPorOtroUsuarioSeRechazaHastaQueLoLibera()
        Dim objBloqueos As New clsBloqueosvr()
        objF.UsuarioNum = 1
        ' False means no other user holds record 5; the call as user 1 leaves it locked, which the
        ' next check as user 2 shows.
        Assert.False(objBloqueos.BloqueoDeRegistro("Clientes", 5))
        objF.UsuarioNum = 2
        Assert.True(objBloqueos.BloqueoDeRegistro("Clientes", 5))
        Assert.False(objBloqueos.BloqueoDeRegistro("Clientes", 6))
        ' Releasing with user number 1 frees record 5 for user 2, whose own lock is then cleared
        ' by EliminaTodosLosbloqueos before user 1 tries again.
        objBloqueos.EliminaBloqueo("Clientes", 5, 1)
        Assert.False(objBloqueos.BloqueoDeRegistro("Clientes", 5))
        objBloqueos.EliminaTodosLosbloqueos()
        objF.UsuarioNum = 1
        Assert.False(objBloqueos.BloqueoDeRegistro("Clientes", 5))
    End Sub

    ' Lo que anotan las pantallas es lo que leen frmMostrarIncidencias (por documento) y frmMostrarIncid (por fechas).
    <Fact>
    Public Sub LaIncidenciaAnotadaEsLaQueLeenLasPantallasDeIncidencias()
        Dim objCambios As New clsControlCambios()
        ' The apostrophe checks that the text is stored and read back unchanged.
        objCambios.IncidenciaDirecta("admin", "CLIENTES", 5, "ALTA de O'Brien")
        ' Three incidents are written, yet the day query expects two rows in all, so the two
        ' Editar calls on the same document count as one row between them.
        objCambios.GuardaIncidencianEW("admin", "PEDIDOS VENTAS", "A2026000001", "Editar", "")
        objCambios.GuardaIncidencianEW("admin", "PEDIDOS VENTAS", "A2026000001", "Editar", "      Cambio del Estado: A por B" & vbCrLf)
        Dim dtDoc = objF.LlenarDataTable("SELECT strDatos, fecFecha, sHora, strUsuario, nNumDocumento FROM Inciden WHERE nNumDocumento='5' AND strTipoDocumento='CLIENTES'  ORDER BY fecFecha DESC, sHora ASC")
        Assert.Equal("ALTA de O'Brien", dtDoc.Rows.Cast(Of DataRow)().Single()("strDatos"))
        ' Both bounds use the same day text, so the query asks only for today's incidents.
        Dim sHoy = Format$(Now, "dd/MM/yyyy")
        Dim dtDia = objF.LlenarDataTable("SELECT strDatos, fecFecha, sHora, strUsuario, strTipoDocumento FROM Inciden WHERE fecFecha >= '" & sHoy & "' AND fecFecha <= '" & sHoy & "'")
        Assert.Equal(2, dtDia.Rows.Count)
    End Sub

    ' Un artículo que se lee por unidades lleva una línea por unidad; el de cantidad confirmada, una con toda la cantidad.
    <Fact>
    Public Sub LaOrdenDeCargaLlevaUnidadesOCantidadYNoRepiteLoQueYaTiene()
        Dim objOrden As New clsOrdenCarga()
        ' SILLA is counted by units, CABLE has a confirmed quantity, and FOLLETO is marked not to
        ' go to the load order; the '.' line has quantity 0.
        objF.ExecuteSql("INSERT INTO Articulos (strReferencia, strDescripcion, bolConfirCantLaser, bolNoPasarOrdenCarga) VALUES ('SILLA', 'Silla', 0, 0), ('CABLE', 'Cable', 1, 0), ('FOLLETO', 'Folleto', 0, 1)")
        objF.ExecuteSql("INSERT INTO PedClientes (strNumPedido, bolAlquiler) VALUES ('A1', 1)")
        objF.ExecuteSql("INSERT INTO ConPedClientes (strNumPedido, nIdConPedCliente, strReferencia, numCantidad, numServidas, numCdAlmacen) VALUES " &
                        "('A1', 1, 'SILLA', 3, 0, 1), ('A1', 2, 'CABLE', 5, 0, 1), ('A1', 3, 'FOLLETO', 2, 0, 1), ('A1', 4, '.', 0, 0, 1)")
        objOrden.CrearOrdenCargaEAN("A1")
        ' The second call must not repeat lines, so the results are the same as after one call:
        ' SILLA's 3 gives three lines of 1, CABLE keeps one line of 5, and FOLLETO and '.' get
        ' none.
        objOrden.CrearOrdenCargaEAN("A1")
        Assert.Equal("1:FALTA 1:FALTA 1:FALTA", Lineas("SILLA"))
        Assert.Equal("5:FALTA", Lineas("CABLE"))
        Assert.Equal("", Lineas("FOLLETO") & Lineas("."))

        ' Marks the first SILLA line as read with EAN E1, so removing 10 units afterwards leaves
        ' only that read line.
        objF.ExecuteSql("UPDATE OrdenesCargaEAN SET strEan='E1', numLeidos=1 WHERE numID=(SELECT MIN(numID) FROM OrdenesCargaEAN WHERE strReferencia='SILLA')")
        objOrden.EliminarReferenciaOrdenCarga("SILLA", 10, "A1", 1)
        Assert.Equal("1:E1", Lineas("SILLA"))
        ' Taking 2 from CABLE's single line of 5 leaves 3 on the same line.
        objOrden.DisminuirRefPorCantidadOrdenCarga("CABLE", 2, "A1", 1)
        Assert.Equal("3:FALTA", Lineas("CABLE"))
    End Sub

    ' Enviar un documento por correo: llega al servidor SMTP del usuario con el PDF adjunto.
    <Fact>
    Public Sub ElCorreoLlegaAlServidorConSuAdjunto()
        Dim sCarpeta = Path.Combine(Path.GetTempPath(), "torralio-correo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sCarpeta)
        Dim sPdf = Path.Combine(sCarpeta, "A2026000001.pdf")
        File.WriteAllText(sPdf, "%PDF-1.4 prueba")
        Dim objCorreo As New clsEnvioEmails()
        objCorreo.AdjuntarArchivo(sPdf)
        ' Correos points the user's mail settings at a local mailbox; Single expects the two
        ' semicolon-separated recipients to arrive as one message.
        Dim sCorreo = Correos(Sub() Assert.True(objCorreo.EnvioEmails("cliente@example.com; otro@example.com", "Factura A2026000001", "Le adjuntamos la factura."))).Single()
        Assert.Contains("otro@example.com", sCorreo)
        Assert.Contains("A2026000001.pdf", sCorreo)
        ' With the port moved to 1, away from the mailbox, sending is expected to fail and
        ' EnvioEmails to return False.
        objConfi.struConfiUsuarios.nPuerto = 1
        Assert.False(objCorreo.EnvioEmails("cliente@example.com", "x", "y"))
    End Sub
End Class
