Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms
Imports Funciones
Imports Xunit

' Reglas de datos de clsFunciones en las que se apoyan las pantallas: búsquedas, literales SQL y almacén.
Public Class FuncionesTests
    Implements IClassFixture(Of ServidorSqlPrueba)

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets its own
    ''' clsFunciones while the ServidorSqlPrueba fixture is shared by the whole class.
    ''' </summary>
    Private ReadOnly objF As New clsFunciones()

    ''' <summary>
    ''' The object is first passed to its own CreaFunciones and then connected to the fixture's
    ''' server, both before any test runs SQL through it.
    ''' </summary>
    Public Sub New(servidor As ServidorSqlPrueba)
        objF.CreaFunciones(objF)
        objF.Conexion(New SqlConnection(servidor.CadenaConexion), servidor.CadenaConexion)
    End Sub

    ''' <summary>
    ''' Takes the first column of the first row; a query that returns no rows throws here, so it is
    ''' used only where a row must exist.
    ''' </summary>
    Private Function Valor(sSql As String, ParamArray aValores() As Object) As Object
        Return objF.ConsultarSql(sSql, aValores).Rows(0)(0)
    End Function

    <Fact>
    Public Sub VinculoSinFilaOConNuloDevuelveElVacioDelTipo()
        ' The doubled quote stores O'Brien with its apostrophe, which the lookup below must match;
        ' the NULL columns feed the empty-value checks that follow.
        objF.ExecuteSql("INSERT INTO Clientes (numCdCliente, strNombre, strEmail, fecFechaAl, bolBloqueado) VALUES (1, 'O''Brien', NULL, NULL, NULL)")
        Assert.Equal(1, CInt(objF.Vinculo("Clientes", "numCdCliente", "strNombre", "O'Brien")))
        ' With no matching row, a text result comes back as "" and a numeric one as 0. For row 1,
        ' a NULL text comes back as "", a NULL boolean as False and a NULL date as Nothing.
        Assert.Equal("", objF.Vinculo("Clientes", "strNombre", "numCdCliente", 99, NumTipoDato.Numerico))
        Assert.Equal(0, CInt(objF.Vinculo("Clientes", "numCdAlmacen", "numCdCliente", 99, NumTipoDato.Numerico, NumTipoDato.Numerico)))
        Assert.Equal("", objF.Vinculo("Clientes", "strEmail", "numCdCliente", 1, NumTipoDato.Numerico))
        Assert.Equal(False, objF.Vinculo("Clientes", "bolBloqueado", "numCdCliente", 1, NumTipoDato.Numerico, NumTipoDato.Booleano))
        Assert.Null(objF.Vinculo("Clientes", "fecFechaAl", "numCdCliente", 1, NumTipoDato.Numerico, NumTipoDato.Fecha))
    End Sub

    ' Las pantallas componen literales SQL con los valores que escribe el usuario en español.
    <Fact>
    Public Sub LiteralSqlConComillasYDecimalesEnEspañol()
        ' The culture is saved so the Finally puts it back, even when an assertion fails.
        Dim culAnterior = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo("es-ES")
        Try
            ' Under es-ES, "1.234,5" is read as 1234.5: the thousands dot is dropped and the
            ' decimal comma becomes a dot, which gives text fit for a SQL literal.
            Assert.Equal("1234.5", objF.PuntosXComas("1.234,5"))
            ' With the second argument True, DBNull becomes a quoted zero.
            Assert.Equal("'0'", objF.PuntosXComas(DBNull.Value, True))
            ' The literal is assembled by hand, so CaracterNoValido must keep the apostrophe from
            ' closing the string, and PuntosXComas(1500.25) must write a dot decimal; the two
            ' reads below check both.
            Assert.True(objF.ExecuteSql("INSERT INTO Clientes (numCdCliente, strNombre, numRiesMax) VALUES (2, '" & objF.CaracterNoValido("D'Alba") & "', " & objF.PuntosXComas(1500.25) & ")"))
            Assert.Equal("D'Alba", Valor("SELECT strNombre FROM Clientes WHERE numCdCliente=2"))
            Assert.Equal(1500.25, CDbl(Valor("SELECT numRiesMax FROM Clientes WHERE numCdCliente=2")))
        Finally
            Thread.CurrentThread.CurrentCulture = culAnterior
        End Try
    End Sub

    <Fact>
    Public Sub CompraYVentaMuevenElStockYUnCambioSoloLaDiferencia()
        ' The expected 7 equals 10 − (4 − 1): the fifth argument of the exit counts as already
        ' moved, so only the difference of 3 leaves stock.
        objF.MoverAlmacenCompraVenta("ENTRADA", "TORNILLO", 1, 10)
        objF.MoverAlmacenCompraVenta("SALIDA", "TORNILLO", 1, 4, 1)
        Assert.Equal(7.0, CDbl(Valor("SELECT numStock FROM Almacen1 WHERE IdArticulo='TORNILLO'")))
    End Sub

    ' Cambiar la cantidad de una línea ya guardada de albarán: el stock y las servidas del pedido mueven la diferencia.
    <Fact>
    Public Sub CambiarUnaLineaDeAlbaranMueveLaDiferenciaEnStockYPedido()
        objF.ExecuteSql("INSERT INTO Almacen1 (IdArticulo, numStock) VALUES ('TUERCA', 10)")
        objF.ExecuteSql("INSERT INTO ConPedClientes (strNumPedido, nIdConPedCliente, strReferencia, numCantidad, numServidas) VALUES ('P1', 1, 'TUERCA', 5, 3)")
        objF.ExecuteSql("INSERT INTO ConAlbClientes (strNumAlbaran, nIdConAlbCliente, strReferencia, numCantidad, numServidas) VALUES ('A1', 1, 'TUERCA', 3, 0)")
        ' The saved line goes from 3 to 5 units, and only the difference of 2 moves: stock goes 10
        ' → 8 and the order's served count goes 3 → 5.
        objF.MoverAlmacenMODIFICAR("Albarán Venta", 1, 5, "TUERCA", 0, 0, "A1", "ConAlbClientes", "strNumAlbaran", "nIdConAlbCliente", 1, "P1", 1, False)
        Assert.Equal(8.0, CDbl(Valor("SELECT numStock FROM Almacen1 WHERE IdArticulo='TUERCA'")))
        Assert.Equal(5.0, CDbl(Valor("SELECT numServidas FROM ConPedClientes WHERE strNumPedido='P1'")))
    End Sub

    ' La factura de un albarán no vuelve a mover el almacén; el alquiler mueve las alquiladas, no el stock.
    <Fact>
    Public Sub FacturaDeAlbaranSoloServidasYAlquilerSoloAlquiladas()
        objF.ExecuteSql("INSERT INTO Almacen1 (IdArticulo, numStock) VALUES ('FOCO', 10)")
        objF.ExecuteSql("INSERT INTO ConAlbClientes (strNumAlbaran, nIdConAlbCliente, strReferencia, numCantidad, numServidas) VALUES ('A2', 1, 'FOCO', 4, 4), ('A3', 1, 'FOCO', 2, 0)")
        objF.ExecuteSql("INSERT INTO ConFacClientes (strNumFactura, nIdConFacCliente, strReferencia, numCantidad) VALUES ('F1', 1, 'FOCO', 4)")
        ' The invoice line on A2 changes from 4 to 3 units, so A2's served count drops from 4 to 3
        ' while stock stays at 10.
        objF.MoverAlmacenMODIFICAR("Factura Venta", 1, 3, "FOCO", 0, 0, "F1", "ConFacClientes", "strNumFactura", "nIdConFacCliente", 1, "A2", 1, False)
        Assert.Equal(3.0, CDbl(Valor("SELECT numServidas FROM ConAlbClientes WHERE strNumAlbaran='A2'")))
        ' With the last argument True, the A3 line moves from 2 to 5 units as rented:
        ' numAlquiladasVen gains 3 and numStock is untouched.
        objF.MoverAlmacenMODIFICAR("Albarán Venta", 1, 5, "FOCO", 0, 0, "A3", "ConAlbClientes", "strNumAlbaran", "nIdConAlbCliente", 1, "", 0, True)
        Dim dtAlmacen = objF.ConsultarSql("SELECT numStock, numAlquiladasVen FROM Almacen1 WHERE IdArticulo='FOCO'")
        Assert.Equal(10.0, CDbl(dtAlmacen.Rows(0)("numStock")))
        Assert.Equal(3.0, CDbl(dtAlmacen.Rows(0)("numAlquiladasVen")))
    End Sub

    ' Panel de búsqueda de un maestro (ctlBusquedas) con sus columnas de diseño y su buscador, como lo abren las pantallas.
    Private Function AbrirBusqueda(objBuscar As clsBuscarGridSearchControl) As Object
        ' The panel is assembled as the screens do it: design columns for Clientes, the query
        ' result as data source, and the search control bound under window name frmClientes, the
        ' same key the per-user rows use.
        Dim objCtl As New ctlBusquedas()
        Dim dt = New clsDesignerGridBand().CrearColumnasGrid(Ctl(objCtl, "grdBuscar"), Ctl(objCtl, "grdBuscarView"), "Clientes",
                                                            {{"Código", "numCdCliente", "100", "Entero"}, {"Nombre", "strNombre", "300", "Texto"}, {"E-mail", "strEmail", "150", "Texto"}},
                                                            "LISTADO DE CLIENTES", "Clientes", "SELECT * FROM Clientes ORDER BY numCdCliente")
        Ctl(objCtl, "grdBuscar").DataSource = dt
        objBuscar.VincularControlBuscar(Ctl(objCtl, "grdBuscar"), Ctl(objCtl, "grdBuscarView"), "frmClientes", Ctl(objCtl, "scBuscar"), True)
        Return objCtl
    End Function

    ' La rejilla de un usuario: la primera vez toma sus columnas de ConfiUsu_ColumnasGrid y guarda la disposición; lo que
    ' cambia y guarda (botón 3 del buscador) vuelve al abrirla otra vez.
    <Fact>
    Public Sub DisposicionDeColumnasDelUsuarioVuelveAlReabrir()
        ' User 7 owns the layout rows inserted below, and the count after saving filters on this
        ' number too.
        objF.UsuarioNum = 7
        ' The stored layout puts Nombre first at width 250 and Código second; strEmail has no row,
        ' and the first check shows it then stays hidden.
        objF.ExecuteSql("INSERT INTO ConfiUsu_ColumnasGrid (sNombreGrid, sNombreGridView, sNombreVentana, nCdUsuario, sNombreColumna, nPosicion, nAncho, bVisible) VALUES " &
                        "('grdBuscar', 'grdBuscarView', 'frmClientes', 7, 'colstrNombre', 0, 250, 1), ('grdBuscar', 'grdBuscarView', 'frmClientes', 7, 'colnumCdCliente', 1, 80, 1)")
        Dim objBuscar As New clsBuscarGridSearchControl()
        Dim objCtl = AbrirBusqueda(objBuscar)
        objBuscar.CargarConfiguracionColumnasGrid()
        Dim vista = Ctl(objCtl, "grdBuscarView")
        Assert.Equal({"strNombre", "numCdCliente"}, CType(vista.VisibleColumns, IEnumerable(Of DevExpress.XtraGrid.Columns.GridColumn)).Select(Function(c) c.FieldName).ToArray())
        Assert.Equal(250, vista.Columns("strNombre").Width)

        ' Showing strEmail third at width 200 is the change that must survive reopening.
        vista.Columns("strEmail").VisibleIndex = 2
        vista.Columns("strEmail").Width = 200
        Dim lstMensajes As New List(Of String)
        ' Contestar is given Yes and the message list; the Using block keeps it active only around
        ' the click on button 3.
        Using tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
            Ctl(objCtl, "scBuscar").PerformClick(Ctl(objCtl, "scBuscar").Properties.Buttons(3))
        End Using
        ' After saving, user 7 has no rows left in ConfiUsu_ColumnasGrid, yet the reopened grid
        ' shows the changed layout, so the saved layout is read from somewhere other than these
        ' rows.
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM ConfiUsu_ColumnasGrid WHERE nCdUsuario=7")))

        ' A new search object and a new panel, so nothing held by the first pair can account for
        ' the restored layout.
        Dim objOtra As New clsBuscarGridSearchControl()
        Dim objCtlOtro = AbrirBusqueda(objOtra)
        objOtra.CargarConfiguracionColumnasGrid()
        vista = Ctl(objCtlOtro, "grdBuscarView")
        Assert.Equal({"strNombre", "numCdCliente", "strEmail"}, CType(vista.VisibleColumns, IEnumerable(Of DevExpress.XtraGrid.Columns.GridColumn)).Select(Function(c) c.FieldName).ToArray())
        Assert.Equal(200, vista.Columns("strEmail").Width)
    End Sub

    ' El buscador de las rejillas no distingue acentos con la función que registra el programa (RemoveDiacritics).
    <Fact>
    Public Sub BuscarSinAcentosConLaFuncionDelPrograma()
        ' The accent-insensitive match below depends on this function being registered with the
        ' DevExpress filter criteria.
        DevExpress.Data.Filtering.CriteriaOperator.RegisterCustomFunction(New RemoveDiacriticsFunction())
        objF.ExecuteSql("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (31, 'Camión Grúa'), (32, 'Carretilla')")
        Dim objCtl = AbrirBusqueda(New clsBuscarGridSearchControl())
        Dim vista = Ctl(objCtl, "grdBuscarView")
        Ctl(objCtl, "scBuscar").Text = "camion grua"
        ' The loop pumps messages so the typed text can take effect, stopping once one row is left
        ' or after three seconds; a timeout is left to the assertions to report.
        Dim dLimite = Now.AddSeconds(3)
        Do While vista.RowCount > 1 AndAlso Now < dLimite
            Application.DoEvents()
        Loop
        Assert.Equal(1, vista.RowCount)
        Assert.Equal("Camión Grúa", vista.GetRowCellValue(0, "strNombre"))
    End Sub
End Class
