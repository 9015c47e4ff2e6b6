Imports System.Data.SqlClient
Imports Funciones
Imports System.Windows.Forms
Imports Xunit

' Disponibilidad del material de alquiler que reservan las líneas de los documentos (clsDisponibilidad) y las pantallas que la consultan.
Public Class DisponibilidadTests
    Implements IClassFixture(Of ProgramaPrueba)

    Private ReadOnly objF As New clsFunciones()
    Private ReadOnly objD As New clsDisponibilidad()
    Private ReadOnly fec1 As New Date(2027, 3, 1), fec3 As New Date(2027, 3, 3), fec4 As New Date(2027, 3, 4)

    Public Sub New(servidor As ProgramaPrueba)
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

    ' La disponibilidad de una línea (ctlDisponibilidad de las pantallas de documentos): True, que estas leen como "no
    ' disponible", sólo si algún día de sus fechas falta.
    <Fact>
    Public Sub LaDisponibilidadDeUnaLineaAvisaSoloSiFaltaAlgunDia()
        ReservarDosPedidos("PALET")
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Dim bControl = objConfi.struConfiGeneral.ControlDisponibilidad
        objConfi.struConfiGeneral.ControlDisponibilidad = True
        Try
            Dim ctlD As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("ctlDisponibilidad"))
            ctlD.CrearColumnnasDisponibilidadReferencia()
            Assert.False(CBool(ctlD.AnalizarDisponibilidadReferencia("PALET", fec1, fec1, 0)))
            Assert.True(CBool(ctlD.AnalizarDisponibilidadReferencia("PALET", fec1, fec4, 0)))
        Finally
            objConfi.struConfiGeneral.ControlDisponibilidad = bControl
        End Try
    End Sub

    ' Dos pedidos de alquiler con cabecera (evento BODA) que el día 3 piden 6 de un stock de 5, y la pantalla que abre la cinta.
    Private Function FaltaEnPedidos(sRef As String, sBoton As String) As Form
        objF.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion) VALUES (@p0, @p0)", sRef)
        ReservarDosPedidos(sRef)
        For Each o In {New Object() {sRef & "-1", fec1, fec3}, New Object() {sRef & "-2", fec3, fec4}}
            objF.EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, strNomCliente, strObserva, bolAlquiler, fecFecha, fecFechaSolicitud, fecFechaEntrega) VALUES (@p0, 'CLIENTE', 'BODA', 1, @p1, @p1, @p2)", o)
        Next
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, sBoton, Nothing, Nothing)
        Application.DoEvents()
        Return frmP.ActiveMdiChild
    End Function

    Private Shared Function Columna(vista As Object, sCampo As String) As List(Of String)
        Return Enumerable.Range(0, CInt(vista.RowCount)).Select(Function(i) CStr(vista.GetRowCellValue(i, sCampo))).Where(Function(s) s <> "").ToList()
    End Function

    ' 'Disponibilidad de Material': con las fechas al revés avisa; elegida la referencia, una fila por día con stock, pedidas y
    ' disponibles del almacén; al pulsar el día que falta, el panel lista sus pedidos.
    <Fact>
    Public Sub LaDisponibilidadDeUnaReferenciaDaUnaFilaPorDia()
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = CType(FaltaEnPedidos("FOCO", "btnDisponibilidad_ItemClick"), frmDisponibilidadMultiAlmacen)
        frm.dtFin.EditValue = fec1
        frm.dtInicio.EditValue = fec4
        frm.slueRef.ShowPopup()
        Dim vRef = frm.slueRefView
        vRef.FocusedRowHandle = Enumerable.Range(0, vRef.RowCount).First(Function(i) CStr(vRef.GetRowCellValue(i, "strReferencia")) = "FOCO")
        frm.slueRef.ClosePopup()
        frm.dtInicio.EditValue = fec1
        frm.dtFin.EditValue = fec4
        Llamar(frm, "cmdFiltrar_Click", frm, EventArgs.Empty)
        Dim vista = CType(Ctl(frm, "grdDisponibilidadView"), DevExpress.XtraGrid.Views.Grid.GridView)
        Assert.Equal(4, vista.RowCount)
        Dim nDia3 = Enumerable.Range(0, 4).Single(Function(i) CDate(vista.GetRowCellValue(i, "fecFechaDia")) = fec3)
        Assert.Equal({5.0, 6.0, -1.0}, {"nStockAlma1", "nPedidas1", "nCtdDisAlma1"}.Select(Function(c) CDbl(vista.GetRowCellValue(nDia3, c))))
        Assert.Equal(2.0, CDbl(vista.GetRowCellValue(Enumerable.Range(0, 4).Single(Function(i) CDate(vista.GetRowCellValue(i, "fecFechaDia")) = fec1), "nCtdDisAlma1")))
        vista.FocusedRowHandle = nDia3
        Llamar(frm, "grdDisponibilidadView_RowClick", vista, Nothing)
        Assert.Equal({"FOCO-1", "FOCO-2"}, Columna(Ctl(Ctl(frm, "CtlDispoInfoDocus1"), "GridPedidosView"), "strNumPedido").OrderBy(Function(s) s))
        tmr.Stop()
        frm.Close()
        Assert.Contains("La Fecha de Inicio NO Puede ser Mayor que la Fecha Fin", lstMensajes)
    End Sub

    ' Con el ratón: Filtrar muestra las columnas del almacén bajo su banda, con la cabecera de dos filas (bandas y columnas) y
    ' cada título entero, no las 133 columnas del diseño ("…").
    <Fact>
    Public Sub LaDisponibilidadMuestraSusCabecerasYBandas()
        Dim frm = CType(FaltaEnPedidos("TARIMA", "btnDisponibilidad_ItemClick"), frmDisponibilidadMultiAlmacen)
        frm.slueRef.ShowPopup()
        Dim vRef = frm.slueRefView
        vRef.FocusedRowHandle = Enumerable.Range(0, vRef.RowCount).First(Function(i) CStr(vRef.GetRowCellValue(i, "strReferencia")) = "TARIMA")
        frm.slueRef.ClosePopup()
        frm.dtFin.EditValue = fec4
        frm.dtInicio.EditValue = fec1
        Dim btn = CType(Ctl(frm, "cmdFiltrar"), Control)
        Clic(btn, btn.Width \ 2, btn.Height \ 2)
        Esperar()
        Dim g = Rejilla(Ctl(frm, "grdDisponibilidad"))
        Assert.Equal({"Fecha", " ", "Dispo.", "Stock", "Presupuestadas", "Pedidas", "Alquiladas", "Pedidas Prov.", "Alq. Prov.", "S.A.T.", "Perdido"}, g.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
        Assert.Equal(46, g.ColumnHeadersHeight)
        Assert.All(g.Columns.Cast(Of DataGridViewColumn)(), Sub(c) Assert.True(TextRenderer.MeasureText(c.HeaderText, g.Font).Width <= c.Width, c.HeaderText))
        frm.Close()
    End Sub

    ' Con los almacenes 1, 3 y 13 (el 2 se borró; el 13 pasa de los 12 grupos de columnas), elegida la referencia cada
    ' almacén sale en la banda de su código: el 3 con su nombre y su stock; la del 2, que no existe, no se ve.
    <Fact>
    Public Sub LaDisponibilidadPoneCadaAlmacenEnLaBandaDeSuCodigo()
        objF.EjecutarSqlParam("INSERT INTO Almacenes (numCdAlmacen, strNomAlmacen) VALUES (3, 'NAVE SUR'), (13, 'NAVE TRECE')")
        objF.EjecutarSqlParam("CREATE TABLE Almacen3 (IdArticulo nvarchar(50) NOT NULL PRIMARY KEY, numStock money NULL, nReparaciones real NULL, nAgendaPend real NULL)")
        objF.EjecutarSqlParam("INSERT INTO Almacen3 (IdArticulo, numStock) VALUES ('BIOMBO', 4)")
        Try
            Dim frm = CType(FaltaEnPedidos("BIOMBO", "btnDisponibilidad_ItemClick"), frmDisponibilidadMultiAlmacen)
            frm.dtFin.EditValue = fec4
            frm.dtInicio.EditValue = fec1
            frm.slueRef.ShowPopup()
            Dim vRef = frm.slueRefView
            vRef.FocusedRowHandle = Enumerable.Range(0, vRef.RowCount).First(Function(i) CStr(vRef.GetRowCellValue(i, "strReferencia")) = "BIOMBO")
            frm.slueRef.ClosePopup()
            Dim vista = Ctl(frm, "grdDisponibilidadView")
            Assert.Equal(4, CInt(vista.RowCount))
            Assert.Equal("NAVE SUR", CStr(vista.Bands("Almacen3").Caption))
            Assert.False(CBool(vista.Bands("Almacen2").Visible))
            Assert.All(Enumerable.Range(0, 4), Sub(i) Assert.Equal(4.0, CDbl(vista.GetRowCellValue(i, "nStockAlma3"))))
            frm.Close()
        Finally
            objF.EjecutarSqlParam("DELETE FROM Almacenes WHERE numCdAlmacen IN (3, 13)")
            objF.EjecutarSqlParam("DROP TABLE Almacen3")
        End Try
    End Sub

    ' 'Faltas de Material en Eventos': de pedidos, las líneas del día que falta agrupadas por evento; pulsada una, sus pedidos del día.
    <Fact>
    Public Sub LasFaltasEnEventosListanLosPedidosDelDiaQueFalta()
        Dim frm = FaltaEnPedidos("ATRIL", "btnFaltasDispo_ItemClick")
        Dim vista = Ctl(frm, "GridDetallesView")
        Assert.DoesNotContain("ATRIL-1", Columna(vista, "strNumPedido"))
        Ctl(frm, "chkPedidos").Checked = True
        Dim lstPedidos = Columna(vista, "strNumPedido").Where(Function(s) s.StartsWith("ATRIL")).ToList()
        Assert.Equal({"ATRIL-1", "ATRIL-2"}, lstPedidos.OrderBy(Function(s) s))
        vista.FocusedRowHandle = vista.LocateByValue("strNumPedido", "ATRIL-2")
        Llamar(frm, "GridDetallesView_RowClick", vista, Nothing)
        Assert.Equal(2, Columna(Ctl(Ctl(frm, "CtlDispoInfoDocus1"), "GridPedidosView"), "strNumPedido").Count)
        frm.Close()
    End Sub

    ' Con el ratón: Contraer Rejilla cierra los grupos (de cada evento queda su fila de grupo); el botón de la fila de grupo
    ' de un evento lo abre de nuevo.
    <Fact>
    Public Sub LasFaltasEnEventosSeContraenYUnGrupoSeAbreConSuBoton()
        Dim frm = FaltaEnPedidos("BAFLE", "btnFaltasDispo_ItemClick")
        Dim chk = CType(Ctl(frm, "chkPedidos"), Control)
        Clic(chk, chk.Width \ 2, chk.Height \ 2)
        Esperar()
        Dim btn = CType(Ctl(frm, "cmdContraer"), Control)
        Clic(btn, btn.Width \ 2, btn.Height \ 2)
        Esperar()
        Dim vista = Ctl(frm, "GridDetallesView")
        Dim g = Rejilla(Ctl(frm, "GridDetalles"))
        Dim lEventos = Enumerable.Range(0, CInt(vista.RowCount)).Select(Function(i) CStr(vista.GetRowCellValue(i, "strObserva"))).ToList()
        Assert.Equal(lEventos.Distinct().Count(), g.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Visible AndAlso r.Height = g.RowTemplate.Height))
        Assert.Equal(lEventos.Distinct().Count(), g.Rows.Cast(Of DataGridViewRow)().Count(Function(r) r.Visible))
        Clic(g, g.RowHeadersWidth + 8, g.GetRowDisplayRectangle(0, False).Y + g.RowTemplate.Height \ 2)
        Esperar()
        Dim nBoda = lEventos.Where(Function(s) s = lEventos(0)).Count()
        Assert.True(nBoda > 1)
        Assert.All(g.Rows.Cast(Of DataGridViewRow)().Take(nBoda), Sub(r) Assert.True(r.Visible))
        Assert.Equal(2 * g.RowTemplate.Height, g.Rows(0).Height)
        frm.Close()
    End Sub

    ' 'Faltas de Material en Pedidos': fechas al revés avisan; filtrado, una fila por referencia y mes con lo pedido cada día, y
    ' al pulsar un día los pedidos que lo piden.
    <Fact>
    Public Sub LasFaltasEnPedidosSumanLoPedidoPorDia()
        Dim lstMensajes As New List(Of String)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = FaltaEnPedidos("PODIO", "bbFaltasMatPedidos_ItemClick")
        Ctl(frm, "dtDeFecha").EditValue = fec4
        Ctl(frm, "dtAFecha").EditValue = fec1
        Llamar(frm, "btnFiltrar_Click", frm, EventArgs.Empty)
        Ctl(frm, "dtDeFecha").EditValue = fec1
        Ctl(frm, "dtAFecha").EditValue = fec4
        Llamar(frm, "btnFiltrar_Click", frm, EventArgs.Empty)
        Dim vista = Ctl(frm, "grdResumenRefView")
        Dim nFila = CInt(vista.LocateByValue("strReferencia", "PODIO"))
        Assert.Equal({5.0, 3.0, 6.0, 3.0}, {"numStock", "numDia1", "numDia3", "numDia4"}.Select(Function(c) CDbl(vista.GetRowCellValue(nFila, c))))
        Llamar(frm, "grdResumenRefView_RowCellClick", vista, New DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs(nFila, vista.Columns("numDia3"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Assert.Equal({"PODIO-1", "PODIO-2"}, Columna(Ctl(frm, "grdInfoPedidosView"), "strNumPedido"))
        tmr.Stop()
        frm.Close()
        Assert.Contains("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", lstMensajes)
    End Sub
End Class
