Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Estadísticas, informes, calendarios, oficina y comunicación, como los abren los botones de la cinta de frmMain.
Public Class InformesTests
    Implements IClassFixture(Of ProgramaPrueba), IDisposable

    ''' <summary>
    ''' Shared fixture object that xUnit passes to the constructor. Its Funciones object runs every
    ''' SQL statement the tests use to seed and read the database.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Texts of the message boxes that the Contestar timers answer, in the order they appeared.
    ''' xUnit builds a new instance for each test, so each test starts with an empty list, and
    ''' assertions compare it whole or by position.
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)
    ''' <summary>
    ''' Binding flags for reading non-public instance fields by reflection. ElegirEnDialogo needs
    ''' them to reach the private parts of the file dialog.
    ''' </summary>
    Private Const Todos As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    ''' <summary>
    ''' frmPrincipal is created on the first Cinta call of a test. frmAnterior keeps the global main
    ''' window that was there before, so Dispose can put it back.
    ''' </summary>
    Private frmPrincipal As frmMain, frmAnterior As Object
    ''' <summary>
    ''' Every polling timer a test starts goes here, so Dispose can stop any that a failed test left
    ''' running.
    ''' </summary>
    Private ReadOnly lstTemporizadores As New List(Of Timer)

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        ' Spanish culture makes date strings such as "05/03/2025" and the number formats inside
        ' generated texts match the expected values in the assertions.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' Como frmMain.New: las librerías toman la configuración, las funciones y la conexión.
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            ' Late-bound call to IgualaObj on each of the three library objects. It passes the
            ' configuration object, the fixture's Funciones, Nothing and the connection, so forms
            ' opened from those libraries work against the test database.
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    ''' <summary>
    ''' Order matters here. Timers stop first so none answers a dialog while windows close. Every
    ''' form except the global main window closes next. Only then is the module field restored and
    ''' the test's own main window disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Los que una prueba fallida deja en marcha contestarían los mensajes de la siguiente.
        lstTemporizadores.ForEach(Sub(t) t.Stop())
        ' ToList takes a snapshot because closing a form removes it from Application.OpenForms,
        ' which would break enumeration over the live collection.
        For Each frm In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot ProgramaPrueba.ObjetoGlobal("frmPrincipal")).ToList()
            frm.Close()
        Next
        ' Tests that never pressed a ribbon button have no main window of their own to undo.
        If frmPrincipal Is Nothing Then Exit Sub
        ' Writes the previous window back into the program's modInicio.frmPrincipal shared field
        ' by reflection, so the next test sees the state it expects.
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        frmPrincipal.Dispose()
    End Sub

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        ' Parameters are positional and bind to @p0, @p1 and so on in the SQL, the same way the
        ' seeding calls to EjecutarSqlParam pass them.
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' Contesta los mensajes de la prueba (ProgramaPrueba.Contestar) hasta que acabe.
    Private Function Contestar(nRespuesta As DialogResult) As Timer
        ' The timer is registered here as well as returned, so a test that fails before calling
        ' Stop still has it stopped in Dispose.
        Dim tmr = ProgramaPrueba.Contestar(nRespuesta, lstMensajes)
        lstTemporizadores.Add(tmr)
        Return tmr
    End Function

    ' Pulsa el botón de la cinta de una ventana principal con su cinta y su barra de progreso, como la deja frmMain.New.
    Private Function Cinta(sBoton As String) As frmMain
        ' The main window is built once per test. Later calls reuse it, so several ribbon buttons
        ' in one test open children of the same window.
        If frmPrincipal Is Nothing Then
            ' PonerPrincipal returns the global main window it replaces. That value is kept for
            ' Dispose.
            frmAnterior = ProgramaPrueba.PonerPrincipal()
            frmPrincipal = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), frmMain)
            MostrarPrincipal()
        End If
        ' Presses the ribbon element through its Pulsar method. DoEvents then lets the opened form
        ' finish loading before the caller inspects MdiChildren.
        Llamar(Ctl(frmPrincipal, sBoton), "Pulsar")
        Application.DoEvents()
        Return frmPrincipal
    End Function

    ' Cuando se abra el diálogo modal del tipo dado, hace en él lo indicado y lo cierra.
    Private Function EnDialogo(sTipo As String, accion As Action(Of Form)) As Timer
        ' Polls every 100 ms. A modal dialog blocks the code that opened it, but its message loop
        ' still raises Tick, so the test can act on the dialog from inside it.
        Dim tmr As New Timer With {.Interval = 100}
        lstTemporizadores.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 ' Matches on the runtime type name, not the caption, and only
                                 ' visible forms count, so a form still being built or already
                                 ' hidden is skipped until a later tick.
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = sTipo AndAlso f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 ' Stops before running the action. The action pumps messages
                                 ' itself, and a new Tick inside it would enter this handler a
                                 ' second time.
                                 tmr.Stop()
                                 Try
                                     accion(frm)
                                 Finally
                                     ' Closing in Finally makes the modal call return even when
                                     ' the action throws, so the test can report the failure
                                     ' instead of waiting on an open dialog. Forms that the action
                                     ' already closed or disposed are left alone.
                                     If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                                 End Try
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ' Como frmMain.CalOper (el botón Filtrar la llama con el año, el mes y Freelances), sin la ventana principal, que aquí no se enseña.
    Private Shared Function AbrirCalOper(nAño As Integer, nMes As Integer, bFreelance As Boolean) As frmCalOper
        ' Year and month are set before Show, because the form builds its table for the given
        ' month when it loads.
        Dim frm As New frmCalOper With {.nAño = nAño, .nnMes = nMes}
        ' The Freelances box is set before Show too, so the first load already applies the filter.
        ' A second form with the box checked stands in for pressing Filtrar.
        Ctl(frm, "chkFreelance").Checked = bFreelance
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' Pulsa la pestaña de una página (la elige y lanza Click del panel, como el sustituto al pulsarla).
    Private Shared Sub Pestaña(obj As Object, sPanel As String, sPagina As String)
        Dim tab = Ctl(obj, sPanel)
        ' Selecting the page alone does not run the panel's click handling. The explicit OnClick
        ' call that follows does, which is what a mouse press on the tab triggers.
        tab.SelectedPage = Ctl(obj, sPagina)
        Llamar(tab, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ' Elige sRuta en el diálogo de archivo que se abra (el de Mono: CommonDialog.DialogForm), como el usuario.
    Private Function ElegirEnDialogo(sRuta As String) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        lstTemporizadores.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 ' Looks only for the visible file dialog window. The first tick
                                 ' that finds one stops the timer, so each call chooses a single
                                 ' path.
                                 Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                 If f Is Nothing Then Return
                                 tmr.Stop()
                                 ' The dialog window keeps a reference to the FileDialog that owns
                                 ' it in its private owner field. That object holds the file name
                                 ' box and the open or save button.
                                 Dim dlg = f.GetType().GetField("owner", Todos).GetValue(f)
                                 ' Typing into the file name box and pressing the button sets the
                                 ' chosen path the same way a user would. The caller's ShowDialog
                                 ' then returns with that file.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", Todos).GetValue(dlg), ComboBox).Text = sRuta
                                 CType(GetType(FileDialog).GetField("openSaveButton", Todos).GetValue(dlg), Button).PerformClick()
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ' Pulsa un elemento de barra o de navegación (Pulsar del sustituto), un botón o el manejador que se nombra.
    Private Shared Sub Pulsar(obj As Object, sElemento As String)
        ' A name with an underscore is taken as an event handler method, such as
        ' nbInformes_ItemClick, and is invoked directly with Nothing for both sender and event
        ' arguments.
        If sElemento.Contains("_") Then
            obj.GetType().GetMethod(sElemento, Todos).Invoke(obj, {Nothing, Nothing})
        Else
            Dim objCtl = Ctl(obj, sElemento)
            ' Buttons get their protected OnClick raised. Any other element must expose a Pulsar
            ' method, which the navigation and bar elements do.
            If TypeOf objCtl Is Button Then Llamar(objCtl, "OnClick", EventArgs.Empty) Else Llamar(objCtl, "Pulsar")
        End If
        Application.DoEvents()
    End Sub

    ' Ventas por cliente y mes del año elegido (Base - Portes - Dto. PP), con el año 0 cambiado por el actual.
    <Fact>
    Public Sub EstadisticaDeVentasPorClienteYMes()
        Dim f = programa.Funciones
        Dim nAño = Year(Now)
        ' Two clients. Only the first one has invoices in the current year, so the second shows
        ' whether clients with no sales still get a row.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strPoblaci, strProvinc) VALUES (9101, 'ESTAD UNO', 'MADRID', 'MADRID'), (9102, 'ESTAD DOS', 'SORIA', 'SORIA')")
        ' Worked figures for client 9101: the January invoice gives 1000 - 50 portes - 20 discount
        ' = 930, the March one gives 200, so the total is 1130. Client 9102's invoice falls in the
        ' previous year, so its current-year total is 0.
        f.EjecutarSqlParam("INSERT INTO FacClientes (numCdCliente, strSerie, fecFecha, numTotalImporte, numPortes, numDescuentoPP) VALUES (9101, 'A', @p0, 1000, 50, 20), (9101, 'A', @p1, 200, 0, 0), (9102, 'A', @p2, 500, 0, 0)",
                           New Date(nAño, 1, 15), New Date(nAño, 3, 2), New Date(nAño - 1, 5, 5))
        ' Answers any message box the statistic shows. This test does not check the list of
        ' messages.
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnComprasVentas").MdiChildren.OfType(Of frmEstadCliPro)().Single()
        ' Year 0 stands for "current year", which is why numAño is then compared with Year(Now).
        Ctl(frm, "txtAño").EditValue = 0
        Pulsar(frm, "nbVentas")
        tmr.Stop()
        ' The form writes its result into the Ventas_Clientes table. The test reads that table
        ' instead of the grid so it can check individual month columns.
        Dim dt = f.ConsultarSql("SELECT numCdCliente, nEnero, nMarzo, nTotal, numAño, strNombre FROM Ventas_Clientes WHERE numCdCliente IN (9101, 9102) ORDER BY numCdCliente")
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal(930.0, CDbl(dt.Rows(0)("nEnero")), 2)
        Assert.Equal(200.0, CDbl(dt.Rows(0)("nMarzo")), 2)
        Assert.Equal(1130.0, CDbl(dt.Rows(0)("nTotal")), 2)
        Assert.Equal(nAño, CInt(dt.Rows(0)("numAño")))
        Assert.Equal("ESTAD UNO", dt.Rows(0)("strNombre"))
        ' The client with only previous-year sales still appears, with a zero total. That is why
        ' the row count above is 2 and not 1.
        Assert.Equal(0.0, CDbl(dt.Rows(1)("nTotal")), 2)
        ' At least two rows, because the grid can also hold other clients already in the database.
        Assert.True(CType(Ctl(frm, "grdCliProView"), DevExpress.XtraGrid.Views.Grid.GridView).RowCount >= 2)
    End Sub

    ' "Informes y Listados" de la ficha de clientes: se elige el informe que se entrega en el grupo y su PDF sale con los clientes.
    <Fact>
    Public Sub InformeDeClientesSaleEnPdf()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9201, 'LISTADO UNO'), (9202, 'LISTADO DOS')")
        Dim sPdf = IO.Path.Combine(IO.Path.GetTempPath(), "Clientes.pdf")
        ' Deleting any earlier file makes the assertions below read the PDF this run produced, not
        ' an old one.
        If IO.File.Exists(sPdf) Then IO.File.Delete(sPdf)
        Dim tmrMsg = Contestar(DialogResult.OK)
        Dim frm As New frmClientes()
        frm.Show()
        Application.DoEvents()
        ' La lista de informes del grupo: se elige el único.
        Dim tmr As New Timer With {.Interval = 100}
        ' Finds the report chooser by its caption, picks the first and only list entry, and
        ' setting DialogResult to OK closes the modal chooser.
        AddHandler tmr.Tick, Sub()
                                 Dim frmElegir = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Informes de Clientes" AndAlso x.Visible)
                                 If frmElegir Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 frmElegir.Controls.OfType(Of ListBox)().Single().SelectedIndex = 0
                                 frmElegir.DialogResult = DialogResult.OK
                             End Sub
        tmr.Start()
        Pulsar(frm, "nbInformes_ItemClick")
        tmr.Stop()
        tmrMsg.Stop()
        ' No message may appear during the whole report run. Any answered box is a failure.
        Assert.Empty(lstMensajes)
        ' Reads the raw content stream of page 1 with the default encoding. Plain text drawn by
        ' the report appears there as literal strings.
        Dim sContenido = Text.Encoding.Default.GetString(New iTextSharp.text.pdf.PdfReader(sPdf).GetPageContent(1))
        ' Checks that the clients are in name order ("LISTADO DOS" before "LISTADO UNO"). The
        ' Contains check is needed because a missing "DOS" would give IndexOf -1, and -1 is below
        ' any index, so the order test would pass.
        Assert.True(sContenido.IndexOf("LISTADO DOS") < sContenido.IndexOf("LISTADO UNO") AndAlso sContenido.Contains("LISTADO DOS"), sContenido)
        ' Closes a window captioned "Clientes" only if the report left one open. The
        ' null-conditional call skips it otherwise.
        Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = "Clientes")?.Close()
        frm.Close()
    End Sub

    ' Calendario de hojas de ruta de un mes (frmMain.CalOper): una fila por hoja con sus operarios; Filtrar con Freelance deja solo esos.
    <Fact>
    Public Sub CalendarioHojasDeRutaPorMesYFreelance()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Tecnicos (numCdTecnico, strDescripcion) VALUES (91, 'MONTADOR')")
        ' Operator 82 is the only freelance one. The second form, with Freelances checked, should
        ' keep only the sheet he is on.
        f.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, bolFreelance, bolAutonomo) VALUES (81, 'ANA', 0, 0), (82, 'LUIS', 1, 0)")
        f.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, sLugar, strNombreCliente) VALUES (71, 'TEATRO', 'BODA PEREZ')")
        ' HR-1 has two operators on 5 March, HR-2 has one on 20 March, and HR-3 falls on 1 April.
        ' For March 2025 that means two rows, one per sheet.
        f.EjecutarSqlParam("INSERT INTO CRM_HojasRuta_Operarios (numId, fecFechaDia, strNomOperario, numImporteDia, numIdEvento, numCdCalidad, strNumHojaRuta, numCdOperario, strTurno) VALUES " &
                           "(61, @p0, 'ANA', 100, 71, 91, 'HR-1', 81, 'M'), (62, @p0, 'LUIS', 120, 71, 91, 'HR-1', 82, 'M'), (63, @p1, 'ANA', 90, 71, 91, 'HR-2', 81, 'T'), (64, @p2, 'ANA', 90, 71, 91, 'HR-3', 81, 'T')",
                           New Date(2025, 3, 5), New Date(2025, 3, 20), New Date(2025, 4, 1))
        Dim frm = AbrirCalOper(2025, 3, False)
        Dim dt = CType(Ctl(frm, "_Tbl"), DataTable)
        ' Name0 holds the day as dd/MM/yyyy under the Spanish culture. The April sheet is absent,
        ' which shows the month filter is applied.
        Assert.Equal({"05/03/2025", "20/03/2025"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name0"))).ToArray())
        Assert.Equal("BODA PEREZ", dt.Rows(0)("Name1"))
        ' Each operator of a sheet gets its own column from Name6 on, as name, trade description
        ' and daily amount separated by middle dots.
        Assert.StartsWith("ANA · MONTADOR · 100 €", CStr(dt.Rows(0)("Name6")))
        ' Freelance operators carry the "(Freelance)" suffix in their cell.
        Assert.Contains("LUIS · MONTADOR · 120 € (Freelance)", CStr(dt.Rows(0)("Name7")))
        ' Zero-based index 2 is March, so the combo box shows the month the form was opened with.
        Assert.Equal(2, CType(Ctl(frm, "cboMes"), DevExpress.XtraEditors.ComboBoxEdit).SelectedIndex)
        frm.Close()
        frm = AbrirCalOper(2025, 3, True)
        dt = CType(Ctl(frm, "_Tbl"), DataTable)
        ' With the filter on, only HR-1 remains, and its first operator column is now the
        ' freelance one.
        Assert.Equal(1, dt.Rows.Count)
        Assert.Contains("LUIS", CStr(dt.Rows(0)("Name6")))
        frm.Close()
    End Sub
    ' Una hoja sin evento (sin cliente ni lugar) se enseña, y la misma hoja en dos días da una fila por día.
    <Fact>
    Public Sub CalendarioHojasDeRutaSinEventoYEnDosDias()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Tecnicos (numCdTecnico, strDescripcion) VALUES (93, 'TECNICO')")
        ' Both rows belong to HR-9 with event 0 and operator 0. The assertions expect one row per
        ' day and no client, because no event matches.
        f.EjecutarSqlParam("INSERT INTO CRM_HojasRuta_Operarios (numId, fecFechaDia, strNomOperario, numImporteDia, numIdEvento, numCdCalidad, strNumHojaRuta, numCdOperario, strTurno) VALUES " &
                           "(65, @p0, 'EVA', 80, 0, 93, 'HR-9', 0, 'M'), (66, @p1, 'EVA', 80, 0, 93, 'HR-9', 0, 'M')", New Date(2025, 6, 10), New Date(2025, 6, 11))
        Dim frm = AbrirCalOper(2025, 6, False)
        Dim dt = CType(Ctl(frm, "_Tbl"), DataTable)
        Assert.Equal({"10/06/2025", "11/06/2025"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Name0"))).ToArray())
        ' The second day's client column stays empty, so a sheet with no event still produces a
        ' row.
        Assert.Equal("", dt.Rows(1)("Name1"))
        frm.Close()
    End Sub
    ' Facturación por años de los clientes: una fila por cliente con su importe de cada año elegido y el total;
    ' un año inicial anterior a 2010 (el primero que tiene columna) vuelve a 2010.
    <Fact>
    Public Sub FacturacionPorAñosDeClientes()
        Dim nAño = Year(Now)
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9301, 'AÑOS UNO'), (9302, 'AÑOS DOS')")
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, numCdCliente, strSerie, fecFecha, numTotalImporte) VALUES ('FA-1', 9301, 'A', @p0, 100), ('FA-2', 9301, 'A', @p1, 200), ('FA-3', 9301, 'A', @p1, 25), ('FA-4', 9302, 'A', @p1, 50)",
                                            New Date(nAño - 1, 6, 1), New Date(nAño, 2, 1))
        Dim frm = Cinta("btnFactuPorAños").MdiChildren.OfType(Of frmFacturacionPorAños)().Single()
        ' 2005 is below the first year with a column. The spin editor brings it back to 2010,
        ' which the next assertion reads.
        Ctl(frm, "spDeAño").EditValue = 2005
        Assert.Equal(2010, CInt(Ctl(frm, "spDeAño").EditValue))
        ' With the start year at last year, the grid should show columns from last year on and
        ' hide the one for two years ago.
        Ctl(frm, "spDeAño").EditValue = nAño - 1
        Pulsar(frm, "nbVentas")
        ' Year columns are named "n" plus the year, so the query builds their names from the
        ' current year and aliases them for fixed access.
        Dim dt = Filas("SELECT numCodigo, strNombre, n" & (nAño - 1) & " AS nAnterior, n" & nAño & " AS nActual, numTotal FROM FacturacionPorAños WHERE numCodigo IN (9301, 9302) ORDER BY numCodigo")
        Assert.Equal({9301, 9302}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("numCodigo"))).ToArray())
        Assert.Equal("AÑOS UNO", dt.Rows(0)("strNombre"))
        Assert.Equal({100.0, 225.0, 325.0}, {CDbl(dt.Rows(0)("nAnterior")), CDbl(dt.Rows(0)("nActual")), CDbl(dt.Rows(0)("numTotal"))})
        Assert.Equal(50.0, CDbl(dt.Rows(1)("numTotal")))
        Dim vista = CType(Ctl(frm, "grdFacturacionView"), DevExpress.XtraGrid.Views.Grid.GridView)
        ' FilaCon compares as text, so the integer 9302 matches however the grid stores the code.
        Assert.True(FilaCon(vista, "numCodigo", 9302) >= 0)
        ' Checks the visibility range of the dynamic year columns: this year shown, two years ago
        ' hidden.
        Assert.True(vista.Columns("n" & nAño).Visible AndAlso Not vista.Columns("n" & (nAño - 2)).Visible)
    End Sub

    ' Incidencias de los usuarios entre dos fechas (Filtrar); una fecha inicial posterior a la final se avisa.
    <Fact>
    Public Sub IncidenciasDeUsuariosEntreFechas()
        Dim objCambios = ProgramaPrueba.ObjetoGlobal("objControlcambios")
        ' Two incidents registered today through the program's own change-control object, plus one
        ' inserted ten days back. The day filters below should separate them.
        objCambios.IncidenciaDirecta("Administrador", "CLIENTES", "9401", "ALTA CLIENTE")
        objCambios.IncidenciaDirecta("Administrador", "FACTURAS VENTA", "F-9401", "BAJA FACTURA")
        programa.Funciones.EjecutarSqlParam("INSERT INTO Inciden (fecFecha, sHora, strUsuario, strTipoDocumento, strDatos) VALUES (@p0, '10:00:00', 'Administrador', 'CLIENTES', 'ANTIGUA')", Today.AddDays(-10))
        Dim tmrMsg = Contestar(DialogResult.OK)
        Dim nFilasHoy, nFilasSemanas As Integer
        ' The dialog runs modally, so the counts are captured inside the action and asserted once
        ' the dialog has closed.
        Dim tmr = EnDialogo("frmMostrarIncid", Sub(frm)
                                                   Dim vista = Ctl(frm, "grdIncidenciasView")
                                                   ' A start date after today's end date must raise the
                                                   ' warning and change nothing. It is the only message
                                                   ' this test expects.
                                                   Ctl(frm, "dtdeFecha").EditValue = Today.AddDays(1)
                                                   Pulsar(frm, "btnFiltrar")
                                                   Ctl(frm, "dtdeFecha").EditValue = Today
                                                   Pulsar(frm, "btnFiltrar")
                                                   ' Count with today as the start date. It must equal
                                                   ' every Inciden row dated today or later, at least
                                                   ' the two added above.
                                                   nFilasHoy = vista.RowCount
                                                   Ctl(frm, "dtdeFecha").EditValue = Today.AddDays(-20)
                                                   Pulsar(frm, "btnFiltrar")
                                                   ' Going back twenty days adds exactly the incident
                                                   ' dated ten days ago.
                                                   nFilasSemanas = vista.RowCount
                                               End Sub)
        Cinta("btnIncidencias")
        tmr.Stop()
        tmrMsg.Stop()
        Assert.Equal({"La Fecha Inicial no puede ser Mayor a la fecha Final"}, lstMensajes.ToArray())
        Assert.True(nFilasHoy >= 2)
        Assert.Equal(Filas("SELECT strDatos FROM Inciden WHERE fecFecha>=@p0", Today).Rows.Count, nFilasHoy)
        ' Counts on the inserted rows and on whatever the database already holds for today. The
        ' difference of one comes only from the older incident.
        Assert.Equal(nFilasHoy + 1, nFilasSemanas)
    End Sub

    ' Avisos pendientes de los próximos días (seguro, revisión e ITV de vehículos, revisión de artículos y de operarios);
    ' 0 días se toma como 30.
    <Fact>
    Public Sub AvisosPendientesDeVehiculosArticulosYOperarios()
        Dim f = programa.Funciones
        ' Insurance expires in 3 days, the revision is due in 20 and the ITV in 90. With the
        ' default 30 days, ITV must not appear.
        f.EjecutarSqlParam("INSERT INTO ControlVehiculos (numId, strMarca, strTipoCV, strMatricula, fecFechaHasSeg, fecProximaRev, fecFechaITV) VALUES (9501, 'SEAT', 'FURGONETA', '1234abc', @p0, @p1, @p2)",
                           Today.AddDays(3), Today.AddDays(20), Today.AddDays(90))
        f.EjecutarSqlParam("INSERT INTO Articulos_Ean (numID, strReferencia, strDescripcion, strEan, fecFechaRevision) VALUES (9501, 'FOCO-1', 'FOCO LED', '8400000000001', @p0)", Today.AddDays(10))
        f.EjecutarSqlParam("INSERT INTO Revisiones (numId, strRevision) VALUES (9501, 'RECONOCIMIENTO MEDICO')")
        f.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos) VALUES (9501, 'EVA ', 'SANZ')")
        ' The operator has two revisions on the same day. Only the one with bAvisar = 1 should
        ' produce a warning.
        f.EjecutarSqlParam("INSERT INTO Operarios_Revisiones (numID, numCdOperario, numIdRevision, fecFecha, bAvisar, strNotas) VALUES (9501, 9501, 9501, @p0, 1, ''), (9502, 9501, 9501, @p0, 0, '')", Today.AddDays(5))
        Dim frm = Cinta("btnAvisos").MdiChildren.OfType(Of frmAvisos)().Single()
        Dim dt = CType(Ctl(frm, "dtDispo"), DataTable)
        ' Four warning types, compared after sorting because the table's order is not part of the
        ' check.
        Assert.Equal({"REVISIÓN ARTÍCULOS", "REVISIÓN OPERARIOS", "REVISIÓN VEHÍCULO", "SEGURO VEHÍCULO"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("sTipo"))).OrderBy(Function(x) x).ToArray())
        Dim drSeguro = dt.Select("sTipo='SEGURO VEHÍCULO'")(0)
        Assert.Equal(4, CInt(drSeguro("nDias"))) ' FALTAN cuenta también el día de hoy
        ' The plate was stored in lower case and is expected in upper case inside the warning
        ' text.
        Assert.Contains("Matrícula: 1234ABC", CStr(drSeguro("sAviso")))
        Assert.Contains("EVA SANZ Aviso: RECONOCIMIENTO MEDICO", CStr(dt.Select("sTipo='REVISIÓN OPERARIOS'")(0)("sAviso")))
        Ctl(frm, "txtDias").EditValue = 7
        Pulsar(frm, "cmdAceptar")
        ' With 7 days only the insurance (3 days, counted as 4) and the operator revision (5 days)
        ' remain, so 2 rows.
        Assert.Equal(2, dt.Rows.Count)
        Ctl(frm, "txtDias").EditValue = 0
        Pulsar(frm, "cmdAceptar")
        Assert.Equal(4, dt.Rows.Count)
        ' Zero days falls back to 30, which brings back all four warnings and writes 30 into the
        ' box.
        Assert.Equal(30, CInt(Ctl(frm, "txtDias").EditValue))
    End Sub

    ' Una tarea nueva para dos usuarios (sin texto no se envía); la propia sale en Mis Tareas y Suprimir la marca como realizada.
    <Fact>
    Public Sub TareaNuevaParaUsuariosYRealizada()
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConfiguracionUsuarios (numIdUsuario, strUsuario, strClave) VALUES (9601, 'ZOE', '1')")
        ' Yes answers every confirmation, including the one for marking a task as done. The
        ' informational box also closes on Yes.
        Dim tmrMsg = Contestar(DialogResult.Yes)
        Dim nPendientes, nRealizadas As Integer
        Dim tmr = EnDialogo("frmTareas", Sub(frm)
                                             Pulsar(frm, "nbNuevo")
                                             Dim lst = CType(Ctl(frm, "lstUsuarios"), DevExpress.XtraEditors.CheckedListBoxControl)
                                             ' Accepting before any text is typed must only warn.
                                             ' It is the first message the assertions check.
                                             Pulsar(frm, "cmdAceptar")
                                             For i = 0 To lst.Items.Count - 1
                                                 ' Ticks the list entries whose value is one of the
                                                 ' two user names, so the task goes to both the
                                                 ' administrator and the new user.
                                                 If {"Administrador", "ZOE"}.Contains(CStr(lst.Items(i).Value)) Then lst.SetItemChecked(i, True)
                                             Next
                                             Ctl(frm, "memTarea").Text = "Revisar el presupuesto"
                                             ' Zero-based index 2 of the priority group is stored
                                             ' as "Alta", as checked on the second recipient's
                                             ' row.
                                             Ctl(frm, "rgPrioridad").SelectedIndex = 2
                                             Pulsar(frm, "cmdAceptar")
                                             Pulsar(frm, "nbVolver")
                                             Dim vista = Ctl(frm, "GridTareasView")
                                             ' After going back, the grid lists the current user's
                                             ' pending tasks. Only the administrator's copy is
                                             ' his, so the count is 1.
                                             nPendientes = vista.RowCount
                                             vista.FocusedRowHandle = 0
                                             ' Delete on the focused row asks for confirmation.
                                             ' The Yes answer marks that task as done, and the
                                             ' done list then holds 1.
                                             Llamar(vista, "LanzarTecla", New KeyEventArgs(Keys.Delete))
                                             Pulsar(frm, "nbRealizadas")
                                             nRealizadas = vista.RowCount
                                         End Sub)
        Cinta("btiTareas")
        tmr.Stop()
        tmrMsg.Stop()
        Assert.Equal("Escriba una Tarea", lstMensajes(0))
        Dim dt = Filas("SELECT nIdUsuarioRecibe, strNombreUsuRecibe, strNombreUsuEnvia, strPrioridad, bolRealizada FROM TareasUsuarios WHERE CAST(strTarea AS nvarchar(100))='Revisar el presupuesto' ORDER BY nIdUsuarioRecibe")
        ' User id 1 is the administrator and 9601 the user added above. Each recipient gets its
        ' own row, ordered by recipient id.
        Assert.Equal({1, 9601}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("nIdUsuarioRecibe"))).ToArray())
        Assert.Equal({"Administrador", "Alta"}, {CStr(dt.Rows(1)("strNombreUsuEnvia")), CStr(dt.Rows(1)("strPrioridad"))})
        Assert.Equal(1, nPendientes)
        ' Only the administrator's copy is marked as done. The other user's copy stays pending.
        Assert.True(CBool(dt.Rows(0)("bolRealizada")) AndAlso Not CBool(dt.Rows(1)("bolRealizada")))
        Assert.Equal(1, nRealizadas)
    End Sub

    ' Con el ratón y el teclado: en Mis Tareas, un clic en el texto de una tarea (abre su editor), Escape y Suprimir la
    ' marcan como realizada.
    <Fact>
    Public Sub SuprimirTrasEscapeMarcaLaTareaRealizada()
        programa.Funciones.EjecutarSqlParam("INSERT INTO TareasUsuarios (numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strPrioridad, bolRealizada) VALUES (9602, @p0, 'Llamar al montador', 1, 'Administrador', 1, 'Administrador', 'Normal', 0)", Today)
        Dim tmrMsg = Contestar(DialogResult.Yes)
        Dim frmT As Form = Nothing, nEspera As Integer
        Dim tmr As New Timer With {.Interval = 100}
        lstTemporizadores.Add(tmr)
        AddHandler tmr.Tick, Sub()
                                 ' Matches the window by Name rather than by type name. The first
                                 ' tick that finds it sends the click and keys, and later ticks
                                 ' only wait.
                                 If frmT Is Nothing Then
                                     frmT = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = "frmTareas" AndAlso f.Visible)
                                     If frmT Is Nothing Then Exit Sub
                                     Dim g = Rejilla(Ctl(frmT, "GridTareas"))
                                     Dim nCol = g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Tarea").Index
                                     Dim nFila = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(nCol).Value) = "Llamar al montador").Index
                                     Dim rCelda = g.GetCellDisplayRectangle(nCol, nFila, False)
                                     ' Clicks a few pixels inside the left edge of the task text
                                     ' cell, halfway down, which is where a user would click to
                                     ' start editing the text.
                                     Clic(g, rCelda.X + 5, rCelda.Y + rCelda.Height \ 2)
                                     ' Escape leaves the editor the click opened. Delete then acts
                                     ' on the row as a whole, which must lead to the confirmation
                                     ' asked for below.
                                     Teclas(g, "Escape", "Delete")
                                 ElseIf nEspera < 30 Then
                                     nEspera += 1
                                 Else
                                     tmr.Stop()
                                     ' Closing the modal window lets the ribbon call in Cinta
                                     ' return, so the test continues past it.
                                     frmT.Close()
                                 End If
                             End Sub
        tmr.Start()
        Cinta("btiTareas")
        tmrMsg.Stop()
        Assert.Contains("¿Desea Marcar la Tarea como Realizada?", lstMensajes)
        Assert.True(CBool(Filas("SELECT bolRealizada FROM TareasUsuarios WHERE numID=9602").Rows(0)(0)))
    End Sub

    ' Con el ratón: un clic en el indicador de una tarea la enfoca; Suprimir y Sí marcan esa como realizada, no la enfocada antes.
    <Fact>
    Public Sub SuprimirMarcaLaTareaElegidaPorSuIndicador()
        programa.Funciones.EjecutarSqlParam("INSERT INTO TareasUsuarios (numID, fecFecha, strTarea, nIdUsuarioEnvia, strNombreUsuEnvia, nIdUsuarioRecibe, strNombreUsuRecibe, strPrioridad, bolRealizada) VALUES (9603, @p0, 'Llamar al cliente', 1, 'Administrador', 1, 'Administrador', 'Normal', 0), (9604, @p0, 'Preparar montaje', 1, 'Administrador', 1, 'Administrador', 'Normal', 0)", Today)
        Dim tmrMsg = Contestar(DialogResult.Yes)
        Dim tmr = EnDialogo("frmTareas", Sub(frm)
                                             Dim g = Rejilla(Ctl(frm, "GridTareas"))
                                             Dim nCol = g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = "Tarea").Index
                                             Dim nFila = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(nCol).Value) = "Preparar montaje").Index
                                             Dim rFila = g.GetRowDisplayRectangle(nFila, False)
                                             ' Half the row header width puts the click in the row
                                             ' indicator, not in a cell. That focuses the row
                                             ' without entering edit mode.
                                             Clic(g, g.RowHeadersWidth \ 2, rFila.Y + rFila.Height \ 2)
                                             Teclas(g, "Delete")
                                             ' Waits before the dialog is closed, so the
                                             ' confirmation answered Yes is processed with this
                                             ' row still focused.
                                             Esperar()
                                         End Sub)
        Cinta("btiTareas")
        tmr.Stop()
        tmrMsg.Stop()
        ' Rows ordered by id: 9603 stays pending and 9604, the row clicked, is done.
        Assert.Equal({False, True}, Filas("SELECT bolRealizada FROM TareasUsuarios WHERE numID IN (9603, 9604) ORDER BY numID").Rows.Cast(Of DataRow)().Select(Function(r) CBool(r(0))).ToArray())
    End Sub

    ' Conversaciones de la ficha de un transportista (botón Conversaciones): sin texto no se guarda; cada nota queda con su usuario.
    <Fact>
    Public Sub ConversacionesDeUnaFicha()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Transportistas (numCdTransportista, strNombre) VALUES (9701, 'TRANSPORTES NOTAS')")
        ' The form is created by reflection from the program assembly by its type name, then shown
        ' as a top-level window.
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmTransportistas")), Form)
        frm.Show()
        Application.DoEvents()
        ' Code and name are filled in by hand. The conversation window builds its caption and the
        ' document number from them.
        Ctl(frm, "txtCodigo").EditValue = 9701
        Ctl(frm, "txtNombre").Text = "TRANSPORTES NOTAS"
        Dim tmrMsg = Contestar(DialogResult.OK)
        Dim nFilas As Integer, sTitulo As String = ""
        Dim tmr = EnDialogo("frmSeguimiento", Sub(frmSeg)
                                                  sTitulo = frmSeg.Text
                                                  ' The first Añadir runs with an empty box and must
                                                  ' only warn. The two following ones each save a
                                                  ' note.
                                                  Pulsar(frmSeg, "sbAñadir")
                                                  Ctl(frmSeg, "txtConversacion").Text = "Llamado para la recogida"
                                                  Pulsar(frmSeg, "sbAñadir")
                                                  Ctl(frmSeg, "txtConversacion").Text = "Confirma el lunes"
                                                  Pulsar(frmSeg, "sbAñadir")
                                                  nFilas = Ctl(frmSeg, "grdConversacionesView").RowCount
                                              End Sub)
        ' The Conversaciones element is pressed on the form's maintenance bar control, not on the
        ' form itself.
        Pulsar(Ctl(frm, "CtlBarraMto"), "aceConversaciones")
        tmr.Stop()
        tmrMsg.Stop()
        Assert.Equal("Transportista: 9701 - TRANSPORTES NOTAS", sTitulo)
        Assert.Equal("Introduzca una Conversación.", lstMensajes(0))
        ' Notes are saved under the carrier code as text and the "Transportista" document type,
        ' and read back in insertion order by id.
        Dim dt = Filas("SELECT strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='9701' AND strTipoDoc='Transportista' ORDER BY numId")
        Assert.Equal({"Llamado para la recogida", "Confirma el lunes"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal("Administrador", dt.Rows(0)("strUsuario"))
        Assert.Equal(2, nFilas)
    End Sub
    ' El índice de la fila de la vista cuyo campo tiene ese valor.
    Private Shared Function FilaCon(vista As Object, sCampo As String, vValor As Object) As Integer
        ' Walks visible row handles from 0 and compares as text, so numeric and string values
        ' match alike. Returns the first match, or -1 when no row holds the value.
        For h = 0 To CInt(vista.RowCount) - 1
            If Equals(CStr(vista.GetRowCellValue(h, sCampo)), CStr(vValor)) Then Return h
        Next
        Return -1
    End Function

    ' Estadística de artículos: Analizar Referencia con Alquilados (sin tipo de documento se avisa) reparte la cantidad de
    ' cada día de alquiler en su mes (5 uds. del 30/1 al 2/2: 10 en enero y 10 en febrero) y suma el importe del año de cada línea.
    <Fact>
    Public Sub EstadisticaDeArticuloPorMesesDeAlquiler()
        Dim f = programa.Funciones
        Dim nAño = Year(Now)
        f.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, bolGenerico) VALUES ('EST-1', 'CARPA 3X3', 0), ('EST-2', 'MESA', 0)")
        ' EST-1 has 5 units from 30 January to 2 February and 2 units on 10 February. EST-2 shares
        ' the first delivery note but should not be analysed, because only EST-1's row is focused.
        f.EjecutarSqlParam("INSERT INTO ConAlbClientes (strReferencia, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad, numImporte, strNumAlbaran, nIdConAlbCliente) VALUES " &
                           "('EST-1', 1, @p0, @p1, 5, 100, 'AL-1', 1), ('EST-1', 1, @p2, @p2, 2, 30, 'AL-2', 2), ('EST-2', 1, @p0, @p1, 9, 50, 'AL-1', 3)",
                           New Date(nAño, 1, 30), New Date(nAño, 2, 2), New Date(nAño, 2, 10))
        Dim tmr = Contestar(DialogResult.Yes)
        Dim frm = Cinta("btnComparativaAlq").MdiChildren.OfType(Of frmAnalisisAlquiler)().Single()
        Dim vista = Ctl(frm, "grdAuxiliarView")
        ' Analizar Referencia acts on the focused row, so focusing EST-1 limits the analysis to
        ' that reference.
        vista.FocusedRowHandle = FilaCon(vista, "strReferencia", "EST-1")
        For Each sChk In {"chkPre", "chkPed", "chkAlb", "chkFac"}
            Ctl(frm, sChk).Checked = False
        Next
        ' With every document type unchecked the first press must only warn. The second press,
        ' with delivery notes checked, asks to confirm, and the timer answers Yes.
        Pulsar(frm, "cmdAnalizarRef")
        Ctl(frm, "chkAlb").Checked = True
        Pulsar(frm, "cmdAnalizarRef")
        tmr.Stop()
        Assert.Equal({"Seleccione un Tipo de Documento", "Desea Analizar la Referencia Seleccionada?"}, lstMensajes.ToArray())
        Dim dt = Filas("SELECT strReferencia, numAño, numMes1, numMes2, numMes3, numTotal, numImporteAnual, strDescripcion, sTipoDoc FROM Analisis_Alquiler WHERE strReferencia LIKE 'EST-%'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal({"EST-1", "CARPA 3X3", "Alquilados"}, {CStr(dt.Rows(0)("strReferencia")), CStr(dt.Rows(0)("strDescripcion")), CStr(dt.Rows(0)("sTipoDoc"))})
        ' Worked figures: January gets 2 days × 5 = 10. February gets 2 days × 5 plus 1 day × 2 =
        ' 12, March 0, total 22. The yearly amount is 100 + 30 = 130.
        Assert.Equal({nAño, 10, 12, 0, 22, 130}, {CInt(dt.Rows(0)("numAño")), CInt(dt.Rows(0)("numMes1")), CInt(dt.Rows(0)("numMes2")), CInt(dt.Rows(0)("numMes3")), CInt(dt.Rows(0)("numTotal")), CInt(dt.Rows(0)("numImporteAnual"))})
        ' The detail table keeps each source delivery note, so both notes of EST-1 appear once
        ' each.
        Assert.Equal({"AL-1", "AL-2"}, Filas("SELECT DISTINCT strNumeroDoc FROM Analisis_Alquiler_Docs WHERE strReferencia='EST-1' ORDER BY strNumeroDoc").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
    End Sub
    ' Analizar Seleccionadas: solo las referencias marcadas en la rejilla, cada una con su fila de estadística.
    <Fact>
    Public Sub EstadisticaDeLasReferenciasMarcadas()
        Dim nAño = Year(Now)
        programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, bolGenerico) VALUES ('SEL-1', 'SILLA', 0), ('SEL-2', 'MESA REDONDA', 0), ('SEL-3', 'ATRIL', 0)")
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConAlbClientes (strReferencia, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad, numImporte, strNumAlbaran, nIdConAlbCliente) VALUES " &
                                            "('SEL-1', 1, @p0, @p0, 4, 10, 'AL-S1', 11), ('SEL-2', 1, @p0, @p0, 3, 20, 'AL-S1', 12), ('SEL-3', 1, @p0, @p0, 2, 30, 'AL-S1', 13)", New Date(nAño, 5, 4))
        Dim tmr = Contestar(DialogResult.Yes)
        Dim frm = Cinta("btnComparativaAlq").MdiChildren.OfType(Of frmAnalisisAlquiler)().Single()
        Dim vista = Ctl(frm, "grdAuxiliarView")
        For Each sRef In {"SEL-1", "SEL-3"}
            ' Marks SEL-1 and SEL-3 through the grid's bolSelected field. SEL-2 stays unmarked and
            ' must not get a statistics row.
            vista.SetRowCellValue(FilaCon(vista, "strReferencia", sRef), "bolSelected", True)
        Next
        For Each sChk In {"chkPre", "chkPed", "chkFac"}
            Ctl(frm, sChk).Checked = False
        Next
        Ctl(frm, "chkAlb").Checked = True
        Pulsar(frm, "cmdAnalizarSeleccion")
        tmr.Stop()
        Dim dt = Filas("SELECT strReferencia, numMes5 FROM Analisis_Alquiler WHERE strReferencia LIKE 'SEL-%' ORDER BY strReferencia")
        Assert.Equal({"SEL-1", "SEL-3"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        ' All three rentals fall on 4 May, one day each, so numMes5 holds the quantity: 4 for
        ' SEL-1 and 2 for SEL-3.
        Assert.Equal({4.0, 2.0}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(1))).ToArray())
    End Sub

    ' Un clic del ratón en una celda de la vista (RowCellClick y RowClick).
    Private Shared Sub ClicEnCelda(vista As Object, h As Integer, sCampo As String)
        ' The row is focused first so the handler sees it as current, as after a real mouse press.
        vista.FocusedRowHandle = h
        ' Raises the view's cell click handling for that row and column with a single left button
        ' click. The last argument is passed as False.
        Llamar(vista, "AlPulsarCelda", h, vista.Columns(sCampo), New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0), False)
        Application.DoEvents()
    End Sub

    ' Contrato de un cliente (sin cliente se avisa y se abre su lista), su partida, sus facturas y el total editado en la rejilla
    ' (base e IVA del 21 % se recalculan).
    <Fact>
    Public Sub ContratoDeClienteConPartidaYFacturas()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9801, 'AYUNTAMIENTO UNO'), (9802, 'AYUNTAMIENTO DOS')")
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnContratos").MdiChildren.OfType(Of frmContratos)().Single()
        Pestaña(frm, "TabPane2", "TabAltas")
        ' Accepting with no client chosen must warn. It is the only message in the whole test, as
        ' the final Single assertion confirms.
        Pulsar(frm, "nbAceptarContrato")
        Assert.Equal("Seleccione un Cliente", lstMensajes.Single())
        Dim slueView = Ctl(frm, "slueViewNombre")
        ' Opening the lookup popup builds its row list. Focusing a row and then closing the popup
        ' commits that client as the editor's value.
        If Not frm.slueNombre.IsPopupOpen Then frm.slueNombre.ShowPopup()
        slueView.FocusedRowHandle = FilaCon(slueView, "numCdCliente", 9801)
        frm.slueNombre.ClosePopup()
        frm.txtContrato.Text = "MANTENIMIENTO ALUMBRADO"
        frm.dtFechaInicio.EditValue = New Date(2026, 1, 1)
        frm.dtFechaFin.EditValue = New Date(2026, 12, 31)
        Ctl(frm, "txtBaseImp").EditValue = 1000
        Pulsar(frm, "nbAceptarContrato")
        Dim dtContrato = Filas("SELECT numID, numCdCliente, strNomCliente, numBaseImp, numIva, numTotal, fecFechaFin FROM Contratos")
        Assert.True(dtContrato.Rows.Count = 1, String.Join(" / ", lstMensajes))
        Dim nContrato = CInt(dtContrato.Rows(0)("numID"))
        ' Worked figures: base 1000 with 21 % VAT gives 210, so the total is 1210.
        Assert.Equal({9801.0, 1000, 210, 1210}, {CDbl(dtContrato.Rows(0)("numCdCliente")), CDbl(dtContrato.Rows(0)("numBaseImp")), CDbl(dtContrato.Rows(0)("numIva")), CDbl(dtContrato.Rows(0)("numTotal"))})
        Assert.Equal(New Date(2026, 12, 31), CDate(dtContrato.Rows(0)("fecFechaFin")))
        ' FC-1 is linked to the new contract and FC-2 has contract 0. Only FC-1 should be listed
        ' when the contract row is clicked.
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, numCdCliente, fecFecha, numTotalImporte, numTotalFactura, numCdContrato) VALUES ('FC-1', 9801, @p0, 500, 605, @p1), ('FC-2', 9801, @p0, 100, 121, 0)", New Date(2026, 3, 1), nContrato)
        Dim vista = Ctl(frm, "grdContratosView")
        ClicEnCelda(vista, 0, "strContrato")
        Assert.Equal({"FC-1"}, CType(frm.grdFacturas.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("strNumFactura"))).ToArray())
        frm.txtPartida.Text = "LOTE 1"
        frm.dtFechaInicioP.EditValue = New Date(2026, 1, 1)
        frm.dtFechaFinP.EditValue = New Date(2026, 6, 30)
        Ctl(frm, "txtBaseImpP").EditValue = 400
        Pulsar(frm, "nbAceptarPartida")
        Dim dtPartida = Filas("SELECT numIDContrato, strPartida, numTotal FROM Contratos_Partidas")
        ' A 400 base plus 21 % gives a partida total of 484.
        Assert.Equal({CDbl(nContrato), 484.0}, {CDbl(dtPartida.Rows(0)("numIDContrato")), CDbl(dtPartida.Rows(0)("numTotal"))})
        Assert.Equal(1, Ctl(frm, "grdPartidasView").RowCount)
        ' Turns on editing in the contracts grid. Changing the total then recalculates the stored
        ' base and VAT.
        Pulsar(frm, "nbEditar1")
        vista.SetRowCellValue(0, "numTotal", 1815)
        Dim dr = Filas("SELECT numBaseImp, numIva, numTotal FROM Contratos").Rows(0)
        ' Worked figures: 1815 / 1.21 = 1500 base, and 1815 - 1500 = 315 VAT.
        Assert.Equal({1500.0, 315.0, 1815.0}, {CDbl(dr(0)), CDbl(dr(1)), CDbl(dr(2))})
        tmr.Stop()
        Assert.Single(lstMensajes)
    End Sub
    ' 'Aceptar Contrato' cabe en su barra (de 123 de ancho; DevExpress no tiene menú de desbordamiento) y el ratón lo pulsa
    ' allí: el contrato se guarda.
    <Fact>
    Public Sub AceptarContratoEstaEnSuBarraYGuarda()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9803, 'AYUNTAMIENTO TRES')")
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnContratos").MdiChildren.OfType(Of frmContratos)().Single()
        Pestaña(frm, "TabPane2", "TabAltas")
        Elegir(frm, "slueNombre", "slueViewNombre", "numCdCliente", 9803)
        frm.txtContrato.Text = "LIMPIEZA COLEGIOS"
        frm.dtFechaInicio.EditValue = New Date(2026, 1, 1)
        frm.dtFechaFin.EditValue = New Date(2026, 12, 31)
        Ctl(frm, "txtBaseImp").EditValue = 100
        Dim tnp = CType(Ctl(frm, "tnpBarra"), ToolStrip)
        ' Finds the button by its text on the tnpBarra strip. Its Bounds give the point for a real
        ' pointer click at its centre.
        Dim boton = tnp.Items.Cast(Of ToolStripItem)().Single(Function(b) b.Text = "Aceptar Contrato")
        ' The click goes through the real pointer rather than PerformClick, so it only lands if
        ' the button lies inside the strip's visible area.
        Usuario(Puntero(tnp, boton.Bounds.X + boton.Width \ 2, boton.Bounds.Y + boton.Height \ 2) & " click 1")
        tmr.Stop()
        Assert.Equal(1, Filas("SELECT numID FROM Contratos WHERE strContrato='LIMPIEZA COLEGIOS'").Rows.Count)
        ' The previous contract test reads Contratos without a filter and expects one row, so this
        ' row must not remain.
        programa.Funciones.EjecutarSqlParam("DELETE FROM Contratos WHERE strContrato='LIMPIEZA COLEGIOS'") ' cuenta los contratos
    End Sub
    ' Elige en la lista desplegable la fila con ese valor (el cierre lanza QueryCloseUp).
    Private Shared Sub Elegir(frm As Object, sSlue As String, sVista As String, sCampo As String, vValor As Object)
        Dim slue = Ctl(frm, sSlue)
        ' ShowPopup only when the popup is closed, since calling it on an open popup is not needed
        ' to reach the view.
        If Not slue.IsPopupOpen Then slue.ShowPopup()
        Dim vista = Ctl(frm, sVista)
        vista.FocusedRowHandle = FilaCon(vista, sCampo, vValor)
        ' Closing the popup is what commits the focused row as the editor's value. DoEvents lets
        ' the close handlers run.
        slue.ClosePopup()
        Application.DoEvents()
    End Sub

    ' Control horario: sin coordenadas GPS de la empresa no se abre; el operario elegido ficha con su clave (una clave
    ' errónea se avisa) la entrada y después la salida, que guarda las horas del periodo; una entrada de ayer sin salida se
    ' cierra con la salida de hoy.
    <Fact>
    Public Sub FicharEntradaYSalidaDeUnOperario()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, strClave, bControlAsistenciaWeb) VALUES (9901, 'PEDRO', 'GIL', '1234', 1), (9902, 'ANA', 'RUIZ', '5678', 1)")
        ' Empty GPS coordinates must stop the time-clock window from opening and show the
        ' configuration message.
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET sLatitudGPS='', sLongitudGPS=''")
        Dim tmr = Contestar(DialogResult.OK)
        Cinta("cmdControlHorario")
        Assert.Empty(frmPrincipal.MdiChildren.OfType(Of frmFicharNew)())
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET sLatitudGPS='40.4168', sLongitudGPS='-3.7038'")
        Dim frm = Cinta("cmdControlHorario").MdiChildren.OfType(Of frmFicharNew)().Single()
        ' Each punch chooses the operator again and sends Enter in the key box. The key handler
        ' decides whether the entry and exit buttons are shown.
        Dim Fichar = Sub(sClave As String, dHora As Date, sBoton As String)
                         Elegir(frm, "slueOperarios", "slueViewOperarios", "numCodigo", 9901)
                         Ctl(frm, "txtClave").Text = sClave
                         Llamar(frm, "txtClave_KeyDown", frm, New KeyEventArgs(Keys.Enter))
                         Ctl(frm, "deHora").EditValue = dHora
                         ' Checks the button is visible before pressing it, so a rejected key
                         ' fails here instead of punching anyway.
                         Assert.True(Ctl(frm, sBoton).Visible, sBoton)
                         Pulsar(frm, sBoton)
                     End Sub
        Elegir(frm, "slueOperarios", "slueViewOperarios", "numCodigo", 9901)
        Ctl(frm, "txtClave").Text = "9999"
        Llamar(frm, "txtClave_KeyDown", frm, New KeyEventArgs(Keys.Enter))
        ' A wrong key keeps the data panel hidden and produces the "Clave Incorrecta" message.
        Assert.False(Ctl(frm, "PanelDatos").Visible)
        Fichar("1234", Today.AddHours(8.5), "btnEntrada")
        Fichar("1234", Today.AddHours(14.75), "btnSalida")
        tmr.Stop()
        Assert.Equal({"Introduzca las coordenadas GPS en la configuración general, en el apartado 'Datos de Empresa'.", "Clave Incorrecta"}, lstMensajes.ToArray())
        Dim dt = Filas("SELECT numCdOperario, strNombre, fDia, sHoraEntrada, sHoraSalida, fHorasPeriodo, sLatitudHoraEntrada FROM HorarioLaboral")
        Assert.Equal(1, dt.Rows.Count)
        Dim dr = dt.Rows(0)
        Assert.Equal({"9901", "PEDRO GIL", "40.4168"}, {CStr(dr("numCdOperario")), CStr(dr("strNombre")), CStr(dr("sLatitudHoraEntrada"))})
        Assert.Equal(Today, CDate(dr("fDia")))
        ' Worked figures: entry 08:30 and exit 14:45 give a period of 06:15.
        Assert.Equal({"08:30", "14:45", "06:15"}, {CDate(dr("sHoraEntrada")).ToString("HH:mm"), CDate(dr("sHoraSalida")).ToString("HH:mm"), CDate(dr("fHorasPeriodo")).ToString("HH:mm")})
        ' An entry from yesterday at 22:00 with no exit. The next exit must close this row, not
        ' create a new one.
        f.EjecutarSqlParam("INSERT INTO HorarioLaboral (numID, numCdOperario, strNombre, fDia, sHoraEntrada) VALUES (77, 9901, 'PEDRO GIL', @p0, '22:00')", Today.AddDays(-1))
        Fichar("1234", Today.AddHours(6), "btnSalida")
        Assert.Equal("06:00", CDate(Filas("SELECT sHoraSalida FROM HorarioLaboral WHERE numID=77").Rows(0)(0)).ToString("HH:mm"))
    End Sub
    ' Calendario general del operario del usuario (sin operario vinculado no se abre): Reiniciar cobros pendientes los
    ' pone como citas del día de su vencimiento; una cita nueva (con las fechas al revés se avisa) se guarda, se guarda otra vez
    ' sin que su título crezca y se elimina.
    <Fact>
    Public Sub CalendarioGeneralConCobrosYCitas()
        Dim f = programa.Funciones
        ' R-2 has nothing pending and should be left out. AG-3 is pending with no invoice number.
        ' Read back in id order, that gives AG-3 then R-1.
        f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumRecibo, fecFechaVto, numPendienteVto, strNombre, strNumFactura) VALUES ('R-1', @p0, 121, 'CLIENTE CAL', 'F-1'), ('R-2', @p0, 0, 'CLIENTE CAL', 'F-2'), ('AG-3', @p1, 50, 'CLIENTE AGR', '')",
                           Today.AddDays(1), Today.AddDays(2))
        f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bCalGralCobros=1, bCalGralCitas=1 WHERE numIdUsuario=1")
        Dim tmr = Contestar(DialogResult.Yes)
        Cinta("btnCalenGeral")
        ' User 1 has no linked operator, so the calendar must not open and the single message
        ' starts with the denial text.
        Assert.Empty(frmPrincipal.MdiChildren.OfType(Of frmCalendarioGeneral)())
        Assert.StartsWith("ACCESO DENEGADO", lstMensajes.Single())
        ' Links a new operator to user 1, which lets the calendar open on the next try.
        f.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, numCdUsuario) VALUES (9951, 'LUIS', 'MORA', 1)")
        Dim frm = Cinta("btnCalenGeral").MdiChildren.OfType(Of frmCalendarioGeneral)().Single()
        ' El navegador de fechas enseña las fechas de la agenda (hoy), no las que dejó el diseñador (febrero de 2018).
        Assert.Equal(Today, CType(Ctl(frm, "DateNavigator1"), DevExpress.XtraScheduler.DateNavigator).DateTime)
        Pulsar(frm, "btnVtosPendientesCobro")
        Dim dt = Filas("SELECT fFechaIni, strTitulo, strDescripcion, nIdDocumento FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' ORDER BY nIdDocumento")
        Assert.Equal({"AG-3", "R-1"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("nIdDocumento"))).ToArray())
        Assert.Equal(Today.AddDays(1), CDate(dt.Rows(1)("fFechaIni")))
        Assert.StartsWith("IMPORTE: 121", CStr(dt.Rows(1)("strDescripcion")))
        Dim citas = CType(Ctl(frm, "SchedulerStorage1"), DevExpress.XtraScheduler.SchedulerStorage).Appointments
        ' Cobros are stored as CITAS rows in the table but are not shown until their check box is
        ' ticked. Ticking it shows the two pending items.
        Assert.Empty(citas)
        Ctl(frm, "chkCobros").Checked = True
        Assert.Equal(2, citas.Count)
        Dim agenda = Ctl(frm, "SchedulerControl1")
        Dim tmrCita = EnDialogo("AppointmentGeneral", Sub(frmCita)
                                                          Ctl(frmCita, "txtTitulo").Text = "REUNION"
                                                          Ctl(frmCita, "dtFecha").EditValue = Today.AddDays(3)
                                                          ' An end date before the start date must warn. The
                                                          ' next step sets the end date equal to the start
                                                          ' date and saves.
                                                          Ctl(frmCita, "dtFechaFin").EditValue = Today.AddDays(2)
                                                          Pulsar(frmCita, "cmdAceptar")
                                                          Ctl(frmCita, "dtFechaFin").EditValue = Today.AddDays(3)
                                                          Pulsar(frmCita, "cmdAceptar")
                                                      End Sub)
        Llamar(agenda, "EditarCita")
        tmrCita.Stop()
        Dim dr = Filas("SELECT numId, numCdOperario, strTitulo, fFechaIni FROM CalendarioGeneral WHERE sTipoCita='CITAS'").Rows(0)
        ' The saved title has the linked operator's full name in parentheses after the typed text.
        ' The operator is the one linked to user 1.
        Assert.Equal({"9951", "REUNION (LUIS MORA) "}, {CStr(dr("numCdOperario")), CStr(dr("strTitulo"))})
        Assert.Equal(Today.AddDays(3), CDate(dr("fFechaIni")))
        Assert.Equal(3, citas.Count)
        Dim lista = CType(Ctl(agenda, "lista"), ListView)
        ' A local lambda that hides the shared Elegir helper inside this method. It selects the
        ' list entry whose appointment subject starts with REUNION, so EditarCita opens that
        ' appointment.
        Dim Elegir = Sub()
                         lista.SelectedItems.Clear()
                         lista.Items.Cast(Of ListViewItem)().First(Function(i) CStr(CType(i.Tag, DevExpress.XtraScheduler.Appointment).Subject).StartsWith("REUNION")).Selected = True
                     End Sub
        ' Guardada otra vez sin cambios, el título no repite el nombre del operario.
        Elegir()
        tmrCita = EnDialogo("AppointmentGeneral", Sub(frmCita) Pulsar(frmCita, "cmdAceptar"))
        Llamar(agenda, "EditarCita")
        tmrCita.Stop()
        ' Saving without changes must not append the operator name a second time. TrimEnd ignores
        ' trailing spaces only.
        Assert.Equal("REUNION (LUIS MORA)", CStr(Filas("SELECT strTitulo FROM CalendarioGeneral WHERE sTipoCita='CITAS'").Rows(0)(0)).TrimEnd())
        Elegir()
        tmrCita = EnDialogo("AppointmentGeneral", Sub(frmCita) Pulsar(frmCita, "cmdEliminar"))
        Llamar(agenda, "EditarCita")
        tmrCita.Stop()
        tmr.Stop()
        Assert.Empty(Filas("SELECT numId FROM CalendarioGeneral WHERE sTipoCita='CITAS'").Rows)
        Assert.Contains("La Fecha de Inicio no puede ser mayor que la de Fin", lstMensajes)
    End Sub
    ' Estrategia comercial del año: un grupo nuevo (frmAuxiliar), dos conceptos (sin grupo se avisa) con su margen bruto y
    ' facturación, el margen mensual por comercial del equipo, el resumen guardado y el margen de los presupuestos que no lo tienen.
    <Fact>
    Public Sub EstrategiaComercialDelAño()
        Dim nAño = Year(Now)
        ' Two of the three sales representatives take part in the strategy. That is the divisor
        ' behind the monthly figure asserted below.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Representantes (numCdRepresentante, strNombre, bEstrategiaCom) VALUES (9961, 'COMERCIAL A', 1), (9962, 'COMERCIAL B', 1), (9963, 'COMERCIAL C', 0)")
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnEstrategiaComercial").MdiChildren.OfType(Of frmEstrategiaComercial)().Single()
        Ctl(frm, "seAño").EditValue = nAño
        Application.DoEvents()
        Dim ctlEstr = Ctl(frm, "CtlEstrategiaComercial1")
        Dim tmrGrupo = EnDialogo("frmAuxiliar", Sub(f)
                                                    Pulsar(f, "aceNuevo")
                                                    Ctl(f, "txtGrupoEstratCom").Text = "ALQUILER CARPAS"
                                                    Pulsar(f, "aceValidar")
                                                End Sub)
        Pulsar(ctlEstr, "cmdBuscarGrupo")
        tmrGrupo.Stop()
        ' Pressing OK before a group is chosen must warn "Seleccione un Grupo", the first message
        ' of the test.
        Pulsar(ctlEstr, "cmdOKConcepto")
        Elegir(ctlEstr, "slueGrupos", "slueGruposView", "strDescripcion", "ALQUILER CARPAS")
        ' Each array holds concept, number of sales, unit cost and unit price. BODAS: 10 × (150 -
        ' 100) = 500 margin on 1500 sales. FERIAS: 5 × 200 = 1000 margin on 1000 sales.
        For Each aConcepto In {({"BODAS", 10, 100, 150}), ({"FERIAS", 5, 0, 200})}
            Ctl(ctlEstr, "txtConcepto").Text = CStr(aConcepto(0))
            Ctl(ctlEstr, "txtNumeroVentas").EditValue = aConcepto(1)
            Ctl(ctlEstr, "txtCoste").EditValue = aConcepto(2)
            Ctl(ctlEstr, "txtVenta").EditValue = aConcepto(3)
            Pulsar(ctlEstr, "cmdOKConcepto")
        Next
        Dim dt = Filas("SELECT strConcepto, numBene, numTotalBene, numTotalVenta, numAño FROM EstrategiaComercial ORDER BY strConcepto")
        Assert.Equal({"BODAS", "FERIAS"}, dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
        Assert.Equal({50.0, 500, 1500, nAño}, {CDbl(dt.Rows(0)("numBene")), CDbl(dt.Rows(0)("numTotalBene")), CDbl(dt.Rows(0)("numTotalVenta")), CDbl(dt.Rows(0)("numAño"))})
        Assert.Equal(1500.0, CDbl(Ctl(ctlEstr, "txtMargenBrutoR").EditValue))
        Assert.Equal(2500.0, CDbl(Ctl(ctlEstr, "txtTotalVentaR").EditValue))
        ' Worked figures: 1500 total margin / 12 months / 2 representatives = 62.5.
        Assert.Equal(62.5, CDbl(Ctl(ctlEstr, "txtMensualPC").EditValue))
        Ctl(ctlEstr, "txtGastosDirectos").EditValue = 300
        Pulsar(ctlEstr, "cmdguardarResumen")
        ' Presupuestos sin margen bruto: el margen se pone en la rejilla a los confirmados o finalizados.
        programa.Funciones.EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, strEstado, numBenefMB, fecFechaConfirmado, numTotalImporte, numCdRepresentante) VALUES ('PE-1', 'Confirmado', 0, @p0, 1000, 9961), ('PE-2', 'Pendiente', 0, NULL, 500, 9961), ('PE-3', 'Finalizado', 300, @p0, 900, 9961)", Today)
        Pestaña(ctlEstr, "TabPane", "TabCierreMensual")
        Pestaña(ctlEstr, "TabPane1", "TabComerciales")
        Pulsar(ctlEstr, "cmdPreSinMG")
        Dim vista = Ctl(ctlEstr, "grdPresupuestosView")
        Assert.True(FilaCon(vista, "strNumPresupuesto", "PE-2") >= 0 AndAlso FilaCon(vista, "strNumPresupuesto", "PE-3") < 0)
        vista.SetRowCellValue(FilaCon(vista, "strNumPresupuesto", "PE-1"), "numBenefMB", 400)
        ' PE-2 is pending, so the change is refused with a message and its stored margin stays 0,
        ' as the next assertion checks.
        vista.SetRowCellValue(FilaCon(vista, "strNumPresupuesto", "PE-2"), "numBenefMB", 100)
        tmr.Stop()
        Assert.Equal({400.0, 0.0}, Filas("SELECT numBenefMB FROM PreClientes WHERE strNumPresupuesto IN ('PE-1', 'PE-2') ORDER BY strNumPresupuesto").Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))).ToArray())
        ' El resumen por comercial: facturación y margen de sus presupuestos confirmados o finalizados del mes.
        Dim drRepre = Filas("SELECT numFact" & Month(Today) & ", numMargen" & Month(Today) & " FROM EstrategiaComercial_Repres WHERE numCdRepre=9961").Rows(0)
        ' Worked figures: turnover 1000 + 900 = 1900 and margin 400 + 300 = 700, from the
        ' confirmed PE-1 and the finished PE-3.
        Assert.Equal({1900.0, 700.0}, {CDbl(drRepre(0)), CDbl(drRepre(1))})
        Assert.Equal("Seleccione un Grupo", lstMensajes.First())
        Assert.Equal("Sólo se Pueden Modificar Presupuestos si el Estado es Confirmado o Finalizado", lstMensajes.Last())
        Assert.Equal(300.0, CDbl(Filas("SELECT numGastosDirectosR FROM EstrategiaComercial_Resumen WHERE numAño=@p0", nAño).Rows(0)(0)))
        ' Un precio de venta de seis cifras con céntimos se guarda entero en la rejilla de conceptos, y con él la facturación del concepto.
        Dim vistaEstr = Ctl(ctlEstr, "grdEstrategiaView")
        vistaEstr.SetRowCellValue(FilaCon(vistaEstr, "strConcepto", "BODAS"), "numVenta", 123456.78D)
        Dim drBodas = Filas("SELECT numVenta, numTotalVenta FROM EstrategiaComercial WHERE strConcepto='BODAS'").Rows(0)
        ' The full 123456.78 is kept, with no rounding, and times 10 sales gives 1234567.8.
        Assert.Equal({123456.78, 1234567.8}, {CDbl(drBodas(0)), CDbl(drBodas(1))})
    End Sub
    ' Al abrir la estrategia comercial, el clic en la casilla de grupos despliega los que hay y el doble clic elige uno,
    ' con el que se guarda el concepto.
    <Fact>
    Public Sub EstrategiaComercialEligeElGrupoConElRaton()
        programa.Funciones.EjecutarSqlParam("INSERT INTO EstrategiaComercial_Grupos (numCdGrupo, strDescripcion) VALUES (9167, 'EVENTOS RATON')")
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnEstrategiaComercial").MdiChildren.OfType(Of frmEstrategiaComercial)().Single()
        Dim ctlEstr = Ctl(frm, "CtlEstrategiaComercial1")
        Dim slue = Ctl(ctlEstr, "slueGrupos")
        ' Clicks the centre of the lookup's inner text box, which must open its popup.
        Clic(frm, CentroVisible(CType(slue, Control).Controls.OfType(Of TextBox)().First()))
        Assert.True(CBool(slue.IsPopupOpen))
        Dim vista = Ctl(ctlEstr, "slueGruposView")
        Dim nFila = FilaCon(vista, "strDescripcion", "EVENTOS RATON")
        Assert.True(nFila >= 0)
        ' A double click on the group's cell, sent to the popup's form, chooses that group for the
        ' concept saved next.
        Clic(CType(vista.GridControl, Control).FindForm(), PuntoDeCelda(vista, nFila, "strDescripcion"), 2)
        Ctl(ctlEstr, "txtConcepto").Text = "COMUNIONES"
        Ctl(ctlEstr, "txtNumeroVentas").EditValue = 4
        Ctl(ctlEstr, "txtCoste").EditValue = 50
        Ctl(ctlEstr, "txtVenta").EditValue = 80
        Pulsar(ctlEstr, "cmdOKConcepto")
        tmr.Stop()
        Dim nGrupo = CInt(Filas("SELECT numCdGrupo FROM EstrategiaComercial WHERE strConcepto='COMUNIONES'").Rows(0)(0))
        ' Deleted before the assertion so the row is gone even when the check fails. The yearly
        ' strategy of other tests counts its concepts.
        programa.Funciones.EjecutarSqlParam("DELETE FROM EstrategiaComercial WHERE strConcepto='COMUNIONES'") ' la estrategia del año cuenta sus conceptos
        Assert.Equal(9167, nGrupo)
    End Sub

    ' Estrategia financiera (solo con permiso): grupo nuevo (frmAuxiliar), concepto de gasto anual (sin grupo se avisa) y su
    ' mensual, cambio en la rejilla, nota de un mes (clic derecho), tasa y Recalcular con la facturación y el beneficio de un evento.
    <Fact>
    Public Sub EstrategiaFinancieraCierreDeGastos()
        Dim f = programa.Funciones
        Dim nAño = Year(Now), nMes = Month(Now)
        f.EjecutarSqlParam("INSERT INTO CRM (ID, sNombreEtapa) VALUES (2, 'PRESPUESTOS ACEPTADOS')")
        f.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (1, 'BODA')")
        ' An event in the accepted stage dated today, with a confirmed 3000 quote and a 1200
        ' supplier invoice. Recalcular should give it 1800 profit.
        f.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdEvento, fFechaEvento, fFechaEventoFin, strNombreCliente, bolBenePre, numPorComision, nCdCliente, numIdUsuario) VALUES (9971, 2, 1, @p0, @p0, 'BODA GIL', 1, 0, 0, 1)", Today)
        f.EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, numIdEvento, numTotalImporte, strEstado) VALUES ('PF-1', 9971, 3000, 'Confirmado')")
        f.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numIdEvento, numTotalImporte, fecFecha) VALUES ('FP-1', 9971, 1200, @p0)", Today)
        f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, numCdCliente, fecFecha, numTotalImporte) VALUES ('FF-1', 0, @p0, 2500)", Today)
        ' El libro en blanco que acompaña al programa, en la carpeta desde la que se inicia (aquí, la del ejecutor de pruebas).
        Dim sPlantilla = IO.Path.Combine(Application.StartupPath, "nuevo.xlsx")
        ' The template sits beside the program assembly and is copied to the startup path, where
        ' the form looks for it.
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(ProgramaPrueba.Programa.Location), "nuevo.xlsx"), sPlantilla, True)
        Dim tmr = Contestar(DialogResult.OK)
        Cinta("btnCierreGastosMes")
        ' Without the access flag the form must not open, and the permission message is the only
        ' one so far.
        Assert.Equal("No tiene Permiso para Utilizar esta Opción", lstMensajes.Single())
        f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=1 WHERE numIdUsuario=1")
        Dim frm = Cinta("btnCierreGastosMes").MdiChildren.OfType(Of frmEstratComerFinanciera)().Single()
        ' Opening the form stores the accounts workbook for the current year in Docu_Fotos, with
        ' its file content.
        Assert.Equal(1, Filas("SELECT numID FROM Docu_Fotos WHERE strNombreArchivo=@p0 AND memFichero IS NOT NULL", "Estado Actual Cuentas " & nAño).Rows.Count)
        Pestaña(frm, "TabPane", "TabFinanciera")
        Dim tmrGrupo = EnDialogo("frmAuxiliar", Sub(fAux)
                                                    Pulsar(fAux, "aceNuevo")
                                                    Ctl(fAux, "txtGrupoCierreGatosMes").Text = "LOCAL"
                                                    Pulsar(fAux, "aceValidar")
                                                End Sub)
        Pulsar(frm, "cmdBuscarGrupo")
        tmrGrupo.Stop()
        Ctl(frm, "txtConcepto").Text = "ALQUILER NAVE"
        Ctl(frm, "txtAnual").EditValue = 12000
        ' OK without a group chosen warns. The press after choosing the group saves the concept.
        Pulsar(frm, "cmdOKConcepto")
        Elegir(frm, "slueGrupos", "slueGruposView", "strDescripcion", "LOCAL")
        Pulsar(frm, "cmdOKConcepto")
        ' Worked figures: 12000 a year / 12 = 1000 a month.
        Assert.Equal(1000.0, CDbl(Filas("SELECT numMensual FROM CierreGastosMensuales WHERE strConcepto='ALQUILER NAVE'").Rows(0)(0)))
        Dim vista = Ctl(frm, "grdLineasView")
        ' Editing the yearly amount in the grid recalculates the monthly one: 24000 / 12 = 2000.
        vista.SetRowCellValue(0, "numAnual", 24000)
        Dim dr = Filas("SELECT numID, numAnual, numMensual, bMarzoNotas FROM CierreGastosMensuales").Rows(0)
        Assert.Equal({24000.0, 2000.0}, {CDbl(dr("numAnual")), CDbl(dr("numMensual"))})
        Dim tmrNota = EnDialogo("frmCierreGastosMensualesNotas", Sub(fNota)
                                                                     Ctl(fNota, "memNotas").Text = "SUBIDA DEL IPC"
                                                                     Pulsar(fNota, "nbAceptar")
                                                                 End Sub)
        ' A right click on the March cell opens the notes dialog for that month.
        Llamar(vista, "AlPulsarCelda", 0, vista.Columns("numMarzo"), New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0), False)
        tmrNota.Stop()
        Assert.Equal("SUBIDA DEL IPC", Filas("SELECT txtMarzo FROM CierreGastosMensuales_Notas WHERE numIdCierre=@p0", dr("numID")).Rows(0)(0))
        ' Saving a note also sets the March notes flag on the expense row.
        Assert.True(CBool(Filas("SELECT bMarzoNotas FROM CierreGastosMensuales").Rows(0)(0)))
        Pestaña(frm, "TabPane", "TabTasas")
        Ctl(frm, "txtProveTasas").Text = "AYUNTAMIENTO"
        Ctl(frm, "txtImporteTasas").EditValue = 300
        Pulsar(frm, "cmdOKTasas")
        Assert.Equal(300.0, CDbl(Filas("SELECT numImpTasas FROM Estrategia_Tasas WHERE strProveedor='AYUNTAMIENTO' AND numAño=@p0", nAño).Rows(0)(0)))
        Pestaña(frm, "TabPane", "TabPrincipales")
        Pulsar(frm, "cmdRecalcularPrincipal")
        tmr.Stop()
        Dim drEvento = Filas("SELECT numImporteTotal, numCompras, numBeneficio FROM CRM_ResumenGastosEventos WHERE numIDEvento=9971").Rows(0)
        Assert.Equal({3000.0, 1200.0, 1800.0}, {CDbl(drEvento(0)), CDbl(drEvento(1)), CDbl(drEvento(2))})
        ' The month's turnover is the 2500 invoice dated today.
        Assert.Equal(2500.0, CDbl(Filas("SELECT Mes" & nMes & " FROM Estrategia_Principal WHERE sDescripcion='FACTURACION'").Rows(0)(0)))
        ' Profit before expenses comes from the event's 3000 - 1200 = 1800.
        Assert.Equal(1800.0, CDbl(Filas("SELECT Mes" & nMes & " FROM Estrategia_Principal WHERE sDescripcion='BENEFICIO ANTES DE GASTOS'").Rows(0)(0)))
        Assert.Equal({"No tiene Permiso para Utilizar esta Opción", "Seleccione un Grupo"}, lstMensajes.ToArray())
        frm.Close()
        IO.File.Delete(sPlantilla)
    End Sub
    ' Una factura pendiente con dos vencimientos es una fila con lo que queda de ambos; Recalcular rehace solo las filas del año elegido.
    <Fact>
    Public Sub EstrategiaFinancieraCuentaCadaFacturaUnaVezYRecalculaSoloSuAño()
        Dim f = programa.Funciones
        Dim sFactura = "A" & Year(Now) & "9168"
        f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, fecFecha, numTotalImporte, numTotalFactura) VALUES (@p0, 'A', 0, @p1, 0, 150)", sFactura, Today)
        ' One invoice of 150 with two due dates of 100 and 50. The pending grid should show it
        ' once with 150, not two rows.
        f.EjecutarSqlParam("INSERT INTO VtosClientes (strNumFactura, numPendienteVto) VALUES (@p0, 100), (@p0, 50)", sFactura)
        ' A previous-year turnover row with 700 in January. Recalcular for the current year must
        ' leave it as it is.
        f.EjecutarSqlParam("INSERT INTO Estrategia_Principal (numID, numAño, sDescripcion, Mes1) VALUES (9168, @p0, 'FACTURACION', 700)", Year(Now) - 1)
        f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=1 WHERE numIdUsuario=1")
        Dim sPlantilla = IO.Path.Combine(Application.StartupPath, "nuevo.xlsx")
        IO.File.Copy(IO.Path.Combine(IO.Path.GetDirectoryName(ProgramaPrueba.Programa.Location), "nuevo.xlsx"), sPlantilla, True)
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnCierreGastosMes").MdiChildren.OfType(Of frmEstratComerFinanciera)().Single()
        Dim vista = Ctl(frm, "grdCliPendView")
        ' Collects the pending amount of every data row, so an extra row for the same invoice
        ' would show up as a second element.
        Dim aPendiente = Enumerable.Range(0, CInt(vista.DataRowCount)).Select(Function(h) CDbl(vista.GetRowCellValue(h, "ImpPend"))).ToArray()
        Pestaña(frm, "TabPane", "TabPrincipales")
        Pulsar(frm, "cmdRecalcularPrincipal")
        tmr.Stop()
        frm.Close()
        IO.File.Delete(sPlantilla)
        ' Results are read and the seeded rows deleted before any assertion, so the cleanup runs
        ' even when an assertion fails.
        Dim dt = Filas("SELECT Mes1 FROM Estrategia_Principal WHERE numID=9168")
        f.EjecutarSqlParam("DELETE FROM Estrategia_Principal WHERE numID=9168 OR (sDescripcion='FACTURACION' AND numAño=@p0)", Year(Now))
        f.EjecutarSqlParam("DELETE FROM FacClientes WHERE strNumFactura=@p0", sFactura)
        f.EjecutarSqlParam("DELETE FROM VtosClientes WHERE strNumFactura=@p0", sFactura)
        f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bAccesoEstraFinan=0 WHERE numIdUsuario=1")
        Assert.Equal({150.0}, aPendiente)
        Assert.Equal(700.0, CDbl(dt.Rows(0)(0)))
    End Sub
    ' Un PDF con una página por texto.
    Private Shared Sub CrearPdf(sRuta As String, ParamArray aPaginas() As String)
        Dim doc As New iTextSharp.text.Document()
        ' The writer is attached to a new file stream and writes into it as the document is built.
        iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New IO.FileStream(sRuta, IO.FileMode.Create))
        doc.Open()
        For Each sTexto In aPaginas
            ' NewPage on a page that is still empty does nothing, so the first text lands on page
            ' 1 and each text gets exactly one page.
            doc.NewPage()
            doc.Add(New iTextSharp.text.Paragraph(sTexto))
        Next
        doc.Close()
    End Sub

    ' El texto de una página y de las páginas importadas que dibuja (así pone AddPdf cada página unida).
    Private Shared Function TextoPagina(lector As iTextSharp.text.pdf.PdfReader, nPagina As Integer) As String
        ' Starts with the page's own content stream as text.
        Dim sTexto = Text.Encoding.Default.GetString(lector.GetPageContent(nPagina))
        Dim recursos = CType(iTextSharp.text.pdf.PdfReader.GetPdfObject(lector.GetPageN(nPagina).Get(iTextSharp.text.pdf.PdfName.Resources)), iTextSharp.text.pdf.PdfDictionary)
        Dim objetos = CType(iTextSharp.text.pdf.PdfReader.GetPdfObject(recursos.Get(iTextSharp.text.pdf.PdfName.Xobject)), iTextSharp.text.pdf.PdfDictionary)
        ' Pages without XObjects have no dictionary. The empty list makes the loop do nothing
        ' instead of failing.
        For Each clave In If(objetos?.Keys, New List(Of iTextSharp.text.pdf.PdfName)())
            ' Appends each XObject stream's bytes as text, so text drawn from an imported page is
            ' found too.
            sTexto &= Text.Encoding.Default.GetString(iTextSharp.text.pdf.PdfReader.GetStreamBytes(CType(iTextSharp.text.pdf.PdfReader.GetPdfObject(objetos.Get(clave)), iTextSharp.text.pdf.PrStream)))
        Next
        Return sTexto
    End Function

    ' Unir PDFs: dos archivos (el repetido se avisa) en uno, en el orden de la lista, que se cambia con Subir; con
    ' contraseña (sin ella se avisa) se guarda cifrado donde se elija.
    <Fact>
    Public Sub UnirPdfsEnOrdenYConContraseña()
        ' A unique folder per run, so files from other runs never mix with this one.
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "h8-unirpdf-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sCarpeta)
        Dim sDirAnterior = Environment.CurrentDirectory
        ' C:\temp, donde el programa compone la vista previa, es relativa a su carpeta en Mono: como la deja iniciar.sh.
        Environment.CurrentDirectory = sCarpeta
        ' Takes the single line of the start script that creates the C:/Temp link to /tmp and runs
        ' it with bash in the test folder.
        Dim sEnlaces = IO.File.ReadAllLines(IO.Path.Combine(ServidorSqlPrueba.RaizRepositorio, "iniciar.sh")).Single(Function(l) l.Contains("C:/Temp") AndAlso l.Contains("ln -s /tmp"))
        Process.Start(New ProcessStartInfo("bash", "-c '" & sEnlaces & "'") With {.UseShellExecute = False, .WorkingDirectory = sCarpeta}).WaitForExit()
        Try
            Dim sUno = IO.Path.Combine(sCarpeta, "uno.pdf"), sDos = IO.Path.Combine(sCarpeta, "dos.pdf")
            CrearPdf(sUno, "PAGINA UNO")
            CrearPdf(sDos, "PAGINA DOS", "PAGINA TRES")
            Dim tmrMsg = Contestar(DialogResult.OK)
            Dim frm = Cinta("btnUnirPdf").MdiChildren.OfType(Of Informes.frmUnirPdf)().Single()
            ' The first file is offered twice. The repeat must warn and not be added.
            For Each sPdf In {sUno, sDos, sUno}
                Dim tmr = ElegirEnDialogo(sPdf)
                Pulsar(frm, "cmdArchivoPdf")
                tmr.Stop()
            Next
            Dim sComposicion = IO.Path.Combine(sCarpeta, "C:", "temp", "ComposicionFinal.pdf")
            Dim lector As New iTextSharp.text.pdf.PdfReader(sComposicion)
            ' Worked figures: one page from the first file plus two from the second gives 3.
            Assert.Equal(3, lector.NumberOfPages)
            Assert.Contains("PAGINA UNO", TextoPagina(lector, 1))
            lector.Close()
            Dim lista = CType(Ctl(frm, "lbcListapdfRuta"), DevExpress.XtraEditors.ListBoxControl)
            lista.SelectedIndex = 1
            ' Moves the second entry up, so the second file comes first.
            Pulsar(frm, "btnArriba")
            Assert.Equal({sDos, sUno}, lista.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
            ' Pressing without a password must warn "Introduzca la Contraseña".
            Pulsar(frm, "cmdPDFcontraseña")
            Ctl(frm, "txtPassword").Text = "clave"
            ' No extension is given, and the program saves to this path with .pdf appended, as the
            ' readers below expect.
            Dim sSalida = IO.Path.Combine(sCarpeta, "unido")
            Dim tmrGuardar = ElegirEnDialogo(sSalida)
            Pulsar(frm, "cmdPDFcontraseña")
            tmrGuardar.Stop()
            tmrMsg.Stop()
            Assert.Equal({"El PDF " & sUno & " ya ha sido añadido", "Introduzca la Contraseña"}, lstMensajes.ToArray())
            ' The output is encrypted, so opening it without the password must throw.
            Assert.ThrowsAny(Of Exception)(Function() New iTextSharp.text.pdf.PdfReader(sSalida & ".pdf"))
            lector = New iTextSharp.text.pdf.PdfReader(sSalida & ".pdf", Text.Encoding.ASCII.GetBytes("clave"))
            Assert.Equal(3, lector.NumberOfPages)
            Assert.Contains("PAGINA DOS", TextoPagina(lector, 1))
            ' After the reorder, the first file's page is last, page 3.
            Assert.Contains("PAGINA UNO", TextoPagina(lector, 3))
            lector.Close()
            frm.Close()
        Finally
            Environment.CurrentDirectory = sDirAnterior
        End Try
    End Sub
    ' Unir PDFs: un PDF cuya ruta empieza como la de otro ya añadido entra también; guardado con contraseña como 'unido.pdf'
    ' queda en unido.pdf.
    <Fact>
    Public Sub UnirPdfsAñadeElPdfDeRutaParecidaYGuardaConSuNombre()
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "h8-parecida-" & Guid.NewGuid().ToString("N"))
        ' The C:/temp folder is created directly inside the test folder, because only the relative
        ' path is needed here.
        IO.Directory.CreateDirectory(IO.Path.Combine(sCarpeta, "C:", "temp"))
        Dim sDirAnterior = Environment.CurrentDirectory
        Environment.CurrentDirectory = sCarpeta
        Try
            ' The first path begins with the full text of the second. Both must still be added
            ' with no duplicate warning.
            Dim sCopia = IO.Path.Combine(sCarpeta, "acta.pdf.pdf"), sActa = IO.Path.Combine(sCarpeta, "acta.pdf")
            CrearPdf(sCopia, "PAGINA COPIA")
            CrearPdf(sActa, "PAGINA ACTA")
            Dim tmrMsg = Contestar(DialogResult.OK)
            Dim frm = Cinta("btnUnirPdf").MdiChildren.OfType(Of Informes.frmUnirPdf)().Single()
            For Each sPdf In {sCopia, sActa}
                Dim tmr = ElegirEnDialogo(sPdf)
                Pulsar(frm, "cmdArchivoPdf")
                tmr.Stop()
            Next
            Assert.Equal({sCopia, sActa}, CType(Ctl(frm, "lbcListapdfRuta"), ListBox).Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
            Ctl(frm, "txtPassword").Text = "clave"
            Dim sSalida = IO.Path.Combine(sCarpeta, "unido.pdf")
            Dim tmrGuardar = ElegirEnDialogo(sSalida)
            Pulsar(frm, "cmdPDFcontraseña")
            tmrGuardar.Stop()
            tmrMsg.Stop()
            Assert.Empty(lstMensajes)
            ' A name that already ends in .pdf gets no second extension.
            Assert.False(IO.File.Exists(sSalida & ".pdf"))
            Dim lector = New iTextSharp.text.pdf.PdfReader(sSalida, Text.Encoding.ASCII.GetBytes("clave"))
            Assert.Equal(2, lector.NumberOfPages)
            lector.Close()
            frm.Close()
        Finally
            Environment.CurrentDirectory = sDirAnterior
        End Try
    End Sub
    ' Los botones de arriba de Unir PDFs (de 17 de alto) enseñan su texto; el ratón pulsa 'Seleccionar Archivo PDF' y el PDF
    ' elegido entra en la lista.
    <Fact>
    Public Sub LosBotonesDeUnirPdfsEnseñanSuTexto()
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "h8-botones-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sCarpeta, "C:", "temp"))
        Dim sDirAnterior = Environment.CurrentDirectory
        Environment.CurrentDirectory = sCarpeta
        Try
            Dim sUno = IO.Path.Combine(sCarpeta, "uno.pdf")
            CrearPdf(sUno, "PAGINA UNO")
            Dim frm = Cinta("btnUnirPdf").MdiChildren.OfType(Of Informes.frmUnirPdf)().Single()
            Dim cmd = CType(Ctl(frm, "cmdArchivoPdf"), Control)
            Using bmp As New Drawing.Bitmap(cmd.Width, cmd.Height)
                cmd.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, cmd.Width, cmd.Height))
                ' Scans the middle pixel row from x = 4 to Width - 5 for a dark pixel (brightness
                ' below 0.3). A visible caption draws one, while a bare button face does not.
                Assert.True(Enumerable.Range(4, cmd.Width - 8).Any(Function(x) bmp.GetPixel(x, cmd.Height \ 2).GetBrightness() < 0.3))
            End Using
            Dim tmr = ElegirEnDialogo(sUno)
            ' Real pointer click at the button centre, which must open the file dialog that the
            ' timer answers.
            Usuario(Puntero(cmd, cmd.Width \ 2, cmd.Height \ 2) & " click 1")
            tmr.Stop()
            Assert.Equal({sUno}, CType(Ctl(frm, "lbcListapdfRuta"), ListBox).Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
            frm.Close()
        Finally
            Environment.CurrentDirectory = sDirAnterior
        End Try
    End Sub
    ' En la lista de Unir PDFs las flechas solo mueven la selección; Supr quita el PDF elegido.
    <Fact>
    Public Sub UnirPdfsQuitaElPdfSoloConSupr()
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "h8-supr-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(sCarpeta, "C:", "temp"))
        Dim sDirAnterior = Environment.CurrentDirectory
        Environment.CurrentDirectory = sCarpeta
        Try
            Dim sUno = IO.Path.Combine(sCarpeta, "uno.pdf"), sDos = IO.Path.Combine(sCarpeta, "dos.pdf")
            CrearPdf(sUno, "PAGINA UNO")
            CrearPdf(sDos, "PAGINA DOS")
            Dim frm = Cinta("btnUnirPdf").MdiChildren.OfType(Of Informes.frmUnirPdf)().Single()
            For Each sPdf In {sUno, sDos}
                Dim tmr = ElegirEnDialogo(sPdf)
                Pulsar(frm, "cmdArchivoPdf")
                tmr.Stop()
            Next
            Dim lista = CType(Ctl(frm, "lbcListapdfRuta"), ListBox)
            ' Clicks the first item with the real pointer, 20 pixels in and halfway down its row.
            Usuario(Puntero(lista, 20, lista.GetItemRectangle(0).Top + lista.ItemHeight \ 2) & " click 1")
            lista.Focus()
            ' Down only moves the selection to index 1. The list contents and order must not
            ' change.
            Usuario("key Down")
            Assert.Equal({sUno, sDos}, lista.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
            Assert.Equal(1, lista.SelectedIndex)
            ' Delete removes the selected second file and leaves only the first.
            Usuario("key Delete")
            Assert.Equal({sUno}, lista.Items.Cast(Of Object)().Select(Function(x) CStr(x)).ToArray())
            frm.Close()
        Finally
            Environment.CurrentDirectory = sDirAnterior
        End Try
    End Sub
    ' Pulsa un botón de la barra de una ventana de herramientas de oficina (objSuite).
    Private Sub BotonVentana(frm As Form, sTexto As String, Optional sRutaDialogo As String = Nothing)
        ' A file dialog timer is armed only when a path is given. Buttons that open no dialog pass
        ' none.
        Dim tmr = If(sRutaDialogo Is Nothing, Nothing, ElegirEnDialogo(sRutaDialogo))
        ' Finds the tool by its text on the window's tsHerramientas strip and clicks it.
        CType(frm.Controls("tsHerramientas"), ToolStrip).Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = sTexto).PerformClick()
        tmr?.Stop()
        Application.DoEvents()
    End Sub

    ' Con el teclado: lo tecleado en el procesador de textos se guarda (Guardar) como .docx de Office Open XML, que vuelve
    ' a abrirse con su texto.
    <Fact>
    Public Sub ProcesadorDeTextosGuardaYAbreUnDocx()
        Dim sCarta = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "docx-" & Guid.NewGuid().ToString("N"))).FullName, "carta.docx")
        Cinta("btnProcesadorTexto")
        Dim frmTexto = frmPrincipal.MdiChildren.Last()
        ' The control's rich editor inside the newest MDI child, which is the window the ribbon
        ' just opened.
        Dim rich = frmTexto.Controls.OfType(Of Funciones.ctlProcesadorTexto)().Single().RichEditControl1
        Clic(rich, 10, 10)
        ' Text is typed through key events after a click focuses the editor, not assigned to the
        ' Text property.
        Escribir(rich, "CARTA")
        Esperar()
        BotonVentana(frmTexto, "Guardar", sCarta)
        ' A .docx file is a zip archive, and its body is in word/document.xml. The typed word
        ' appears there as element text.
        Using zip = IO.Compression.ZipFile.OpenRead(sCarta), sr As New IO.StreamReader(zip.GetEntry("word/document.xml").Open())
            Assert.Contains(">CARTA<", sr.ReadToEnd())
        End Using
        ' Reopens the saved file through the library call with True as its last argument. The new
        ' window's editor must hold the same text.
        ProgramaPrueba.ObjetoGlobal("objSuite").ProcesadorTexto(frmPrincipal, sCarta, True)
        Assert.Equal("CARTA", frmPrincipal.MdiChildren.Last().Controls.OfType(Of Funciones.ctlProcesadorTexto)().Single().RichEditControl1.Text)
    End Sub

    ' Herramientas de oficina de la cinta: hoja de cálculo (Guardar Como y Abrir), procesador de textos (Guardar y volver
    ' a abrir), visor de PDF, visor de correos, organigramas (Añadir) y el almacén de archivos, que los lista todos.
    <Fact>
    Public Sub HerramientasDeOficina()
        Dim sCarpeta = IO.Path.Combine(IO.Path.GetTempPath(), "h8-oficina-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(sCarpeta)
        ' Each ribbon tool opens a new MDI child, so the last child is the window just opened.
        Dim Ventana = Function() frmPrincipal.MdiChildren.Last()
        Cinta("btnHojaCalculo")
        Dim frmHoja = Ventana()
        Dim hoja = frmHoja.Controls.OfType(Of Funciones.ctlHojaCalculo)().Single().SpreadsheetControl1
        hoja.ActiveWorksheet.Cells(0, 0).Value = "PRESUPUESTO"
        hoja.ActiveWorksheet.Cells(1, 1).Value = 1250
        Dim sLibro = IO.Path.Combine(sCarpeta, "cuentas.xlsx")
        BotonVentana(frmHoja, "Guardar Como", sLibro)
        Cinta("btnHojaCalculo")
        Dim hoja2 = Ventana().Controls.OfType(Of Funciones.ctlHojaCalculo)().Single().SpreadsheetControl1
        ' A second spreadsheet window opens the saved workbook. Both cell values must come back.
        BotonVentana(Ventana(), "Abrir", sLibro)
        Assert.Equal("PRESUPUESTO", CStr(hoja2.ActiveWorksheet.Cells(0, 0).Value))
        Assert.Equal(1250.0, CDbl(hoja2.ActiveWorksheet.Cells(1, 1).Value))

        Cinta("btnProcesadorTexto")
        Dim frmTexto = Ventana()
        frmTexto.Controls.OfType(Of Funciones.ctlProcesadorTexto)().Single().RichEditControl1.Text = "CARTA AL CLIENTE"
        Dim sCarta = IO.Path.Combine(sCarpeta, "carta.rtf")
        BotonVentana(frmTexto, "Guardar", sCarta)
        ProgramaPrueba.ObjetoGlobal("objSuite").ProcesadorTexto(frmPrincipal, sCarta, True)
        ' The window caption is the file name without its folder.
        Assert.Equal("carta.rtf", Ventana().Text)
        Assert.Equal("CARTA AL CLIENTE", Ventana().Controls.OfType(Of Funciones.ctlProcesadorTexto)().Single().RichEditControl1.Text.Trim())

        Dim sPdf = IO.Path.Combine(sCarpeta, "plano.pdf")
        CrearPdf(sPdf, "PLANO")
        Cinta("btnPDF")
        BotonVentana(Ventana(), "Abrir", sPdf)
        Assert.Equal("plano.pdf", Ventana().Text)
        Assert.Equal(sPdf, Ventana().Controls.OfType(Of Funciones.ctlVisorPDF)().Single().PdfViewer1.DocumentFilePath)

        Dim sCorreo = IO.Path.Combine(sCarpeta, "aviso.eml")
        IO.File.WriteAllText(sCorreo, "Subject: Montaje" & vbCrLf & vbCrLf & "El montaje es el lunes.")
        ' The mail viewer asks for a file as soon as it opens, so the dialog timer is armed before
        ' the ribbon press.
        Dim tmr = ElegirEnDialogo(sCorreo)
        Cinta("btnVisorMSGOutlook")
        tmr.Stop()
        Assert.Equal("aviso.eml", Ventana().Text)
        Assert.Contains("El montaje es el lunes.", Ventana().Controls.OfType(Of TextBox)().Single().Text)

        Cinta("btnOrganigramas")
        Dim frmOrg = Ventana()
        BotonVentana(frmOrg, "Añadir", sPdf)
        Dim dt = Filas("SELECT strTipoDoc, strNumDoc, strNombreArchivo, strEXT FROM Docu_Fotos WHERE strNombreArchivo='plano.pdf' AND memFichero IS NOT NULL")
        ' Files added to the organization charts are stored under that document type with number
        ' "0" and their extension.
        Assert.Equal({"Organigramas", "0", "pdf"}, {CStr(dt.Rows(0)(0)), CStr(dt.Rows(0)(1)), CStr(dt.Rows(0)(3))})
        Assert.Equal(1, frmOrg.Controls.OfType(Of DataGridView)().Single().Rows.Count)
        Cinta("btnAlmacenArchivos")
        Dim rejilla = Ventana().Controls.OfType(Of DataGridView)().Single()
        Assert.Contains(rejilla.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("strNombreArchivo").Value) = "plano.pdf")
        ' Makes the stored PDF's row current, so Abrir opens that file.
        rejilla.CurrentCell = rejilla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("strNombreArchivo").Value) = "plano.pdf").Cells("strNombreArchivo")
        BotonVentana(Ventana(), "Abrir")
        Assert.Equal("plano.pdf", Ventana().Text)
    End Sub
    ' Doble clic en la columna dada de la fila h de una rejilla con el foco (clsEventosBANDEDGRID / clsEventosGRIDVIEW).
    Private Shared Sub DobleClic(vista As Object, h As Integer, sCampo As String)
        ' The grid gets focus first, as under a real double click, before the focused row and
        ' column are set.
        vista.GridControl.Focus()
        Application.DoEvents()
        vista.FocusedRowHandle = h
        vista.FocusedColumn = vista.Columns(sCampo)
        Llamar(vista, "LanzarDobleClic", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ' De una rejilla a su ficha o documento: en la facturación por años, el clic en el importe de un año lista sus facturas;
    ' el doble clic en el número de factura abre la factura y en el código, la ficha del cliente.
    <Fact>
    Public Sub DobleClicEnRejillaAbreFacturaYFicha()
        Dim nAño = Year(Now)
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9981, 'AYUNTAMIENTO RIO')")
        f.EjecutarSqlParam("INSERT INTO DomEnvioClien (numIdDomEnvio, numIdCliente, strNombre, strDomici) VALUES (9981, 9981, 'CONCEJALIA FESTEJOS', 'PLAZA MAYOR 1')")
        ' Two invoices for the same client and month, each with a shipping address whose name
        ' differs from the client's.
        f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, numCdCliente, strNomCliente, numIdDomEnvio, strSerie, fecFecha, numTotalImporte, numTotalFactura) VALUES (@p1, 9981, 'AYUNTAMIENTO RIO', 9981, 'A', @p0, 400, 484), (@p2, 9981, 'AYUNTAMIENTO RIO', 9981, 'A', @p0, 100, 121)", New Date(nAño, 1, 20), "A" & nAño & "000901", "A" & nAño & "000902")
        Dim tmr = Contestar(DialogResult.OK)
        Dim frm = Cinta("btnFactuPorAños").MdiChildren.OfType(Of frmFacturacionPorAños)().Single()
        Pulsar(frm, "nbVentas")
        Dim vistaAños = Ctl(frm, "grdFacturacionView")
        Dim h = FilaCon(vistaAños, "numCodigo", 9981)
        ' Clicking the current year's cell for the client lists that year's invoices in the lower
        ' grid.
        ClicEnCelda(vistaAños, h, "n" & nAño)
        Dim vistaFacturas = Ctl(frm, "grdFacturasView")
        Assert.Equal(2, vistaFacturas.RowCount)
        ' The list shows the shipping address name, not the client's name.
        Assert.Equal("CONCEJALIA FESTEJOS", CStr(vistaFacturas.GetRowCellValue(0, "strNombre")))
        DobleClic(vistaFacturas, FilaCon(vistaFacturas, "strNumFactura", "A" & nAño & "000902"), "strNumFactura")
        Dim frmFactura = frmPrincipal.MdiChildren.OfType(Of frmFacturasClientes)().Single()
        Dim ctlFactura = Ctl(frmFactura, "CtlFacturasEvento1")
        ' The opened invoice is the one whose number was double-clicked.
        Assert.Equal("A" & nAño & "000902", CStr(ctlFactura.txtNumeroDoc))
        ' The invoice opens on page index 1 of its main navigation.
        Assert.Equal(1, CInt(Ctl(ctlFactura, "NavigationMAIN").SelectedPageIndex))
        ' A double click on the code column opens the client's record instead of an invoice.
        DobleClic(vistaAños, h, "numCodigo")
        Dim frmCliente = frmPrincipal.MdiChildren.OfType(Of frmClientes)().Single()
        Assert.Equal("AYUNTAMIENTO RIO", Ctl(frmCliente, "txtNombre").Text)
        tmr.Stop()
        Assert.Empty(lstMensajes)
    End Sub
End Class
