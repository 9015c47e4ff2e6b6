Imports System.Reflection
Imports Xunit

' Almacén de alquiler: stock por códigos EAN, órdenes de carga (clsOrdenCarga) y devolución por lector.
Public Class AlquilerTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly programa As ProgramaPrueba

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        Dim f = programa.Funciones
        If f.ConsultarSql("SELECT strReferencia FROM Articulos WHERE strReferencia='SILLA'").Rows.Count > 0 Then Exit Sub
        For Each a In {({"SILLA", "0", "10"}), ({"MESA", "0", "25"}), ({"CABLE", "1", "2"}), ({".", "0", "0"})}
            f.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numCoste, bolConfirCantLaser, bolGenerico, bolInactivo, bolCompraVenta, nCdTipoEvento, " &
                               "bolNoPasarOrdenCarga, bolSubAlquiler, bolRevision) VALUES (@p0, @p0, @p1, @p2, 0, 0, 0, 0, 0, 0, 0)", a(0), CDbl(a(2)), a(1) = "1")
            f.EjecutarSqlParam("INSERT INTO Almacen1 (numIdAlmacen, IdArticulo, numStock, numAlquiladasVen, nDisponibleEans) VALUES (1, @p0, 3, 0, 3)", a(0))
        Next
        For i = 1 To 3
            f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strEan, strReferencia, strDescripcion, numStock, numCoste, numCdAlmacen, bolConfirCantLaser) VALUES (@p0, @p1, 'SILLA', 'SILLA', 1, 10, 1, 0)", i, "100000" & i)
        Next
    End Sub

    Private Shared Function Miembro(obj As Object, sNombre As String) As Object
        Dim t = obj.GetType()
        Const flags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim p = t.GetProperty(sNombre, flags)
        Return If(p IsNot Nothing, p.GetValue(obj), t.GetField(sNombre, flags).GetValue(obj))
    End Function

    Private Sub CrearPedidoAlquiler(sNumPedido As String, ParamArray aLineas() As Object)
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, strNomCliente, strObserva, bolAlquiler, fecFecha) VALUES (@p0, 'CLIENTE', 'BODA', 1, @p1)", sNumPedido, Today)
        For i = 0 To aLineas.Length - 1 Step 2
            f.EjecutarSqlParam("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin, strLote) " &
                               "VALUES (@p0, @p1, @p2, @p2, 1, @p3, 0, @p4, @p4, '')", f.ContadorPorMaximo("ConPedClientes", "nIdConPedCliente"), sNumPedido, aLineas(i), aLineas(i + 1), Today)
        Next
    End Sub

    ' J131: Almacén > Utilidades 'Almacén de Artículos' con códigos EAN abre el almacén con los artículos de unidades y su stock.
    <Fact>
    Public Sub ElAlmacenEanListaLosArticulosDeUnidadesConSuStock()
        Using frm As New frmAlmacenEAN2
            frm.Show()
            frm.CargarEanReferencia(False)
            Dim vista = CType(Miembro(frm, "grdArtiView"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim aRefs = Enumerable.Range(0, vista.RowCount).Select(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia"))).ToList()
            Assert.Contains("SILLA", aRefs)
            Assert.DoesNotContain("CABLE", aRefs)
            Assert.Equal(3.0, CDbl(vista.GetRowCellValue(aRefs.IndexOf("SILLA"), "numStock")))
        End Using
    End Sub

    ' La orden de carga de un pedido de alquiler: una línea por unidad, una sola con la cantidad para los de 'Confirmar Cantidad',
    ' sin la referencia "."; al completarla otra vez no repite lo que ya tiene y al quitar se borran unidades sin leer.
    <Fact>
    Public Sub LaOrdenDeCargaTieneUnaLineaPorUnidadYUnaPorCantidadConfirmada()
        CrearPedidoAlquiler("PA-1", "SILLA", 3, "CABLE", 20, ".", 1)
        Dim objOrden As New clsOrdenCarga
        objOrden.CrearOrdenCargaEAN("PA-1")
        objOrden.CrearOrdenCargaEAN("PA-1")
        Dim dt = programa.Funciones.ConsultarSql("SELECT strReferencia, COUNT(*) AS n, SUM(numCantidad) AS c, MIN(strEan) AS e FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' GROUP BY strReferencia ORDER BY strReferencia")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal({"CABLE", "1", "20", "FALTA"}, {dt.Rows(0)(0), dt.Rows(0)(1), dt.Rows(0)(2), dt.Rows(0)(3)}.Select(Function(o) CStr(o)).ToArray())
        Assert.Equal({"SILLA", "3", "3"}, {dt.Rows(1)(0), dt.Rows(1)(1), dt.Rows(1)(2)}.Select(Function(o) CStr(o)).ToArray())

        objOrden.EliminarReferenciaOrdenCarga("SILLA", 2, "PA-1", 1)
        objOrden.DisminuirRefPorCantidadOrdenCarga("CABLE", 5, "PA-1", 1)
        Assert.Equal(1, programa.Funciones.ConsultarSql("SELECT numID FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' AND strReferencia='SILLA'").Rows.Count)
        Assert.Equal(15.0, CDbl(programa.Funciones.ConsultarSql("SELECT numCantidad FROM OrdenesCargaEAN WHERE strNumPedido='PA-1' AND strReferencia='CABLE'").Rows(0)(0)))
    End Sub

    ' J134: 'Devolución Masiva' lista lo que está fuera y, al leer el código de una unidad, la devuelve al almacén.
    <Fact>
    Public Sub LaDevolucionMasivaDevuelveLaUnidadLeida()
        CrearPedidoAlquiler("PA-2", "SILLA", 1)
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-2', 'SILLA', 'SILLA', 1, 1, 1, 1, 0, 0, 0, '1000002', 0, 0, 0, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        f.ExecuteSql("UPDATE Almacen1 SET numAlquiladasVen=1, nDisponibleEans=2 WHERE IdArticulo='SILLA'")
        Using frm As New frmOrdenCargaEANEntrada
            frm.Show()
            Dim vista = CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            Dim nPendientes = vista.RowCount
            Assert.True(nPendientes > 0)
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000002"
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Assert.Equal(nPendientes - 1, vista.RowCount)
        End Using
        Dim dr = f.ConsultarSql("SELECT numSalidas, numDevueltas, strIdOperarioDev FROM OrdenesCargaEAN WHERE strNumPedido='PA-2'").Rows(0)
        Assert.Equal({0, 1}, {CInt(dr(0)), CInt(dr(1))})
        Assert.Equal("Administrador", dr(2))
        Assert.Equal(0.0, CDbl(f.ConsultarSql("SELECT numAlquiladasVen FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)(0)))
    End Sub

    ' J135: 'Artículos en Revisión' lista las unidades devueltas a revisar; leer una la deja disponible, y un código que no está en revisión no cambia nada.
    <Fact>
    Public Sub AlLeerUnaUnidadEnRevisionQuedaDisponible()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-3', 'SILLA', 'SILLA', 1, 1, 1, 0, 1, 1, 1, '1000003', 0, 0, 1, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        f.ExecuteSql("UPDATE Almacen1 SET numEnRevision=1, nDisponibleEans=2 WHERE IdArticulo='SILLA'")
        Using frm As New frmOrdenCargaEANRevision
            frm.Show()
            Llamar(frm, "frmOrdenCargaEANEntrada_Activated", frm, EventArgs.Empty)
            Dim vista = CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView)
            Assert.Equal(1, vista.RowCount)
            For Each sEan In {"1000001", "1000003"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
        End Using
        Assert.Equal(0, CInt(f.ConsultarSql("SELECT numEnRevision FROM OrdenesCargaEAN WHERE strEan='1000003'").Rows(0)(0)))
        Dim dr = f.ConsultarSql("SELECT numEnRevision, nDisponibleEans FROM Almacen1 WHERE IdArticulo='SILLA'").Rows(0)
        Assert.Equal({0.0, 3.0}, {CDbl(dr(0)), CDbl(dr(1))})
    End Sub

    ' J136: 'Avisos Envíos S.A.T.': leer el código de una unidad alquilada la marca para enviarla al S.A.T. al volver.
    <Fact>
    Public Sub LeerUnaUnidadAlquiladaLaAvisaParaElSat()
        Dim f = programa.Funciones
        CrearPedidoAlquiler("PA-4", "SILLA", 1)
        f.EjecutarSqlParam("INSERT INTO OrdenesCargaEAN (numID, strNumPedido, strReferencia, strDescripcion, numCdAlmacen, numCantidad, numLeidos, numSalidas, numDevueltas, numEnRevision, " &
                           "numUltimasDev, strEan, bolConfirCantLaser, bolSubAlquiler, bolRevision, bolAvisoEnvioSat, bAñadido) VALUES (@p0, 'PA-4', 'SILLA', 'SILLA', 1, 1, 1, 1, 0, 0, 0, '1000001', 0, 0, 0, 0, 0)",
                           f.ContadorPorMaximo("OrdenesCargaEAN", "numID"))
        Using frm As New frmEntradaEanSat
            frm.Show()
            CType(Miembro(frm, "txtCodBarras"), Control).Text = "1000001"
            Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Assert.Equal(1, CType(Miembro(frm, "GridAlquiladoView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        End Using
        Assert.True(CBool(f.ConsultarSql("SELECT bolAvisoEnvioSat FROM OrdenesCargaEAN WHERE strNumPedido='PA-4'").Rows(0)(0)))
    End Sub

    ' J140: 'Traspaso entre Almacenes': el código leído queda preparado hacia el almacén de destino; uno que no existe solo se avisa.
    <Fact>
    Public Sub ElCodigoLeidoQuedaPreparadoParaElAlmacenDeDestino()
        Dim f = programa.Funciones
        f.ExecuteSql("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (2, 'NAVE 2')")
        Llamar(New frmAuxiliar, "CrearTablaAlmacen", 2)
        Using frm As New frmIntercambioAlma
            frm.Show()
            CType(Miembro(frm, "slueDestino"), DevExpress.XtraEditors.SearchLookUpEdit).EditValue = 2
            For Each sEan In {"1000003", "999"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
            Assert.Contains("El Código de Barras 999 No Existe", CType(Miembro(frm, "lstAvisosAuto").Items, IEnumerable).Cast(Of Object).Select(Function(o) o.ToString()))
        End Using
        Dim dr = f.ConsultarSql("SELECT strEan, numOrigen, numDestino, strDestino, numCantidad FROM TraspasoAlmacenes_Info").Rows
        Assert.Equal(1, dr.Count)
        Assert.Equal({"1000003", "1", "2", "NAVE 2", "1"}, dr(0).ItemArray.Select(Function(o) CStr(o)).ToArray())
        Assert.Equal(1, f.ConsultarSql("SELECT IdArticulo FROM Almacen2 WHERE IdArticulo='SILLA'").Rows.Count)
    End Sub

    ' J138: 'Notas Almacén': una nota de varios días guarda una por día y avisa al control de material alquilado.
    <Fact>
    Public Sub UnaNotaDeTresDiasGuardaUnaPorDiaYAvisaAlControl()
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        Using frm As New frmNotasAlquier
            frm.Show()
            CType(Miembro(frm, "dtFechaA"), DevExpress.XtraEditors.DateEdit).EditValue = Today.AddDays(2)
            CType(Miembro(frm, "memNotas"), Control).Text = "REVISAR FOCOS"
            CType(Miembro(frm, "cmdAceptarNota"), Button).PerformClick()
            Assert.Equal(3, CType(Miembro(frm, "grdNotasView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount)
        End Using
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        Dim f = programa.Funciones
        Dim dt = f.ConsultarSql("SELECT fecFecha, strUsuario FROM NotasAlquier WHERE memNotas='REVISAR FOCOS' ORDER BY fecFecha")
        Assert.Equal({Today, Today.AddDays(2)}, {CDate(dt.Rows(0)(0)), CDate(dt.Rows(2)(0))})
        Assert.Equal("Administrador", dt.Rows(0)(1))
        Assert.Equal(1, f.ConsultarSql("SELECT numId FROM ControlAlquiler WHERE sTipoDocumento='Notas Alquiler'").Rows.Count)
    End Sub

    ' J139: 'Inventario Almacén': cada código leído entra una vez en el inventario con la fecha de hoy; uno desconocido no entra.
    <Fact>
    Public Sub ElInventarioApuntaCadaCodigoLeidoUnaVez()
        Using frm As New frmInvenCodBar
            frm.Show()
            For Each sEan In {"1000002", "1000002", "999"}
                CType(Miembro(frm, "txtCodBarras"), Control).Text = sEan
                Llamar(frm, "txtCodBarras_KeyDown", frm, New KeyEventArgs(Keys.Enter))
            Next
        End Using
        Dim f = programa.Funciones
        Assert.Equal({"1000002"}, f.ConsultarSql("SELECT strEan FROM InventarioCodBar WHERE numCdAlmacen=1").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal(Today, CDate(f.ConsultarSql("SELECT fFechaInventario FROM Articulos_Ean WHERE strEan='1000002'").Rows(0)(0)))
    End Sub

    ' J147: 'Enviar al S.A.T.' del almacén, contestando Sí, crea la orden de reparación pendiente, la cuenta en el almacén y la abre en el S.A.T.
    <Fact>
    Public Sub EnviarAlSatCreaLaOrdenDeReparacionYLaAbre()
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frmMsg In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                     frmMsg.DialogResult = DialogResult.Yes
                                 Next
                             End Sub
        tmr.Start()
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).IsMdiContainer = True ' la ventana principal, como al iniciar
        Using frm As New frmAlmacen
            frm.Show()
            Dim vista = CType(Miembro(frm, "grdArtiView"), DevExpress.XtraGrid.Views.Grid.GridView)
            vista.FocusedRowHandle = Enumerable.Range(0, vista.RowCount).First(Function(i) CStr(vista.GetRowCellValue(i, "strReferencia")) = "MESA")
            Llamar(frm, "aceSat_Click", frm, EventArgs.Empty)
        End Using
        tmr.Stop()
        Dim f = programa.Funciones
        Dim dr = f.ConsultarSql("SELECT strNumOrden, strEstado, strIdOperario FROM OrdenReparacion WHERE strReferencia='MESA'").Rows
        Assert.Equal(1, dr.Count)
        Assert.Equal({"Pendiente", "Administrador"}, {CStr(dr(0)(1)), CStr(dr(0)(2))})
        Assert.Equal(1.0, CDbl(f.ConsultarSql("SELECT nReparaciones FROM Almacen1 WHERE IdArticulo='MESA'").Rows(0)(0)))
        CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).MdiChildren.OfType(Of frmSAT)().Single().Close()
    End Sub
End Class
