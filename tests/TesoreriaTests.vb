Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Tesorería: vencimientos de clientes, cajas, modelos fiscales y contabilidad.
Public Class TesoreriaTests
    Implements IClassFixture(Of ProgramaPrueba), IDisposable

    ''' <summary>
    ''' Shared fixture injected by xUnit; the tests reach the program's SQL helpers through its
    ''' Funciones object and load forms by type name from its assembly.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Collects the text of every message box answered by the Contestar timers; tests assert on its
    ''' contents or join it into a failure message, and it is shared by all tests of one instance.
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)
    ''' <summary>
    ''' Captured by the field initializer before the constructor switches the thread to es-ES, so
    ''' Dispose can put back whatever culture the test runner had.
    ''' </summary>
    Private ReadOnly culAnterior As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the culture is switched here and restored in
    ''' Dispose around every test, while the seeding below runs only while the Cajas table is still
    ''' empty.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        ' El programa corre en es-ES (Program.Main): fechas dd/MM/yyyy en el SQL que compone.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        ' An empty Cajas table is taken as an unseeded database, so the cash box, the two
        ' customers and their three receipts are inserted only once per fixture and later tests
        ' can rely on them.
        If Filas("SELECT numCodigo FROM Cajas").Rows.Count = 0 Then
            programa.Funciones.EjecutarSqlParam("INSERT INTO Cajas (numCodigo, strNombre, strCtaContable) VALUES (1, 'CAJA TIENDA', '570000001')")
            ' Assigns cash box 1 to user 1, so cash screens opened later have a current box.
            programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET numCdCaja=1 WHERE numIdUsuario=1")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strCtaContable) VALUES (801, 'TALLERES SUR', 'B11111111', '430000801'), (802, 'HOTEL NORTE', 'B22222222', '430000802')")
            ' Each row is receipt, customer, name, amount and pending amount; the third receipt
            ' has nothing pending, so it is stored as collected and not pending, which the
            ' Tesorería tests use to tell "all" from "pending".
            For Each o In {New Object() {"A-0001/1", 801, "TALLERES SUR", 121.0, 121.0}, New Object() {"A-0002/1", 802, "HOTEL NORTE", 242.0, 242.0}, New Object() {"A-0003/1", 801, "TALLERES SUR", 60.5, 0.0}}
                ' Parameters @p6 and @p7 are computed from the pending amount: 121 pending gives
                ' bolPendiente True and bolCobrado False, 0 pending gives the reverse; both dates
                ' share the one value in @p5.
                programa.Funciones.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolPendiente, bolCobrado, numCdFormaPago) VALUES (@p0, @p0, @p1, @p2, @p3, @p4, @p5, @p5, 'FACTURA ' + @p0, @p6, @p7, 1)", o(0), o(1), o(2), o(3), o(4), New Date(2026, 3, 15), o(4) <> 0, o(4) = 0)
            Next
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
    End Sub

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ''' <summary>
    ''' Reads strNumRecibo for every row index of the grid view in its current order and filter;
    ''' callers use IndexOf on the result as the row to focus, click or mark, so the list must be
    ''' taken after the view has been loaded or filtered.
    ''' </summary>
    Private Shared Function Recibos(ctlV As Object) As List(Of String)
        Return Enumerable.Range(0, CInt(ctlV.GridVtosViewT.RowCount)).Select(Function(i) CStr(ctlV.GridVtosViewT.GetRowCellValue(i, "strNumRecibo"))).ToList()
    End Function

    ' Tesorería > Tipos de IVA: Nuevo, la descripción y los porcentajes con decimales tecleados (5,5 y 0,6) y Validar dan de alta el tipo.
    <Fact>
    Public Sub TipoDeIvaConDecimalesSeDaDeAlta()
        ' The main form is reached through the frmPrincipal field of modInicio by reflection; it
        ' is swapped for the test and written back in the Finally block.
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        ' Answers message boxes with OK while the dialog flow runs and records their texts in
        ' lstMensajes.
        Dim tmrMensajes = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' A 100 ms poll drives the maintenance form, because the button click below is still
        ' running while the form is open; the tick works on it and then closes it so the click can
        ' return.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Only a visible frmAuxiliar counts, so an instance that is
                                 ' created but not yet shown is skipped until a later tick.
                                 Dim frm = Application.OpenForms.OfType(Of frmAuxiliar)().FirstOrDefault(Function(f) f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 ' Stopped before doing any work so a second tick cannot drive the
                                 ' same form twice while the nested clicks pump messages.
                                 tmr.Stop()
                                 Clicar(Ctl(frm, "aceNuevo")) ' deja el cursor en la descripción
                                 ' A pointer click inside the form's top-left corner followed by
                                 ' typing fills the description field, which has the cursor after
                                 ' Nuevo.
                                 Usuario(Puntero(frm, 10, 10), "type SUPERREDUCIDO_FR")
                                 For Each aCampo In {({"txtTpcIva", "5,5"}), ({"txtTpcRe", "0,6"})}
                                     Ctl(frm, aCampo(0)).Focus()
                                     ' End then BackSpace removes the last character of the field
                                     ' before the value is typed; the decimal comma is what the
                                     ' es-ES culture parses, so "5,5" must reach the database as
                                     ' 5.5.
                                     Usuario("key End BackSpace", "type " & aCampo(1))
                                 Next
                                 Clicar(Ctl(frm, "aceValidar"))
                                 ' Closing the form ends the modal loop and lets the click on
                                 ' btnTiposIva return to the Try block.
                                 frm.Close()
                             End Sub
        tmr.Start()
        Try
            ' Runs the button on the real main form held in the reflected field; the Finally block
            ' stops both timers and restores the field even if the click throws.
            Clicar(Ctl(campo.GetValue(Nothing), "btnTiposIva"))
        Finally
            tmr.Stop()
            tmrMensajes.Stop()
            campo.SetValue(Nothing, frmAnterior)
        End Try
        ' Exactly one row is expected, so an entry left over from a second run would also fail the
        ' count.
        Dim dt = Filas("SELECT numTpcIva, numTpcRe FROM TiposIva WHERE strDescripcion='SUPERREDUCIDO_FR'")
        Assert.Equal(1, dt.Rows.Count)
        ' Compared to 3 decimal places, which tolerates floating-point storage of 5.5 and 0.6.
        Assert.Equal(5.5, CDbl(dt.Rows(0)("numTpcIva")), 3)
        Assert.Equal(0.6, CDbl(dt.Rows(0)("numTpcRe")), 3)
    End Sub

    ' Tesorería Clientes (frmMain.btnTesoreria_ItemClick): todos los vencimientos y los pendientes.
    <Fact>
    Public Sub TesoreriaClientesMuestraVencimientos()
        ' The form is built directly by type name instead of through the main menu; the
        ' vencimientos control needs its table and label set before Show loads data.
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTesoreria"))
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        ' The arguments select the customer tables (receipts, banks, invoices and grouped
        ' receipts) and the captions; the supplier tests below reach the same control through the
        ' main form instead.
        ctlV.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.Show()
        Application.DoEvents()
        ' A-0003/1 has nothing pending but appears in the initial list, which therefore holds
        ' collected receipts as well as pending ones.
        Assert.Contains("A-0003/1", Recibos(ctlV))
        ' Calling the Pendientes handler directly refilters the grid; Recibos is read again
        ' afterwards because row positions change.
        Llamar(ctlV, "nbPendientes_ElementClick", Nothing, Nothing)
        Assert.DoesNotContain("A-0003/1", Recibos(ctlV))
        Assert.Contains("A-0001/1", Recibos(ctlV))
        ' The pending total shown must equal the database sum over receipts with an amount still
        ' pending that are not returned; returned receipts are excluded on the SQL side, so the
        ' grid must leave them out too for the sums to match.
        Assert.Equal(CDbl(Filas("SELECT SUM(numPendienteVto) FROM VtosClientes WHERE numPendienteVto<>0 AND bolDevolucion=0").Rows(0)(0)), CDbl(CType(ctlV.GridTesoreria.DataSource, DataTable).Compute("SUM(numPendienteVto)", "")))
        frm.Close()
    End Sub

    ' Tesorería Proveedores (frmMain.btnTesoreriaPro_ItemClick): los vencimientos de proveedores, sin vista de remesas; Pendientes deja los que faltan por pagar.
    <Fact>
    Public Sub TesoreriaProveedoresMuestraVencimientosPendientes()
        ' Supplier 701 and its two receipts are inserted by this test only; the first is wholly
        ' pending and the second has a pending amount of 0, so it is stored as paid.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre) VALUES (701, 'SONIDO PRO SL')")
        For Each o In {New Object() {"P-0001/1", 300.0, 300.0}, New Object() {"P-0002/1", 150.0, 0.0}}
            programa.Funciones.EjecutarSqlParam("INSERT INTO VtosProveedores (strNumRecibo, strNumFactura, numCdProveedor, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolPendiente, bolCobrado, numCdFormaPago) " &
                                                "VALUES (@p0, @p0, 701, 'SONIDO PRO SL', @p1, @p2, @p3, @p3, 'FACTURA ' + @p0, @p4, @p5, 1)", o(0), o(1), o(2), New Date(2026, 4, 10), o(2) <> 0, o(2) = 0)
        Next
        ' The screen is opened through the main form's ribbon handler, so it becomes an MDI child
        ' found by its caption.
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "btnTesoreriaPro_ItemClick", Nothing, Nothing)
        Application.DoEvents()
        ' Single fails if the handler opened no window or more than one with this caption.
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Text = "TESORERIA PROVEEDORES")
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        ' The remittance view button stays hidden for suppliers, unlike the customer screen.
        Assert.False(CBool(ctlV.nbRemesados.Visible))
        Assert.Contains("P-0002/1", Recibos(ctlV))
        Llamar(ctlV, "nbPendientes_ElementClick", Nothing, Nothing)
        Assert.Contains("P-0001/1", Recibos(ctlV))
        Assert.DoesNotContain("P-0002/1", Recibos(ctlV))
        ' A customer receipt seeded by the constructor must not leak into the supplier list.
        Assert.DoesNotContain("A-0001/1", Recibos(ctlV))
        frm.Close()
    End Sub

    ' El doble clic en el vencimiento de un proveedor (Tesorería Proveedores) abre Gestión Cajas en la página de cobros y
    ' pagos, que oculta las otras; su Aceptar se alcanza con el ratón y lo paga como pago a proveedor.
    <Fact>
    Public Sub VencimientoDeProveedorSePagaEnCajaConDobleClic()
        ' Supplier 702 gets a NIF and ledger account because paying its receipt in the cash screen
        ' needs them to post the entry.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, strNif, strCtaContable) VALUES (702, 'CARPAS NORTE SL', 'B70200000', '400000702')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO VtosProveedores (strNumRecibo, strNumFactura, numCdProveedor, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolPendiente, bolCobrado, numCdFormaPago) " &
                                            "VALUES ('P-0702/1', 'P-0702', 702, 'CARPAS NORTE SL', 90, 90, @p0, @p0, 'FACTURA P-0702', 1, 0, 1)", New Date(2026, 5, 10))
        ' OK is given to any message box, and its text is kept so it can be shown if the payment
        ' is missing.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Llamar(frmP, "btnTesoreriaPro_ItemClick", Nothing, Nothing)
        Application.DoEvents()
        Dim frmT = frmP.MdiChildren.Single(Function(x) x.Text = "TESORERIA PROVEEDORES")
        Dim vista As Object = Ctl(frmT, "CtlVencimientosII1").GridVtosViewT
        ' Position of the receipt in the current grid order, used as the row whose icon cell is
        ' clicked.
        Dim nFila = Recibos(Ctl(frmT, "CtlVencimientosII1")).IndexOf("P-0702/1")
        ' A real double click (count 2) on the imgVto cell of that row is what opens the cash
        ' management form.
        Clic(frmT, PuntoDeCelda(vista, nFila, "imgVto"), 2)
        ' The double click must have opened the cash form as a child of the main form; Single
        ' fails otherwise.
        Dim frmC = frmP.MdiChildren.Single(Function(x) x.Name = "frmGestionCajas")
        Dim cmdAceptar = CType(Ctl(frmC, "cmdCobroPago"), Control)
        ' Hit-testing the visible centre of the Aceptar button must return the button itself, so
        ' no other control or hidden page lies over it.
        Assert.Same(cmdAceptar, ControlEn(frmC, CentroVisible(cmdAceptar)))
        Clic(frmC, CentroVisible(cmdAceptar))
        tmr.Stop()
        Dim dt = Filas("SELECT numCodigo, bolCobro, numImporte FROM CajaMovi WHERE strNumRecibo='P-0702/1'")
        ' The messages collected so far become the failure text, which shows why no movement was
        ' written.
        Assert.True(dt.Rows.Count = 1, String.Join(" / ", lstMensajes))
        Dim dr = dt.Rows(0)
        ' The movement stores the supplier code 702, bolCobro 0 for a payment, and the full 90 of
        ' the receipt.
        Assert.Equal({702.0, 0.0, 90.0}, {CDbl(dr(0)), CDbl(dr(1)), CDbl(dr(2))})
        frmC.Close()
        frmT.Close()
    End Sub

    ' Gestión Cajas > Cobros / Pagos > Cobros, doble clic en el vencimiento de un cliente; cobrado por pagaré con su cuenta
    ' bancaria, Aceptar (pulsado con el ratón) rechaza un D.C. equivocado y acepta el correcto (2100 0418 45 0200051332).
    <Fact>
    Public Sub CobroPorPagareCompruebaLosDigitosDeControl()
        ' Receipt A-0152/1 belongs to customer 801 with 80 pending, which becomes the promissory
        ' note amount.
        programa.Funciones.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolPendiente, bolCobrado, numCdFormaPago) " &
                                            "VALUES ('A-0152/1', 'A-0152', 801, 'TALLERES SUR', 80, 80, @p0, @p0, 'FACTURA A-0152', 1, 0, 1)", New Date(2026, 5, 10))
        ' Adds the ledger account chosen later as the note's account, so the lookup editor has a
        ' row for it.
        programa.Funciones.EjecutarSqlParam("INSERT INTO SubCuentas (strCodigo, strTitulo) VALUES ('431000801', 'EFECTOS EN CARTERA')")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Opens the main window maximized; the cash form then opens inside it through the ribbon
        ' handler.
        Dim frmP = PrincipalMaximizada()
        Llamar(frmP, "btnGestionCajas_ItemClick", Nothing, Nothing)
        Dim frmC = frmP.MdiChildren.Single(Function(x) x.Name = "frmGestionCajas")
        ' Opens the Cobros / Pagos page by pressing its tab-strip item at its place on screen, not
        ' by setting the page index.
        PulsarEnPantalla(frmP, CType(Ctl(frmC, "TabMAIN"), Control).Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Cobros / Pagos"))
        PulsarEnPantalla(frmP, Ctl(Ctl(frmC, "nbCobros"), "Vista"))
        Dim ctlV As Object = Ctl(frmC, "CtlVencimientosII1")
        ' Double click on the icon cell of the customer receipt, found by its position in the
        ' current grid order.
        Clic(frmC, PuntoDeCelda(ctlV.GridVtosViewT, Recibos(ctlV).IndexOf("A-0152/1"), "imgVto"), 2)
        ' The payment method is chosen by the index of the text "Pagaré" in the combo's items, so
        ' the item text must match exactly.
        Ctl(frmC, "cboFormaPago").SelectedIndex = Ctl(frmC, "cboFormaPago").Properties.Items.IndexOf("Pagaré")
        Ctl(frmC, "fecEmisionDoc").EditValue = New Date(2026, 5, 1)
        Ctl(frmC, "fecVtoDoc").EditValue = New Date(2026, 6, 1)
        Ctl(frmC, "txtNumDoc").Text = "PAG-152"
        Ctl(frmC, "slueCtaDoc").EditValue = "431000801"
        Dim cmdAceptar = CType(Ctl(frmC, "cmdCobroPago"), Control)
        ' The first pass uses the check digits the form rejects and the second the accepted ones,
        ' with the other three parts of the account the same in both passes.
        For Each sDc In {"46", "45"}
            For Each a In {({"txtEntidad", "2100"}), ({"txtSucursal", "0418"}), ({"txtDc", sDc}), ({"txtCuenta", "0200051332"})}
                Ctl(frmC, a(0)).Text = a(1)
            Next
            ' Clicked through the button's visible centre, as a user would, on both passes.
            Clic(frmC, CentroVisible(cmdAceptar))
            ' After the rejected digits nothing may be written for the receipt; the second pass
            ' then writes the movement.
            If sDc = "46" Then Assert.Equal(0, Filas("SELECT numID FROM CajaMovi WHERE strNumRecibo='A-0152/1'").Rows.Count)
        Next
        tmr.Stop()
        ' Exactly one message must appear in the whole flow: the rejection of the bad account,
        ' with no other warning or confirmation.
        Assert.Equal({"La cuenta es incorrecta, revísela"}, lstMensajes.ToArray())
        ' The full 80 of the receipt must be booked in the movement's promissory note column.
        Assert.Equal(80.0, CDbl(Filas("SELECT numPagare FROM CajaMovi WHERE strNumRecibo='A-0152/1'").Rows(0)(0)))
        frmC.Close()
    End Sub

    ' Gestión Cajas (frmMain.btnGestionCajas_ItemClick): cobro en efectivo de un recibo pendiente.
    <Fact>
    Public Sub CajaCobraUnRecibo()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The form is shown directly, so its Activated handler is called by hand to run the set-up
        ' that activation normally does.
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmGestionCajas"))
        frm.Show()
        Llamar(frm, "frmGestionCajas_Activated", frm, EventArgs.Empty)
        Application.DoEvents()
        ' Pestaña Cobros (TabMAIN_Click lleva a Cobros).
        Ctl(frm, "TabMAIN").SelectedPageIndex = 1
        Llamar(frm, "TabMAIN_Click", frm, EventArgs.Empty)
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        Dim nFila = -1
        ' The loop keeps the last row that matches; -1 stays only if the receipt is missing from
        ' the grid, which the next assertion checks.
        For i = 0 To CInt(ctlV.GridVtosViewT.RowCount) - 1
            If CStr(ctlV.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) = "A-0002/1" Then nFila = i
        Next
        Assert.NotEqual(-1, nFila)
        ctlV.GridVtosViewT.FocusedRowHandle = nFila
        ' Clic y doble clic en el icono del vencimiento (la columna imgVto, que Cobros llama colimgSeleccion).
        Llamar(ctlV, "GridVtosViewT_RowCellClick", ctlV.GridVtosViewT, New DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs(nFila, ctlV.GridVtosViewT.Columns("imgVto"), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        Llamar(ctlV, "GridVtosViewT_DoubleClick", ctlV.GridVtosViewT, EventArgs.Empty)
        ' PerformClick is invoked by name because the control is typed as Object; the following
        ' DoEvents lets queued work finish before the database is read.
        CallByName(Ctl(frm, "cmdCobroPago"), "PerformClick", CallType.Method)
        Application.DoEvents()
        tmr.Stop()
        Dim dt = Filas("SELECT numImporte, numEfectivo, bolCobro, numAsiento, strNumRecibo FROM CajaMovi WHERE strNumRecibo='A-0002/1'")
        Assert.Equal(1, dt.Rows.Count)
        ' The 242 receipt is collected in full and all in cash.
        Assert.Equal(242.0, CDbl(dt.Rows(0)("numImporte")))
        Assert.Equal(242.0, CDbl(dt.Rows(0)("numEfectivo")))
        Assert.Equal(0.0, CDbl(Filas("SELECT numPendienteVto FROM VtosClientes WHERE strNumRecibo='A-0002/1'").Rows(0)(0)))
        Dim nAsiento = CInt(dt.Rows(0)("numAsiento"))
        Assert.NotEqual(0, nAsiento)
        ' The accounting entry must have two lines in XDiario, one for each side of the
        ' collection.
        Assert.Equal(2, Filas("SELECT ASIEN FROM XDiario WHERE ASIEN=@p0", nAsiento).Rows.Count)
        frm.Close()
    End Sub

    ' Modelo 303 (frmMain.btn303_ItemClick): IVA repercutido menos soportado por trimestre, en el año escrito.
    <Fact>
    Public Sub Modelo303CalculaIvaPorTrimestre()
        ' Each row is table, invoice number, date, base and VAT; sales VAT is 210 and 105 in the
        ' first quarter and 42 in the second, and purchase VAT is 84 in the first quarter and 63
        ' in the third.
        For Each o In {New Object() {"FacClientes", "V-303/1", New Date(2025, 2, 10), 1000.0, 210.0}, New Object() {"FacClientes", "V-303/2", New Date(2025, 3, 31), 500.0, 105.0}, New Object() {"FacClientes", "V-303/3", New Date(2025, 5, 4), 200.0, 42.0},
                                  New Object() {"FacProveedores", "C-303/1", New Date(2025, 1, 20), 400.0, 84.0}, New Object() {"FacProveedores", "C-303/2", New Date(2025, 8, 1), 300.0, 63.0}}
            ' The table name is joined into the SQL from the test's own array, since table names
            ' cannot be parameters; the total is computed as base plus VAT and the recargo is 0.
            programa.Funciones.EjecutarSqlParam("INSERT INTO " & CStr(o(0)) & " (strNumFactura, strSerie, fecFecha, numTotalImporte, numTotalIva, numTotalRE, numTotalFactura) VALUES (@p0, 'V', @p1, @p2, @p3, 0, @p2 + @p3)", o(1), o(2), o(3), o(4))
        Next
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmMod303"))
        frm.Show()
        Application.DoEvents()
        ' The series combo must be filled with this exact number of items when the form opens.
        Assert.Equal(27, CInt(Ctl(frm, "cboSerie").Properties.Items.Count))
        ' An out-of-range year is written and the LostFocus handler is called by hand; it must
        ' replace the year with the current year.
        Ctl(frm, "txtAño").EditValue = 1999
        Llamar(frm, "cbrYear_LostFocus", frm, EventArgs.Empty)
        Assert.Equal(Now.Year, CInt(Ctl(frm, "txtAño").EditValue))
        Ctl(frm, "txtAño").EditValue = 2025
        Llamar(frm, "nbVentas_ElementClick", Nothing, Nothing)
        ' First-quarter sales VAT: 210 + 105 = 315.
        Assert.Equal(315.0, CDbl(Ctl(frm, "txtIvaVen0").EditValue))
        Assert.Equal(84.0, CDbl(Ctl(frm, "txtIvaCom0").EditValue))
        ' First quarter to pay: 315 − 84 = 231; the second quarter is 42 with no purchases, and
        ' the third is −63 with purchases only.
        Assert.Equal(231.0, CDbl(Ctl(frm, "txtPagarIva0").EditValue))
        Assert.Equal(42.0, CDbl(Ctl(frm, "txtPagarIva1").EditValue))
        Assert.Equal(-63.0, CDbl(Ctl(frm, "txtPagarIva2").EditValue))
        ' Yearly total: 231 + 42 − 63 = 210.
        Assert.Equal(210.0, CDbl(Ctl(frm, "txtTotalIva").EditValue))
        Assert.Equal(3, CInt(Ctl(frm, "GridViewFacV").RowCount))
        Llamar(frm, "nbCompras_ElementClick", Nothing, Nothing)
        ' The same grid view is reused, so after Compras it lists the two purchase invoices
        ' instead of the three sales invoices.
        Assert.Equal(2, CInt(Ctl(frm, "GridViewFacV").RowCount))
        frm.Close()
    End Sub

    ' Traspaso de asientos (frmMain.btnTraspasoAsi_ItemClick): sin nº de asiento avisa; seleccionados, VNVM escribe EnlaceEntrada.txt y los marca traspasados.
    <Fact>
    Public Sub TraspasoAsientosEscribeFicheroVNVM()
        Dim f = programa.Funciones
        ' The next entry number is taken from the current maximum in XDiario; entries nAsiento and
        ' nAsiento + 1 are then written by this test.
        Dim nAsiento = CLng(f.ContadorPorMaximo("XDiario", "ASIEN"))
        ' Gives VAT type 1 the accounts used by the sales lines below.
        f.EjecutarSqlParam("UPDATE TiposIva SET strCtaIvaVentas='477000021', strCtaVentas='700000021' WHERE numCodigo=1")
        ' The first entry balances: 121 debit against 100 sales plus 21 VAT credit; the second is
        ' a 50 collection, debit to cash and credit to the customer, which makes five lines in
        ' all.
        f.insertaLineaAsi(121, 0, Today, nAsiento, "A-0101", "430000801", "FACTURA A-0101", "TALLERES SUR", "FacClientes", "A")
        f.insertaLineaAsi(0, 100, Today, nAsiento, "A-0101", "700000021", "FACTURA A-0101", "VENTAS", "FacClientes", "A")
        f.insertaLineaAsi(0, 21, Today, nAsiento, "A-0101", "477000021", "FACTURA A-0101", "IVA REPERCUTIDO", "FacClientes", "A")
        f.insertaLineaAsi(50, 0, Today, nAsiento + 1, "A-0102", "570000001", "COBRO A-0102", "CAJA", "CajaMovi", "A")
        f.insertaLineaAsi(0, 50, Today, nAsiento + 1, "A-0102", "430000802", "COBRO A-0102", "HOTEL NORTE", "CajaMovi", "A")
        ' A unique folder under the temp path keeps the export file of each run apart.
        Dim sRuta = IO.Path.Combine(IO.Path.GetTempPath(), "conta-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sRuta)
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET strRutaContabilidad=@p0 WHERE Id=1", sRuta)
        ' The program keeps its general settings in memory, so they are reloaded after the folder
        ' is changed in the database.
        ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTraspasoAsientos"))
        frm.Show()
        Application.DoEvents()
        ' On opening, the upper bound of the entry range must default to the last entry written
        ' above.
        Assert.Equal(nAsiento + 1, CLng(Ctl(frm, "txtAsienHasta").EditValue))
        ' With both bounds at zero, the select button must show a warning mentioning the initial
        ' entry instead of selecting anything.
        Ctl(frm, "txtAsienDesde").EditValue = 0
        Ctl(frm, "txtAsienHasta").EditValue = 0
        Llamar(frm, "btnSeleccionar_Click", Nothing, EventArgs.Empty)
        Assert.Contains(lstMensajes, Function(s) s.Contains("Asiento Inicial"))
        Ctl(frm, "txtAsienDesde").EditValue = nAsiento
        Ctl(frm, "txtAsienHasta").EditValue = nAsiento + 1
        Llamar(frm, "btnSeleccionar_Click", Nothing, EventArgs.Empty)
        ' The range nAsiento to nAsiento + 1 selects the five lines written above.
        Assert.Equal(5, CInt(Ctl(frm, "grdAsientosView").RowCount))
        Llamar(frm, "nbVNVM_ElementClick", Nothing, Nothing)
        tmr.Stop()
        frm.Close()
        ' Read with the system's default ANSI encoding, which the export is expected to use.
        Dim aLineas = IO.File.ReadAllLines(sRuta & "\EnlaceEntrada.txt", Text.Encoding.Default)
        ' Five entry lines give eight file lines: two header lines and six detail lines, as the
        ' line checks below show, with a closing line.
        Assert.Equal(8, aLineas.Length)
        Assert.StartsWith("A", aLineas(0))
        Assert.EndsWith(Format(Today, "dd-MM-yyyy") & "01", aLineas(0))
        Assert.EndsWith("10", aLineas(4))
        Assert.Equal(3, aLineas.Take(4).Count(Function(s) s.StartsWith("P")))
        Assert.Contains("430000801", aLineas(1))
        ' The last line holds only character 26.
        Assert.Equal(Chr(26), aLineas(7))
        ' After export, no line from nAsiento onwards may remain untransferred.
        Assert.Equal(0, Filas("SELECT ASIEN FROM XDiario WHERE ASIEN>=@p0 AND BOLTRAS=0", nAsiento).Rows.Count)
    End Sub

    ' CONTA PLUS: los apuntes elegidos se escriben en XDiario.dbf (dBASE IV, como lo lee CONTA PLUS) y quedan traspasados.
    <Fact>
    Public Sub TraspasoContaPlusEscribeXDiarioDbf()
        Dim f = programa.Funciones
        Dim nAsiento = CLng(f.ContadorPorMaximo("XDiario", "ASIEN"))
        ' One entry of two lines, 80 debit and 80 credit, dated inside the month filtered below;
        ' the name includes "True" inside a word for the check on TITULO.
        f.insertaLineaAsi(80, 0, New Date(2026, 5, 4), nAsiento, "A-0201", "430000801", "FACTURA A-0201", "TALLERES Trueba", "FacClientes", "A")
        f.insertaLineaAsi(0, 80, New Date(2026, 5, 4), nAsiento, "A-0201", "700000021", "FACTURA A-0201", "VENTAS", "FacClientes", "A")
        ' CreateDirectory returns the folder info, so FullName gives the path to store in the
        ' configuration.
        Dim sRuta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "contaplus-" & Guid.NewGuid().ToString("N"))).FullName
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET strRutaContabilidad=@p0 WHERE Id=1", sRuta)
        ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTraspasoAsientos"))
        frm.Show()
        Application.DoEvents()
        Ctl(frm, "txtAsienDesde").EditValue = nAsiento
        Ctl(frm, "txtAsienHasta").EditValue = nAsiento
        Ctl(frm, "dtFechaDesde").EditValue = New Date(2026, 5, 1)
        Ctl(frm, "dtFechaHasta").EditValue = New Date(2026, 5, 31)
        ' Both the entry range and the date range must match for lines to be selected before the
        ' export handler runs.
        Llamar(frm, "btnSeleccionar_Click", Nothing, EventArgs.Empty)
        Llamar(frm, "nbAceptar_ElementClick", Nothing, Nothing)
        tmr.Stop()
        frm.Close()
        Dim aDbf = IO.File.ReadAllBytes(sRuta & "\XDiario.dbf")
        ' The header length is read at offset 8; removing the 32-byte main header and the 1-byte
        ' terminator and dividing by 32 bytes per field descriptor gives the field count, for
        ' example (193 − 33) \ 32 = 5.
        Dim nCampos = (BitConverter.ToInt16(aDbf, 8) - 33) \ 32
        ' Each field descriptor starts at 32 + 32·i with an 11-byte, zero-padded name; the names
        ' are used to locate columns by name.
        Dim aNombres = Enumerable.Range(0, nCampos).Select(Function(i) Text.Encoding.ASCII.GetString(aDbf, 32 + 32 * i, 11).TrimEnd(ChrW(0))).ToList()
        Assert.Equal(3, CInt(aDbf(0)))
        ' The record count at offset 4 must be 2, one per line of the entry.
        Assert.Equal(2, BitConverter.ToInt32(aDbf, 4))
        Dim Valor = Function(nRegistro As Integer, sCampo As String)
                        ' A record starts at header length plus record number times the record
                        ' length read at offset 10, plus one byte for the deletion flag; the
                        ' lengths of the earlier fields (byte 16 of each descriptor) are then
                        ' added to reach the wanted field.
                        Dim nPos = BitConverter.ToInt16(aDbf, 8) + nRegistro * BitConverter.ToInt16(aDbf, 10) + 1
                        For i = 0 To aNombres.IndexOf(sCampo) - 1
                            nPos += aDbf(32 + 32 * i + 16)
                        Next
                        ' The field is read with its stored length and trimmed, because values are
                        ' space-padded.
                        Return Text.Encoding.ASCII.GetString(aDbf, nPos, aDbf(32 + 32 * aNombres.IndexOf(sCampo) + 16)).Trim()
                    End Function
        ' Row 0 is the debit line: account, date as yyyyMMdd, debit with six decimals and the
        ' document number.
        Assert.Equal({"430000801", "20260504", "80.000000", "A-0201"}, {Valor(0, "SUBCTA"), Valor(0, "FECHA"), Valor(0, "EURODEBE"), Valor(0, "sDOCUMENTO")})
        ' El texto de los apuntes pasa tal cual, aunque lleve "True" dentro de una palabra.
        Assert.Equal("TALLERES Trueba", Valor(0, "TITULO"))
        ' The exported lines must be flagged as transferred afterwards.
        Assert.Equal(0, Filas("SELECT ASIEN FROM XDiario WHERE ASIEN=@p0 AND BOLTRAS=0", nAsiento).Rows.Count)
    End Sub

    ' A3 ASESOR: sin el código de empresa A3 de la configuración general no se escribe SUENLACE.DAT.
    <Fact>
    Public Sub TraspasoA3SinCodigoDeEmpresaNoEscribe()
        Dim sRuta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "a3-" & Guid.NewGuid().ToString("N"))).FullName
        ' The export folder is set and the company code emptied in the same update, so the check
        ' on the code is what stops the export.
        programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET strRutaContabilidad=@p0, strCodEmpA3='' WHERE Id=1", sRuta)
        ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTraspasoAsientos"))
        frm.Show()
        Application.DoEvents()
        ' The export handler runs with no entries selected; the missing code must be reported
        ' before any file is created.
        Llamar(frm, "nbAceptarA3Software_ElementClick", Nothing, Nothing)
        tmr.Stop()
        frm.Close()
        Assert.Contains(lstMensajes, Function(s) s.Contains("Código de Empresa A3"))
        ' No file may be created in the new empty folder.
        Assert.False(IO.File.Exists(sRuta & "\SUENLACE.DAT"))
    End Sub

    ' A3 ASESOR desde la cinta en la ventana principal maximizada: su botón, el último de la barra de programas de
    ' contabilidad (sin imagen aquí, con su nombre), queda en la barra, en la pantalla, y se pulsa donde está.
    <Fact>
    Public Sub TraspasoA3AlAlcanceEnLaVentanaPrincipal()
        ' Any existing folder works here; answering No to every question means nothing is
        ' exported.
        programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET strRutaContabilidad=@p0 WHERE Id=1", IO.Path.GetTempPath())
        ProgramaPrueba.Invocar("modInicio", "CargarConfiguracionGeneral")
        ' No declines the confirmation, so the only effect of the press is the question being
        ' recorded.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.No, lstMensajes)
        Dim frmP = PrincipalMaximizada()
        Llamar(frmP, "btnTraspasoAsi_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Name = "frmTraspasoAsientos")
        ' The button's inner Vista control is pressed where it lies on the main window's screen
        ' area, so the press proves it is reachable there.
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbAceptarA3Software"), "Vista"))
        tmr.Stop()
        frm.Close()
        ' The confirmation text shows that the press reached the handler.
        Assert.Contains("Ha seleccionado la opción A3 ASESOR, ¿Desea continuar?", lstMensajes)
    End Sub

    ' Introducir asientos (frmMain.btnIntroAsientos_ItemClick): líneas sin título o descuadradas no pasan; cuadrado, pasa a XDiario.
    <Fact>
    Public Sub AsientoManualSeValidaCuadrado()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The two ledger accounts used by the lines below are inserted only if the first is
        ' missing, so a rerun does not duplicate them.
        If Filas("SELECT strCodigo FROM SubCuentas WHERE strCodigo='629000001'").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO SubCuentas (strCodigo, strTitulo) VALUES ('629000001', 'OTROS SERVICIOS'), ('572000001', 'BANCO')")
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAsientosManual"))
        frm.Show()
        Application.DoEvents()
        Ctl(frm, "slueSerie").EditValue = "A"
        Ctl(frm, "txtNumDoc").Text = "GASTO-7"
        Ctl(frm, "txtConcepto").Text = "LIMPIEZA OFICINA"
        ' Three attempts: a line with no title, a 100 debit line and a 60 credit line; only the
        ' last two are accepted.
        For Each o In {New Object() {"629000001", "", 100.0, 0.0}, New Object() {"629000001", "OTROS SERVICIOS", 100.0, 0.0}, New Object() {"572000001", "BANCO", 0.0, 60.0}}
            Ctl(frm, "slueCuenta").EditValue = o(0)
            Ctl(frm, "txtTitulo").Text = o(1)
            Ctl(frm, "txtImpDebe").EditValue = o(2)
            Ctl(frm, "txtImpHaber").EditValue = o(3)
            ' The add-line handler is called once per set of values, reading the editors as filled
            ' in just above.
            Llamar(frm, "cmdAceptar_Click", Nothing, EventArgs.Empty)
        Next
        Assert.Contains(lstMensajes, Function(s) s.Contains("Introduzca un Título"))
        ' The entry number shown by the form is the one later searched in XDiario.
        Dim nAsiento = CLng(Ctl(frm, "txtNumAsiento").EditValue)
        Assert.Equal(2, CInt(Ctl(frm, "grdAsientosView").RowCount))
        ' Validating 100 debit against 60 credit must be refused as unbalanced and write nothing.
        Llamar(frm, "cmdValidar_Click_1", Nothing, EventArgs.Empty)
        Assert.Contains(lstMensajes, Function(s) s.Contains("Descuadrado"))
        Assert.Equal(0, Filas("SELECT ASIEN FROM XDiario WHERE ASIEN=@p0", nAsiento).Rows.Count)
        Ctl(frm, "slueCuenta").EditValue = "572000001"
        Ctl(frm, "txtTitulo").Text = "BANCO"
        ' A further 40 credit brings the credits to 60 + 40 = 100, matching the debit.
        Ctl(frm, "txtImpHaber").EditValue = 40.0
        Llamar(frm, "cmdAceptar_Click", Nothing, EventArgs.Empty)
        Llamar(frm, "cmdValidar_Click_1", Nothing, EventArgs.Empty)
        tmr.Stop()
        ' Lines are found by entry number, the Manual source and the document number, so lines
        ' from other tests are not counted.
        Dim dt = Filas("SELECT SUM(EURODEBE), SUM(EUROHABER), COUNT(*) FROM XDiario WHERE ASIEN=@p0 AND TABLA='Manual' AND sDOCUMENTO='GASTO-7'", nAsiento)
        Assert.Equal(100.0, CDbl(dt.Rows(0)(0)))
        Assert.Equal(100.0, CDbl(dt.Rows(0)(1)))
        Assert.Equal(3, CInt(dt.Rows(0)(2)))
        ' After a successful validation the form clears its line grid.
        Assert.Equal(0, CInt(Ctl(frm, "grdAsientosView").RowCount))
        frm.Close()
    End Sub

    ' Modelo 111 (frmMain.btn111_ItemClick): retenciones de I.R.P.F. de compras por trimestre; el filtro de serie excluye la serie escrita.
    <Fact>
    Public Sub Modelo111SumaRetencionesPorTrimestre()
        ' Rows are invoice, series, date, base and withholding; the last invoice has no
        ' withholding, and the insert binds the array directly as @p0 to @p4.
        For Each o In {New Object() {"R-111/1", "A", New Date(2024, 2, 1), 1000.0, 150.0}, New Object() {"R-111/2", "B", New Date(2024, 3, 1), 400.0, 60.0}, New Object() {"R-111/3", "A", New Date(2024, 6, 1), 200.0, 30.0}, New Object() {"R-111/4", "A", New Date(2024, 1, 9), 900.0, 0.0}}
            programa.Funciones.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, strSerie, fecFecha, numTotalImporte, numImporteIrpf, numTotalIva, numTotalFactura) VALUES (@p0, @p1, @p2, @p3, @p4, 0, @p3 - @p4)", o)
        Next
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmMod111"))
        frm.Show()
        Application.DoEvents()
        Ctl(frm, "txtAño").EditValue = 2024
        ' With the series filter empty, the first quarter holds 150 + 60 = 210 of withholding on
        ' 1000 + 400 = 1400 of base; the invoice with 0 withheld counts in neither.
        Llamar(frm, "nbFiltro_ElementClick", Nothing, Nothing)
        Assert.Equal(210.0, CDbl(Ctl(frm, "txtIrpf0").EditValue))
        Assert.Equal(30.0, CDbl(Ctl(frm, "txtIrpf1").EditValue))
        Assert.Equal(1400.0, CDbl(Ctl(frm, "txtBiCom0").EditValue))
        ' Three invoices are listed, leaving out the one with nothing withheld.
        Assert.Equal(3, CInt(Ctl(frm, "BandedGridView1").RowCount))
        ' Writing B in the series box drops R-111/2, so the first quarter falls to 150 and two
        ' invoices remain.
        Ctl(frm, "cboSerie").Text = "B"
        Llamar(frm, "nbFiltro_ElementClick", Nothing, Nothing)
        Assert.Equal(150.0, CDbl(Ctl(frm, "txtIrpf0").EditValue))
        Assert.Equal(2, CInt(Ctl(frm, "BandedGridView1").RowCount))
        frm.Close()
    End Sub

    ' Modelo 347 (frmMain.btn347_ItemClick): clientes con más de 3.005,06 € en el año, desglosados por trimestre.
    <Fact>
    Public Sub Modelo347DeclaraClientesSobreElLimite()
        ' Customer 801 has 2000 in the first quarter and 1200 in the third, 3200 in total, which
        ' is above the limit; customer 802's 3000 is not.
        For Each o In {New Object() {"M-347/1", 801, New Date(2023, 2, 1), 2000.0}, New Object() {"M-347/2", 801, New Date(2023, 8, 1), 1200.0}, New Object() {"M-347/3", 802, New Date(2023, 5, 1), 3000.0}}
            programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalFactura, bolUtilPREesp) VALUES (@p0, 'A', @p1, @p2, @p3, 0)", o)
        Next
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmMod347"))
        frm.Show()
        Application.DoEvents()
        Ctl(frm, "txtAño").EditValue = 2023
        ' The Ventas handler writes its result into the Modelo347 table, which is then read
        ' directly.
        Llamar(frm, "nbVentas_ElementClick", Nothing, Nothing)
        Dim dt = Filas("SELECT numCodigo, numTotal, num1Tr, num2Tr, num3Tr, strTipo FROM Modelo347")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(801, CInt(dt.Rows(0)("numCodigo")))
        Assert.Equal(3200.0, CDbl(dt.Rows(0)("numTotal")))
        Assert.Equal(2000.0, CDbl(dt.Rows(0)("num1Tr")))
        Assert.Equal(1200.0, CDbl(dt.Rows(0)("num3Tr")))
        Assert.Equal(1, CInt(Ctl(frm, "BandedGridView347").RowCount))
        frm.Close()
    End Sub

    ' Modelo 347 abierto desde la cinta en la ventana principal maximizada: Ventas y Compras, alineados a la derecha
    ' de su barra, quedan en la pantalla y Ventas se pulsa con el ratón.
    <Fact>
    Public Sub Modelo347VentasAlAlcanceEnLaVentanaPrincipal()
        ' A 4000 invoice for customer 802 in the current year, the year the form opens on.
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalFactura, bolUtilPREesp) VALUES ('M-347/9', 'A', 802, @p0, 4000, 0)", New Date(Now.Year, 1, 15))
        Dim frmP = PrincipalMaximizada()
        Llamar(frmP, "btn347_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Name = "frmMod347")
        ' Compras is pressed before Ventas; the table then holds the sales result, so the last
        ' press decides its contents.
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbCompras"), "Vista"))
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbVentas"), "Vista"))
        Dim dt = Filas("SELECT numCodigo, numTotal FROM Modelo347")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(802, CInt(dt.Rows(0)("numCodigo")))
        Assert.Equal(4000.0, CDbl(dt.Rows(0)("numTotal")))
        frm.Close()
    End Sub

    ' Tras Ventas, los botones de Modelo 347 alineados a la derecha quedan en la pantalla en el orden del diseñador
    ' (Ventas, Compras y los que Ventas muestra: Imprimir Carta, Enviar E-mail, Convertir a PDF); Convertir a PDF, pulsado
    ' donde está, pregunta por el informe.
    <Fact>
    Public Sub Modelo347BotonesDeLaDerechaEnSuOrdenYAlAlcance()
        ' A 5000 invoice for customer 801 in the current year, so Ventas has a customer to list
        ' and shows its extra buttons.
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalFactura, bolUtilPREesp) VALUES ('M-347/8', 'A', 801, @p0, 5000, 0)", New Date(Now.Year, 2, 15))
        Dim frmP = PrincipalMaximizada()
        Llamar(frmP, "btn347_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Name = "frmMod347")
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbVentas"), "Vista"))
        ' The horizontal screen position of each button is collected in designer order; AlAlcance
        ' gives the point where each can be pressed.
        Dim aX = {"nbVentas", "nbCompras", "nbImprimir", "nbEmail", "nbConvertirPDF"}.Select(Function(s) AlAlcance(frmP, Ctl(Ctl(frm, s), "Vista")).X).ToArray()
        ' The positions must already be in ascending order, so the on-screen order matches the
        ' designer order.
        Assert.Equal(aX.OrderBy(Function(x) x), aX)
        ' No declines the PDF question, so no report is produced.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.No, lstMensajes)
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbConvertirPDF"), "Vista"))
        tmr.Stop()
        Assert.Contains("¿Desea Convertir el Informe 347 a PDF?", lstMensajes)
        frm.Close()
    End Sub

    ' Gestión Cajas abierta desde la cinta (un documento de la ventana principal): la pestaña Cobros / Pagos, su botón
    ' Cobros y la rejilla de recibos quedan en la pantalla; Cobros muestra los recibos pendientes.
    <Fact>
    Public Sub GestionCajasCobrosAlAlcanceEnLaVentanaPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frmP = PrincipalMaximizada()
        Llamar(frmP, "btnGestionCajas_ItemClick", Nothing, Nothing)
        Dim frm = frmP.MdiChildren.Single(Function(x) x.Name = "frmGestionCajas")
        Dim tabMain = CType(Ctl(frm, "TabMAIN"), Control)
        ' The tab-strip item is found by its text and pressed on screen, just as in the pagaré
        ' test.
        PulsarEnPantalla(frmP, tabMain.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = "Cobros / Pagos"))
        PulsarEnPantalla(frmP, Ctl(Ctl(frm, "nbCobros"), "Vista"))
        tmr.Stop()
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        ' The receipts grid must also be within reach on screen.
        AlAlcance(frmP, ctlV.GridTesoreria)
        ' A pending receipt seeded by the constructor shows that Cobros loaded the pending list.
        Assert.Contains("A-0001/1", Recibos(ctlV))
        frm.Close()
    End Sub

    ' IVA de caja sin caja elegida y "Incluir Todas las Cajas" marcado con el ratón, del día dDesde al dHasta.
    Private Function AbrirIvaCaja(dDesde As Date, dHasta As Date) As Object
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmIvaCaja"))
        frm.Show()
        Application.DoEvents()
        ' The checkbox is clicked at its visible centre and must end up checked.
        Clic(CType(frm, Control), CentroVisible(CType(Ctl(frm, "chkTodasCajas"), Control)))
        Assert.True(CBool(Ctl(frm, "chkTodasCajas").Checked))
        Ctl(frm, "dtDeFecha").EditValue = dDesde
        Ctl(frm, "dtAFecha").EditValue = dHasta
        Return frm
    End Function

    ' IVA de caja (frmMain.btnIvaCaja_ItemClick): cobros de caja del periodo con el IVA que contienen; exento a cero; fechas al revés avisan.
    ' Sin caja elegida y con todas las cajas salen los cobros de las dos cajas.
    <Fact>
    Public Sub IvaCajaDeLosCobrosDelPeriodo()
        ' Rows are invoice, total, VAT, VAT scheme, movement id and cash box; one taxed and one
        ' exempt invoice, each collected in a different box.
        For Each o In {New Object() {"I-0001", 121.0, 21.0, "General", 9001, 1}, New Object() {"I-0002", 50.0, 0.0, "Exento", 9002, 2}}
            ' The base is derived as total minus VAT, so 121 − 21 = 100 and 50 − 0 = 50; @p5 is
            ' the invoice date, and @p4 is bound but not used in this statement.
            programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, numCdCliente, strNomCliente, fecFecha, numTotalImporte, numTotalIva, numTotalFactura, strRegiIva) VALUES (@p0, 801, 'TALLERES SUR', @p5, @p1 - @p2, @p2, @p1, @p3)", o(0), o(1), o(2), o(3), o(4), New Date(2022, 4, 1))
            programa.Funciones.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, numImporteVto, bolCobrado) VALUES (@p0, @p0, 801, @p1, 1)", o(0), o(1))
            ' @p4 here is the cash box code and @p0 the movement id; both collections fall inside
            ' the month tested.
            programa.Funciones.EjecutarSqlParam("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, strNumRecibo, fecFechaCaja, fecFechaDoc, numImporte, bolCobro, strFormaPago) VALUES (@p0, 1, @p4, @p1, @p2, @p2, @p3, 1, 'Efectivo')", o(4), o(0), New Date(2022, 4, 20), o(1), o(5))
        Next
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The dates are given in reverse order first so that Ventas must warn about the range.
        Dim frm = AbrirIvaCaja(New Date(2022, 4, 30), New Date(2022, 4, 1))
        ' Pulsar is called on the Ventas button control itself.
        Llamar(Ctl(frm, "nbVentas"), "Pulsar")
        Assert.Contains(lstMensajes, Function(s) s.Contains("Revise el Rango de Fechas"))
        Ctl(frm, "dtDeFecha").EditValue = New Date(2022, 4, 1)
        Ctl(frm, "dtAFecha").EditValue = New Date(2022, 4, 30)
        Llamar(Ctl(frm, "nbVentas"), "Pulsar")
        tmr.Stop()
        Dim vista = Ctl(frm, "grdMovimientosView")
        Assert.Equal(2, CInt(vista.RowCount))
        Dim nIva = 0.0
        Dim lstCajas As New List(Of Integer)
        For i = 0 To 1
            nIva += CDbl(vista.GetRowCellValue(i, "nIVA"))
            lstCajas.Add(CInt(vista.GetRowCellValue(i, "strCdCaja")))
        Next
        ' With all boxes included, one collection from box 1 and one from box 2 must appear.
        Assert.Equal({1, 2}, lstCajas.OrderBy(Function(n) n))
        ' The VAT of the two rows adds to 21 + 0 = 21, rounded to cents to absorb floating-point
        ' error.
        Assert.Equal(21.0, Math.Round(nIva, 2))
        frm.Close()
    End Sub

    ' IVA de caja, Proveedores y el botón "Agrupar por Tipo de IVA" (pulsado con el ratón): la fila del pago lleva encima su fila de grupo.
    <Fact>
    Public Sub IvaCajaAgrupaLosPagosPorTipoDeIva()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, bolPersonalEmp) VALUES (9531, 'MADERAS RIO', 0)")
        ' The invoice has a base of 100 and VAT of 21; the summary row gives it a single 21% rate,
        ' which becomes the grouping value.
        f.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, strNomProve, fecFecha, numTotalImporte, numTotalIva, numTotalFactura) VALUES ('F-9531', 9531, 'MADERAS RIO', @p0, 100, 21, 121)", New Date(2022, 4, 1))
        f.EjecutarSqlParam("INSERT INTO VtosProveedores (strNumRecibo, strNumFactura, numImporteVto) VALUES ('F-9531/1', 'F-9531', 121)")
        f.EjecutarSqlParam("INSERT INTO ResumenIva (strNumDocumento, strTipoDocumento, Iva1) VALUES ('F-9531', 'Fac Com', 21)")
        f.EjecutarSqlParam("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, strNumRecibo, fecFechaCaja, fecFechaDoc, numImporte, bolPago, strFormaPago) VALUES (9531, 1, 1, 'F-9531/1', @p0, @p0, 121, 1, 'Efectivo')", New Date(2022, 4, 20))
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = AbrirIvaCaja(New Date(2022, 4, 1), New Date(2022, 4, 30))
        Llamar(Ctl(frm, "nbCompras"), "Pulsar")
        ' Esperar is called after each action so the grid finishes loading before the next one.
        Esperar()
        Clic(CType(frm, Control), CentroVisible(CType(Ctl(frm, "cmdAgruparTipoIva"), Control)))
        Esperar()
        ' El botón 3 del buscador de esta rejilla (una GridView sencilla) guarda su disposición.
        Ctl(frm, "scCompras").PerformClick(Ctl(frm, "scCompras").Properties.Buttons(3))
        tmr.Stop()
        ' Saving the layout must leave exactly one settings row for the purchases grid.
        Assert.Equal(1, CInt(f.ConsultarSql("SELECT COUNT(*) FROM Configuracion_ColsGrid WHERE sNombreGrid='grdCompras'").Rows(0)(0)))
        Dim g = Rejilla(Ctl(frm, "grdCompras"))
        ' Grouping by VAT type puts the Iva1 column first among the group columns.
        Assert.Equal(0, CInt(Ctl(frm, "grdComprasView").Columns("Iva1").GroupIndex))
        ' The first row is twice the template height because it draws the group row together with
        ' the payment row.
        Assert.Equal(2 * g.RowTemplate.Height, g.Rows(0).Height)
        frm.Close()
    End Sub

    ' IVA de caja, Proveedores: el pago en caja de una factura con dos tipos (100 al 21% y 100 al 10%) lleva el IVA de la factura, 31.
    <Fact>
    Public Sub IvaCajaDeUnPagoConDosTiposDeIva()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, bolPersonalEmp) VALUES (9532, 'PAPELERA NORTE', 0)")
        ' Two rates: 100 at 21% gives 21 and 100 at 10% gives 10, so the invoice VAT is 31,
        ' whereas 21% on the whole base of 200 would give 42.
        f.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, strNomProve, fecFecha, numTotalImporte, numTotalIva, numTotalFactura) VALUES ('F-9532', 9532, 'PAPELERA NORTE', @p0, 200, 31, 231)", New Date(2022, 5, 2))
        f.EjecutarSqlParam("INSERT INTO VtosProveedores (strNumRecibo, strNumFactura, numImporteVto) VALUES ('F-9532/1', 'F-9532', 231)")
        ' The VAT summary carries both rate slots, from which the 31 must come.
        f.EjecutarSqlParam("INSERT INTO ResumenIva (strNumDocumento, strTipoDocumento, Base1, Iva1, ImpoIva1, Base2, Iva2, ImpoIva2) VALUES ('F-9532', 'Fac Com', 100, 21, 21, 100, 10, 10)")
        f.EjecutarSqlParam("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, strNumRecibo, fecFechaCaja, fecFechaDoc, numImporte, bolPago, strFormaPago) VALUES (9532, 1, 1, 'F-9532/1', @p0, @p0, 231, 1, 'Efectivo')", New Date(2022, 5, 20))
        Dim frm = AbrirIvaCaja(New Date(2022, 5, 1), New Date(2022, 5, 31))
        Llamar(Ctl(frm, "nbCompras"), "Pulsar")
        Dim vista = Ctl(frm, "grdComprasView")
        ' One payment gives one row even though the invoice has two rates.
        Assert.Equal(1, CInt(vista.RowCount))
        Assert.Equal(31.0, Math.Round(CDbl(vista.GetRowCellValue(0, "nIVA")), 2))
        frm.Close()
    End Sub

    ' Remesas Clientes (frmMain.btnRemesasClientes_ItemClick): alta, añadir recibos domiciliados, validar y escribir la norma 58.
    <Fact>
    Public Sub RemesaClientesSeValidaYEscribeNorma58()
        Dim f = programa.Funciones
        ' Customer 803 has a full address and a bank account below so its receipts can be remitted
        ' and written to the file.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, strDomicilio, strPoblaci, strCodPos) VALUES (803, 'COMERCIAL ESTE', 'B33333333', 'CALLE MAYOR 1', 'SEVILLA', '41001')")
        f.EjecutarSqlParam("INSERT INTO BancosClientes (numID, numCPRTA, strNomBan, strEntidad, strSucursal, strDC, strCtaBanc, strIBAN) VALUES (31, 803, 'CAJA CLIENTE', '2100', '0001', '00', '0123456789', 'ES7621000001000123456789')")
        f.EjecutarSqlParam("INSERT INTO BancosRemesas (numID, strNomBan, strEntidad, strSucursal, strDC, strCtaBanc, strSufijo, strIBAN) VALUES (41, 'BANCO EMPRESA', '0049', '0001', '11', '1234567890', '000', 'ES1100490001111234567890')")
        For Each o In {New Object() {"R-0001/1", 121.0}, New Object() {"R-0002/1", 60.0}}
            ' numIdVencimiento takes the amount as an integer, 121 and 60, so the two receipts get
            ' different ids; both are due in 30 days.
            f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, numCdCtaBancaria, strConcepto, bolPendiente, numIdVencimiento) VALUES (@p0, @p0, 803, 'COMERCIAL ESTE', @p1, @p1, @p2, 31, 'RECIBO ' + @p0, 1, @p3)", o(0), o(1), Today.AddDays(30), CInt(o(1)))
        Next
        Dim sRuta = IO.Path.Combine(IO.Path.GetTempPath(), "remesas-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sRuta)
        f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET sRutaPDF=@p0 WHERE numIdUsuario=1", sRuta)
        ' The output folder is a per-user setting, so user settings are reloaded after the update.
        ProgramaPrueba.Invocar("modInicio", "CargarUsuario")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmRemesasCli"))
        frm.Show()
        Application.DoEvents()
        Llamar(frm, "CtlBarraMto_ClickAltas")
        Ctl(frm, "slueIdBanco").EditValue = 41
        Dim ctlR As Object = Ctl(frm, "CtlRemesa")
        ' Loads the pending receipts into the remittance control before receipts are marked.
        Llamar(ctlR, "nbVtosPevd_ElementClick", Nothing, Nothing)
        Dim vista = ctlR.GridVtosViewT
        For i = 0 To CInt(vista.RowCount) - 1
            ' Only this test's receipts are marked, by their "R-" prefix, leaving others in the
            ' grid unmarked.
            If CStr(vista.GetRowCellValue(i, "strNumRecibo")).StartsWith("R-") Then vista.SetRowCellValue(i, "bolSeleccion", True)
        Next
        Llamar(frm, "CtlRemesa_ClickAñadirVtosRemesa")
        Llamar(frm, "CtlBarraMto_ClickValidar")
        ' The remittance number assigned on validation is read from the document box.
        Dim sRemesa = CStr(Ctl(frm, "txtNumeroDoc").Text)
        Dim dt = Filas("SELECT numImporteRemesa FROM RemesasCli WHERE strNumRemesa=@p0", sRemesa)
        ' One remittance row per receipt, each carrying the remittance total 121 + 60 = 181.
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(181.0, CDbl(dt.Rows(0)(0)))
        Assert.Equal(2, Filas("SELECT strNumRecibo FROM VtosClientes WHERE bolRemesado=1 AND numPendienteVto=0 AND numCdCliente=803").Rows.Count)
        ' Opens the banking standards panel; the file name and the option are then set and Aceptar
        ' writes the file.
        Llamar(frm, "nbNormasCSB_ElementClick", Nothing, Nothing)
        Ctl(frm, "txtNombreArchivo").Text = "REMESA1"
        Ctl(frm, "opt58").Checked = True
        Llamar(frm, "cmdAceptar_Click", Nothing, EventArgs.Empty)
        tmr.Stop()
        ' Dígitos de control del identificador de la norma 19.14 para una empresa con NIE (dos letras) o con DNI que empieza por cero.
        Assert.Equal("59", ProgramaPrueba.Invocar("modDiscoRemesa", "Identificador", "X1234567L"))
        Assert.Equal("89", ProgramaPrueba.Invocar("modDiscoRemesa", "Identificador", "01234567L"))
        ' Read back from the output folder, named after the text box plus ".dat".
        Dim aLineas = IO.File.ReadAllLines(sRuta & "\REMESA1.dat")
        Assert.StartsWith("5170", aLineas(0))
        ' Two records of this type, one per receipt.
        Assert.Equal(2, aLineas.Count(Function(l) l.StartsWith("5670")))
        Assert.True(CBool(Filas("SELECT bolEscritaCSB FROM RemesasCli WHERE strNumRemesa=@p0", sRemesa).Rows(0)(0)))
        ' Importes con céntimos que suman cientos de miles: cada línea y los totales llevan los céntimos (58 y 19.14).
        f.EjecutarSqlParam("UPDATE RemesasCli SET numImporteVto=CASE WHEN strNumRecibo LIKE 'R-0001%' THEN 456789.12 ELSE 321098.76 END WHERE strNumRemesa=@p0", sRemesa)
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal() ' la 19.14 oculta al acabar la barra de progreso de la ventana principal
        ' The message timer was stopped above and is started again for the two further exports.
        tmr.Start()
        For Each sOpcion In {"opt58", "opt1914"}
            ' The shared search value tells CargarDocumento which remittance to reload, so the
            ' updated amounts are read before each export.
            Funciones.clsFunciones.sItemBuscarKeyDown = sRemesa
            Llamar(frm, "CargarDocumento")
            Llamar(frm, "nbNormasCSB_ElementClick", Nothing, Nothing)
            Ctl(frm, "txtNombreArchivo").Text = "GRANDE" & sOpcion
            Ctl(frm, sOpcion).Checked = True
            Llamar(frm, "cmdAceptar_Click", Nothing, EventArgs.Empty)
            Dim sFichero = IO.File.ReadAllText(sRuta & "\GRANDE" & sOpcion & ".dat")
            Assert.Contains("45678912", sFichero)
            Assert.Contains("32109876", sFichero)
            ' The total written without a decimal point shows the cents are kept in the totals as
            ' well as in each line.
            Assert.Contains("77788788", sFichero)
        Next
        tmr.Stop()
        ' Restores the main form field replaced for the second standard.
        campo.SetValue(Nothing, frmAnterior)
    End Sub

    ' Diario contable (frmMain.btnDiario_ItemClick): asientos de facturas de proveedores, todos o sólo los pendientes de traspasar.
    <Fact>
    Public Sub DiarioFiltraFacturasProveedoresPendientes()
        Dim f = programa.Funciones
        Dim nAsiento = CLng(f.ContadorPorMaximo("XDiario", "ASIEN"))
        ' Two supplier invoice entries; the second is then marked as transferred, so "all" and
        ' "pending only" list different documents.
        f.insertaLineaAsi(0, 242, Today, nAsiento, "P-DIA-1", "400000001", "FACTURA P-DIA-1", "PROVEEDOR", "FacProveedores", "A")
        f.insertaLineaAsi(0, 50, Today, nAsiento + 1, "P-DIA-2", "400000001", "FACTURA P-DIA-2", "PROVEEDOR", "FacProveedores", "A")
        f.EjecutarSqlParam("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=@p0", nAsiento + 1)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmDiario"))
        frm.Show()
        Application.DoEvents()
        Dim vista = Ctl(frm, "grdAsientosView")
        ' Re-reads the document column each time, since the grid reloads after every filter.
        Dim Documentos = Function() Enumerable.Range(0, CInt(vista.RowCount)).Select(Function(i) CStr(vista.GetRowCellValue(i, "sDOCUMENTO"))).ToList()
        ' Option 0 lists every entry, including the one already transferred.
        Ctl(frm, "rgOpciones").SelectedIndex = 0
        Llamar(frm, "aceFacC_ElementClick", Nothing, Nothing)
        Assert.Contains("P-DIA-2", Documentos())
        ' Option 2 keeps only entries not yet transferred.
        Ctl(frm, "rgOpciones").SelectedIndex = 2
        Llamar(frm, "aceFacC_ElementClick", Nothing, Nothing)
        Assert.Contains("P-DIA-1", Documentos())
        Assert.DoesNotContain("P-DIA-2", Documentos())
        frm.Close()
    End Sub

    ' Diario contable, Cobros traspasados: Supr en el asiento de un cobro de caja lo descontabiliza (también el movimiento) y lo quita de la lista.
    <Fact>
    Public Sub DiarioDescontabilizaUnCobroDeCaja()
        Dim f = programa.Funciones
        Dim nAsiento = CLng(f.ContadorPorMaximo("XDiario", "ASIEN"))
        ' One collection line flagged as transferred, linked by receipt number to a cash movement
        ' marked as posted.
        f.insertaLineaAsi(121, 0, Today, nAsiento, "R-DIA-1", "570000001", "COBRO R-DIA-1", "CAJA TIENDA", "CajaMovi", "A")
        f.EjecutarSqlParam("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=@p0", nAsiento)
        f.EjecutarSqlParam("INSERT INTO CajaMovi (numID, numIdCaja, strCdCaja, strNumRecibo, numImporte, bolCobro, bolContabilizado) VALUES (9533, 1, 1, 'R-DIA-1', 121, 1, 1)")
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmDiario"))
        frm.Show()
        Application.DoEvents()
        Dim vista = Ctl(frm, "grdAsientosView")
        Dim Documentos = Function() Enumerable.Range(0, CInt(vista.RowCount)).Select(Function(i) CStr(vista.GetRowCellValue(i, "sDOCUMENTO"))).ToList()
        ' Option 1 lists transferred entries, where the collection appears.
        Ctl(frm, "rgOpciones").SelectedIndex = 1
        Llamar(frm, "aceCobros_ElementClick", Nothing, Nothing)
        vista.FocusedRowHandle = Documentos().IndexOf("R-DIA-1")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' Delete is raised on the focused row; Yes confirms, and the movement must lose its posted
        ' flag.
        Llamar(vista, "LanzarTecla", New KeyEventArgs(Keys.Delete))
        tmr.Stop()
        Assert.False(CBool(Filas("SELECT bolContabilizado FROM CajaMovi WHERE numID=9533").Rows(0)(0)))
        Assert.DoesNotContain("R-DIA-1", Documentos())
        frm.Close()
    End Sub

    ' Facturas sin vencimientos (frmMain.btnFactuSinVtos_ItemClick): Comprobar marca las que ya tienen; Generar crea vencimientos y asiento de la elegida.
    <Fact>
    Public Sub FacturaSinVencimientosLosGenera()
        Dim f = programa.Funciones
        ' Two sales invoices with no receipts flag; the second already has a receipt in
        ' VtosClientes.
        For Each sFac In {"A2021000901", "A2021000902"}
            f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, strNomCliente, fecFecha, numTotalImporte, numTotalIva, numTotalFactura, numCdFormaPago, numTipoIva, bolRecibos) VALUES (@p0, 'A', 801, 'TALLERES SUR', @p1, 100, 21, 121, 1, 1, 0)", sFac, New Date(2021, 3, 10))
        Next
        f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, numImporteVto, numPendienteVto) VALUES ('A2021000902/1', 'A2021000902', 801, 121, 121)")
        ' Only the first invoice gets a VAT summary row, which supplies the data used when its
        ' entry is generated.
        f.EjecutarSqlParam("INSERT INTO ResumenIva (strNumDocumento, strTipoDocumento, Base1, Iva1, ImpoIva1, TotalBase1) VALUES ('A2021000901', 'Fac Ven', 100, 21, 21, 121)")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmFactuSinVtos"))
        frm.Show()
        Application.DoEvents()
        Ctl(frm, "rgOptions").SelectedIndex = 0
        Ctl(frm, "dtDeFecha").EditValue = New Date(2021, 1, 1)
        Ctl(frm, "dtAFecha").EditValue = New Date(2021, 12, 31)
        ' Comprobar finds the invoice that already has a receipt and sets its flag.
        Llamar(frm, "cmdComprobar_Click", Nothing, EventArgs.Empty)
        Assert.True(CBool(Filas("SELECT bolRecibos FROM FacClientes WHERE strNumFactura='A2021000902'").Rows(0)(0)))
        Dim vista = Ctl(frm, "CtlDocumentosII1").BandedGridView1
        ' Only the invoice without receipts remains in the grid, at row 0.
        Assert.Equal(1, CInt(vista.RowCount))
        vista.SetRowCellValue(0, "bolSelected", True)
        Llamar(frm, "cmdGenerar_Click", Nothing, EventArgs.Empty)
        tmr.Stop()
        ' The generated receipts of the selected invoice must add up to its total of 121.
        Dim dt = Filas("SELECT SUM(numImporteVto), COUNT(*) FROM VtosClientes WHERE strNumFactura='A2021000901'")
        Assert.Equal(121.0, CDbl(dt.Rows(0)(0)))
        Assert.True(CBool(Filas("SELECT bolRecibos FROM FacClientes WHERE strNumFactura='A2021000901'").Rows(0)(0)))
        ' Generation also posts an entry in XDiario for the invoice.
        Assert.NotEqual(0, Filas("SELECT ASIEN FROM XDiario WHERE sDOCUMENTO='A2021000901' AND TABLA='FacClientes'").Rows.Count)
        frm.Close()
    End Sub

    ' Reclamaciones de impagados (frmMain.btnImpagados_ItemClick): sin banco avisa; con banco, un correo por recibo vencido elegido.
    <Fact>
    Public Sub ReclamacionDeImpagadoLlegaPorCorreo()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (804, 'MOROSO SL', 'moroso@example.com')")
        f.EjecutarSqlParam("INSERT INTO BancosRemesas (numID, strNomBan, strIBAN) VALUES (42, 'BANCO COBROS', 'ES9900490001111234567891')")
        ' The receipt fell due 40 days ago and is still pending, so it is listed for a claim.
        f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, bolPendiente) VALUES ('A2025000777/1', 'A2025000777', 804, 'MOROSO SL', 300, 300, @p0, 1)", Today.AddDays(-40))
        ' Correos runs the actions and returns the messages sent during them, so the assertions
        ' below read the sent mail.
        Dim aCorreos = Correos(Sub()
                                   Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
                                   Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmReclamacionesImpagados"))
                                   frm.Show()
                                   Application.DoEvents()
                                   Dim vista = Ctl(frm, "GridVtosViewT")
                                   Dim nFila = Enumerable.Range(0, CInt(vista.RowCount)).Single(Function(i) CStr(vista.GetRowCellValue(i, "strNumRecibo")) = "A2025000777/1")
                                   vista.SetRowCellValue(nFila, "bolSelected", True)
                                   ' The first send has no bank chosen and must warn instead of
                                   ' sending.
                                   Llamar(frm, "nbEnviarEmail_Click", Nothing, EventArgs.Empty)
                                   Assert.Contains(lstMensajes, Function(s) s.Contains("Seleccione una cuenta de Banco"))
                                   Ctl(frm, "slueBancoCobro").EditValue = "BANCO COBROS"
                                   Llamar(frm, "nbEnviarEmail_Click", Nothing, EventArgs.Empty)
                                   tmr.Stop()
                                   frm.Close()
                               End Sub)
        Dim sCorreo = aCorreos.Single()
        Assert.Contains("moroso@example.com", sCorreo)
        ' The body is taken after the first blank line, its line feeds are removed, and the base64
        ' text is decoded as UTF-8.
        Dim sCuerpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(sCorreo.Substring(sCorreo.IndexOf(vbLf & vbLf)).Replace(vbLf, "")))
        Assert.Contains("300 € con Fecha de vencimiento", sCuerpo)
        Assert.Contains("Factura Nº: A2025000777 Empresa: MOROSO SL", sCuerpo)
        Assert.Contains("BANCO COBROS", sCuerpo)

        ' Envío agrupado con la rejilla ya ordenada por vencimiento: un solo correo por cliente.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (805, 'PRIMERO SL', 'primero@example.com'), (806, 'SEGUNDO SL', 'segundo@example.com')")
        ' Customer 805 has receipts 50 and 35 days overdue, and customer 806 one 45 days overdue.
        For Each o In {New Object() {"A2025000781/1", 805, -50}, New Object() {"A2025000782/1", 806, -45}, New Object() {"A2025000783/1", 805, -35}}
            f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, bolPendiente) VALUES (@p0, @p1, @p2, 'CLIENTE', 100, 100, @p3, 1)", o(0), CStr(o(0)).Split("/"c)(0), o(1), Today.AddDays(CInt(o(2))))
        Next
        aCorreos = Correos(Sub()
                               Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
                               Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmReclamacionesImpagados"))
                               frm.Show()
                               Application.DoEvents()
                               Dim vista = Ctl(frm, "GridVtosViewT")
                               ' Sorting by due date places 805, 806 and 805 in that order, so one
                               ' customer's receipts are not next to each other.
                               vista.Columns("fecFechaVto").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
                               For i = 0 To CInt(vista.RowCount) - 1
                                   If CStr(vista.GetRowCellValue(i, "strNumRecibo")).StartsWith("A202500078") Then vista.SetRowCellValue(i, "bolSelected", True)
                               Next
                               Ctl(frm, "slueBancoCobro").EditValue = "BANCO COBROS"
                               Llamar(frm, "nbEnviaEmailAgru_Click", Nothing, EventArgs.Empty)
                               tmr.Stop()
                               frm.Close()
                           End Sub)
        ' Two messages, one per customer, although the receipts of 805 are split by the sorting.
        Assert.Equal(2, aCorreos.Count())
        Assert.Single(aCorreos, Function(c) c.Contains("primero@example.com"))
    End Sub

    ' Remesas Documentos (frmMain.btnRemesaPagare_ItemClick): alta, añadir pagarés cobrados por caja y validar la remesa.
    <Fact>
    Public Sub RemesaDePagaresSeValida()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO BancosRemesas (numID, strNomBan, strIBAN) VALUES (43, 'BANCO PAGARES', 'ES5500490001111234567892')")
        For Each o In {New Object() {"PG-1", 500.0, 71}, New Object() {"PG-2", 250.0, 72}}
            ' Two promissory notes collected by cash, pending and linked to one receipt, each with
            ' its own document id.
            f.EjecutarSqlParam("INSERT INTO Caja_Docu (strNumTalon, numImporteDoc, numIDTalon, strTipo, strTipoDoc, bolPendiente, numCodigo, strNombre, fecFechaDoc, fecFechaVtoDoc, strNumRecibo) VALUES (@p0, @p1, @p2, 'Cobro', 'Pagaré', 1, 801, 'TALLERES SUR', @p3, @p4, 'A-0009/1')", o(0), o(1), o(2), Today, Today.AddDays(60))
        Next
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmRemPagare"))
        frm.Show()
        Application.DoEvents()
        Llamar(frm, "CtlBarraMto_ClickAltas")
        Ctl(frm, "slueBanco").EditValue = 43
        Dim vista = Ctl(frm, "grdPagaresView")
        For i = 0 To CInt(vista.RowCount) - 1
            ' Only this test's notes are marked, by their "PG-" prefix.
            If CStr(vista.GetRowCellValue(i, "strNumTalon")).StartsWith("PG-") Then vista.SetRowCellValue(i, "bolSelRemesaTEMP", True)
        Next
        Llamar(frm, "nbAñadirVtosRemesa_ElementClick", Nothing, Nothing)
        Llamar(frm, "CtlBarraMto_ClickValidar")
        tmr.Stop()
        Dim sRemesa = CStr(Ctl(frm, "txtNumeroDoc").Text)
        ' The validated remittance must have a number other than "1".
        Assert.NotEqual("1", sRemesa)
        Dim dt = Filas("SELECT numImporteRemesa, numCdCtaBancaria FROM RemCliPagare WHERE strNumRemesa=@p0", sRemesa)
        Assert.Equal(2, dt.Rows.Count)
        ' One row per note, each with the remittance total 500 + 250 = 750 and bank 43.
        Assert.Equal(750.0, CDbl(dt.Rows(0)(0)))
        Assert.Equal(43, CInt(dt.Rows(0)(1)))
        ' After validation both notes are remitted and no longer pending.
        Assert.Equal(2, Filas("SELECT strNumTalon FROM Caja_Docu WHERE bolRemesado=1 AND bolPendiente=0 AND strNumTalon LIKE 'PG-%'").Rows.Count)
        frm.Close()
    End Sub

    ' Devolución de un recibo cobrado (doble clic en su icono en Tesorería Clientes, clsEventosBANDEDGRID): recibo /D pendiente y otro /G de gastos.
    <Fact>
    Public Sub ReciboCobradoSeDevuelveDesdeTesoreria()
        ' The receipt is collected in full (0 pending), which is the case the return applies to.
        programa.Funciones.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolCobrado, numCdFormaPago) VALUES ('A-0004/1', 'A-0004', 802, 'HOTEL NORTE', 90, 0, @p0, @p0, 'FACTURA A-0004', 1, 1)", New Date(2026, 2, 1))
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' La ventana de devolución es modal: se le ponen gastos y se pulsa Devolver.
        Dim tmrDevol As New Timer With {.Interval = 100}
        AddHandler tmrDevol.Tick, Sub()
                                      Dim frmD = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "frmDevolRecibo" AndAlso x.Visible)
                                      If frmD Is Nothing Then Exit Sub
                                      ' Stopped first so the same form is not driven twice.
                                      tmrDevol.Stop()
                                      Ctl(frmD, "txtGastos").EditValue = 6.0
                                      Llamar(frmD, "nbDevolver_ElementClick", Nothing, Nothing)
                                  End Sub
        tmrDevol.Start()
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTesoreria"))
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        ctlV.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.Show()
        Application.DoEvents()
        Dim vista = ctlV.GridVtosViewT
        vista.FocusedRowHandle = Recibos(ctlV).IndexOf("A-0004/1")
        ' The imgVto column is focused so the double click acts on the icon.
        vista.FocusedColumn = vista.Columns("imgVto")
        ' The view's non-public double-click method is invoked by reflection on the focused cell.
        GetType(DevExpress.XtraGrid.Views.Base.BaseView).GetMethod("LanzarDobleClic", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vista, {EventArgs.Empty})
        tmr.Stop()
        frm.Close()
        ' The recorded confirmation shows the return was asked for and then accepted.
        Assert.Contains(lstMensajes, Function(s) s.Contains("Devolución de este Recibo"))
        Assert.True(CBool(Filas("SELECT bolDevolucion FROM VtosClientes WHERE strNumRecibo='A-0004/1'").Rows(0)(0)))
        ' The original amount of 90 comes back as a new pending receipt with the /D suffix.
        Assert.Equal(90.0, CDbl(Filas("SELECT numPendienteVto FROM VtosClientes WHERE strNumRecibo='A-0004/1/D' AND bolPendiente=1").Rows(0)(0)))
        ' A second receipt with the /G suffix carries the 6 of costs entered in the form.
        Assert.Equal(6.0, CDbl(Filas("SELECT numPendienteVto FROM VtosClientes WHERE strNumRecibo='A-0004/1/G'").Rows(0)(0)))
    End Sub

    ' Tesorería Clientes, Pendientes: dos recibos de un cliente marcados, uno cobrado en parte, se agrupan con su botón;
    ' el recibo agrupado queda pendiente por lo que faltaba por cobrar de los dos.
    <Fact>
    Public Sub AgrupacionDeRecibosCobradosEnParteQuedaPendientePorLoQueFalta()
        ' Customer 805 gets two receipts: 100 wholly pending and 80 with 30 still pending.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif) VALUES (805, 'FERIAS OESTE', 'B44444444')")
        For Each o In {New Object() {"A-0805/1", 100.0, 100.0}, New Object() {"A-0806/1", 80.0, 30.0}}
            programa.Funciones.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, strNumFactura, numCdCliente, strNombre, numImporteVto, numPendienteVto, fecFechaVto, fecFechaFactura, strConcepto, bolPendiente, numCdFormaPago) VALUES (@p0, @p0, 805, 'FERIAS OESTE', @p1, @p2, @p3, @p3, 'FACTURA ' + @p0, 1, 1)", o(0), o(1), o(2), New Date(2026, 6, 1))
        Next
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTesoreria"))
        Dim ctlV As Object = Ctl(frm, "CtlVencimientosII1")
        ctlV.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.Show()
        Application.DoEvents()
        Llamar(ctlV, "nbPendientes_ElementClick", Nothing, Nothing)
        For Each sRecibo In {"A-0805/1", "A-0806/1"}
            ' Both receipts are marked in the temporary selection column by their position in the
            ' pending list.
            ctlV.GridVtosViewT.SetRowCellValue(Recibos(ctlV).IndexOf(sRecibo), "bolSeleccionTMP", True)
        Next
        ' The group button only appears after receipts are marked.
        Assert.True(CBool(ctlV.btnAgruVtosCliPro.Visible))
        Llamar(ctlV, "btnAgruVtosCliPro_ElementClick", Nothing, Nothing)
        tmr.Stop()
        frm.Close()
        ' The grouped receipt has an "AG/" number and is pending 100 + 30 = 130, not the 180 of
        ' the original amounts.
        Assert.Equal(130.0, CDbl(Filas("SELECT numPendienteVto FROM VtosClientes WHERE numCdCliente=805 AND strNumRecibo LIKE 'AG/%'").Rows(0)(0)))
    End Sub
End Class
