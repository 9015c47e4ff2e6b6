Imports System.Reflection
Imports Xunit

' Almacén de alquiler: stock por códigos EAN, órdenes de carga (clsOrdenCarga) y devolución por lector.
Public Class AlquilerTests
    Implements IClassFixture(Of ProgramaPrueba)

    ''' <summary>
    ''' Shared fixture that xUnit builds once for the whole class and hands to every test instance.
    ''' The database behind programa.Funciones therefore keeps rows written by one test for the
    ''' next, so many asserts compare against counts read first instead of fixed totals.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba

    ''' <summary>
    ''' xUnit runs this constructor before every test. The seed rows are written only on the first
    ''' run (see the guard below). Every test relies on them: three articles in warehouse 1, each
    ''' with stock 3, and three SILLA units with their own codes.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        Dim f = programa.Funciones
        ' If SILLA already exists, an earlier test's constructor has seeded the data. Leaving here
        ' keeps the articles, the warehouse rows and the units from being inserted a second time.
        If f.ConsultarSql("SELECT strReferencia FROM Articulos WHERE strReferencia='SILLA'").Rows.Count > 0 Then Exit Sub
        ' Each array is {reference, confirm-quantity flag as "0"/"1", cost}. CABLE is the only
        ' article with the flag set, so it is the one counted by quantity instead of by unit.
        ' Tests expect it to be missing from the EAN warehouse and to get a single quantity line
        ' in a load order.
        For Each a In {({"SILLA", "0", "10"}), ({"MESA", "0", "25"}), ({"CABLE", "1", "2"})}
            ' The reference fills both @p0 columns, reference and description. CDbl turns the cost
            ' text into a number, and a(1) = "1" turns the flag into a Boolean. Every other flag
            ' starts at 0.
            f.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numCoste, bolConfirCantLaser, bolGenerico, bolInactivo, bolCompraVenta, nCdTipoEvento, " &
                               "bolNoPasarOrdenCarga, bolSubAlquiler, bolRevision) VALUES (@p0, @p0, @p1, @p2, 0, 0, 0, 0, 0, 0, 0)", a(0), CDbl(a(2)), a(1) = "1")
            ' Warehouse 1 starts each article with numStock 3, numAlquiladasVen 0 and
            ' nDisponibleEans 3. The return and revision tests set these counters by hand to match
            ' the units they put outside and then assert the changes from there.
            f.EjecutarSqlParam("INSERT INTO Almacen1 (numIdAlmacen, IdArticulo, numStock, numAlquiladasVen, nDisponibleEans) VALUES (1, @p0, 3, 0, 3)", a(0))
        Next
        ' Creates SILLA units with numID 1, 2 and 3. "100000" & i gives the codes 1000001, 1000002
        ' and 1000003, which the tests below read as barcodes. Their number matches the 3
        ' available units seeded for SILLA.
        For i = 1 To 3
            f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCoste, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, @p1, 'SILLA', 'SILLA', 1, 10, 1, 0)", i, "100000" & i)
        Next
    End Sub

    ''' <summary>
    ''' Reads an instance member by name whether or not it is public, so tests can reach designer
    ''' controls and private state. A property of that name is tried first, because in VB a
    ''' WithEvents control field is exposed as a property. If neither a property nor a field
    ''' matches, GetField gives Nothing and GetValue throws NullReferenceException.
    ''' </summary>
    Private Shared Function Miembro(obj As Object, sNombre As String) As Object
        Dim t = obj.GetType()
        ' Only Instance is included, so Shared members are never found through this helper.
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = t.GetProperty(sNombre, flags)
        Return If(p IsNot Nothing, p.GetValue(obj), t.GetField(sNombre, flags).GetValue(obj))
    End Function

    ''' <summary>
    ''' Inserts a rental order header (customer 'CLIENTE', note 'BODA', bolAlquiler 1, dated today).
    ''' aLineas is read as pairs of reference and quantity. For example, ("PA-1", "SILLA", 3,
    ''' "CABLE", 20, ".", 1) gives three lines: SILLA×3, CABLE×20 and "."×1. An odd count of values
    ''' throws at aLineas(i + 1).
    ''' </summary>
    Private Sub CrearPedidoAlquiler(sNumPedido As String, ParamArray aLineas() As Object)
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, strNomCliente, strObserva, bolAlquiler, fecFecha) VALUES (@p0, 'CLIENTE', 'BODA', 1, @p1)", sNumPedido, Today)
        ' Step 2 moves from one reference to the next, skipping its quantity.
        For i = 0 To aLineas.Length - 1 Step 2
            ' Each line id comes from f.ContadorPorMaximo on ConPedClientes. Start and end dates
            ' are both today, nothing is served yet, all lines are in warehouse 1 and the lot is
            ' empty.
            f.EjecutarSqlParam("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin, strLote) " &
                               "VALUES (@p0, @p1, @p2, @p2, 1, @p3, 0, @p4, @p4, '')", f.ContadorPorMaximo("ConPedClientes", "nIdConPedCliente"), sNumPedido, aLineas(i), aLineas(i + 1), Today)
        Next
    End Sub

    ' Almacén > Utilidades 'Almacén de Artículos' con códigos EAN abre el almacén con los artículos de unidades y su stock.
    <Fact>
    Public Sub ElAlmacenEanListaLosArticulosDeUnidadesConSuStock()
        ' Using disposes the form at the end even when an assert fails, so no window is left open
        ' for the next test.
        Using frm As New frmAlmacenEAN2
            frm.Show()
            ' Loads the unit-based articles into the grid explicitly before it is read.
            frm.CargarEanReferencia(False)
            Dim vista = CType(Miembro(frm, "grdArtiView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Lists the reference in every grid row, so that the checks below can test membership
            ' and find the SILLA row's index.
            Dim aRefs = Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia"))).ToList()
            Assert.Contains("SILLA", aRefs)
            ' CABLE is the seeded confirm-quantity article, so it must not appear among unit-based
            ' articles.
            Assert.DoesNotContain("CABLE", aRefs)
            ' 3.0 is the numStock the constructor gives SILLA in warehouse 1. IndexOf gives the
            ' same row index used by the view, because the list was built in row order.
            Assert.Equal(3.0, CDbl(vista.GetRowCellValue(aRefs.IndexOf("SILLA"), "numStock")))
        End Using
    End Sub

    ' En el almacén EAN se elige un artículo con el ratón, la cabecera 'Altas Ean' despliega su panel y su botón crea la
    ' unidad con código de barras.
    <Fact>
    Public Sub AltasEanDespliegaSuPanelYCreaLaUnidad()
        ' lstMensajes collects the texts of the message boxes answered while Contestar is running.
        Dim lstMensajes As New List(Of String)
        ' The automatic Yes must be running before any click that could raise a question.
        ' Otherwise a modal box would block the test.
        Dim tmr = ProgramaPrueba.Contestar(Windows.Forms.DialogResult.Yes, lstMensajes)
        Using frm As New frmAlmacenEAN2
            frm.Show()
            ' Lets pending window messages run, so the form finishes loading its grid before
            ' anything is counted or clicked.
            Windows.Forms.Application.DoEvents()
            ' Counts SILLA units before the click. Other tests may have added units, so the check
            ' at the end is relative: the count before plus 1.
            Dim nAntes = programa.Funciones.ConsultarSql("SELECT numID FROM Articulos_Ean WHERE strReferencia='SILLA'").Rows.Count
            ' El contador de las unidades sigue a las que se dieron de alta sin él.
            programa.Funciones.EjecutarSqlParam("DELETE FROM Contadores WHERE NomTabla='Articulos_Ean'")
            ' MAX(numID) is never NULL here because the constructor always leaves units in the
            ' table. CLng turns the result into the counter value.
            programa.Funciones.EjecutarSqlParam("INSERT INTO Contadores (NomTabla, A) VALUES ('Articulos_Ean', @p0)", CLng(programa.Funciones.ConsultarSql("SELECT MAX(numID) FROM Articulos_Ean").Rows(0)(0)))
            Dim vista = CType(Miembro(frm, "grdArtiView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' First throws if no grid row holds SILLA, which ends the test before any click.
            Dim nFila = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia")) = "SILLA")
            ' Selects the SILLA row the way a user would, by clicking the point PuntoDeCelda gives
            ' for its reference cell.
            Clic(frm, PuntoDeCelda(vista, nFila, "strReferencia"))
            Dim acc = CType(Miembro(frm, "AccordionControl1"), Windows.Forms.Control)
            ' Looks for the accordion header among the Button controls inside AccordionControl1 by
            ' its text. Clicking its visible centre is meant to open the 'Altas Ean' panel.
            Clic(frm, CentroVisible(acc.Controls.OfType(Of Windows.Forms.Button)().First(Function(b) b.Text = "Altas Ean")))
            Dim cmdCrear = CType(Miembro(frm, "cmdCrearEan"), Windows.Forms.Control)
            ' Checks that the control under the centre of cmdCrearEan is the button itself. This
            ' proves the panel is open and nothing covers the button, so the next click really
            ' reaches it.
            Assert.Same(cmdCrear, ControlEn(frm, CentroVisible(cmdCrear)))
            Clic(frm, CentroVisible(cmdCrear))
            ' The automatic answers stop before the database is checked, so nothing answers
            ' dialogs during the asserts.
            tmr.Stop()
            ' The create button must have added exactly one unit for SILLA.
            Assert.Equal(nAntes + 1, programa.Funciones.ConsultarSql("SELECT numID FROM Articulos_Ean WHERE strReferencia='SILLA'").Rows.Count)
        End Using
    End Sub

    ' La orden de carga de un pedido de alquiler: una línea por unidad, una sola con la cantidad para los de 'Confirmar Cantidad',
    ' sin la referencia "."; al completarla otra vez no repite lo que ya tiene y al quitar se borran unidades sin leer.
    <Fact>
    Public Sub LaOrdenDeCargaTieneUnaLineaPorUnidadYUnaPorCantidadConfirmada()
        ' The "." line is included to check that it never reaches the load order.
        CrearPedidoAlquiler("PA-1", "SILLA", 3, "CABLE", 20, ".", 1)
        Dim objOrden As New clsOrdenCarga
        ' CrearOrdenCargaEAN runs twice on the same order. The counts below only hold if the
        ' second run adds nothing that is already there.
        objOrden.CrearOrdenCargaEAN("PA-1")
        objOrden.CrearOrdenCargaEAN("PA-1")
        ' Groups the order's rows by reference, giving the row count, the total quantity and the
        ' smallest code. ORDER BY puts CABLE before SILLA, which the row indexes below rely on.
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, COUNT(*) AS n, SUM(numCantidad) AS c, MIN(strEan) AS e FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' GROUP BY strReferencia ORDER BY strReferencia")
        ' Only two groups are expected: the "." line is left out.
        Assert.Equal(2, dt.Rows.Count)
        ' CABLE, the confirm-quantity article, has a single row carrying all 20 units. Its strEan
        ' holds the text FALTA.
        Assert.Equal({"CABLE", "1", "20", "FALTA"}, {dt.Rows(0)(0), dt.Rows(0)(1), dt.Rows(0)(2), dt.Rows(0)(3)}.Select(Function(o) CStr(o)).ToArray())
        ' SILLA has one row per unit: three rows of quantity 1 each, totalling 3. The minimum code
        ' is not checked here.
        Assert.Equal({"SILLA", "3", "3"}, {dt.Rows(1)(0), dt.Rows(1)(1), dt.Rows(1)(2)}.Select(Function(o) CStr(o)).ToArray())

        ' With 2 as the count, two of the three unread SILLA rows are removed. That leaves 3 − 2 =
        ' 1, as asserted below.
        objOrden.EliminarReferenciaOrdenCarga("SILLA", 2, "PA-1", 1)
        ' The quantity on CABLE's single row goes down instead of rows being deleted: 20 − 5 = 15
        ' is asserted below.
        objOrden.DisminuirRefPorCantidadOrdenCarga("CABLE", 5, "PA-1", 1)
        Assert.Equal(1, programa.Funciones.ConsultarSql("SELECT numID FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' AND strReferencia='SILLA'").Rows.Count)
        Assert.Equal(15.0, CDbl(programa.Funciones.ConsultarSql("SELECT numCantidad FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' AND strReferencia='CABLE'").Rows(0)(0)))
    End Sub

    ' 'Devolución Masiva' lista lo que está fuera y, al leer el código de una unidad, la devuelve al almacén.
    <Fact>
    Public Sub LaDevolucionMasivaDevuelveLaUnidadLeida()
        ' The order header and line give the PA-2 unit a rental order to belong to.
        CrearPedidoAlquiler("PA-2", "SILLA", 1)
        Dim f = programa.Funciones
        ' This load-order row marks unit 1000002 as already out: read 1, out 1, nothing returned
        ' or in revision. The return window lists material in this state.
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-2', 'SILLA', 'SILLA', 1, 1, 1, 1, 0, 0, 0, '1000002', 0, 0, 0, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        ' Puts SILLA's warehouse counters in line with that unit: 1 rented, and 3 − 1 = 2
        ' available.
        f.ExecuteSql("UPDATE Almacen1 SET numAlquiladasVen=1, nDisponibleEans=2 WHERE IdArticulo='SILLA'")
        Using frm As New frmOrdenCargaEANEntrada
            frm.Show()
            Dim vista = CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Other tests may have left units outside too, so the count is taken before the read
            ' instead of being fixed.
            Dim nPendientes = vista.RowCount
            Assert.True(nPendientes > 0)
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000002"
            ' The key handler is called directly with Enter, just as a scanner sends the code
            ' followed by Enter.
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            ' The returned unit must drop out of the outside list, lowering the count by exactly
            ' one.
            Assert.Equal(nPendientes - 1, vista.RowCount)
        End Using
        Dim dr = f.ConsultarSql("SELECT numSalidas, numDevueltas, strIdOperarioDev FROM OrdenesCargaEAN WHERE strNumPedido='PA-2'").Rows(0)
        ' Numbers out and returned swap from 1/0 to 0/1.
        Assert.Equal({0, 1}, {CInt(dr(0)), CInt(dr(1))})
        ' The return is signed with the user the test program runs as.
        Assert.Equal("Administrador", dr(2))
        ' Numbers rented for SILLA go back from 1 to 0.
        Assert.Equal(0.0, CDbl(f.ConsultarSql("SELECT numAlquiladasVen FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)(0)))
    End Sub

    ' 'Artículos en Revisión' lista las unidades devueltas a revisar; leer una la deja disponible, y un código que no está en revisión no cambia nada.
    <Fact>
    Public Sub AlLeerUnaUnidadEnRevisionQuedaDisponible()
        Dim f = programa.Funciones
        ' Unit 1000003 of PA-3 has come back and is waiting in revision: returned 1, in revision
        ' 1, last returned 1, bolRevision 1.
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-3', 'SILLA', 'SILLA', 1, 1, 1, 0, 1, 1, 1, '1000003', 0, 0, 1, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        ' Warehouse counters for that state: 1 in revision, 2 available out of the 3 units.
        f.ExecuteSql("UPDATE Almacen1 SET numEnRevision=1, nDisponibleEans=2 WHERE IdArticulo='SILLA'")
        Using frm As New frmOrdenCargaEANRevision
            frm.Show()
            ' The handler that fills the list is called directly, so the grid holds the revision
            ' rows before RowCount is read.
            Llamar(frm, "frmOrdenCargaEANEntrada_Activated", frm, EventArgs.Empty)
            Dim vista = CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only the PA-3 unit is expected in revision.
            Assert.Equal(1, vista.RowCount)
            ' 1000001 is not in revision, so reading it must leave all counters as they are.
            ' 1000003 is the unit to clear.
            For Each sEan In {"1000001", "1000003"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
        End Using
        ' The unit's row leaves revision.
        Assert.Equal(0, CInt(f.ConsultarSql("SELECT numEnRevision FROM OrdenesCargaEAN WHERE strEan='1000003'").Rows(0)(0)))
        Dim dr = f.ConsultarSql("SELECT numEnRevision, nDisponibleEans FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)
        ' SILLA goes from 1 in revision and 2 available to 0 and 3. This also proves that reading
        ' 1000001 changed neither number.
        Assert.Equal({0.0, 3.0}, {CDbl(dr(0)), CDbl(dr(1))})
    End Sub

    ' El martillo de 'Artículos en Revisión' crea la orden de reparación de la fila pulsada. Mientras el usuario teclea el
    ' diagnóstico (aquí 45 s: más que los 30 s del CommandTimeout con que SqlClient corta la espera de la escucha de SqlDependency),
    ' ningún aviso recarga la rejilla con las demás filas de OrdenesCargaEAN, y el UPDATE va a la fila de la unidad, no a otra.
    <Fact>
    Public Sub LaOrdenDeReparacionDeUnaUnidadEnRevisionVaASuFila()
        Dim f = programa.Funciones
        ' Otro pedido ya devuelto (PA-7) y la unidad que sigue fuera (PA-8), con sus propios códigos.
        For Each sPedido In {"PA-7", "PA-8"}
            ' "100000" & sPedido.Last() gives the codes 1000007 for PA-7 and 1000008 for PA-8.
            f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCoste, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, @p1, 'SILLA', 'SILLA', 1, 10, 1, 0)",
                               f.ContadorPorMaximo("Articulos_Ean", "numID"), "100000" & sPedido.Last())
            ' @p2 is the code, @p3 numSalidas and @p4 numDevueltas. PA-7 is already back (0 out, 1
            ' returned) and PA-8 is still out (1 out, 0 returned). Neither is in revision yet.
            f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                               "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, @p1, 'SILLA', 'SILLA', 1, 0, 1, @p3, @p4, 0, 0, @p2, 0, 0, 0, 0, 0)",
                               f.ContadorPorMaximo("OrdenesCargaEAN", "numID"), sPedido, "100000" & sPedido.Last(), If(sPedido = "PA-7", 0, 1), If(sPedido = "PA-7", 1, 0))
        Next
        ' La escucha de los avisos (SqlDependency.Start) empieza aquí de nuevo, como al abrir el programa: su espera corre desde ahora.
        ProgramaPrueba.Invocar("modInicio", "StopSqlDependency")
        ' La unidad vuelve por 'Devolución Masiva' y, por ser de un artículo que se revisa al devolverlo, queda en revisión.
        f.ExecuteSql("UPDATE Articulos SET bolRevision=1 WHERE strReferencia='SILLA'")
        ' Finally puts SILLA's bolRevision back to 0 even if the return fails. The other tests
        ' here share this article and expect no revision on return.
        Try
            Using frm As New frmOrdenCargaEANEntrada
                frm.Show()
                CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000008"
                ' Reading 1000008 returns the PA-8 unit. Because the article has bolRevision set,
                ' it is expected to go into revision (checked below).
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
                Esperar()
            End Using
        Finally
            f.ExecuteSql("UPDATE Articulos SET bolRevision=0 WHERE strReferencia='SILLA'")
        End Try
        ' Confirms that PA-8 reached revision before the repair-order step depends on it.
        Assert.Equal(1, CInt(f.ConsultarSql("SELECT numEnRevision FROM OrdenesCargaEAN WHERE strNumPedido='PA-8'").Rows(0)(0)))
        Using frm As New frmOrdenCargaEANRevision
            frm.Show()
            Llamar(frm, "frmOrdenCargaEANEntrada_Activated", frm, EventArgs.Empty)
            Dim vista = CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' The row count as loaded. The dialog handler compares against it to notice any reload
            ' of the grid.
            Dim nFilas = vista.RowCount
            ' Finds the PA-8 row by order number instead of assuming a position.
            Dim nFila = Enumerable.Range(0, nFilas).First(Function(i) CStr(vista.GetRowCellValue(i, "strNumPedido")) = "PA-8")
            ' Sí a la pregunta; el diagnóstico, tecleado sin prisa (o en cuanto la rejilla cambie).
            Dim reloj As Stopwatch = Nothing
            ' A Windows Forms timer ticks on the UI thread. It keeps ticking while the modal
            ' repair dialog runs its own message loop, so the dialog can be filled even though the
            ' click below has not returned.
            Dim tmr As New Timer With {.Interval = 100}
            AddHandler tmr.Tick, Sub()
                                     ' ToList takes a copy of the open forms first, since setting
                                     ' DialogResult closes forms while the loop is running.
                                     For Each frmDialogo In Application.OpenForms.Cast(Of Form)().ToList()
                                         ' The question is answered Yes. The box is recognised by
                                         ' its type name containing MessageBox.
                                         If frmDialogo.GetType().Name.Contains("MessageBox") Then frmDialogo.DialogResult = DialogResult.Yes
                                         If frmDialogo.Text = "Orden de Reparación" Then
                                             ' The 45-second wait starts at the first tick that
                                             ' sees the repair dialog, not when the timer starts.
                                             If reloj Is Nothing Then reloj = Stopwatch.StartNew()
                                             ' Keeps the dialog open until 45 s have passed. It
                                             ' fills the dialog at once if the grid's row count
                                             ' changes, so that a reload is never hidden by the
                                             ' wait.
                                             If reloj.Elapsed.TotalSeconds < 45 AndAlso vista.RowCount = nFilas Then Continue For
                                             ' Single throws unless the dialog has exactly one
                                             ' TextBox. That box gets the diagnosis.
                                             frmDialogo.Controls.OfType(Of TextBox)().Single().Text = "PATA ROTA"
                                             frmDialogo.DialogResult = DialogResult.OK
                                         End If
                                     Next
                                 End Sub
            tmr.Start()
            ' Clicks the hammer image cell of the PA-8 row. The call returns only after the
            ' dialogs above have been closed.
            Clic(CType(Miembro(frm, "GridAlquilado"), Control), PuntoDeCelda(vista, nFila, "imgOrdenRepa"))
            tmr.Stop()
        End Using
        ' ORDER BY numID lists PA-7 before PA-8. Both must end outside revision: PA-8 because its
        ' repair order took it out, PA-7 because no UPDATE touched it.
        Assert.Equal({"PA-7|0", "PA-8|0"}, f.ConsultarSql("SELECT strNumPedido, numEnRevision FROM OrdenesCargaEAN WHERE strNumPedido IN ('PA-7', 'PA-8') ORDER BY numID").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & CInt(r(1))))
        ' Exactly one repair order must exist for 1000008 with the typed diagnosis.
        Assert.Equal(1, f.ConsultarSql("SELECT strNumOrden FROM OrdenReparacion WHERE strEan='1000008' AND strDiagnostico='PATA ROTA'").Rows.Count)
    End Sub

    ' 'Avisos Envíos S.A.T.': leer el código de una unidad alquilada la marca para enviarla al S.A.T. al volver.
    <Fact>
    Public Sub LeerUnaUnidadAlquiladaLaAvisaParaElSat()
        Dim f = programa.Funciones
        CrearPedidoAlquiler("PA-4", "SILLA", 1)
        ' Unit 1000001 of PA-4 is out (1 out, nothing returned) and not yet flagged for the repair
        ' service.
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-4', 'SILLA', 'SILLA', 1, 1, 1, 1, 0, 0, 0, '1000001', 0, 0, 0, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        Using frm As New frmEntradaEanSat
            frm.Show()
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000001"
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            ' After the read, the grid holds one row: the rented unit that was read.
            Assert.Equal(1, CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        End Using
        ' The read sets bolAvisoEnvioSat on the unit's load-order row.
        Assert.True(CBool(f.ConsultarSql("SELECT bolAvisoEnvioSat FROM OrdenesCargaEAN WHERE strNumPedido='PA-4'").Rows(0)(0)))
    End Sub

    ' 'Traspaso entre Almacenes': el código leído queda preparado hacia el almacén de destino; uno que no existe solo se avisa.
    <Fact>
    Public Sub ElCodigoLeidoQuedaPreparadoParaElAlmacenDeDestino()
        Dim f = programa.Funciones
        ' Adds warehouse 2, named NAVE 2, which is used as the destination.
        f.ExecuteSql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (2, 'NAVE 2')")
        ' Called with warehouse 2 before the transfer window opens. Almacen2 is queried at the end
        ' of the first transfer.
        Llamar(New frmAuxiliar, "CrearTablaAlmacen", 2)
        Using frm As New frmIntercambioAlma
            frm.Show()
            ' The destination is chosen before any code is read, as the transfer needs it.
            CType(Miembro(frm, "slueDestino"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = 2
            ' 1000003 is a seeded unit and 999 matches no unit. Only the first may produce a
            ' transfer row.
            For Each sEan In {"1000003", "999"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
            ' Miembro returns Object, so Items is cast to IEnumerable before its entries are
            ' turned into text and searched for the notice.
            Assert.Contains("El Código de Barras 999 No Existe", CType(Miembro(frm, "lstAvisosAuto").Items, IEnumerable).Cast(Of Object).Select(Function(o) o.ToString()))
        End Using
        Dim dr = f.ConsultarSql("SELECT strEan, numOrigen, numDestino, strDestino, numCantidad FROM TraspasoAlmacenes_Info").Rows
        ' The unknown code adds no row, so exactly one transfer line exists.
        Assert.Equal(1, dr.Count)
        ' The transfer line holds the code, origin 1, destination 2, the destination's name and
        ' quantity 1.
        Assert.Equal({"1000003", "1", "2", "NAVE 2", "1"}, dr(0).ItemArray.Select(Function(o) CStr(o)).ToArray())
        ' The transfer gives SILLA a row in warehouse 2's table.
        Assert.Equal(1, f.ConsultarSql("SELECT IdArticulo FROM Almacen2 WHERE IdArticulo='SILLA'").Rows.Count)
        ' Nuevo traspaso: 5 CABLE a un almacén sin código de CABLE no mueve el stock y queda pendiente; el código entero
        ' leído después va con 1 unidad, no con las 5 escritas antes.
        f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, '2000002', 'CABLE', 'CABLE', 50, 1, 1)", f.ContadorPorMaximo("Articulos_Ean", "numID"))
        ' CABLE's warehouse 1 stock is recorded so the end can show the pending transfer did not
        ' move it.
        Dim nStockCable = CDbl(f.ConsultarSql("SELECT numStock FROM Almacen1 WHERE IdArticulo='CABLE'").Rows(0)(0))
        ' Questions raised by the transfer are answered Yes. The texts are not checked.
        Dim tmrMsg = ProgramaPrueba.Contestar(DialogResult.Yes, New List(Of String))
        Using frm As New frmIntercambioAlma
            frm.Show()
            ' Starts a new transfer in a fresh window.
            Llamar(frm, "cmdNuevo_Click", frm, EventArgs.Empty)
            CType(Miembro(frm, "slueDestino"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = 2
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "2000002"
            ' 2000002 belongs to CABLE, which is confirm-quantity, so the amount comes next from
            ' txtCantidad.
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            CType(Miembro(frm, "txtCantidad"), DevExpress.XtraEditors.TextEdit).EditValue = 5
            ' Enter in the quantity box records 5 units for the CABLE code.
            Llamar(frm, "txtCantidad_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Llamar(frm, "cmdTraspasar_Click", frm, EventArgs.Empty)
            ' A unit code read after the quantity must carry 1 unit, not the 5 typed for CABLE.
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000002"
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
        End Using
        ' The automatic answers stop once the transfer window is closed.
        tmrMsg.Stop()
        ' Closes any window titled Traspaso Almacenes still open after the Using, so it does not
        ' stay around for the tests that follow.
        Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Traspaso Almacenes").ToList().ForEach(Sub(x) x.Close())
        ' The CABLE stock is unchanged, because the transfer to a warehouse without a CABLE code
        ' stays pending.
        Assert.Equal(nStockCable, CDbl(f.ConsultarSql("SELECT numStock FROM Almacen1 WHERE IdArticulo='CABLE'").Rows(0)(0)))
        ' The rows in numID order: the CABLE line with 5, then the unit with 1.
        Assert.Equal({"2000002|5", "1000002|1"}, f.ConsultarSql("SELECT strEan, numCantidad FROM TraspasoAlmacenes_Info ORDER BY numID").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & CDbl(r(1))))
    End Sub

    ' 'Notas Almacén': una nota de varios días guarda una por día y avisa al control de material alquilado.
    <Fact>
    Public Sub UnaNotaDeTresDiasGuardaUnaPorDiaYAvisaAlControl()
        ' The thread's culture is saved so it can be restored after the form runs under es-ES.
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        Using frm As New frmNotasAlquier
            frm.Show()
            ' An end date two days ahead covers three days (today, tomorrow and the day after), so
            ' three notes are expected.
            CType(Miembro(frm, "dtFechaA"), DevExpress.XtraEditors.DateEdit).EditValue = Today.AddDays(2)
            CType(Miembro(frm, "memNotas"), Control).Text = "REVISAR FOCOS"
            ' PerformClick raises the button's Click as if the user had pressed it.
            CType(Miembro(frm, "cmdAceptarNota"), Button).PerformClick()
            ' One grid row per day.
            Assert.Equal(3, CType(Miembro(frm, "grdNotasView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        End Using
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        Dim f = programa.Funciones
        Dim dt = f.ConsultarSql("SELECT fecFecha, strUsuario FROM NotasAlquier WHERE memNotas='REVISAR FOCOS' ORDER BY fecFecha")
        ' The earliest note is dated today and the third, after ORDER BY fecFecha, is dated two
        ' days ahead.
        Assert.Equal({Today, Today.AddDays(2)}, {CDate(dt.Rows(0)(0)), CDate(dt.Rows(2)(0))})
        ' Each note records the user the test program runs as.
        Assert.Equal("Administrador", dt.Rows(0)(1))
        ' A three-day note still leaves exactly one notice for the rental material control, not
        ' one per day.
        Assert.Equal(1, f.ConsultarSql("SELECT numId FROM ControlAlquiler WHERE sTipoDocumento='Notas Alquiler'").Rows.Count)
    End Sub

    ' 'Inventario Almacén': cada código leído entra una vez en el inventario con la fecha de hoy; uno desconocido no entra.
    <Fact>
    Public Sub ElInventarioApuntaCadaCodigoLeidoUnaVez()
        Using frm As New frmInvenCodBar
            frm.Show()
            ' The same code twice tests that it is not added again. 999 tests that an unknown code
            ' is not added at all.
            For Each sEan In {"1000002", "1000002", "999"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
            ' Supr en la fila del código lo reinicia (Sí a la pregunta); leído otra vez, el inventario vuelve a tener su fecha.
            Dim vista = CType(Miembro(frm, "GridListadoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim dgv = Rejilla(Miembro(frm, "GridListado"))
            ' LocateByValue gives the row handle of the 1000002 row, which becomes the focused row
            ' for the Delete key.
            vista.FocusedRowHandle = vista.LocateByValue("strEan", "1000002")
            ' The grid needs keyboard focus so that the Delete key sent below reaches it.
            dgv.Focus()
            ' Yes is answered to the question Delete raises about resetting the code.
            Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, New List(Of String))
            Teclas(dgv, "Delete")
            Esperar()
            tmr.Stop()
            ' After the reset, the code's inventory date is NULL.
            Assert.True(IsDBNull(programa.Funciones.ConsultarSql("SELECT fFechaInventario FROM InventarioCodBar WHERE strEan='1000002'").Rows(0)(0)))
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000002"
            ' Reading the code again after the reset must give it today's date once more.
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
        End Using
        Dim f = programa.Funciones
        ' The only code recorded for warehouse 1 is 1000002. Reading it twice and reading 999
        ' added nothing.
        Assert.Equal({"1000002"}, f.ConsultarSql("SELECT strEan FROM InventarioCodBar WHERE numCdAlmacen=1").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal(Today, CDate(f.ConsultarSql("SELECT fFechaInventario FROM InventarioCodBar WHERE strEan='1000002'").Rows(0)(0)))
        ' The read also stamps today's date on the unit itself.
        Assert.Equal(Today, CDate(f.ConsultarSql("SELECT fFechaInventario FROM Articulos_Ean WHERE strEan='1000002'").Rows(0)(0)))
    End Sub

    ' 'Inventario Almacén': una unidad alquilada no va al S.A.T. ni a la agenda de pérdidas, una en revisión no va a la agenda, una
    ' libre va al S.A.T. y cuenta en su almacén, y el stock de un código añadido al inventario no cambia.
    <Fact>
    Public Sub ElInventarioNoEnviaUnidadesFueraNiCambiaElStockDeUnCodigoAñadido()
        Dim f = programa.Funciones
        ' Four extra units with stock 5: 1000091 and 1000092 will be given rental states, 2000093
        ' is a confirm-quantity CABLE code, and 1000094 stays free.
        For Each o In {New Object() {"1000091", "SILLA", False}, New Object() {"1000092", "SILLA", False}, New Object() {"2000093", "CABLE", True}, New Object() {"1000094", "SILLA", False}}
            f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCoste, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, @p1, @p2, @p2, 5, 10, 1, @p3)",
                               f.ContadorPorMaximo("Articulos_Ean", "numID"), o(0), o(1), o(2))
        Next
        ' @p2 fills numDevueltas, numEnRevision and bolRevision together. 1000091 gets 1 out, 0
        ' returned, so it is rented. 1000092 gets 0 out, 1 returned, in revision.
        For Each o In {New Object() {"1000091", 1, 0}, New Object() {"1000092", 0, 1}}
            f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                               "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-9', 'SILLA', 'SILLA', 1, 1, 1, @p1, @p2, @p2, 0, @p3, 0, 0, @p2, 0, 0)",
                               f.ContadorPorMaximo("OrdenesCargaEAN", "numID"), o(1), o(2), o(0))
        Next
        ' 2000093 is in the inventory with bAñadido set, the case whose stock must not be
        ' editable.
        f.EjecutarSqlParam("INSERT INTO InventarioCodBar (numID, strEan, fFechaInventario, numCdAlmacen, bAñadido) VALUES (@p0, '2000093', @p1, 1, 1)", f.ContadorPorMaximo("InventarioCodBar", "numID"), Today)
        ' The repair count is read before the actions, so only the increase caused by 1000094 is
        ' checked.
        Dim nReparaciones = CDbl(f.ConsultarSql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)(0))
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Try
            Using frm As New frmInvenCodBar
                frm.Show()
                Dim vista = CType(Miembro(frm, "GridListadoView"), DevExpress.XtraGrid.Views.Grid.GridView)
                ' Each pair focuses one code and presses one toolbar item. The asserts below
                ' expect these four presses and the stock edit to give the five messages in this
                ' exact order.
                For Each o In {New Object() {"1000091", "BarButtonItem2"}, New Object() {"1000091", "BarButtonItem3"}, New Object() {"1000092", "BarButtonItem3"}, New Object() {"1000094", "BarButtonItem2"}}
                    vista.FocusedRowHandle = vista.LocateByValue("strEan", o(0))
                    ' Pulsar is invoked on the bar item itself, standing in for a press of that
                    ' item.
                    Llamar(Miembro(frm, CStr(o(1))), "Pulsar")
                Next
                ' An attempt to change the stock of the added code. The stored stock must stay at
                ' 5.
                vista.SetRowCellValue(vista.LocateByValue("strEan", "2000093"), vista.Columns("numStock"), 7)
            End Using
            ' The answers stop before the asserts. The Finally block stops it again, which does no
            ' harm.
            tmr.Stop()
            Assert.Equal({"Este código de barras está alquilado. No se puede enviar al S.A.T.", "No se puede Enviar una Referencia Alquilada al S.A.T.", "Este Código de Barras está en Revisión",
                          "¿Desea Generar una Orden de Reparación?", "No se puede Modificar el Stock de un Código Añadido"}, lstMensajes.ToArray())
            ' The rented unit must get no repair order.
            Assert.Equal(0, f.ConsultarSql("SELECT strNumOrden FROM OrdenReparacion WHERE strEan='1000091'").Rows.Count)
            ' Neither the rented unit nor the unit in revision may go to the pending-return
            ' agenda.
            Assert.Equal(0, f.ConsultarSql("SELECT Id FROM AgendaPendienteDev WHERE strEan IN ('1000091', '1000092')").Rows.Count)
            Assert.Equal(5.0, CDbl(f.ConsultarSql("SELECT numStock FROM Articulos_Ean WHERE strEan='2000093'").Rows(0)(0)))
            ' The free unit 1000094 adds exactly one repair to SILLA's count in warehouse 1.
            Assert.Equal(nReparaciones + 1, CDbl(f.ConsultarSql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)(0)))
        Finally
            ' Finally deletes what this test added. Otherwise the inventory row for 2000093 in
            ' warehouse 1 would break the other inventory test's check that only 1000002 is
            ' listed.
            tmr.Stop()
            f.ExecuteSql("DELETE FROM OrdenesCargaEAN WHERE strNumPedido='PA-9'")
            f.ExecuteSql("DELETE FROM InventarioCodBar WHERE strEan='2000093'")
            f.ExecuteSql("DELETE FROM Articulos_Ean WHERE strEan IN ('1000091', '1000092', '2000093', '1000094')")
            f.ExecuteSql("DELETE FROM OrdenReparacion WHERE strEan='1000094'")
        End Try
    End Sub

    ' 'Control Material Alquilado' desde la cinta: en su ventana de fechas (antes, con bSinFechas, Actualizar sin ellas) pone de
    ' ayer a dentro de una semana.
    Private Function AbrirControlMaterial(Optional bSinFechas As Boolean = False) As frmAvisosAlquilerNEW
        ' The date window appears while the ribbon call below is still running, so a Windows Forms
        ' timer fills it from the UI thread.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frmI = Application.OpenForms.OfType(Of frmIniciarAvisosAlquiler)().FirstOrDefault(Function(x) x.Visible)
                                 If frmI Is Nothing Then Exit Sub
                                 ' Stopping at the first visible window means the dates are filled
                                 ' only once.
                                 tmr.Stop()
                                 ' With bSinFechas, Actualizar is pressed before any date is set,
                                 ' to provoke the missing-date warning that the caller checks.
                                 If bSinFechas Then Llamar(frmI, "btnActuFechas_Click", frmI, EventArgs.Empty)
                                 frmI.dtFechaInicio.EditValue = Today.AddDays(-1)
                                 frmI.dtFechaFin.EditValue = Today.AddDays(7)
                                 ' From yesterday to a week ahead, so documents dated today or
                                 ' tomorrow fall inside the range.
                                 Llamar(frmI, "btnActuFechas_Click", frmI, EventArgs.Empty)
                             End Sub
        tmr.Start()
        MostrarPrincipal()
        ' A throwaway frmMain("") only supplies the ribbon handler. The window it opens belongs to
        ' the global main window.
        Llamar(New frmMain(""), "btnAvisosAlquileres_ItemClick", Nothing, Nothing)
        tmr.Stop()
        ' Single throws unless the main window has exactly one control window open.
        Return CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.OfType(Of frmAvisosAlquilerNEW)().Single()
    End Function

    ' 'Control Material Alquilado', sin avisos, pide las fechas (sin fecha avisa) y pone una ficha por documento pendiente;
    ' cada 5 segundos recarga si otro puesto avisa en ControlAlquiler (aquí, una nota de almacén).
    <Fact>
    Public Sub ElControlDeMaterialAlquiladoMuestraUnaFichaPorDocumentoPendiente()
        Dim f = programa.Funciones
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' Emptying AvisosAlquiler means only the documents made here can become cards.
        f.ExecuteSql("DELETE FROM AvisosAlquiler")
        CrearPedidoAlquiler("PA-AV", "MESA", 2)
        ' A request date of tomorrow puts PA-AV inside the window from yesterday to a week ahead.
        f.EjecutarSqlParam("UPDATE PedClientes SET fecFechaSolicitud=@p0 WHERE strNumPedido='PA-AV'", Today.AddDays(1))
        ' A load order with nothing read yet is what makes PA-AV a pending output of material.
        Call New clsOrdenCarga().CrearOrdenCargaEAN("PA-AV")
        ' A confirmed rental quote dated today gives the quote card.
        f.EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, strNomCliente, strObserva, bolAlquiler, strEstado, fecFecha, fecFechaSolicitud) VALUES ('PR-AV', 'CLIENTE', 'FERIA', 1, 'Confirmado', @p0, @p0)", Today)
        Dim lstMensajes As New List(Of String)
        ' OK closes the warnings, including the missing-date one collected in lstMensajes.
        Dim tmrMsg = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frmA = AbrirControlMaterial(True)
        Dim vista = CType(Miembro(frmA, "grdEventosView"), DevExpress.XtraGrid.Views.Tile.TileView)
        ' A lambda instead of a list, so each call reads the cards as they are after any reload.
        Dim Fichas = Function() Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "sTexto"))).ToList()
        Assert.Contains("Presupuesto Confirmado Nº PR-AV", Fichas())
        Assert.Contains("Salida de Material Pendiente Nº PA-AV", Fichas())
        ' Both counters show one document: the quote and the unread load order.
        Assert.Equal({"1", "1"}, {CType(Miembro(frmA, "lblInfoPresu"), Control).Text, CType(Miembro(frmA, "lblInfoOrdenCargaSinLeer"), Control).Text})
        Using frmN As New frmNotasAlquier
            frmN.Show()
            CType(Miembro(frmN, "memNotas"), Control).Text = "CARGAR FURGONETA"
            ' Saving the note writes a notice to ControlAlquiler, which the control window picks
            ' up on its next reload.
            CType(Miembro(frmN, "cmdAceptarNota"), Button).PerformClick()
        End Using
        ' The open window does not change until its timer runs.
        Assert.DoesNotContain("CARGAR FURGONETA", Fichas())
        ' Five calls of the tick handler stand for the five-second wait before the window reloads.
        For i = 1 To 5
            Llamar(frmA, "Timer1_Tick", frmA, EventArgs.Empty)
        Next
        Assert.Contains("CARGAR FURGONETA", Fichas())
        ' The reload uses up the notice, leaving ControlAlquiler empty.
        Assert.Equal(0, f.ConsultarSql("SELECT numId FROM ControlAlquiler").Rows.Count)
        frmA.Close()
        tmrMsg.Stop()
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        ' This warning comes from the Actualizar press made without dates.
        Assert.Contains("Introduzca la Fecha de Inicio del Evento", lstMensajes)
    End Sub

    ' La orden de un pedido sin tipo de evento (como la que da CREAR EVENTO de 'Control de Eventos') se pinta como ficha en
    ' 'Control Material Alquilado' y el clic derecho del ratón en ella abre el menú de sus acciones (Ver Orden de Carga...).
    <Fact>
    Public Sub LaFichaDeUnaOrdenSinTipoDeEventoSePintaYAbreSusAcciones()
        Dim f = programa.Funciones
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        f.ExecuteSql("DELETE FROM AvisosAlquiler")
        CrearPedidoAlquiler("PA-SINTIPO", "MESA", 1)
        ' A request date of tomorrow falls inside the range AbrirControlMaterial sets.
        f.EjecutarSqlParam("UPDATE PedClientes SET fecFechaSolicitud=@p0 WHERE strNumPedido='PA-SINTIPO'", Today.AddDays(1))
        Call New clsOrdenCarga().CrearOrdenCargaEAN("PA-SINTIPO")
        Dim frmA = AbrirControlMaterial()
        ' The culture is only needed while the window and its dates are set up.
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        Try
            Dim vista = CType(Miembro(frmA, "grdEventosView"), DevExpress.XtraGrid.Views.Tile.TileView)
            Esperar()
            ' Finds the card by document number. First throws if the order was not painted as a
            ' card.
            Dim nFila = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "strNumDocumento")) = "PA-SINTIPO")
            Rejilla(vista.GridControl).FirstDisplayedScrollingRowIndex = nFila ' la rueda del ratón la trae a la vista
            Dim pt = PuntoDeCelda(vista, nFila, "strNumDocumento")
            ' The pointer moves to the cell and presses button 3, the right button, as a user
            ' would.
            Usuario("mousemove " & pt.X & " " & pt.Y & " click 3")
            ' The popup's menu strip is read through its private _menu field. Visible shows
            ' whether the right click opened it.
            Dim menu = CType(Miembro(Miembro(frmA, "PopupMenu1"), "_menu"), ContextMenuStrip)
            Assert.True(menu.Visible)
            Assert.Contains("Ver Orden de Carga", menu.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
            ' Closing the menu first keeps it from staying open after the window closes.
            menu.Close()
        Finally
            frmA.Close()
        End Try
    End Sub

    ' 'Material Perdido': devolver al almacén deja la unidad disponible; facturar pide cliente (uno que está en la ficha) y,
    ' con él, crea la factura del artículo y lo saca del stock; eliminar lo quita de la lista.
    <Fact>
    Public Sub ElMaterialPerdidoSeDevuelveSeFacturaOSeElimina()
        Dim f = programa.Funciones
        ' Customer 901 exists in Clientes, so lines for 901 can be invoiced.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strSerieFac, strRegiIva) VALUES (901, 'PERDIDAS SL', 'B90100000', 'A', 'General')")
        ' The tariff of 25 is the price the MESA invoice line must carry.
        f.ExecuteSql("UPDATE Articulos SET numTarifa1=25, numCdTipoIva=1 WHERE strReferencia='MESA'")
        ' SILLA and MESA each start with one unit in the pending agenda. Both must drop to 0.
        f.ExecuteSql("UPDATE Almacen1 SET nAgendaPend=1 WHERE IdArticulo IN ('SILLA', 'MESA')")
        ' AV-PER lines: SILLA with unit code 1000001 for 901, MESA without a code for 901, and
        ' CABLE with customer 0.
        For Each o In {New Object() {"SILLA", "1000001", 901}, New Object() {"MESA", "", 901}, New Object() {"CABLE", "", 0}}
            f.EjecutarSqlParam("INSERT INTO AgendaPendienteDev (Id, fecPrevistaDevo, strNumAlbaran, numCdCliente, strNombre, strReferencia, strDescripcion, strEan, numCantidad, numCdAlmacen) " &
                               "VALUES (@p0, @p1, 'AV-PER', @p2, 'PERDIDAS SL', @p3, @p3, @p4, 1, 1)", f.ContadorPorMaximo("AgendaPendienteDev", "Id"), Today, o(2), o(0), o(1))
        Next
        ' AV-BAJA uses customer 902, which has no Clientes row at this point, to raise the
        ' customer-not-found case.
        f.EjecutarSqlParam("INSERT INTO AgendaPendienteDev (Id, fecPrevistaDevo, strNumAlbaran, numCdCliente, strNombre, strReferencia, strDescripcion, strEan, numCantidad, numCdAlmacen) " &
                           "VALUES (@p0, @p1, 'AV-BAJA', 902, 'CLIENTE DE BAJA', 'MESA', 'MESA', '', 1, 1)", f.ContadorPorMaximo("AgendaPendienteDev", "Id"), Today)
        ' Reads one numeric column of a warehouse 1 row. The column name is put into the SQL text,
        ' and it only ever comes from literals in this test.
        Dim Almacen = Function(sRef As String, sCampo As String) CDbl(f.ConsultarSql("SELECT " & sCampo & " FROM Almacen1 WHERE IdArticulo=@p0", sRef).Rows(0)(0))
        ' Starting values, so the end checks changes (+1 available, −1 stock) instead of totals.
        Dim nDispoSilla = Almacen("SILLA", "nDisponibleEans"), nStockMesa = Almacen("MESA", "numStock")
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "cmdAgendPend_ItemClick", Nothing, Nothing)
        ' Single throws unless exactly one agenda window is an MDI child.
        Dim frmA = frmP.MdiChildren.OfType(Of frmAgendaDev)().Single()
        Dim vista = CType(Miembro(frmA, "grdAgendaDevView"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' Con un cliente que ya no está en la ficha, facturar avisa y no anula la línea (ni toca el stock); se elimina de la lista.
        vista.FocusedRowHandle = vista.LocateByValue("strNumAlbaran", "AV-BAJA")
        ' With no matching customer, Facturar shows the not-found warning and leaves bAnulado
        ' false.
        Llamar(frmA, "nbFacturar_ElementClick", Nothing, Nothing)
        Assert.False(CBool(f.ConsultarSql("SELECT bAnulado FROM AgendaPendienteDev WHERE strNumAlbaran='AV-BAJA'").Rows(0)(0)))
        Llamar(frmA, "nbEliminar_ElementClick", Nothing, Nothing)
        ' Returns SILLA to the warehouse, tries to invoice CABLE (customer 0), invoices MESA, then
        ' removes CABLE. The grid ends empty and only one invoice exists, so the CABLE attempt
        ' left its line in the list.
        For Each o In {({"SILLA", "nbDevolverAlma_ElementClick"}), ({"CABLE", "nbFacturar_ElementClick"}), ({"MESA", "nbFacturar_ElementClick"}), ({"CABLE", "nbEliminar_ElementClick"})}
            vista.FocusedRowHandle = vista.LocateByValue("strReferencia", o(0))
            Llamar(frmA, o(1), Nothing, Nothing)
        Next
        ' Every line, AV-BAJA included, has left the list.
        Assert.Equal(0, vista.RowCount)
        tmr.Stop()
        frmA.Close()
        ' Invoicing opened the invoice window as an MDI child. Closing it keeps other tests from
        ' meeting it there.
        frmP.MdiChildren.OfType(Of frmFacturasClientes)().Single().Close()
        Assert.Contains("No se ha Encontrado el Cliente", lstMensajes)
        ' SILLA has one more available unit and no pending units. MESA loses one unit of stock and
        ' has no pending units.
        Assert.Equal({nDispoSilla + 1, 0.0, nStockMesa - 1, 0.0}, {Almacen("SILLA", "nDisponibleEans"), Almacen("SILLA", "nAgendaPend"), Almacen("MESA", "numStock"), Almacen("MESA", "nAgendaPend")})
        ' Of AV-PER, only the invoiced MESA line stays in the table.
        Assert.Equal({"MESA"}, f.ConsultarSql("SELECT strReferencia FROM AgendaPendienteDev WHERE strNumAlbaran='AV-PER'").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Dim dr = f.ConsultarSql("SELECT c.strNumFactura, c.numCdCliente, l.strReferencia, l.numPrecio FROM FacClientes c INNER JOIN ConFacClientes l ON l.strNumFactura=c.strNumFactura WHERE c.strNomCliente='PERDIDAS SL'").Rows
        ' A single invoice for PERDIDAS SL: the one for MESA.
        Assert.Equal(1, dr.Count)
        ' The invoice goes to customer 901 with one MESA line at the tariff price of 25.
        Assert.Equal({"901", "MESA", "25"}, {CStr(dr(0)(1)), CStr(dr(0)(2)), CStr(CDbl(dr(0)(3)))})
    End Sub

    ' 'S.A.T. Clientes': alta de la reparación (sin nº de serie avisa), y Facturar crea la factura del cliente con el importe
    ' y las líneas del trabajo, y la deja anotada en la orden.
    <Fact>
    Public Sub LaReparacionDeUnClienteSeGuardaYSeFactura()
        Dim f = programa.Funciones
        ' Customer 902 with VAT and tariff data, so the repair can be invoiced.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strRegiIva, numTipoIva, numTarifa, bolMonoIva) VALUES (902, 'REPARA SL', 'B90200000', 'General', 1, 1, 0)")
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "btnSatClientes_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.OfType(Of frmSATclientes)().Single()
        ' Starts a new repair record.
        Llamar(frm, "CtlBarraMto_ClickAltas")
        Dim vCli = CType(Miembro(frm, "slueViewNombre"), DevExpress.XtraGrid.Views.Grid.GridView)
        vCli.FocusedRowHandle = vCli.LocateByValue("numCdCliente", 902)
        ' Closing the popup commits the focused customer row as the chosen customer.
        frm.slueNombre.ClosePopup()
        CType(Miembro(frm, "txtArticulo"), Control).Text = "AMPLIFICADOR"
        frm.txtMarca.Text = "ACME"
        CType(Miembro(frm, "memDiagnostico"), Control).Text = "CAMBIO DE FUSIBLE"
        frm.txtImporteRepa.EditValue = 60
        ' The first validation has no serial number and must stop with the warning checked at the
        ' end.
        Llamar(frm, "CtlBarraMto_ClickValidar")
        CType(Miembro(frm, "txtNumSerie"), Control).Text = "SN-77"
        ' With a serial number, the second validation saves the repair.
        Llamar(frm, "CtlBarraMto_ClickValidar")
        ' The order number given on saving links the record to its invoice.
        Dim sOrden = CType(Miembro(frm, "txtNumeroDoc"), Control).Text
        Llamar(frm, "sbFacturar_Click", frm, EventArgs.Empty)
        tmr.Stop()
        frm.Close()
        Assert.Contains("Introduzca el Número de Serie", lstMensajes)
        ' The saved repair holds the number of the invoice Facturar created.
        Dim sFactura = CStr(f.ConsultarSql("SELECT strNumFactura FROM SAT_Clientes WHERE strNumOrdenCli=@p0 AND numCdCliente=902 AND strNumSerie='SN-77'", sOrden).Rows(0)(0))
        Dim dr = f.ConsultarSql("SELECT numCdCliente, numTotalImporte, strNumOrden FROM FacClientes WHERE strNumFactura=@p0", sFactura).Rows(0)
        ' The invoice is for 902, totals the repair amount of 60, and refers back to the repair
        ' order.
        Assert.Equal({"902", "60", sOrden}, {CStr(dr(0)), CStr(CDbl(dr(1))), CStr(dr(2))})
        ' The non-empty invoice lines in order: the diagnosis, the brand and model (no model was
        ' typed), and the serial number.
        Assert.Equal({"CAMBIO DE FUSIBLE", "Marca: ACME - Modelo: ", "Nº de Serie: SN-77"}, f.ConsultarSql("SELECT strDescripcion FROM ConFacClientes WHERE strNumFactura=@p0 AND strDescripcion<>'' ORDER BY nNumLineaDocumento", sFactura).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ' 'Activar Bloqueo Salidas Almacén': sin contraseña no bloquea; con ella, cada código leído con nombre y lugar queda apuntado
    ' (los de confirmar cantidad, con la cantidad escrita) y la ventana solo se cierra con la contraseña.
    <Fact>
    Public Sub ElBloqueoDeAlmacenApuntaLasSalidasHastaLaContraseña()
        Dim f = programa.Funciones
        ' A confirm-quantity CABLE code, so its output needs a typed quantity.
        f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, '2000001', 'CABLE', 'CABLE', 50, 1, 1)", f.ContadorPorMaximo("Articulos_Ean", "numID"))
        ' With an empty password the lock option refuses to start.
        f.ExecuteSql("UPDATE ConfiguracionUsuarios SET sClaveBlocSalidasAlma='' WHERE numIdUsuario=1")
        Dim lstMensajes As New List(Of String)
        Dim tmrMsg = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' This first press only produces the warning below. No lock window is expected.
        Llamar(New frmMain(""), "btnBloqueoAlmacen_ItemClick", Nothing, Nothing)
        Assert.Contains("Para Utilizar esta Opción debe establecer una Contraseña en la Configuración de Usuarios", lstMensajes)
        ' With a password set, the second press opens the lock window.
        f.ExecuteSql("UPDATE ConfiguracionUsuarios SET sClaveBlocSalidasAlma='4321' WHERE numIdUsuario=1")
        Dim bBloqueado As Boolean, bAbiertaTrasCerrar As Boolean
        ' The lock window is modal, so the whole sequence runs from the timer while the ribbon
        ' call below waits.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frmB = Application.OpenForms.OfType(Of frmBloqueoAlmacen)().FirstOrDefault(Function(x) x.Visible)
                                 If frmB Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 ' The lock flag is read while the window is open, to prove that
                                 ' opening it set the lock.
                                 bBloqueado = CBool(f.ConsultarSql("SELECT bBlocSalidasAlma FROM ConfiguracionUsuarios WHERE numIdUsuario=1").Rows(0)(0))
                                 ' Types a value into a named box and sends Enter to that box's
                                 ' key handler, like a scanner or a user.
                                 Dim Intro = Sub(sControl As String, sTexto As String)
                                                 CType(Miembro(frmB, sControl), Control).Text = sTexto
                                                 Llamar(frmB, sControl & "_KeyDown", frmB, New KeyEventArgs(Keys.Enter))
                                             End Sub
                                 ' A read before any name is given raises "Introduzca un Nombre"
                                 ' and records nothing.
                                 Intro("txtCodBarras", "1000002")
                                 frmB.txtNombre.Text = "PEPE"
                                 frmB.txtLugar.Text = "FERIA"
                                 ' The same code, now with name and place, is recorded once with
                                 ' quantity 1.
                                 Intro("txtCodBarras", "1000002")
                                 Intro("txtCodBarras", "2000001")
                                 ' The CABLE code waits for its quantity. 20 is stored with it.
                                 Intro("txtCantidad", "20")
                                 ' Closing without the password must leave the window open.
                                 frmB.Close()
                                 Intro("txtDesbloqueo", "1111")
                                 ' Read after the wrong password too, so true means that neither
                                 ' the close nor 1111 let the window go.
                                 bAbiertaTrasCerrar = frmB.Visible
                                 ' The right password removes the lock and closes the window,
                                 ' which lets the ribbon call return.
                                 Intro("txtDesbloqueo", "4321")
                             End Sub
        tmr.Start()
        Llamar(New frmMain(""), "btnBloqueoAlmacen_ItemClick", Nothing, Nothing)
        tmr.Stop()
        tmrMsg.Stop()
        Assert.True(bBloqueado)
        Assert.True(bAbiertaTrasCerrar)
        Assert.Contains("Introduzca un Nombre", lstMensajes)
        Assert.False(CBool(f.ConsultarSql("SELECT bBlocSalidasAlma FROM ConfiguracionUsuarios WHERE numIdUsuario=1").Rows(0)(0)))
        Dim dt = f.ConsultarSql("SELECT strEan, sRef, nCanti, strNombre, sLugar FROM ArtiBloqueoAlmacen ORDER BY strEan")
        ' Rows ordered by code: the SILLA unit with 1 and the CABLE code with the typed 20, both
        ' with name and place.
        Assert.Equal({"1000002|SILLA|1|PEPE|FERIA", "2000001|CABLE|20|PEPE|FERIA"}, dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(o) CStr(o)))))
    End Sub

    ' Con el ratón y el teclado: un clic en la casilla de la contraseña (bajo su texto) y la contraseña tecleada con Intro
    ' quitan el bloqueo y cierran la ventana.
    <Fact>
    Public Sub LaContraseñaTecleadaQuitaElBloqueoDeAlmacen()
        Dim f = programa.Funciones
        f.ExecuteSql("UPDATE ConfiguracionUsuarios SET sClaveBlocSalidasAlma='4321' WHERE numIdUsuario=1")
        Dim tmrMsg = ProgramaPrueba.Contestar(DialogResult.OK, New List(Of String))
        ' Held outside the handler so each tick sees the window found earlier and how many ticks
        ' it has waited.
        Dim frmB As frmBloqueoAlmacen = Nothing, nEspera As Integer, bAbierta As Boolean
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 If frmB Is Nothing Then
                                     frmB = Application.OpenForms.OfType(Of frmBloqueoAlmacen)().FirstOrDefault(Function(x) x.Visible)
                                     If frmB Is Nothing Then Exit Sub
                                     ' Clicks inside the password box near its bottom-left corner,
                                     ' 4 pixels in and 3 above its lower edge.
                                     Clic(frmB.txtDesbloqueo, 4, frmB.txtDesbloqueo.Height - 3)
                                     Escribir(frmB.txtDesbloqueo, "4321")
                                     Teclas(frmB.txtDesbloqueo, "Return")
                                 ElseIf nEspera < 30 Then
                                     nEspera += 1
                                 Else
                                     tmr.Stop()
                                     ' Visible at this point means the password did not close the
                                     ' window.
                                     bAbierta = frmB.Visible
                                     If bAbierta Then
                                         ' Sin la contraseña la ventana no se deja cerrar: se suelta para acabar la prueba.
                                         frmB.GetType().GetField("bSalir", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(frmB, True)
                                         frmB.Close()
                                     End If
                                 End If
                             End Sub
        tmr.Start()
        Llamar(New frmMain(""), "btnBloqueoAlmacen_ItemClick", Nothing, Nothing)
        tmr.Stop()
        tmrMsg.Stop()
        ' The typed password closed the window on its own.
        Assert.False(bAbierta)
        ' The lock flag was cleared too.
        Assert.False(CBool(f.ConsultarSql("SELECT bBlocSalidasAlma FROM ConfiguracionUsuarios WHERE numIdUsuario=1").Rows(0)(0)))
    End Sub

    ' 'Reclamación de Artículos sin Devolver': sin elegir avisa; elegido el albarán con material fuera, un correo al cliente con
    ' el texto de reclamaciones del usuario y las unidades que faltan de su albarán de alquiler.
    <Fact>
    Public Sub LaReclamacionDeMaterialSinDevolverLlegaPorCorreo()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (903, 'FIESTAS SL', 'fiestas@example.com')")
        ' The delivery note is dated three days ago, with the delivery on that day, so its
        ' material is overdue.
        f.EjecutarSqlParam("INSERT INTO AlbClientes (strNumAlbaran, numCdCliente, strNomCliente, bolAlquiler, fecFecha, fecFechaEntrega) VALUES ('AV-REC', 903, 'FIESTAS SL', 1, @p0, @p0)", Today.AddDays(-3))
        ' SILLA: 3 delivered, 1 returned, so 2 are pending. MESA: 2 delivered, 2 returned, so none
        ' are pending and it must not appear.
        For Each o In {New Object() {"SILLA", 3, 1}, New Object() {"MESA", 2, 2}}
            f.EjecutarSqlParam("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numDevAlq) VALUES (@p0, 'AV-REC', @p1, @p1, 1, @p2, @p3)",
                               f.ContadorPorMaximo("ConAlbClientes", "nIdConAlbCliente"), o(0), o(1), o(2))
        Next
        ' This text is the user's claim message that opens the mail body.
        f.ExecuteSql("UPDATE ConfiguracionUsuarios SET memReclamaciones='Les recordamos que tienen pendiente:' WHERE numIdUsuario=1")
        Dim lstMensajes As New List(Of String)
        ' Correos runs the lambda and returns the texts of the mails it gathers, read below as
        ' strings.
        Dim aCorreos = Correos(Sub()
                                   Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
                                   MostrarPrincipal()
                                   Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
                                   Llamar(frmP, "nbReclamacionesAlq_ItemClick", Nothing, Nothing)
                                   Dim frm = frmP.MdiChildren.OfType(Of frmReclamacionesAlquiler)().Single()
                                   ' Sending with nothing selected gives the select-customer
                                   ' warning.
                                   Llamar(frm, "nbEnviar_ElementClick", Nothing, Nothing)
                                   Dim vista = CType(Miembro(frm, "grdDocumentosView"), DevExpress.XtraGrid.Views.Grid.GridView)
                                   ' Ticking bolSelected on the AV-REC row selects that customer's
                                   ' delivery note.
                                   vista.SetRowCellValue(vista.LocateByValue("strNumAlbaran", "AV-REC"), "bolSelected", True)
                                   Llamar(frm, "nbEnviar_ElementClick", Nothing, Nothing)
                                   tmr.Stop()
                                   frm.Close()
                               End Sub, "almacen@example.com")
        Assert.Contains("Seleccione uno o Varios Clientes", lstMensajes)
        ' Single: exactly one mail, to the selected customer.
        Dim sCorreo = aCorreos.Single()
        Assert.Contains("fiestas@example.com", sCorreo)
        ' The body is whatever follows the first blank line. Taking out the line feeds leaves
        ' Base64 text, decoded as UTF-8. If there is no blank line, IndexOf gives −1 and Substring
        ' throws.
        Dim sCuerpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(sCorreo.Substring(sCorreo.IndexOf(vbLf & vbLf)).Replace(vbLf, "")))
        ' Claim text, blank line, "2 - SILLA" (3 − 1), then the department line. MESA does not
        ' show because it came back in full.
        Assert.StartsWith("Les recordamos que tienen pendiente:" & vbCrLf & vbCrLf & "2 - SILLA" & vbCrLf & "Departamento Logística", sCuerpo)
    End Sub

    ' 'Control de Eventos' > Nuevo Evento: sin lugar avisa; completo, CREAR EVENTO da el evento del C.R.M. y su pedido para el
    ' cliente con el material leído en su orden de carga.
    <Fact>
    Public Sub UnEventoNuevoCreaElEventoYSuPedido()
        Dim f = programa.Funciones
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main: fechas dd/MM/yyyy en el SQL
        ' Customer 904, with an order series and VAT data so its order can be created.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strSeriePed, strRegiIva, numTipoIva) VALUES (904, 'NOVIOS GARCIA', 'A', 'General', 1)")
        f.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (7, 'BODA')")
        ' Stage 3 of the CRM, chosen below as the event's group.
        f.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion) VALUES (3, 3, 'CONFIRMADO', 1)")
        Dim objGoogle = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario") ' la ficha del evento usa el calendario elegido en la ventana principal
        If objGoogle.cboCalendarioSeleccionado Is Nothing Then objGoogle.cboCalendarioSeleccionado = New ComboBox
        ' The MESA unit that the load order reads when the event is created.
        f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, '3000001', 'MESA', 'MESA', 1, 1, 0)", f.ContadorPorMaximo("Articulos_Ean", "numID"))
        Dim lstMensajes As New List(Of String)
        ' OK closes the warnings, including the missing-place one.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Crear el evento abre (modal) la orden de carga de su pedido: se lee una mesa y se cierra.
        Dim tmrOrden As New Timer With {.Interval = 100}
        AddHandler tmrOrden.Tick, Sub()
                                      ' The timer waits for the visible output load order opened
                                      ' for the new event's order.
                                      Dim frmO = Application.OpenForms.OfType(Of frmOrdenCargaEANSalida)().FirstOrDefault(Function(x) x.Visible)
                                      If frmO Is Nothing Then Exit Sub
                                      tmrOrden.Stop()
                                      CType(Miembro(frmO, "txtCodBarras"), Control).Text = "3000001"
                                      Llamar(frmO, "txtCodBarras_KeyDown", frmO, New KeyEventArgs(Keys.Enter))
                                      ' Closing the load order lets CREAR EVENTO go on.
                                      frmO.Close()
                                  End Sub
        tmrOrden.Start()
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "btnEventosActivos_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.OfType(Of frmControlEventos)().Single()
        ' Opens the new-event form inside the events window.
        Llamar(frm, "btnNuevoEvento_Click", frm, EventArgs.Empty)
        Dim vCli = CType(Miembro(frm, "slueViewNombre"), DevExpress.XtraGrid.Views.Grid.GridView)
        vCli.FocusedRowHandle = vCli.LocateByValue("numCdCliente", 904)
        ' Closing the popup commits 904 as the chosen customer.
        frm.slueNombre.ClosePopup()
        frm.slueEvento.EditValue = 7
        ' The group value is the CRM stage ID inserted above.
        frm.slueGrupos.EditValue = 3
        CType(Miembro(frm, "txtNombre"), Control).Text = "BODA GARCIA"
        ' The first try has no place and must stop with "Introduzca un Lugar", creating nothing.
        Llamar(frm, "cmdCrear_Click", frm, EventArgs.Empty)
        CType(Miembro(frm, "txtLugar"), Control).Text = "FINCA EL OLIVO"
        ' With a place, the event and its order are created, and the load order opens, handled by
        ' tmrOrden.
        Llamar(frm, "cmdCrear_Click", frm, EventArgs.Empty)
        tmr.Stop()
        tmrOrden.Stop()
        frm.Close()
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        ' Creating the event also opened the CRM window as an MDI child. It is closed here.
        frmP.MdiChildren.OfType(Of frmCRM)().Single().Close()
        ' bNoActivatedForm is Shared on modInicio and outlives this test. It is put back to False
        ' after the event flow.
        ProgramaPrueba.Programa.GetType("modInicio").GetField("bNoActivatedForm").SetValue(Nothing, False)
        Assert.Contains("Introduzca un Lugar", lstMensajes)
        Dim dr = f.ConsultarSql("SELECT numID, nCdCliente, nCdEvento, IdEtapa, sLugar FROM CRM_Eventos WHERE strNombreCliente='BODA GARCIA'").Rows
        ' The first try without a place created no event, so there is exactly one.
        Assert.Equal(1, dr.Count)
        ' Customer 904, event type 7, stage 3 and the place typed on the second try.
        Assert.Equal({"904", "7", "3", "FINCA EL OLIVO"}, {CStr(dr(0)(1)), CStr(dr(0)(2)), CStr(dr(0)(3)), CStr(dr(0)(4))})
        ' The order tied to the event (numIdEvento equals the event's numID, note equals the event
        ' name) is for NOVIOS GARCIA and its load order holds only MESA.
        Assert.Equal({"NOVIOS GARCIA|904|MESA"}, f.ConsultarSql("SELECT c.strNomCliente, c.numCdCliente, l.strReferencia FROM PedClientes c INNER JOIN OrdenesCargaEAN l ON l.strNumPedido=c.strNumPedido " &
                                                                  "WHERE c.numIdEvento=@p0 AND c.strObserva='BODA GARCIA'", dr(0)(0)).Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1) & "|" & r(2)))
    End Sub

    ' 'Control de Eventos' > Envíos > Nuevo Evento: el material alquilado pasa a un evento nuevo; un fin anterior al inicio se
    ' avisa, y el fin elegido queda en el evento y en la entrega de su pedido.
    <Fact>
    Public Sub EnviarMaterialAUnEventoNuevoGuardaSuFechaFin()
        Dim f = programa.Funciones
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main: fechas dd/MM/yyyy en el SQL
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strSeriePed, strRegiIva, numTipoIva) VALUES (906, 'FERIAS PEREZ', 'A', 'General', 1)")
        f.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (8, 'FERIA')")
        f.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion) VALUES (4, 4, 'EN CURSO', 2)")
        Dim objGoogle = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario")
        If objGoogle.cboCalendarioSeleccionado Is Nothing Then objGoogle.cboCalendarioSeleccionado = New ComboBox
        CrearPedidoAlquiler("AV-ENV", "SILLA", 1)
        ' The AV-ENV SILLA unit is out (1 out, nothing returned), so it can be moved to another
        ' event.
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, strEan) " &
                           "VALUES (@p0, 'AV-ENV', 'SILLA', 'SILLA', 1, 1, 0, 1, 0, '1000001')", f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        Dim lstMensajes As New List(Of String)
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "btnEventosActivos_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.OfType(Of frmControlEventos)().Single()
        ' The lbl4 handler brings up the list searched below for AV-ENV.
        Llamar(frm, "lbl4_Click", frm, EventArgs.Empty)
        Dim vEventos = CType(Miembro(frm, "grdEventosView"), DevExpress.XtraGrid.Views.Base.ColumnView)
        vEventos.FocusedRowHandle = vEventos.LocateByValue("strNumPedido", "AV-ENV")
        ' Opens the send control for the focused AV-ENV row.
        Llamar(frm, "grdEventosView_ItemClick", Nothing, Nothing)
        Dim ctlEnvio = Miembro(frm, "CtlEnviarMaterialAlquilado1")
        ' Only the first row of the rented material is ticked for sending.
        CType(Miembro(ctlEnvio, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Base.ColumnView).SetRowCellValue(0, "bolSelected", True)
        ' Page 1 of the frame holds the new-event fields filled next.
        Miembro(ctlEnvio, "NavigationFrame1").SelectedPageIndex = 1
        ctlEnvio.slueEvento.EditValue = 8
        ctlEnvio.slueGrupos.EditValue = 4
        ctlEnvio.slueCliente.ShowPopup()
        Dim vCli = CType(Miembro(ctlEnvio, "slueViewNombre"), DevExpress.XtraGrid.Views.Grid.GridView)
        vCli.FocusedRowHandle = vCli.LocateByValue("numCdCliente", 906)
        ' Closing the popup commits 906 as the event's customer.
        ctlEnvio.slueCliente.ClosePopup()
        ctlEnvio.slueUsuario.EditValue = 1
        CType(Miembro(ctlEnvio, "txtNombre"), Control).Text = "FERIA DEL LIBRO"
        CType(Miembro(ctlEnvio, "txtEspacio"), Control).Text = "PARQUE"
        Miembro(ctlEnvio, "ccDeFecha").EditValue = New Date(2027, 6, 20)
        ' An end date of 18 June, before the start of 20 June, must be refused.
        Miembro(ctlEnvio, "ccAFecha").EditValue = New Date(2027, 6, 18)
        ' No is the answer to the dialogs of this refused try.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.No, lstMensajes)
        Llamar(frm, "CtlEnviarMaterialAlquilado1_ClickAceptar")
        tmr.Stop()
        Assert.Contains("La Fecha de Inicio no puede ser Mayor", lstMensajes)
        ' 22 June is a valid end, two days after the start.
        Miembro(ctlEnvio, "ccAFecha").EditValue = New Date(2027, 6, 22)
        tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Llamar(frm, "CtlEnviarMaterialAlquilado1_ClickAceptar")
        tmr.Stop()
        frm.Close()
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        frmP.MdiChildren.OfType(Of frmCRM)().Single().Close()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("bNoActivatedForm").SetValue(Nothing, False)
        Dim dr = f.ConsultarSql("SELECT e.fFechaEvento, e.fFechaEventoFin, p.fecFechaEntrega FROM CRM_Eventos e INNER JOIN PedClientes p ON p.numIdEvento=e.numID WHERE e.strNombreCliente='FERIA DEL LIBRO'").Rows
        ' The event keeps start 20 and end 22, and the order's delivery date takes the end date,
        ' 22.
        Assert.Equal({New Date(2027, 6, 20), New Date(2027, 6, 22), New Date(2027, 6, 22)}, {CDate(dr(0)(0)), CDate(dr(0)(1)), CDate(dr(0)(2))})
    End Sub

    ' Recalcular el almacén cuenta la orden de reparación pendiente que 'Enviar al S.A.T.' crea sin código EAN.
    <Fact>
    Public Sub RecalcularCuentaLaOrdenDeReparacionSinEan()
        Dim f = programa.Funciones
        ' A pending repair order for CABLE without any unit code.
        f.ExecuteSql("INSERT INTO OrdenReparacion (strNumOrden, numCdAlmacen, strReferencia, strEstado) VALUES ('OR-CABLE', 1, 'CABLE', 'Pendiente')")
        Using frm As New frmAlmacen
            frm.Show()
            ' Recalculating warehouse 1 must count that order.
            Llamar(frm, "aceRecalcular_Click", frm, EventArgs.Empty)
        End Using
        ' CABLE's repair count becomes 1 from the code-less order alone.
        Assert.Equal(1.0, CDbl(f.ConsultarSql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='CABLE'").Rows(0)(0)))
    End Sub

    ' 'Enviar al S.A.T.' del almacén, contestando Sí, crea la orden de reparación pendiente, la cuenta en el almacén y la abre en el S.A.T.
    <Fact>
    Public Sub EnviarAlSatCreaLaOrdenDeReparacionYLaAbre()
        ' Every message box found on a tick is answered Yes, including the send-to-repair
        ' question.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frmMsg In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                     frmMsg.DialogResult = DialogResult.Yes
                                 Next
                             End Sub
        tmr.Start()
        ' The SAT window opens as an MDI child of the global main window, which must be an MDI
        ' container for that.
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).IsMdiContainer = True ' la ventana principal, como al iniciar
        Using frm As New frmAlmacen
            frm.Show()
            Dim vista = CType(Miembro(frm, "grdArtiView"), DevExpress.XtraGrid.Views.Grid.GridView)
            ' Focuses the MESA row, the article to be sent.
            vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia")) = "MESA")
            Llamar(frm, "aceSat_Click", frm, EventArgs.Empty)
        End Using
        tmr.Stop()
        Dim f = programa.Funciones
        Dim dr = f.ConsultarSql("SELECT strNumOrden, strEstado, strIdOperario FROM OrdenReparacion WHERE strReferencia='MESA'").Rows
        ' Exactly one repair order for MESA.
        Assert.Equal(1, dr.Count)
        ' The order starts pending and is signed with the test program's user.
        Assert.Equal({"Pendiente", "Administrador"}, {CStr(dr(0)(1)), CStr(dr(0)(2))})
        ' The new order is counted in MESA's repairs in warehouse 1.
        Assert.Equal(1.0, CDbl(f.ConsultarSql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='MESA'").Rows(0)(0)))
        ' Single proves that the SAT window opened. Closing it keeps other tests from finding it
        ' among the MDI children.
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.OfType(Of frmSAT)().Single().Close()
    End Sub
End Class
