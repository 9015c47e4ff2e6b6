Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' CRM: eventos (alta y edición de la cabecera, ficha del evento), selector y calendario de eventos.
Public Class CrmTests
    Implements IClassFixture(Of ProgramaPrueba)

    ''' <summary>
    ''' The shared fixture; its Funciones seeds and reads the tables that the screens under test
    ''' load and save.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Cleared in the constructor, so an Assert.Contains on it sees only the messages recorded
    ''' since the current test began.
    ''' </summary>
    Private Shared ReadOnly lstMensajes As New List(Of String) ' de todos los Contestar: el de una prueba que falla sigue contestando

    ''' <summary>
    ''' Runs before every test, because xUnit builds a new instance for each one. It resets the
    ''' messages and the culture, seeds the stages, event types and client 1 when they are absent,
    ''' and leaves the main window shown as an MDI container.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        lstMensajes.Clear()
        ' Under es-ES, dates parse and print as dd/MM/yyyy and decimals take a comma. The Excel
        ' import rows and the day list in the route sheets depend on this.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' Seeds only when CRM is empty, so the seed happens once per database and its rows persist
        ' across tests. Most tests create their events in stage 1 with type 1 (BODA) or type 2
        ' (CONCIERTO).
        If Filas("SELECT IdEtapa FROM CRM").Rows.Count = 0 Then
            ' IdEtapa and nPosicion are 1 and 2. EtapaYTipoNuevosSirvenParaElAltaDelEvento relies
            ' on exactly these two stages existing when it creates the third.
            programa.Funciones.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto) VALUES (1, 1, 'CONTACTO', 1, -16744448, -1), (2, 2, 'CONFIRMADO', 2, -16776961, -1)")
            programa.Funciones.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (1, 'BODA'), (2, 'CONCIERTO')")
        End If
        ' Every seeded event and every mouse or keyboard pick uses client 1, so it is inserted
        ' once and never removed.
        If Filas("SELECT numCdCliente FROM Clientes WHERE numCdCliente=1").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (1, 'CLIENTE EVENTOS')")
        ' El calendario de Google elegido es el desplegable de la ventana principal (frmMain.New lo une).
        Dim objGoogle = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario")
        ' Set only when still Nothing, since the main window's constructor has not run here. An
        ' empty ComboBox gives the code that reads the selected calendar an object to read.
        If objGoogle.cboCalendarioSeleccionado Is Nothing Then objGoogle.cboCalendarioSeleccionado = New ComboBox
        ' La ficha del evento es hija de la ventana principal (la vacía de modInicio, sin su carga).
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        ' Runs once: after it is shown, the window stays visible for the later tests.
        If Not frmP.Visible Then
            ' Reads the window's private event list, Component.Events, through reflection.
            Dim lstEventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmP), System.ComponentModel.EventHandlerList)
            ' Form keeps its Load handlers under the static private key LoadEvent.
            Dim oClave = GetType(Form).GetField("LoadEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
            ' With every Load handler removed, Show no longer runs the main window's load.
            lstEventos.RemoveHandler(oClave, lstEventos(oClave))
            ' Child screens set MdiParent to this window, which needs it to be an MDI container.
            frmP.IsMdiContainer = True
            ' Fills the primary screen so that child screens and their controls have room, because
            ' the mouse tests click at screen coordinates.
            frmP.Bounds = Screen.PrimaryScreen.Bounds
            frmP.Show()
        End If
    End Sub

    ' Al cerrarse, la ficha del evento deja en pausa el Activated de las pantallas (bNoActivatedForm) hasta la siguiente espera; las demás pruebas no la tienen.
    Private Shared Sub CerrarFicha(frm As Object)
        frm.Close()
        ' The flag is a public static field of modInicio, so SetValue is called with Nothing as
        ' the target.
        ProgramaPrueba.Programa.GetType("modInicio").GetField("bNoActivatedForm").SetValue(Nothing, False)
    End Sub

    Private Function Filas(sSql As String, ParamArray aValores() As Object) As DataTable
        Return programa.Funciones.ConsultarSql(sSql, aValores)
    End Function

    ' La ficha del evento como la abre modAbrirForms.AbrirCRM (doble clic en el selector).
    Private Shared Function AbrirFicha(nId As Long) As Object
        ' Calls the program's own opener with the event ID, which is the same path the selector's
        ' double click takes.
        ProgramaPrueba.Invocar("modAbrirForms", "AbrirCRM", nId)
        ' My.MyProject.Forms holds the VB default instances. Its frmCRM property is the same
        ' instance that a reference to frmCRM inside the program reaches.
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' Pumps pending messages so that the ficha finishes loading before the caller touches its
        ' controls.
        Application.DoEvents()
        Return objForms.GetType().GetProperty("frmCRM").GetValue(objForms)
    End Function

    ' Pulsa la pestaña nPagina de la ficha (TabPane_Click la carga).
    Private Shared Sub IrAPestaña(frm As Object, nPagina As Integer)
        ' TabPane is used as a Control to reach its child ToolStrip, and late-bound through CObj
        ' to reach Pages.
        Dim tab = CType(Ctl(frm, "TabPane"), Control)
        ' The page caption is also the text of its header button, so it identifies which button to
        ' press.
        Dim sTitulo As String = CObj(tab).Pages(nPagina).Caption
        ' PerformClick on the header button raises the same Click that a user's click would, so
        ' TabPane_Click loads the page.
        tab.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = sTitulo).PerformClick()
        Application.DoEvents()
    End Sub

    ' Pulsa un botón de la ficha después de ir a las pestañas (TabPane) que lo contienen, como el usuario.
    Private Shared Sub PulsarEnFicha(frm As Object, sBoton As String)
        ' Button.PerformClick only clicks a button that can be selected, which needs the button
        ' and its parents to be visible. Each NavigationPage that contains it is therefore made
        ' the selected page of its frame first.
        Dim btn = CType(Ctl(frm, sBoton), Button)
        Dim c As Control = btn
        ' Walks every ancestor up to the form, so a button nested in several frames opens each
        ' level from the inside out.
        Do While c IsNot Nothing
            If TypeOf c Is DevExpress.XtraBars.Navigation.NavigationPageBase AndAlso TypeOf c.Parent Is DevExpress.XtraBars.Navigation.NavigationFrame Then
                CType(c.Parent, DevExpress.XtraBars.Navigation.NavigationFrame).SelectedPage = CType(c, DevExpress.XtraBars.Navigation.NavigationPageBase)
            End If
            c = c.Parent
        Loop
        ' The first DoEvents lets the page changes settle before the click; the second lets the
        ' click's work finish before returning.
        Application.DoEvents()
        btn.PerformClick()
        Application.DoEvents()
    End Sub

    ' Las pantallas de la cinta: el botón de frmMain (sBoton_ItemClick) abre la ventana por defecto (My.Forms) como hija de la principal.
    Private Shared Function AbrirPantalla(sForm As String, Optional sBoton As String = "") As Object
        Dim frm As Form
        ' With no ribbon button, the screen is created directly and shown as a child of the main
        ' window. This is how screens without a ribbon entry, such as frmVistaGantt, are opened.
        If sBoton = "" Then
            frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm)), Form)
            frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
            frm.Show()
        Else
            ' The handler name is the button name followed by _ItemClick, and both arguments are
            ' passed as Nothing.
            Llamar(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), sBoton & "_ItemClick", Nothing, Nothing)
            Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
            ' Reads back the default instance of the named form, which is the one the ribbon
            ' handler showed.
            frm = CType(objForms.GetType().GetProperty(sForm).GetValue(objForms), Form)
        End If
        ' Lets the screen finish its Load and first paint before the caller reads its controls.
        Application.DoEvents()
        Return frm
    End Function

    ' Hace accion con el diálogo sForm cuando se abre (ShowDialog) y lo cierra.
    Private Shared Function AlAbrir(sForm As String, accion As Action(Of Object)) As Timer
        ' Polls every 100 ms. A modal ShowDialog runs its own message loop, which keeps delivering
        ' WinForms timer ticks, so the action runs while the caller is still blocked in the click
        ' that opened the dialog.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Matches on type name and Visible, so a hidden earlier instance
                                 ' of the same form is ignored.
                                 Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = sForm AndAlso x.Visible)
                                 If f Is Nothing Then Return
                                 ' Stopped before acting, so the action runs once even if it pumps
                                 ' messages while another tick is due.
                                 tmr.Stop()
                                 Try
                                     accion(f)
                                 Finally
                                     ' The Finally still closes the dialog when accion throws,
                                     ' which ends the modal loop so the caller's click can return.
                                     f.Close()
                                 End Try
                             End Sub
        tmr.Start()
        ' Returned so that the caller can stop it if the dialog never opens.
        Return tmr
    End Function

    ' Elige sRuta en el diálogo de archivo o de carpeta (el de Mono: CommonDialog.DialogForm) que se abra, como el usuario.
    Private Shared Function ElegirEnDialogo(sRuta As String) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' The dialog object itself is held in the DialogForm's private
                                 ' owner field.
                                 Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                 If f Is Nothing Then Return
                                 tmr.Stop()
                                 Dim dlg = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                                 ' A folder dialog reports SelectedPath, so setting it and giving
                                 ' the form DialogResult OK closes the dialog with that path.
                                 If TypeOf dlg Is FolderBrowserDialog Then
                                     CType(dlg, FolderBrowserDialog).SelectedPath = sRuta
                                     f.DialogResult = DialogResult.OK
                                 Else
                                     ' A file dialog reads the typed name from its private
                                     ' fileNameComboBox. Pressing openSaveButton accepts the name
                                     ' as the user's click on Open or Save would.
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), ComboBox).Text = sRuta
                                     CType(GetType(FileDialog).GetField("openSaveButton", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dlg), Button).PerformClick()
                                 End If
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ' Evento con dos operarios que trabajan su primer día (hoja de ruta, gastos del día y dietas).
    Private Sub EventoConOperarios(nId As Long, sNombre As String, fecDia As Date)
        With programa.Funciones
            ' Stage 1, user 1, client 1 and type 2. The event spans fecDia and the following day,
            ' but only fecDia gets a route sheet below.
            .EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (@p0, 1, 1, 1, 2, @p1, 'AUDITORIO', @p2, @p3)", nId, sNombre, fecDia, fecDia.AddDays(1))
            ' Operators 1 (ANA RUIZ) and 2 (LUIS GIL) are shared by every test that calls this, so
            ' they are inserted only once.
            If Filas("SELECT numCodigo FROM Operarios WHERE numCodigo=1").Rows.Count = 0 Then .EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos) VALUES (1, 'ANA', 'RUIZ'), (2, 'LUIS', 'GIL')")
            ' The info row reuses the event ID and names project 1, which the route-sheet rows
            ' below refer to.
            .EjecutarSqlParam("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (@p0, @p0, 1, 'MONTAJE')", nId)
            ' The route sheet number is HR plus the event ID, for example HR913. bDiaTrabajo 1
            ' marks fecDia as a working day.
            .EjecutarSqlParam("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento, bDiaTrabajo) VALUES (@p0, @p1, @p2, 1)", "HR" & nId, nId, fecDia)
            For nOper = 1 To 2
                ' Row IDs are nId*10+nOper, so event 913 gets 9131 and 9132, which later tests
                ' look up. The day's pay is 100*nOper (100 for ANA, 200 for LUIS), with 10 in
                ' diets each.
                .EjecutarSqlParam("INSERT INTO CRM_HojasRuta_Operarios (numId, strNumHojaRuta, numIdEvento, numIdProyecto, numCdOperario, strNomOperario, fecFechaDia, numImporteDia, numDietas, numOtrosPagos) VALUES (@p0, @p1, @p2, 1, @p3, @p4, @p5, @p6, 10, 0)", nId * 10 + nOper, "HR" & nId, nId, nOper, If(nOper = 1, "ANA", "LUIS"), fecDia, 100 * nOper)
                ' The expense row reuses the route-sheet row ID for both numID and
                ' numIdHROperario. Its gastos and total payroll equal the day's pay, with no IRPF
                ' or TC1 and not yet paid.
                .EjecutarSqlParam("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numIdHROperario, numCdOperario, strNumHojaRuta, fDiaEvento, strConcepto, numGastos, numDietas, numImporteIRPF, numImporteTC1, numTotalNomina, numTotIrpfTc1, bolPagado) VALUES (@p0, @p1, @p0, @p2, @p3, @p4, 'TECNICO', @p5, 10, 0, 0, @p5, 0, 0)", nId * 10 + nOper, nId, nOper, "HR" & nId, fecDia, 100 * nOper)
            Next
        End With
    End Sub

    ' El alta como la abre la barra de etapas (frmCRM_II.CtlBarraCrm1_ClickBotonBarraArriba), pulsando Guardar.
    Private Function AltaEvento(nEtapa As Integer, nTipo As Integer, sNombre As String, fecIni As Date, fecFin As Date) As Object
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        ' The stage the new event goes into, as the stage bar would pass it.
        frm.nEtapaAltas = nEtapa
        ' PanelMAIN is enabled before showing, so the editors filled below take input.
        Ctl(frm, "PanelMAIN").Enabled = True
        frm.Show()
        ' The Activated handler is called by name, with the form as sender, before any editor gets
        ' a value.
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Application.DoEvents()
        ' EditValue takes the keys: type nTipo and client 1, not their display texts.
        Ctl(frm, "slueTipoEvento").EditValue = nTipo
        Ctl(frm, "slueCliente").EditValue = 1
        Ctl(frm, "dtFechaInicio").EditValue = fecIni
        Ctl(frm, "dtFechaFin").EditValue = fecFin
        Ctl(frm, "txtLugar").Text = "FINCA EL OLIVO"
        Ctl(frm, "txtNombreEvento").Text = sNombre
        ' The button is reached late-bound through Object, so PerformClick goes through
        ' CallByName.
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        ' Returned whether the save was accepted or refused, so the caller can check Visible or
        ' reuse the form.
        Return frm
    End Function

    ' Un evento que acaba en un día bloqueado (hora de fin antes de la de inicio) no se da de alta y la ficha sigue abierta.
    <Fact>
    Public Sub EventoQueAcabaEnDiaBloqueadoNoSeDaDeAlta()
        Dim fecDia = New Date(2027, 9, 14)
        ' A blocked day in the general calendar (bBloquearDia 1) on fecDia.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CalendarioGeneral (numId, bBloquearDia, fFechaIni) VALUES (9108, 1, @p0)", fecDia)
        ' Contestar answers the program's messages with OK and records their texts in lstMensajes
        ' until it is stopped.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The start is fecDia minus 14 hours, 10:00 on the day before, and the end is fecDia at
        ' 00:00. The end time is therefore earlier in its day than the start time, and the end
        ' falls on the blocked day.
        Dim frm = AltaEvento(1, 1, "FERIA BLOQUEADA", fecDia.AddHours(-14), fecDia)
        tmr.Stop()
        ' Nothing was saved under that name, which is checked in the database rather than on the
        ' form.
        Assert.Equal(0, Filas("SELECT numID FROM CRM_Eventos WHERE strNombreCliente='FERIA BLOQUEADA'").Rows.Count)
        ' After the refused save, the alta remains open for correction.
        Assert.True(CType(frm, Form).Visible)
        frm.Close()
    End Sub

    ' En el alta del evento el cliente se elige con el ratón: el botón del desplegable (de tipo Default) lo abre y el doble
    ' clic en su fila lo pone; Guardar da de alta el evento con ese cliente.
    <Fact>
    Public Sub EventoNuevoEligeSuClienteConElRaton()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nEtapaAltas = 1
        Ctl(frm, "PanelMAIN").Enabled = True
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Application.DoEvents()
        Dim slue = Ctl(frm, "slueCliente")
        ' The lookup's buttons are real Button controls in a FlowLayoutPanel, each tagged with its
        ' EditorButton. The one whose Kind is Default is the drop-down arrow.
        Dim btnDesplegar = CType(slue, Control).Controls.OfType(Of FlowLayoutPanel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()).
            First(Function(b) CType(b.Tag, DevExpress.XtraEditors.Controls.EditorButton).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Default)
        ' Clicks at the centre of the arrow's visible part, in screen coordinates relative to the
        ' form.
        Clic(CType(frm, Form), CentroVisible(btnDesplegar))
        ' IsPopupOpen is read late-bound; the popup has to be open before its row can be
        ' double-clicked.
        Assert.True(CBool(slue.IsPopupOpen))
        Dim vista = Ctl(frm, "slueClienteView")
        ' Finds client 1's row by its code instead of assuming a position, because other tests add
        ' clients such as 950.
        Dim nFila = Enumerable.Range(0, CInt(vista.RowCount)).First(Function(h) CInt(vista.GetRowCellValue(h, "numCdCliente")) = 1)
        Dim pt = PuntoDeCelda(vista, nFila, "strNombre")
        ' A double click (count 2) on the name cell, sent to the popup's own form, which is a
        ' separate window from frm.
        Clic(CType(vista.GridControl, Control).FindForm(), pt, 2)
        Ctl(frm, "slueTipoEvento").EditValue = 1
        Ctl(frm, "dtFechaInicio").EditValue = New Date(2027, 7, 3)
        Ctl(frm, "dtFechaFin").EditValue = New Date(2027, 7, 3)
        Ctl(frm, "txtLugar").Text = "JARDIN"
        Ctl(frm, "txtNombreEvento").Text = "BODA RATON"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        tmr.Stop()
        ' Client 1 can only have come from the mouse pick, since nothing else in this test sets
        ' slueCliente.
        Assert.Equal(1, CInt(Filas("SELECT nCdCliente FROM CRM_Eventos WHERE strNombreCliente='BODA RATON'").Rows(0)(0)))
        frm.Close()
    End Sub

    ' Alta de un evento con el teclado (la ficha es más ancha que la pantalla de la prueba: el cursor va a cada cuadro como con el
    ' tabulador); el tipo se escoge en su lista después del usuario (VENDEDORA) y, sin usuario propio (BODA), lo deja: Guardar da de alta
    ' el evento con ese usuario.
    <Fact>
    Public Sub TipoDeEventoSinUsuarioDejaElUsuarioEscogido()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' User 9602 is inserted once; VENDEDORA is the name typed into the user list below.
        If Filas("SELECT numIdUsuario FROM ConfiguracionUsuarios WHERE numIdUsuario=9602").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO ConfiguracionUsuarios (numIdUsuario, strUsuario, strClave) VALUES (9602, 'VENDEDORA', '1')")
        Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nEtapaAltas = 1
        Ctl(frm, "PanelMAIN").Enabled = True
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty) ' abre la lista de tipos, con el cursor en su buscador
        Application.DoEvents()
        ' The pointer is first placed at 10,10 inside frm. Typing CONCIERTO and Return picks type
        ' 2 in the type list that Activated left open.
        Usuario(Puntero(frm, 10, 10), "type CONCIERTO", "key Return")
        ' Each pair holds an editor and the text typed into its search. The user is chosen before
        ' the type, so the later choice of BODA has to keep VENDEDORA.
        For Each aLista In {({"slueUsuario", "VENDEDORA"}), ({"slueTipoEvento", "BODA"}), ({"slueCliente", "EVENTOS"})}
            Ctl(frm, aLista(0)).Focus()
            ' F4 opens the focused lookup's list.
            Usuario("key F4") ' abre la lista
            ' The click at 40,10 inside the open list comes before typing, so the keys reach the
            ' list and Return picks the match.
            Usuario(Puntero(ListaAbierta(), 40, 10) & " click 1", "type " & aLista(1), "key Return")
        Next
        ' The text boxes get focus directly and their text is typed, not assigned, so their key
        ' handlers run as they would for the user.
        Ctl(frm, "txtNombreEvento").Focus()
        Usuario("type BODA_VENDEDORA")
        Ctl(frm, "txtLugar").Focus()
        Usuario("type FINCA")
        Ctl(frm, "cmdGuardar").PerformClick()
        Application.DoEvents()
        tmr.Stop()
        ' Closed only if still visible, since the form may already have closed itself after
        ' saving.
        If frm.Visible Then frm.Close()
        Dim dt = Filas("SELECT numIdUsuario, nCdEvento FROM CRM_Eventos WHERE strNombreCliente='BODA_VENDEDORA'")
        Assert.Equal(1, dt.Rows.Count)
        ' 9602 is VENDEDORA, and type 1 is BODA from the constructor's seed.
        Assert.Equal(9602, CInt(dt.Rows(0)("numIdUsuario")))
        Assert.Equal(1, CInt(dt.Rows(0)("nCdEvento")))
    End Sub

    ' En el alta que abre la barra de etapas del selector (un diálogo modal), con el gestor de ventanas de iniciar.sh: Guardar
    ' sin cliente avisa y abre la lista de clientes, que sigue abierta tras el aviso; elegido el cliente, Guardar da de alta el
    ' evento del tipo escogido (BODA, sin usuario propio) con el usuario que tenía.
    <Fact>
    Public Sub AltaDesdeLaBarraEligeElClienteTrasElAviso()
        ' Starts the openbox window manager so that the modal dialog gets real focus and placement
        ' for the simulated input; it is killed in Finally.
        Dim proVentanas = Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False})
        Dim tmrAviso = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Results from inside the timer are copied to these locals, because an assertion failing
        ' in a tick handler would not fail the test directly.
        Dim bListaAbierta As Boolean, exFallo As Exception = Nothing
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Waits until the alta is visible and its type list is open,
                                 ' which is the state Activated leaves it in.
                                 Dim frmAlta = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmAltaEventoCRM" AndAlso f.Visible)
                                 If frmAlta Is Nothing OrElse Not CBool(Ctl(frmAlta, "slueTipoEvento").IsPopupOpen) Then Exit Sub
                                 tmr.Stop()
                                 Try
                                     ' Types BODA into the open type list's search and confirms
                                     ' it.
                                     Usuario("type BODA", "key Return")
                                     Usuario(Puntero(Ctl(frmAlta, "txtNombreEvento"), 10, 10) & " click 1", "type BODA_BARRA")
                                     Usuario(Puntero(Ctl(frmAlta, "txtLugar"), 10, 10) & " click 1", "type FINCA")
                                     ' Saving with no client: tmrAviso answers the warning, and
                                     ' the client list is expected to open.
                                     Usuario(Puntero(Ctl(frmAlta, "cmdGuardar"), 10, 10) & " click 1")
                                     ' Read right after the warning is answered; the test asserts
                                     ' it later, outside the timer.
                                     bListaAbierta = CBool(Ctl(frmAlta, "slueCliente").IsPopupOpen)
                                     ' Only with the list open: typing EVENTOS picks CLIENTE
                                     ' EVENTOS, and Guardar is pressed again.
                                     If bListaAbierta Then Usuario("type EVENTOS", "key Return", Puntero(Ctl(frmAlta, "cmdGuardar"), 10, 10) & " click 1")
                                 Catch ex As Exception
                                     ' Kept here and rethrown after the dialog has closed and the
                                     ' cleanup is done.
                                     exFallo = ex
                                 Finally
                                     ' Closing ends the modal ShowDialog, so the click below
                                     ' returns.
                                     If frmAlta.Visible Then frmAlta.Close()
                                 End Try
                             End Sub
        Dim frm = CType(AbrirPantalla("frmCRM_II"), Form)
        Try
            ' Waits up to about 10 seconds (100 tries of 100 ms) until get_num_desktops answers,
            ' which shows the window manager is running before any input is sent.
            For i = 1 To 100
                If Xdotool("get_num_desktops") <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Started only now, so it sees the dialog that the click below opens.
            tmr.Start()
            ' Clicks inside htmlControl1 of the stage bar's header, the cell that opens the alta
            ' for the first stage. The call returns once the timer closes the dialog.
            Usuario(Puntero(CType(Ctl(Ctl(frm, "CtlBarraCrm1"), "PanelCabecera"), Control).Controls("htmlControl1"), 10, 5) & " click 1")
        Finally
            ' Everything started in this test is stopped even if the click throws, including the
            ' window manager process.
            tmr.Stop()
            tmrAviso.Stop()
            frm.Close()
            proVentanas.Kill()
        End Try
        ' Rethrows the failure captured inside the timer, so it fails the test.
        If exFallo IsNot Nothing Then Throw exFallo
        Assert.Contains("Seleccione un Cliente", lstMensajes)
        Assert.True(bListaAbierta)
        Dim dt = Filas("SELECT nCdCliente, numIdUsuario, nCdEvento FROM CRM_Eventos WHERE strNombreCliente='BODA_BARRA'")
        Assert.Equal(1, dt.Rows.Count)
        ' Client 1, user 1 (the user the form already had) and type 1 (BODA).
        Assert.Equal({1, 1, 1}, {CInt(dt.Rows(0)(0)), CInt(dt.Rows(0)(1)), CInt(dt.Rows(0)(2))})
    End Sub

    ' Una etapa guardada sin colores (0, transparentes) se ve en la barra del selector con su nombre, y un clic en él
    ' abre el alta de un evento en esa etapa.
    <Fact>
    Public Sub EtapaSinColoresSeVeYAbreElAlta()
        ' Stage 5 with both colors set to 0 and bNoMostrarTexto 0, so its name is still meant to
        ' be drawn.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, nColor1, nColorTexto, bNoMostrarTexto) VALUES (5, 5, 'SIN COLOR', 5, 0, 0, 0)")
        Dim nEtapa As Integer
        ' Records the stage the alta was opened for; AlAbrir then closes the dialog.
        Dim tmr = AlAbrir("frmAltaEventoCRM", Sub(f) nEtapa = f.nEtapaAltas)
        Dim frm = CType(AbrirPantalla("frmCRM_II"), Form)
        Try
            Dim hcc = CType(Ctl(Ctl(frm, "CtlBarraCrm1"), "PanelCabecera"), Control).Controls("htmlControl5")
            Dim rTitulo As Drawing.Rectangle
            Using bmp As New Drawing.Bitmap(hcc.Width, hcc.Height)
                ' Renders the control into a bitmap, so its own pixels are read whatever covers it
                ' on screen.
                hcc.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, hcc.Width, hcc.Height))
                ' Zona of the Titulo element is its rectangle in the control's coordinates, read
                ' late-bound.
                rTitulo = CType(Ctl(CallByName(hcc, "FindElementById", CallType.Method, "Titulo"), "Zona"), Drawing.Rectangle)
                ' Passes if any pixel in the title area has brightness below 0.3, meaning dark
                ' text is drawn there and not just the transparent background.
                Assert.True(Enumerable.Range(rTitulo.Left, rTitulo.Width).Any(Function(x) Enumerable.Range(rTitulo.Top, rTitulo.Height).Any(Function(y) bmp.GetPixel(x, y).GetBrightness() < 0.3)))
            End Using
            ' Clicks 5 px into the title at its vertical middle: for a zone at Y 10 with height
            ' 20, that is Y 10 + 20\2 = 20.
            Usuario(Puntero(hcc, rTitulo.X + 5, rTitulo.Y + rTitulo.Height \ 2) & " click 1")
        Finally
            tmr.Stop()
            frm.Close()
            programa.Funciones.EjecutarSqlParam("DELETE FROM CRM WHERE ID=5") ' las etapas nuevas de otras pruebas siguen a las suyas
        End Try
        ' The alta opened with nEtapaAltas 5, the stage whose title was clicked.
        Assert.Equal(5, nEtapa)
    End Sub

    ' Alta con un nombre vacío primero y edición: crea y amplía las hojas de ruta por día.
    <Fact>
    Public Sub EventoSeDaDeAltaYSeEdita()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' With an empty name the save is refused and the form stays open.
        Dim frm = AltaEvento(1, 1, "", New Date(2027, 5, 8), New Date(2027, 5, 9))
        Assert.True(frm.Visible)
        ' Checked by place instead of by name, since the name is empty.
        Assert.Equal(0, Filas("SELECT numID FROM CRM_Eventos WHERE sLugar='FINCA EL OLIVO'").Rows.Count)
        ' Filling in the name on the same open form and saving again creates the event.
        Ctl(frm, "txtNombreEvento").Text = "BODA GARCIA"
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Dim dt = Filas("SELECT numID, fFechaEventoFin FROM CRM_Eventos WHERE strNombreCliente='BODA GARCIA'")
        Assert.Equal(1, dt.Rows.Count)
        ' Ends on the second day, so there are two route sheets, one for each day from start to
        ' end.
        Assert.Equal(New Date(2027, 5, 9), CDate(dt.Rows(0)("fFechaEventoFin")))
        Dim nId = CLng(dt.Rows(0)("numID"))
        Assert.Equal(2, Filas("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=@p0", nId).Rows.Count)

        ' A new instance with nIdEvento set opens the saved event for editing instead of a blank
        ' alta.
        frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
        frm.nIdEvento = nId
        frm.Show()
        Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
        Assert.Equal("BODA GARCIA", Ctl(frm, "txtNombreEvento").Text)
        Ctl(frm, "PanelMAIN").Enabled = True
        Ctl(frm, "slueEtapa").EditValue = 2
        ' Moving the end one day later makes the event three days long, so one more route sheet is
        ' added, for 3 in all.
        Ctl(frm, "dtFechaFin").EditValue = New Date(2027, 5, 10)
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        ' bEditar shows the form ran in edit mode, and the stage change was saved to the same row.
        Assert.True(frm.bEditar)
        Assert.Equal(2, CInt(Filas("SELECT IdEtapa FROM CRM_Eventos WHERE numID=@p0", nId).Rows(0)(0)))
        Assert.Equal(3, Filas("SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=@p0", nId).Rows.Count)
        tmr.Stop()
    End Sub

    ' Ficha del evento (modAbrirForms.AbrirCRM, como el doble clic del selector): se carga y se guarda, no sin lugar.
    <Fact>
    Public Sub FichaDelEventoSeCargaYSeGuarda()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Event 900 with type 2, which the ficha shows as CONCIERTO.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (900, 1, 1, 1, 2, 'CONCIERTO PLAZA', 'PLAZA MAYOR', @p0, @p0)", New Date(2027, 6, 1))
        ProgramaPrueba.Invocar("modAbrirForms", "AbrirCRM", 900L)
        Dim objForms = ProgramaPrueba.Programa.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim frm As Object = objForms.GetType().GetProperty("frmCRM").GetValue(objForms)
        Application.DoEvents()
        ' The ficha's title shows the event name.
        Assert.Equal("CONCIERTO PLAZA", frm.Text)
        Assert.Equal("CONCIERTO", Ctl(frm, "slueTipoEvento").Text)
        Ctl(frm, "memObservaciones").Text = "MONTAJE A LAS 8"
        ' With no place, the save is refused, so the notes typed above must not reach the
        ' database.
        Ctl(frm, "txtLugar").Text = ""
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        ' ToString turns a DBNull into an empty string, so this passes whether strObserva is NULL
        ' or empty.
        Assert.Equal("", Filas("SELECT strObserva FROM CRM_Eventos WHERE numID=900").Rows(0)(0).ToString())
        Ctl(frm, "txtLugar").Text = "PLAZA MAYOR"
        ' With the place restored, the same save now writes the notes.
        CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
        Application.DoEvents()
        Assert.Equal("MONTAJE A LAS 8", Filas("SELECT strObserva FROM CRM_Eventos WHERE numID=900").Rows(0)(0))
        ' CerrarFicha also resets bNoActivatedForm for the tests that follow.
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Selector de eventos (frmMain.CRM): la barra de etapas cuenta los eventos de cada una y, al pulsar su cuenta, la rejilla muestra esa etapa.
    <Fact>
    Public Sub SelectorMuestraLosEventosDeLaEtapaPulsada()
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, fFechaEvento, fFechaEventoFin) VALUES (901, 2, 1, 1, 2, 'FERIA', @p0, @p0)", New Date(2027, 7, 1))
        ' Counted from the database rather than fixed, because other tests also create events in
        ' stage 2.
        Dim nEnEtapa = Filas("SELECT numID FROM CRM_Eventos WHERE IdEtapa=2").Rows.Count
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        ' htmlControl2 is the header cell of stage 2, whose count is compared below.
        Dim hcc = CType(Ctl(Ctl(frm, "CtlBarraCrm1"), "PanelCabecera"), Control).Controls("htmlControl2")
        hcc.Refresh()
        ' DataContext(0).CantReg holds the count as text, hence the CStr on the expected value.
        Assert.Equal(CStr(nEnEtapa), CObj(hcc).DataContext(0).CantReg)
        Dim elCantReg = CallByName(hcc, "FindElementById", CallType.Method, "CantReg")
        Dim rZona = CType(Ctl(elCantReg, "Zona"), Drawing.Rectangle)
        ' OnMouseClick is invoked directly at 2 px inside the count's zone, the same as a left
        ' click there.
        Llamar(hcc, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, rZona.X + 2, rZona.Y + 2, 0))
        ' After the click, the grid holds exactly the stage's events.
        Assert.Equal(nEnEtapa, CInt(Ctl(frm, "grdGruposView").RowCount))
        frm.Close()
    End Sub

    ' Calendario de eventos (frmMain.btnCalendarioCRM_ItemClick): cada evento de las etapas y tipos marcados es una cita que acaba al final de su último día.
    <Fact>
    Public Sub CalendarioMuestraLosEventosComoCitas()
        ' Event 902 in stage 1 with type 1, running from the 10th to the 12th.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (902, 1, 1, 1, 1, 'BODA RUIZ', 'FINCA', @p0, @p1)", New Date(2027, 9, 10), New Date(2027, 9, 12))
        ' The calendar shows only events whose stage and type are both flagged. Both flags are set
        ' for this event's stage and type.
        programa.Funciones.EjecutarSqlParam("UPDATE CRM SET bMostrarCalendario=1 WHERE IdEtapa=1")
        programa.Funciones.EjecutarSqlParam("UPDATE Eventos SET bMostrar=1 WHERE nCdEvento=1")
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCalendarioCRM")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Dim lstCitas = CType(Ctl(frm, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl).Storage.Appointments.Cast(Of DevExpress.XtraScheduler.Appointment)()
        Dim objCita = lstCitas.Single(Function(a) a.Subject = "BODA RUIZ")
        ' The appointment ends at midnight after the last day: an event ending on the 12th ends at
        ' the 13th at 00:00.
        Assert.Equal(New Date(2027, 9, 13), objCita.End)
        Assert.Equal("FINCA", objCita.Location)
        frm.Close()
    End Sub

    ' Un doble clic en un sitio vacío del calendario de eventos abre el alta de un evento (frmAltaEventoCRM, nuevo) en el día que se ve.
    <Fact>
    Public Sub CalendarioDobleClicEnVacioAbreElAlta()
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCalendarioCRM")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        Application.DoEvents()
        Dim objScheduler = CType(Ctl(frm, "SchedulerControl1"), DevExpress.XtraScheduler.SchedulerControl)
        ' -1 stands for "not captured", which differs from the 0 that a new event carries.
        Dim fecAlta As Object = Nothing, nIdAlta As Long = -1
        Dim tmr = AlAbrir("frmAltaEventoCRM", Sub(frmAlta)
                                                   fecAlta = Ctl(frmAlta, "dtFechaInicio").EditValue
                                                   nIdAlta = frmAlta.nIdEvento
                                               End Sub)
        Try
            ' lista is the scheduler's ListView. The double click lands 300 px in and 20 px above
            ' its bottom, on an empty spot.
            Dim lista = CType(Ctl(objScheduler, "lista"), ListView)
            ' Two clicks at that point, given in screen coordinates.
            Clic(frm, lista.PointToScreen(New Drawing.Point(300, lista.Height - 20)), 2)
        Finally
            tmr.Stop()
            frm.Close()
        End Try
        ' 0 shows the alta opened for a new event rather than an existing one.
        Assert.Equal(0, nIdAlta)
        ' The alta's start date is the scheduler's first visible day.
        Assert.Equal(objScheduler.Start, CDate(fecAlta).Date)
    End Sub

    ' Etapas, tipos de evento y técnicos (C.R.M. > Ficheros, frmAuxiliar): la etapa y el tipo nuevos sirven para el alta, que apunta los gastos fijos del tipo.
    <Fact>
    Public Sub EtapaYTipoNuevosSirvenParaElAltaDelEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Each triple gives the frmAuxiliar table, the name box and the new value.
        For Each aAlta In {({"CRM", "txtNombreGrupoCRM", "PRESUPUESTADO"}), ({"Eventos", "txtTipoEvento", "CATERING"}), ({"Tecnicos", "txtNombre", "MONTADOR"})}
            Dim frmAux As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAuxiliar"))
            frmAux.sTabla = aAlta(0)
            frmAux.Show()
            ' The handlers are called by name with the form as sender, as if Nuevo and Validar
            ' were pressed.
            Llamar(frmAux, "aceNuevo_Click", frmAux, Nothing)
            Ctl(frmAux, aAlta(1)).Text = aAlta(2)
            ' Only event types carry fixed costs; this 50 becomes the new event's internal
            ' expense.
            If aAlta(0) = "Eventos" Then Ctl(frmAux, "txtGastosFijos").EditValue = 50
            Llamar(frmAux, "aceValidar_Click", frmAux, Nothing)
            frmAux.Close()
        Next
        Dim nEtapa = CInt(Filas("SELECT IdEtapa FROM CRM WHERE sNombreEtapa='PRESUPUESTADO'").Rows(0)(0))
        Dim nTipo = CInt(Filas("SELECT nCdEvento FROM Eventos WHERE sNombreEvento='CATERING'").Rows(0)(0))
        ' The new stage takes the number after the highest existing one. It is 3 only because the
        ' constructor left stages 1 and 2 and the stage-5 test deletes its row.
        Assert.Equal(3, nEtapa)
        Assert.Equal(1, Filas("SELECT numCdTecnico FROM Tecnicos WHERE strDescripcion='MONTADOR'").Rows.Count)
        AltaEvento(nEtapa, nTipo, "CATERING EMPRESA", New Date(2027, 8, 2), New Date(2027, 8, 2))
        Dim dt = Filas("SELECT strConcepto, numGastos FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento=CRM_Eventos.numID WHERE CRM_Eventos.strNombreCliente='CATERING EMPRESA' AND CRM_Eventos.IdEtapa=@p0", nEtapa)
        ' The alta wrote one expense, Gastos Interno, carrying the type's fixed 50.
        Assert.Equal("Gastos Interno", dt.Rows(0)(0))
        Assert.Equal(50.0, CDbl(dt.Rows(0)(1)))
        tmr.Stop()
    End Sub

    ' Eventos con aviso: al abrir el selector salen los que avisan hoy.
    <Fact>
    Public Sub AlAbrirElSelectorSalenLosEventosConAvisoDeHoy()
        ' 903 warns today and 904 tomorrow, so only 903 should appear.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, fFechaEvento, fFechaEventoFin, fecFechaAviso) VALUES (903, 1, 1, 1, 1, 'LLAMAR NOVIOS', @p0, @p0, @p1), (904, 1, 1, 1, 1, 'OTRO DIA', @p0, @p0, @p2)", New Date(2027, 10, 1), Date.Today, Date.Today.AddDays(1))
        Dim nAvisos = -1
        ' Polls every 50 ms while frm.Show runs. The warning form's grid is read and the form is
        ' closed from the tick.
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 Dim frmAv = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmCRM_Avisos")
                                 If frmAv Is Nothing Then Return
                                 nAvisos = CInt(Ctl(frmAv, "GridAvisosView").RowCount)
                                 frmAv.Close()
                             End Sub
        tmr.Start()
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
        frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frm.Show()
        tmr.Stop()
        ' Clears 903's warning so that later tests opening the selector get no warning form.
        programa.Funciones.EjecutarSqlParam("UPDATE CRM_Eventos SET fecFechaAviso=NULL WHERE numID=903")
        frm.Close()
        ' Exactly one warning: today's, not tomorrow's.
        Assert.Equal(1, nAvisos)
    End Sub

    ' Espacios, wedding planners y orígenes (C.R.M. > Ficheros): alta con la barra de registro; los dos últimos no guardan sin nombre.
    <Fact>
    Public Sub EspaciosWeddingPlannersYOrigenesSeDanDeAlta()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Each quadruple gives the form, the name box, the table and the name column.
        For Each aFicha In {({"frmEspaciosCRM", "txtEspacio", "CRM_Espacios", "strEspacio"}), ({"frmWeddingPlanner", "txtWeddingPlanner", "WeddingPlanners", "strWeddingPlanner"}), ({"frmOrigenEvento", "txtOrigen", "Origenes", "strOrigen"})}
            Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(aFicha(0))), Form)
            frm.Show()
            Application.DoEvents()
            Dim objBarra = Ctl(frm, "CtlBarraMto")
            ' Pulsar on the maintenance bar's action acts as a click on Nuevo.
            Llamar(Ctl(objBarra, "aceNuevo"), "Pulsar")
            ' frmEspaciosCRM skips the empty-name check. For the other two the whole table is
            ' counted, so the check expects no earlier rows in it.
            If aFicha(0) <> "frmEspaciosCRM" Then
                Llamar(Ctl(objBarra, "aceValidar"), "Pulsar")
                Assert.Equal(0, Filas("SELECT * FROM " & aFicha(2)).Rows.Count)
            End If
            ' The name is NUEVO plus the table name, for example NUEVO Origenes.
            Ctl(frm, aFicha(1)).Text = "NUEVO " & aFicha(2)
            Llamar(Ctl(objBarra, "aceValidar"), "Pulsar")
            ' The table and column come from the fixed array; only the value is bound, as @p0.
            Assert.Equal(1, Filas("SELECT * FROM " & aFicha(2) & " WHERE " & aFicha(3) & "=@p0", "NUEVO " & aFicha(2)).Rows.Count)
            frm.Close()
        Next
        tmr.Stop()
    End Sub

    ' Documentos del evento: la flecha del botón Presupuesto abre su menú y "Pedido Cliente" empieza el pedido unido al evento y con su cliente.
    <Fact>
    Public Sub PedidoNuevoDesdeLaFichaQuedaUnidoAlEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (905, 1, 1, 1, 2, 'FESTIVAL', 'PARQUE', @p0, @p0)", New Date(2027, 11, 5))
        Dim frm = AbrirFicha(905)
        ' Page 1 holds the document buttons.
        IrAPestaña(frm, 1)
        Dim btn = CType(Ctl(frm, "ddPreCli"), Control)
        ' A click 6 px from the right edge hits the drop-down arrow, not the main part of the
        ' button.
        Usuario(Puntero(btn, btn.Width - 6, btn.Height \ 2) & " click 1")
        ' The menu is a ContextMenuStrip kept in the popup menu's private _menu field.
        Dim cms = CType(Ctl(Ctl(frm, "PopupMenu1"), "_menu"), ContextMenuStrip)
        Assert.True(cms IsNot Nothing AndAlso cms.Visible, "la flecha no abre el menú")
        Dim rPedido = cms.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Pedido Cliente").Bounds
        ' Clicks 10 px into the Pedido Cliente item, at its vertical middle, in the menu's
        ' coordinates.
        Usuario(Puntero(cms, rPedido.X + 10, rPedido.Y + rPedido.Height \ 2) & " click 1")
        Dim ctlPed = Ctl(frm, "CtlPedidosEvento1")
        ' The pedido control is in ALTAS mode, already filled with event 905, its client 1 and its
        ' start date.
        Assert.Equal("ALTAS", ctlPed.CtlBarraMtoGestion1.ModoBarra)
        Assert.Equal(905, CInt(Ctl(ctlPed, "txtIdEvento").EditValue))
        Assert.Equal(1, CInt(Ctl(ctlPed, "txtCodigo").EditValue))
        Assert.Equal(New Date(2027, 11, 5), CDate(Ctl(ctlPed, "dtFechaInicio").EditValue))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Vincular Documentos, Vincular Carpetas y Archivos PDF de la ficha: el pedido del cliente pasa al evento con su albarán; la carpeta y el PDF quedan guardados.
    <Fact>
    Public Sub DocumentoYArchivoSeVinculanAlEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (910, 1, 1, 1, 1, 'BODA LOPEZ', 'FINCA', @p0, @p0)", New Date(2027, 4, 3))
        ' Two orders not yet linked to any event (event 0).
        programa.Funciones.EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, numCdCliente, strNomCliente, numIdEvento, fecFecha, numTotalImporte) VALUES ('PV910', 1, 'CLIENTE EVENTOS', 0, @p0, 100), ('PV911', 1, 'CLIENTE EVENTOS', 0, @p0, 50)", New Date(2027, 3, 1))
        ' Delivery note AV910 is also unlinked; its line below points at PV910, so it should
        ' follow that order.
        programa.Funciones.EjecutarSqlParam("INSERT INTO AlbClientes (strNumAlbaran, numCdCliente, numIdEvento) VALUES ('AV910', 1, 0)")
        programa.Funciones.EjecutarSqlParam("INSERT INTO ConAlbClientes (nIdConAlbCliente, strNumAlbaran, sNumPedido, strReferencia) VALUES (9100, 'AV910', 'PV910', 'SILLA')")
        Dim frm = AbrirFicha(910)
        PulsarEnFicha(frm, "cmdInfoVincular")
        Dim cboTipo = CType(Ctl(frm, "cboTipoDoc"), Control) ' el tipo se elige en su lista, con el ratón (su botón, luego "Pedido")
        ' A click 4 px from the right edge opens the type list.
        Usuario(Puntero(cboTipo, cboTipo.Width - 4, cboTipo.Height \ 2) & " click 1")
        Dim lstTipos = CType(Ctl(cboTipo, "PopupContent"), ListBox)
        ' The Pedido item's rectangle; the click goes 10 px in, at its vertical middle.
        Dim rPedido = lstTipos.GetItemRectangle(lstTipos.FindStringExact("Pedido"))
        Usuario(Puntero(lstTipos, rPedido.X + 10, rPedido.Y + rPedido.Height \ 2) & " click 1")
        ' A first link with no document chosen has to warn.
        PulsarEnFicha(frm, "cmdVincularDoc")
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debe Seleccionar un Documento"))
        Ctl(frm, "slueDocPendientes").EditValue = "PV910"
        PulsarEnFicha(frm, "cmdVincularDoc")
        ' Linking PV910 moves it, and AV910 through its line, to event 910, while PV911 stays at
        ' 0. Sorted descending this gives 910, 910, 0.
        Assert.Equal({910, 910, 0}, Filas("SELECT numIdEvento FROM AlbClientes WHERE strNumAlbaran='AV910' UNION ALL SELECT numIdEvento FROM PedClientes WHERE strNumPedido IN ('PV910', 'PV911') ORDER BY 1 DESC").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))

        ' Armed before the button that opens the modal folder dialog, so that the dialog is
        ' answered while the click waits.
        ElegirEnDialogo("/srv/eventos/boda-lopez")
        PulsarEnFicha(frm, "cmdVincularCarpetas")
        Assert.Equal("/srv/eventos/boda-lopez", Filas("SELECT strRutaCarpeta FROM CRM_CarpetasVinculadas WHERE numIdEvento=910").Rows(0)(0))

        Dim sPdf = Path.Combine(Path.GetTempPath(), "plano910.pdf")
        ' Four bytes are written, so the stored attachment must be 4 bytes long.
        File.WriteAllBytes(sPdf, {37, 80, 68, 70})
        PulsarEnFicha(frm, "cmdArchivosPDF")
        ' Armed after cmdArchivosPDF returns, since it is nbAbrirPDF that opens the file dialog.
        ElegirEnDialogo(sPdf)
        Llamar(Ctl(frm, "nbAbrirPDF"), "Pulsar")
        Ctl(frm, "txtNotasAdjunto").Text = "PLANO DEL SALON"
        PulsarEnFicha(frm, "cmdAceptarAdjunto")
        ' Deleted before reading the row, so the bytes checked can only come from the database.
        File.Delete(sPdf)
        Dim drAdjunto = Filas("SELECT memFichero, strObservaciones, strExt FROM CRM_Eventos_Adjuntos WHERE numIdEvento=910").Rows(0)
        Assert.Equal({"4", "PLANO DEL SALON", ".pdf"}, {CStr(CType(drAdjunto(0), Byte()).Length), CStr(drAdjunto(1)), CStr(drAdjunto(2))})
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' SubAlquilar Material: la línea que falta recibe su proveedor al arrastrar su ficha hasta ella y Crear Pedidos hace el pedido de compra del evento.
    <Fact>
    Public Sub MaterialQueFaltaSeSubalquilaConUnPedidoDeCompra()
        ' Answers Yes, since this flow asks confirmation questions.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        With programa.Funciones
            .EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (911, 1, 1, 1, 1, 'GALA', 'TEATRO', @p0, @p1)", New Date(2027, 3, 10), New Date(2027, 3, 11))
            ' Provider 1 is shared with other tests, so it is inserted only if missing.
            If Filas("SELECT numCdProveedor FROM Proveedores WHERE numCdProveedor=1").Rows.Count = 0 Then .EjecutarSqlParam("INSERT INTO Proveedores (numCdProveedor, strNombre, strSeriePed, numTipoIva, strRegiIva) VALUES (1, 'ALQUILERES SUR', 'A', 1, 'General')")
            .EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numCdAlmacen, numCdTipoIva) VALUES ('FOCO911', 'FOCO LED', 1, 1)")
            ' Only 2 units in stock in warehouse 1.
            .EjecutarSqlParam("INSERT INTO Almacen1 (IdArticulo, numStock) VALUES ('FOCO911', 2)")
            .EjecutarSqlParam("INSERT INTO PedClientes (strNumPedido, numCdCliente, numIdEvento) VALUES ('PV912', 1, 911)")
            ' An order line of 6 units for the event, marked not available (sDispo NO) and with no
            ' provider yet (nCdProveTmp 0).
            .EjecutarSqlParam("INSERT INTO ConPedClientes (nIdConPedCliente, strNumPedido, strReferencia, strDescripcion, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, sDispo, nCdProveTmp) VALUES (9120, 'PV912', 'FOCO911', 'FOCO LED', 6, 0, 1, @p0, @p1, 'NO', 0)", New Date(2027, 3, 10), New Date(2027, 3, 11))
            .EjecutarSqlParam("INSERT INTO ControlDisponibles (numID, strNumPedido, strReferencia, strDescripcion, nIdLinPedido, numPedidas, nIdAlmacen, sDispo, fecFecha) VALUES (9121, 'PV912', 'FOCO911', 'FOCO LED', 9120, 6, 1, 'NO', @p0), (9122, 'PV912', 'FOCO911', 'FOCO LED', 9120, 6, 1, 'NO', @p1)", New Date(2027, 3, 10), New Date(2027, 3, 11))
        End With
        Dim frm = AbrirFicha(911)
        IrAPestaña(frm, 4)
        Dim ctlSub = Ctl(frm, "CtlSubAlquilar1")
        Dim vista = Ctl(ctlSub, "grdArticulosView")
        ' One missing-material line.
        Assert.Equal(1, CInt(vista.RowCount))
        vista.SetRowCellValue(0, "bolSelected", True)
        ' Creating orders with no provider must warn.
        CType(Ctl(ctlSub, "cmdCrearPedidos"), Button).PerformClick()
        Assert.Contains(lstMensajes, Function(s) s.StartsWith("Debe Asignar un Proveedor"))

        ' El proveedor se arrastra con el ratón desde su ficha hasta la línea.
        Dim dgvProve = Rejilla(Ctl(ctlSub, "TileProveedores"))
        Dim dgv = Rejilla(Ctl(ctlSub, "grdFaltas"))
        Dim rFicha = dgvProve.GetCellDisplayRectangle(0, 0, False)
        Dim rCelda = dgv.GetCellDisplayRectangle(1, 0, False)
        ' Presses at 5,5 on the provider card and moves 15 px on each axis, past the drag
        ' threshold. It then goes to 2,2 of column 1 on the first missing line and releases.
        Usuario(Puntero(dgvProve, rFicha.X + 5, rFicha.Y + 5) & " mousedown 1", Puntero(dgvProve, rFicha.X + 20, rFicha.Y + 20), Puntero(dgv, rCelda.X + 2, rCelda.Y + 2), "mouseup 1")
        Assert.Equal(1, CInt(Filas("SELECT nCdProveTmp FROM ConPedClientes WHERE nIdConPedCliente=9120").Rows(0)(0)))
        ' Looked up again after the drop, before the line is selected a second time.
        vista = Ctl(ctlSub, "grdArticulosView")
        vista.SetRowCellValue(0, "bolSelected", True)
        CType(Ctl(ctlSub, "cmdCrearPedidos"), Button).PerformClick()
        Dim dr = Filas("SELECT strNumPedido, numCdProvedor, strObserva FROM PedProveedores WHERE numIdEvento=911").Rows(0)
        ' The purchase order goes to provider 1, with the event name in its notes.
        Assert.Equal({"1", "GALA"}, {CStr(dr(1)), CStr(dr(2))})
        Dim drLinea = Filas("SELECT strReferencia, numCantidad, numDiasAlq FROM ConPedProveedores WHERE strNumPedido=@p0", dr(0)).Rows(0)
        ' numDiasAlq is 2, one for each of the event's days.
        Assert.Equal({"FOCO911", "2", "2"}, {CStr(drLinea(0)), CStr(CInt(drLinea(1))), CStr(CInt(drLinea(2)))}) ' PEDIR: el stock (2) frente a lo que no falta de otros pedidos
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' DOCUMENTACION OPERARIOS: un .zip con una carpeta por operario y sus documentos.
    <Fact>
    Public Sub DocumentacionDeLosOperariosSeExportaEnUnZip()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        EventoConOperarios(913, "FERIA913", New Date(2027, 2, 1))
        programa.Funciones.EjecutarSqlParam("INSERT INTO Revisiones (numId, strRevision) VALUES (1, 'DNI'), (2, 'PRL')")
        ' Operator 1 has DNI and PRL, with PRL marked bolNoEnviarCRM, and operator 2 has PRL. The
        ' zip should therefore hold only ANA/DNI.pdf and LUIS/PRL.pdf.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios_Revisiones (numID, numCdOperario, numIdRevision, bArchivo, memArchivo, strExt, bolNoEnviarCRM) VALUES (1, 1, 1, 1, @p0, '.pdf', 0), (2, 1, 2, 1, @p0, '.pdf', 1), (3, 2, 2, 1, @p0, '.pdf', 0)", New Byte() {1, 2, 3})
        ' A unique temporary folder for each run.
        Dim sCarpeta = Path.Combine(Path.GetTempPath(), "torralio-zip-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sCarpeta)
        Dim sDirAnterior = Environment.CurrentDirectory
        ' The working directory is the chosen folder during the export and is restored right
        ' after.
        Environment.CurrentDirectory = sCarpeta
        Dim frm = AbrirFicha(913)
        ElegirEnDialogo(sCarpeta)
        PulsarEnFicha(frm, "aceExporDocuTecnicos")
        Environment.CurrentDirectory = sDirAnterior
        ' The zip is named after the event name, FERIA913.zip, and lands in the chosen folder.
        Using zip = IO.Compression.ZipFile.OpenRead(Path.Combine(sCarpeta, "FERIA913.zip"))
            ' Backslashes are normalised, and only the .pdf entries are compared, sorted.
            Assert.Equal({"ANA/DNI.pdf", "LUIS/PRL.pdf"}, zip.Entries.Select(Function(z) z.FullName.Replace("\", "/")).Where(Function(n) n.EndsWith(".pdf")).OrderBy(Function(n) n))
        End Using
        Assert.Contains("Archivo Comprimido creado con Éxito", lstMensajes)
        Directory.Delete(sCarpeta, True)
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' I.R.P.F + TC1 de la ficha: la nómina de cada operario suma al día lo que se apunta de IRPF y TC1.
    <Fact>
    Public Sub IrpfYTc1SeSumanALaNominaDelOperario()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        EventoConOperarios(914, "CONGRESO", New Date(2027, 2, 5))
        Dim frm = AbrirFicha(914)
        Dim nFilas = -1
        ' In the dialog, operator 2's row gets IRPF 30 and TC1 12.5 before the dialog closes.
        AlAbrir("frmIrpfTc1", Sub(f)
                                  Dim vista = Ctl(f, "grdNominasView")
                                  nFilas = vista.RowCount
                                  Dim h = Enumerable.Range(0, nFilas).First(Function(i) CInt(vista.GetRowCellValue(i, "numCdOperario")) = 2)
                                  vista.SetRowCellValue(h, "numImporteIRPF", 30)
                                  vista.SetRowCellValue(h, "numImporteTC1", 12.5)
                              End Sub)
        PulsarEnFicha(frm, "cmdIrpfTc1")
        ' One grid row for each of the event's two operators.
        Assert.Equal(2, nFilas)
        Dim dr = Filas("SELECT numTotalNomina, numTotIrpfTc1 FROM CRM_GastosEvento WHERE numIdEvento=914 AND numCdOperario=2").Rows(0)
        ' Operator 2: 200 + 30 + 12.5 = 242.5 payroll, of which 42.5 is IRPF and TC1. Operator 1
        ' stays at 100.
        Assert.Equal({242.5, 42.5}, {CDbl(dr(0)), CDbl(dr(1))})
        Assert.Equal(100.0, CDbl(Filas("SELECT numTotalNomina FROM CRM_GastosEvento WHERE numIdEvento=914 AND numCdOperario=1").Rows(0)(0)))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Grupos de pagos de operarios: desde la pestaña Operarios se añade un pago (no sin importe), que pasa a Otros Pagos y se ve en Consultar.
    <Fact>
    Public Sub PagoDeGrupoSeAnadeAlOperarioYSeConsulta()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        EventoConOperarios(915, "MITIN", New Date(2027, 2, 8))
        ' Groups TRANSPORTE and HOTEL are inserted once, if none exist.
        If Filas("SELECT numCdGrupo FROM GruposPagosHR").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO GruposPagosHR (numCdGrupo, strDescripcion) VALUES (1, 'TRANSPORTE'), (2, 'HOTEL')")
        Dim frm = AbrirFicha(915)
        ' Page 6 is the operators tab.
        IrAPestaña(frm, 6)
        Dim ctlOper = Ctl(frm, "CtlGastosOperarios1")
        Dim vista = Ctl(ctlOper, "GridTecnicoslView")
        ' Focuses operator 1's row, which the new payment goes to.
        vista.FocusedRowHandle = Enumerable.Range(0, vista.DataRowCount).First(Function(i) CInt(vista.GetRowCellValue(i, "numCdOperario")) = 1)
        AlAbrir("frmGruposPagosOperHR", Sub(f)
                                            Ctl(f, "slueGrupos").ShowPopup()
                                            ' Row handle 1 is the second group, HOTEL, as the
                                            ' assertion below shows.
                                            Ctl(f, "slueGruposView").FocusedRowHandle = 1
                                            Ctl(f, "slueGrupos").ClosePopup()
                                            ' The first Aceptar has no amount and warns; the
                                            ' second, with 45, saves.
                                            CType(Ctl(f, "cmdAceptar"), Button).PerformClick()
                                            Ctl(f, "txtImporte").EditValue = 45
                                            CType(Ctl(f, "cmdAceptar"), Button).PerformClick()
                                        End Sub)
        ' The handler is called with Nothing for both arguments.
        Llamar(ctlOper, "BarButtonItem2_ItemClick", Nothing, Nothing)
        Assert.Contains("Introduzca un Importe", lstMensajes)
        Dim dr = Filas("SELECT strGrupoGasto, numImporte, numCdOperario, strNumHojaRuta FROM CRM_GrupoPagos_Operarios WHERE numIdEvento=915").Rows(0)
        ' HOTEL, 45, operator 1 and route sheet HR915.
        Assert.Equal({"HOTEL", "45", "1", "HR915"}, {CStr(dr(0)), CStr(CDbl(dr(1))), CStr(dr(2)), CStr(dr(3))})
        ' numOtrosPagos goes from 0 to 45.
        Assert.Equal(45.0, CDbl(Filas("SELECT numOtrosPagos FROM CRM_HojasRuta_Operarios WHERE numIdEvento=915 AND numCdOperario=1").Rows(0)(0)))
        Dim sPendiente = ""
        AlAbrir("frmGruposPagosOperHR_Visor", Sub(f) sPendiente = Ctl(f, "nbPendiente").Caption)
        PulsarEnFicha(frm, "cmdVerOtrosPagosOper")
        ' The viewer shows the 45 as pending.
        Assert.Equal("Pendiente: 45 €", sPendiente)
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Pestaña Operarios: cambiar el operario de una fila (uno con apóstrofo en el apellido) deja su nombre y un solo gasto y una cita, del nuevo.
    <Fact>
    Public Sub OperarioCambiadoDejaUnSoloGastoYUnaCita()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        EventoConOperarios(917, "GALA917", New Date(2027, 2, 10))
        ' The doubled quote in the SQL literal stores the surname O'NEIL.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos) VALUES (917, 'MARIA', 'O''NEIL')")
        Dim frm = AbrirFicha(917)
        IrAPestaña(frm, 6)
        Dim vista = Ctl(Ctl(frm, "CtlGastosOperarios1"), "GridTecnicoslView")
        ' Setting the cell replaces operator 1 with 917 on row 9171, as an edit in the grid would.
        vista.SetRowCellValue(Enumerable.Range(0, vista.DataRowCount).First(Function(i) CInt(vista.GetRowCellValue(i, "numCdOperario")) = 1), "numCdOperario", 917)
        ' Row 9171 now carries the new operator's full name.
        Assert.Equal("MARIA O'NEIL", CStr(Filas("SELECT strNomOperario FROM CRM_HojasRuta_Operarios WHERE numId=9171").Rows(0)(0)))
        ' Exactly one expense row is left for that route-sheet row, and it belongs to 917.
        Assert.Equal({"917"}, Filas("SELECT numCdOperario FROM CRM_GastosEvento WHERE numIdHROperario=9171").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
        ' One appointment of type OPERARIO EVENTO refers to row 9171.
        Assert.Equal(1, Filas("SELECT numId FROM CalendarioGeneral WHERE sTipoCita='OPERARIO EVENTO' AND nIdDocumento=9171").Rows.Count)
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Antigua Hojas de Ruta: no sin fecha de inicio; crea la hoja de cada día del evento y Guardar HR graba su cabecera.
    <Fact>
    Public Sub HojasDeRutaAntiguasSeCreanYSeGuardan()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (916, 1, 1, 1, 2, 'CONCIERTO916', 'ESTADIO', @p0, @p1)", New Date(2027, 1, 20), New Date(2027, 1, 21))
        Dim frm = AbrirFicha(916)
        ' The start date is kept so it can be put back.
        Dim fecInicio = Ctl(frm, "dtFechaInicio").EditValue
        Ctl(frm, "dtFechaInicio").EditValue = Nothing
        ' The handler runs with the start date cleared; it must warn and create nothing.
        Llamar(frm, "cmdHojaRuta_Click", frm, EventArgs.Empty)
        Assert.Contains("No se Pueden crear Hojas de Ruta SIN la Fecha de Inicio", lstMensajes)
        Ctl(frm, "dtFechaInicio").EditValue = fecInicio
        ' In the route form: pick the first day, load it through its click handler, type an
        ' incident and save.
        AlAbrir("frmHojaRutaCRM", Sub(f)
                                      Dim ctlHR = Ctl(f, "CtlHojaRutaConResumen1")
                                      Ctl(ctlHR, "lstDiaEvento").SelectedIndex = 0
                                      Llamar(ctlHR, "lstDiaEvento_Click", Nothing, EventArgs.Empty)
                                      Ctl(ctlHR, "txtIncidencias").Text = "FALTA ESCENARIO"
                                      Llamar(Ctl(ctlHR, "nbGuardarHR"), "Pulsar")
                                  End Sub)
        Llamar(frm, "cmdHojaRuta_Click", frm, EventArgs.Empty)
        Dim dt = Filas("SELECT fecDiaEvento, memIncidencias, strEvento FROM CRM_HojasRuta WHERE nIdEvento=916 ORDER BY fecDiaEvento")
        ' Two sheets, one per day of the two-day event. The earlier one has the incident and the
        ' event name.
        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal({"FALTA ESCENARIO", "CONCIERTO916"}, {CStr(dt.Rows(0)(1)), CStr(dt.Rows(0)(2))})
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Antigua Hojas de Ruta: la lista de días tiene cada día del evento una vez, también el que ya es día de trabajo.
    <Fact>
    Public Sub HojasDeRutaAntiguasListanCadaDiaUnaVez()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The first day already has a working-day sheet from EventoConOperarios; the second has
        ' none.
        EventoConOperarios(917, "CONCIERTO917", New Date(2027, 2, 12))
        Dim frm = AbrirFicha(917)
        Dim lstDias As New List(Of String)
        ' Captures the day list's texts when the route form opens.
        AlAbrir("frmHojaRutaCRM", Sub(f) lstDias.AddRange(CType(Ctl(Ctl(f, "CtlHojaRutaConResumen1"), "lstDiaEvento").Items, IEnumerable).Cast(Of Object)().Select(Function(o) o.ToString())))
        Llamar(frm, "cmdHojaRuta_Click", frm, EventArgs.Empty)
        ' Two days, each listed once, in dd/MM/yyyy under es-ES.
        Assert.Equal({"12/02/2027", "13/02/2027"}, lstDias)
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Abre Importar Eventos Excel y escribe las filas dadas en su hoja, debajo de la cabecera; las celdas vacías se dejan.
    Private Function ImportarExcelConFilas(aFilas As String()()) As Object
        Dim frm = AbrirPantalla("frmImportarCRM_II", "btnImportarCRM")
        ' ActiveWorksheet is read late-bound from the control.
        Dim hoja = Ctl(Ctl(frm, "CtlImportarExelCRM1"), "SpreadsheetControl1").ActiveWorksheet
        For f = 0 To aFilas.Length - 1
            For c = 0 To aFilas(f).Length - 1
                ' Row f goes to sheet row f+1, below the header in row 0, with empty cells
                ' skipped. For example, aFilas(0)(2) lands in Cells(1, 2).
                If aFilas(f)(c) <> "" Then hoja.Cells(f + 1, c).Value = aFilas(f)(c)
            Next
        Next
        Return frm
    End Function

    ' Importar Eventos Excel: cada fila con tipo de evento pasa al CRM; la que no lo tiene queda marcada en la hoja.
    <Fact>
    Public Sub EventosSeImportanDesdeLaHojaExcel()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' The type is looked up by its name in the third column: BODA gives 1, CONCIERTO gives 2.
        ' The second row has no type.
        Dim frm = ImportarExcelConFilas({({"BODA MARTA", "1", "BODA", "FINCA ROSAS", "12/06/2027", "N", "SI", "600111222", "marta@localhost", "120", "MESA PRESIDENCIAL"}),
                                         ({"CENA EMPRESA", "", "", "HOTEL SOL", "13/06/2027", "D", "NO", "", "", "", ""}),
                                         ({"CONCIERTO PLAYA", "7", "CONCIERTO", "PLAYA", "14/06/2027", "N", "NO", "", "", "2000", ""})})
        Dim ctlImp = Ctl(frm, "CtlImportarExelCRM1")
        ' The sheet is kept so the result column can be read after importing.
        Dim hoja = Ctl(ctlImp, "SpreadsheetControl1").ActiveWorksheet
        CType(Ctl(ctlImp, "cmdImportar"), Button).PerformClick()
        Dim dt = Filas("SELECT strNombreCliente, nCdEvento, numIdUsuario, numPax, bolCeremonia, fFechaEvento FROM CRM_Eventos WHERE sLugar IN ('FINCA ROSAS', 'HOTEL SOL', 'PLAYA') ORDER BY strNombreCliente")
        Assert.Equal({"BODA MARTA", "CONCIERTO PLAYA"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        ' BODA MARTA: type 1, user 1 and 120 pax.
        Assert.Equal({1, 1, 120}, {CInt(dt.Rows(0)(1)), CInt(dt.Rows(0)(2)), CInt(dt.Rows(0)(3))})
        ' SI in the seventh column gives bolCeremonia true.
        Assert.True(CBool(dt.Rows(0)(4)))
        Assert.Equal({2, 1, 2000}, {CInt(dt.Rows(1)(1)), CInt(dt.Rows(1)(2)), CInt(dt.Rows(1)(3))})
        Assert.Equal(New Date(2027, 6, 12), CDate(dt.Rows(0)(5)))
        ' Column 11, right after the eleven data columns, holds each row's result.
        Assert.Equal({"Importado", "No existe tipo de evento", "Importado"}, {1, 2, 3}.Select(Function(f) CStr(hoja.Cells(f, 11).DisplayText)))
        ' Importing again leaves two events, so rows already imported are not added twice.
        CType(Ctl(ctlImp, "cmdImportar"), Button).PerformClick()
        Assert.Equal(2, Filas("SELECT numID FROM CRM_Eventos WHERE sLugar IN ('FINCA ROSAS', 'HOTEL SOL', 'PLAYA')").Rows.Count)
        frm.Close()
        tmr.Stop()
    End Sub

    ' Importar Eventos Excel: la columna D/N marca el evento de día (D) o de noche (N).
    <Fact>
    Public Sub EventosImportadosDeDiaODeNoche()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = ImportarExcelConFilas({({"COMIDA DIA", "", "BODA", "SALON DN", "", "D"}),
                                         ({"CENA NOCHE", "", "BODA", "SALON DN", "", "N"})})
        Dim ctlImp = Ctl(frm, "CtlImportarExelCRM1")
        CType(Ctl(ctlImp, "cmdImportar"), Button).PerformClick()
        Dim dt = Filas("SELECT strNombreCliente, bolDia, bolNoche FROM CRM_Eventos WHERE sLugar='SALON DN' ORDER BY strNombreCliente")
        ' D gives bolDia 1 and bolNoche 0, and N the reverse. The rows are ordered by name.
        Assert.Equal({"CENA NOCHE 0 1", "COMIDA DIA 1 0"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & If(CBool(r(1)), 1, 0) & " " & If(CBool(r(2)), 1, 0)))
        frm.Close()
        tmr.Stop()
    End Sub

    ' Importar Eventos Excel: la hoja en blanco, sin archivo abierto, no se puede guardar; tras importar y al pulsar Guardar
    ' el usuario lo sabe por un aviso.
    <Fact>
    Public Sub HojaSinArchivoAvisaDeQueNoSeGuarda()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm = ImportarExcelConFilas({({"CENA SIN ARCHIVO", "", "BODA"})})
        Dim ctlImp = Ctl(frm, "CtlImportarExelCRM1")
        Try
            CType(Ctl(ctlImp, "cmdImportar"), Button).PerformClick()
            ' The warning already comes at import time.
            Assert.Contains(lstMensajes, Function(m) m.StartsWith("No se puede guardar"))
            ' Cleared so that the next assertion can only pass on a new warning.
            lstMensajes.Clear()
            ' GUARDAR EXCEL is an ordinary Button inside the accordion control.
            CType(Ctl(ctlImp, "AccordionControl1"), Control).Controls.OfType(Of Button)().First(Function(b) b.Text = "GUARDAR EXCEL").PerformClick()
            Application.DoEvents()
            Assert.Contains(lstMensajes, Function(m) m.StartsWith("No se puede guardar"))
        Finally
            frm.Close()
            tmr.Stop()
        End Try
    End Sub

    ' Material Presupuestado por Eventos: cada día de cada línea de presupuesto confirmado de un evento dentro de las fechas.
    <Fact>
    Public Sub MaterialPresupuestadoSeListaPorDiaYEvento()
        With programa.Funciones
            ' The event spans four days, covering the whole filter range.
            .EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (919, 1, 1, 1, 1, 'BODA919', 'JARDIN', @p0, @p1)", New Date(2027, 1, 30), New Date(2027, 2, 2))
            ' PR919 is confirmed and PR920 pending; only the confirmed one is listed.
            .EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, numCdCliente, strNomCliente, numIdEvento, strEstado) VALUES ('PR919', 1, 'CLIENTE EVENTOS', 919, 'Confirmado'), ('PR920', 1, 'CLIENTE EVENTOS', 919, 'Pendiente')")
            ' Both lines cover three days starting on the first day of the filter range.
            .EjecutarSqlParam("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, strReferencia, strDescripcion, numCantidad, fecFechaInicio, fecFechaFin, strLote) VALUES (9190, 'PR919', 'SILLA', 'SILLA', 80, @p0, @p1, ''), (9191, 'PR920', 'MESA', 'MESA', 8, @p0, @p1, '')", New Date(2027, 2, 1), New Date(2027, 2, 3))
        End With
        Dim frm = AbrirPantalla("frmEventosPorRef", "BtnEventosRef")
        Ctl(frm, "dtFecha").EditValue = New Date(2027, 2, 1)
        ' The filter covers two days, so PR919's line gives one row for each, and the third day is
        ' left out.
        Ctl(frm, "dtFechaFin").EditValue = New Date(2027, 2, 2)
        CType(Ctl(frm, "btnFiltrar"), Button).PerformClick()
        Dim dt = CType(Ctl(frm, "grdAuxiliar").DataSource, DataTable)
        Assert.Equal({New Date(2027, 2, 1), New Date(2027, 2, 2)}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("fecFecha"))))
        Assert.All(dt.Rows.Cast(Of DataRow), Sub(r) Assert.Equal({"PR919", "BODA919", "80"}, {CStr(r("strNumPresupuesto")), CStr(r("strNombreCliente")), CStr(r("numCantidad"))}))
        frm.Close()
    End Sub

    ' Eventos por Días (Operarios): los días trabajados de cada operario entre las fechas; no con las fechas al revés.
    <Fact>
    Public Sub DiasTrabajadosPorOperarioEntreFechas()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' One event in each month; only the first one's day lies inside the filtered range.
        EventoConOperarios(920, "FERIA920", New Date(2026, 11, 3))
        EventoConOperarios(921, "FERIA921", New Date(2026, 12, 3))
        Dim frm = AbrirPantalla("frmEventosPorDiasOperarios", "btnEventosPOrdiasOper")
        Ctl(frm, "dtDeFecha").EditValue = New Date(2026, 11, 30)
        ' A start after the end must warn.
        Ctl(frm, "dtAFecha").EditValue = New Date(2026, 11, 1)
        CType(Ctl(frm, "btnFiltrar"), Button).PerformClick()
        Assert.Contains("La Fecha Inicial no puede ser Mayor a la fecha Final", lstMensajes)
        Ctl(frm, "dtDeFecha").EditValue = New Date(2026, 11, 1)
        Ctl(frm, "dtAFecha").EditValue = New Date(2026, 11, 30)
        CType(Ctl(frm, "btnFiltrar"), Button).PerformClick()
        Dim dt = CType(Ctl(frm, "GridEventos").DataSource, DataTable)
        ' ANA 100 and LUIS 200, their pay from EventoConOperarios.
        Assert.Equal({"ANA RUIZ/100", "LUIS GIL/200"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("sNombreOperario") & "/" & CDbl(r("numGastos"))).OrderBy(Function(s) s))
        Assert.All(dt.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("FERIA920", r("strNombreCliente")))
        frm.Close()
        tmr.Stop()
    End Sub

    ' Pagos Operarios Eventos: Actualizar pone lo de cada operario en su día del mes elegido, con su total, y las dietas aparte.
    <Fact>
    Public Sub PagosDeOperariosPorDiaDelMes()
        EventoConOperarios(922, "FERIA922", New Date(2026, 10, 7))
        Dim frm = AbrirPantalla("frmPagosOperarios", "btnNominaServAlqCRM")
        Ctl(frm, "seAño").EditValue = 2026
        ' Index 9 is the tenth month, the one that contains the event.
        Ctl(frm, "cboMes").SelectedIndex = 9
        Llamar(Ctl(frm, "nbActualizar"), "Pulsar")
        Dim vista = Ctl(frm, "grdNominaView")
        ' Only rows of month 10 are kept.
        Dim lstFilas = Enumerable.Range(0, vista.DataRowCount).Select(Function(i) CType(vista.GetDataRow(i), DataRow)).Where(Function(r) CInt(r("numMes")) = 10).ToList()
        ' Operator/day 7/total: 100 and 200, each total equal to its single day.
        Assert.Equal({"1/100/100", "2/200/200"}, lstFilas.Select(Function(r) r("numCdOperario") & "/" & CDbl(r("numDia7")) & "/" & CDbl(r("numTotal"))).OrderBy(Function(s) s))
        Dim vistaDietas = Ctl(Ctl(frm, "CtlNominaServAlqCRM1"), "grdNominaView")
        Assert.Equal(2, CInt(vistaDietas.RowCount))
        ' The diets grid shows each operator's 10 on day 7.
        Assert.Equal(10.0, CDbl(vistaDietas.GetRowCellValue(0, "numDia7")))
        ' The caption reads as though diets are currently shown.
        Assert.Equal("Ocultar Dietas", Ctl(frm, "nbDietas").Caption)
        frm.Close()
    End Sub

    ' Pagos Operarios Eventos: en el detalle (hojas) de un operario, marcar una línea como pagada la paga (grdHojasView_CellValueChanged) y marca el día en su fila.
    <Fact>
    Public Sub PagarUnaLineaDesdeElDetalleDelOperario()
        EventoConOperarios(924, "FERIA924", New Date(2026, 10, 8))
        ' Month index 9; this pays 9242, operator 2's expense.
        Dim frm = PagarEnElDetalle(9, 9242)
        Dim vista = Ctl(frm, "grdNominaView")
        ' Ordered descending: 9242 is paid and 9241 is not.
        Assert.Equal({True, False}, Filas("SELECT bolPagado FROM CRM_GastosEvento WHERE numID IN (9241, 9242) ORDER BY numID DESC").Rows.Cast(Of DataRow).Select(Function(r) CBool(r(0))))
        ' The payment is dated today.
        Assert.Equal(Today, CDate(Filas("SELECT fecFechaPago FROM CRM_GastosEvento WHERE numID=9242").Rows(0)(0)).Date)
        ' bolPagado8 is the day-8 column of operator 2's row.
        Assert.Equal("pagado", CStr(vista.GetRowCellValue(vista.LocateByValue("numCdOperario", 2), "bolPagado8")))
        frm.Close()
    End Sub

    ' Pagos Operarios Eventos: con tres gastos del operario en el día, pagar uno deja el día en parcial, al pagarlo y al actualizar.
    <Fact>
    Public Sub PagarUnoDeTresGastosDelDiaLoDejaParcial()
        EventoConOperarios(927, "FERIA927", New Date(2026, 7, 9))
        ' Two more expenses of 50 for operator 2 on the same day and on route row 9272, making
        ' three.
        For Each nId In {9273, 9274}
            programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numIdHROperario, numCdOperario, strNumHojaRuta, fDiaEvento, strConcepto, numGastos, numDietas, numImporteIRPF, numImporteTC1, numTotalNomina, numTotIrpfTc1, bolPagado) VALUES (@p0, 927, 9272, 2, 'HR927', @p1, 'MONTADOR', 50, 0, 0, 0, 50, 0, 0)", nId, New Date(2026, 7, 9))
        Next
        ' Index 6 is the seventh month; only 9272 is paid.
        Dim frm = PagarEnElDetalle(6, 9272)
        Dim vista = Ctl(frm, "grdNominaView")
        Assert.Equal("parcial", CStr(vista.GetRowCellValue(vista.LocateByValue("numCdOperario", 2), "bolPagado9")))
        ' After reloading from the database, the day is still parcial.
        Llamar(Ctl(frm, "nbActualizar"), "Pulsar")
        Assert.Equal("parcial", CStr(vista.GetRowCellValue(vista.LocateByValue("numCdOperario", 2), "bolPagado9")))
        frm.Close()
    End Sub

    ' Pagos Operarios Eventos del mes (índice de cboMes) de 2026: en el detalle del operario 2, marca pagado el gasto nIdGasto.
    Private Function PagarEnElDetalle(nMes As Integer, nIdGasto As Integer) As Object
        Dim frm = AbrirPantalla("frmPagosOperarios", "btnNominaServAlqCRM")
        Ctl(frm, "seAño").EditValue = 2026
        Ctl(frm, "cboMes").SelectedIndex = nMes
        Llamar(Ctl(frm, "nbActualizar"), "Pulsar")
        Dim vista = Ctl(frm, "grdNominaView")
        ' The master row handle of operator 2.
        Dim h As Integer = vista.LocateByValue("numCdOperario", 2)
        ' Expanding relation 0 creates the detail view that is read next.
        vista.ExpandMasterRow(h, 0)
        Dim detalle = vista.GetDetailView(h, 0)
        detalle.FocusedRowHandle = detalle.LocateByValue("numID", nIdGasto)
        ' Sets bolPagado on the focused row, which raises grdHojasView_CellValueChanged.
        detalle.SetFocusedRowCellValue("bolPagado", True)
        Return frm
    End Function

    ' Días Trabajados por Operario con el ratón: Filtrar agrupa por el operario oculto; cada uno tiene su fila de grupo
    ' (con su nombre) encima de sus días.
    <Fact>
    Public Sub DiasTrabajadosConUnaFilaDeGrupoPorOperario()
        EventoConOperarios(925, "FERIA925", New Date(2026, 9, 3))
        Dim frm = AbrirPantalla("frmEventosPorDiasOperarios", "btnEventosPOrdiasOper")
        Ctl(frm, "dtDeFecha").EditValue = New Date(2026, 9, 1)
        Ctl(frm, "dtAFecha").EditValue = New Date(2026, 9, 30)
        Dim btn = CType(Ctl(frm, "btnFiltrar"), Control)
        Clic(btn, btn.Width \ 2, btn.Height \ 2)
        Esperar()
        Dim g = Rejilla(Ctl(frm, "GridEventos"))
        ' Both rows are 44 px tall.
        Assert.Equal({44, 44}, g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Height))
        Dim r0 = g.GetRowDisplayRectangle(0, False)
        Using bmp As New Drawing.Bitmap(r0.Width, 22)
            Using gr = Drawing.Graphics.FromImage(bmp)
                ' Copies the top 22 px of the first row from the screen, so the check is on what
                ' is actually painted.
                gr.CopyFromScreen(g.PointToScreen(r0.Location), Drawing.Point.Empty, bmp.Size)
            End Using
            ' 3 px from the right edge and 5 px down, the row shows the system Control color.
            Assert.Equal(Drawing.SystemColors.Control.ToArgb(), bmp.GetPixel(bmp.Width - 3, 5).ToArgb())
            ' Some pixel within the first 300 px of line y 11 is dark: the operator's name.
            Assert.Contains(Enumerable.Range(0, 300), Function(x) bmp.GetPixel(x, 11).GetBrightness() < 0.3)
        End Using
        frm.Close()
    End Sub

    ' Pagos Operarios Eventos con el ratón: el botón del detalle de un operario abre sus días; con la rejilla editable, un
    ' clic en la casilla de un día lo marca pagado.
    <Fact>
    Public Sub PagarUnDiaConElBotonDelDetalle()
        EventoConOperarios(926, "FERIA926", New Date(2026, 8, 11))
        Dim frm = AbrirPantalla("frmPagosOperarios", "btnNominaServAlqCRM")
        Ctl(frm, "seAño").EditValue = 2026
        ' Index 7 is the eighth month, the one that contains the event.
        Ctl(frm, "cboMes").SelectedIndex = 7
        Llamar(Ctl(frm, "nbActualizar"), "Pulsar")
        Llamar(Ctl(frm, "nbEditarRejilla"), "Pulsar")
        Esperar()
        Dim vista = Ctl(frm, "grdNominaView")
        Dim g = Rejilla(Ctl(frm, "grdNomina"))
        ' The row for operator 2 in month 8.
        Dim h = Enumerable.Range(0, vista.DataRowCount).First(Function(i) CInt(vista.GetRowCellValue(i, "numCdOperario")) = 2 AndAlso CInt(vista.GetRowCellValue(i, "numMes")) = 8)
        ' Scrolled so that the row is visible on screen.
        g.FirstDisplayedScrollingRowIndex = h
        Esperar()
        Dim rFila = g.GetRowDisplayRectangle(h, False)
        Using bmp As New Drawing.Bitmap(9, 9)
            Using gr = Drawing.Graphics.FromImage(bmp)
                ' Captures a 9x9 square whose left edge is 13 px before the row headers' right
                ' edge and whose top is 16 px above the row's bottom.
                gr.CopyFromScreen(g.PointToScreen(New Drawing.Point(g.RowHeadersWidth - 13, rFila.Bottom - 16)), Drawing.Point.Empty, bmp.Size)
            End Using
            ' At least 12 of its 81 pixels are darker than 0.6, so a button is drawn there.
            Assert.True(Enumerable.Range(0, 81).Count(Function(i) bmp.GetPixel(i Mod 9, i \ 9).GetBrightness() < 0.6) >= 12, "botón")
        End Using
        ' The click at 9 px before the headers' edge and 11 px above the bottom lies inside that
        ' square, which spans 13 to 5 px before the edge and 16 to 8 px above the bottom.
        Clic(g, g.RowHeadersWidth - 9, rFila.Bottom - 11)
        Esperar()
        Dim detalle = vista.GetDetailView(h, 0)
        Assert.NotNull(detalle)
        ' The detail opens as another visible DataGridView inside grdNomina.
        Dim gd = CType(Ctl(frm, "grdNomina"), Control).Controls.OfType(Of DataGridView)().First(Function(d) d IsNot g AndAlso d.Visible)
        ' The column is found by matching its header text to the caption of the detail's bolPagado
        ' column.
        Dim nCol = gd.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = CStr(detalle.Columns("bolPagado").Caption)).Index
        Dim rCasilla = gd.GetCellDisplayRectangle(nCol, CInt(detalle.LocateByValue("numID", 9262)), False)
        ' The first click toggles the checkbox.
        Clic(gd, rCasilla.X + rCasilla.Width \ 2, rCasilla.Y + rCasilla.Height \ 2)
        ' The second click, in column 0 of the same row, moves the current cell away so that the
        ' edit is committed.
        Clic(gd, gd.GetCellDisplayRectangle(0, 0, False).X + 5, rCasilla.Y + rCasilla.Height \ 2)
        Esperar()
        Assert.True(CBool(Filas("SELECT bolPagado FROM CRM_GastosEvento WHERE numID=9262").Rows(0)(0)))
        frm.Close()
    End Sub

    ' Resumen Gastos Eventos: Asignar Comisiones pone la del comercial a los eventos sin ella y el resumen da gastos, beneficio y comisión.
    <Fact>
    Public Sub ResumenDeGastosConComisionDelComercial()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The first day of the current month, inside the range whose end the screen sets.
        Dim fecDia = New Date(Today.Year, Today.Month, 1)
        EventoConOperarios(923, "FERIA923", fecDia)
        With programa.Funciones
            ' A confirmed budget of 1000 for the event.
            .EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, numCdCliente, numIdEvento, strEstado, numTotalImporte) VALUES ('PR923', 1, 923, 'Confirmado', 1000)")
            ' Purchases of 300.
            .EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numCdProvedor, numIdEvento, numTotalImporte) VALUES ('FP923', 1, 923, 300)")
            ' Other expenses of 50, not tied to any operator.
            .EjecutarSqlParam("INSERT INTO CRM_GastosEvento (numID, numIdEvento, numCdOperario, strConcepto, numGastos, numDietas) VALUES (9239, 923, 0, 'Gastos Interno', 50, 0)")
            ' Representative 1 is linked to user 1, the events' user, with a 10% commission.
            .EjecutarSqlParam("INSERT INTO Representantes (numCdRepresentante, strNombre, numCdUsuario, numPorComision) VALUES (1, 'COMERCIAL', 1, 10)")
        End With
        Dim frm = AbrirPantalla("frmResumenGastosEventos", "btnResumenGastosEventos")
        Ctl(frm, "dtDeFecha").EditValue = Nothing
        ' With no start date, it must warn.
        CType(Ctl(frm, "cmdAsignaComision"), Button).PerformClick()
        Assert.Contains("Introduzca la Fecha de Inicio", lstMensajes)
        Ctl(frm, "dtDeFecha").EditValue = fecDia
        CType(Ctl(frm, "cmdAsignaComision"), Button).PerformClick()
        Dim dr = Filas("SELECT numGastosPersonal, numOtrosGastos, numCompras, numImporteTotal, numBeneficio, numComision FROM CRM_ResumenGastosEventos WHERE numIDEvento=923").Rows(0)
        ' Personnel is 100 + 200 in pay plus 10 + 10 in diets = 320. Profit is 1000 − 320 − 50 −
        ' 300 = 330, and the commission is 10% of 330 = 33.
        Assert.Equal({320.0, 50.0, 300.0, 1000.0, 330.0, 33.0}, dr.ItemArray.Select(Function(v) CDbl(v)))
        ' One event in the summary grid.
        Assert.Equal(1, CInt(Ctl(frm, "BandedGridView").RowCount))
        ' Un evento del último día del rango, por la tarde, también entra en el resumen y recibe la comisión.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin, numPorComision) VALUES (924, 1, 1, 1, 2, 'TARDE924', 'AUDITORIO', @p0, @p0, 0)", CDate(Ctl(frm, "dtAFecha").EditValue).Date.AddHours(18))
        ' Event 924 is at 18:00 on the dtAFecha day. Its numPorComision 0 counts as having no
        ' commission.
        CType(Ctl(frm, "cmdAsignaComision"), Button).PerformClick()
        Assert.Equal(1, Filas("SELECT numID FROM CRM_ResumenGastosEventos WHERE numIDEvento=924").Rows.Count)
        ' It gets the representative's 10.
        Assert.Equal(10.0, CDbl(Filas("SELECT numPorComision FROM CRM_Eventos WHERE numID=924").Rows(0)(0)))
        frm.Close()
        tmr.Stop()
    End Sub

    ' Vista Gantt (sin llamador en el programa): una barra por evento del usuario desde su primer día hasta el final del último.
    <Fact>
    Public Sub VistaGanttMuestraLosEventosDelUsuario()
        ' 930 belongs to user 1 and 931 to user 2; only 930 has to show.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (930, 1, 1, 1, 1, 'GANTT UNO', 'SALA', @p0, @p1), (931, 2, 2, 1, 1, 'GANTT OTRO', 'SALA', @p0, @p1)", Today.AddDays(3), Today.AddDays(4))
        Dim frm = AbrirPantalla("frmVistaGantt")
        Dim dt = CType(Ctl(frm, "GanttControl1").DataSource, DataTable)
        Dim dr = dt.Rows.Cast(Of DataRow).Single(Function(r) r("Evento").ToString().StartsWith("GANTT"))
        ' The label is name (place), and the bar ends one day after fFechaEventoFin, compared as
        ' short dates.
        Assert.Equal({"GANTT UNO (SALA)", Today.AddDays(5).ToString("d")}, {CStr(dr("Evento")), CDate(dr("fFechaEventoFin")).ToString("d")})
        frm.Close()
    End Sub

    ' En la ficha del evento, Presupuesto abre el presupuesto del evento en alta; la referencia tecleada con Intro, su
    ' cantidad y OK hacen la línea en el almacén del presupuesto y Validar lo guarda unido al evento.
    <Fact>
    Public Sub PresupuestoDelEventoTomaLineasTecleadas()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Event 950 for client 950, which has payment method 1.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (950, 1, 1, 950, 1, 'BODA TECLEADA', 'FINCA', @p0, @p0)", New Date(2027, 6, 12))
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, numCdFormaPago) VALUES (950, 'CLIENTE CONTADO', 1)")
        If Filas("SELECT strReferencia FROM Articulos WHERE strReferencia='SILLA950'").Rows.Count = 0 Then programa.Funciones.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP) VALUES ('SILLA950', 'SILLA PLEGABLE', 10)")
        Dim lstErrores As New List(Of Exception)
        ' Exceptions raised inside WinForms handlers go to Application.ThreadException, not to the
        ' test. They are collected here and must be none.
        Dim manejador As Threading.ThreadExceptionEventHandler = Sub(s, e) lstErrores.Add(e.Exception)
        AddHandler Application.ThreadException, manejador
        Dim frm = AbrirFicha(950)
        IrAPestaña(frm, 1)
        ' A click on the main part of ddPreCli, at 10,5, opens the event's budget in alta.
        Usuario(Puntero(CType(Ctl(frm, "ddPreCli"), Control), 10, 5) & " click 1")
        Dim ctlPre = Ctl(frm, "CtlPresuEventos1")
        ' The reference followed by Return, then the quantity 20 followed by Return.
        Usuario(Puntero(CType(Ctl(ctlPre, "txtReferencia"), Control), 10, 5) & " click 1", "type SILLA950", "key Return", "type 20", "key Return")
        Usuario(Puntero(CType(Ctl(ctlPre, "btnOK"), Control), 5, 5) & " click 1")
        Clicar(Ctl(Ctl(ctlPre, "CtlBarraMtoGestion1"), "aceValidar"))
        RemoveHandler Application.ThreadException, manejador
        Assert.Empty(lstErrores)
        Dim dt = Filas("SELECT ConPreClientes.strReferencia, ConPreClientes.numCantidad, ConPreClientes.numCdAlmacen FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto WHERE PreClientes.numIdEvento=950")
        ' The line is in warehouse 1 with 20 units.
        Assert.Equal({"SILLA950", "20", "1"}, {CStr(dt.Rows(0)(0)), CStr(CDec(dt.Rows(0)(1))), CStr(dt.Rows(0)(2))})
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' En la hoja de ruta del evento, ASIGNAR OPERARIOS enseña sus días; el clic en el día y luego en cada operario
    ' (de un oficio, activo) los pone, uno tras otro, en la hoja de ruta de ese día.
    <Fact>
    Public Sub OperarioSeAsignaALaHojaDeRutaDelEvento()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        With programa.Funciones
            .EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (951, 1, 1, 1, 1, 'BODA OPERARIOS', 'FINCA', @p0, @p0)", New Date(2027, 6, 14))
            .EjecutarSqlParam("INSERT INTO CRM_Eventos_Info (numID, numIdEvento, numIdProyecto, sDescriProyecto) VALUES (951, 951, 1, 'MONTAJE')")
            .EjecutarSqlParam("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, fecDiaEvento, bDiaTrabajo) VALUES ('HR951', 951, @p0, 1)", New Date(2027, 6, 14))
            ' Trade 95 is inserted once; both operators below belong to it and are active.
            If Filas("SELECT numCdTecnico FROM Tecnicos WHERE numCdTecnico=95").Rows.Count = 0 Then .EjecutarSqlParam("INSERT INTO Tecnicos (numCdTecnico, strDescripcion) VALUES (95, 'RIGGER')")
            .EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, numCdTecnico, bolActivo, numPrecioDia) VALUES (951, 'AAA RIGGER', 'PRUEBA', 95, 1, 90)")
            .EjecutarSqlParam("INSERT INTO Operarios (numCodigo, strNombre, strApellidos, numCdTecnico, bolActivo, numPrecioDia) VALUES (952, 'AAB RIGGER', 'SEGUNDO', 95, 1, 90)")
        End With
        Dim frm = AbrirFicha(951)
        IrAPestaña(frm, 3)
        PulsarEnFicha(frm, "cmdAsignarOper")
        Dim ctlAsig = Ctl(frm, "CtlAsignarOperariosCRM1")
        Dim vistaDias = Ctl(ctlAsig, "TileEventosView")
        ' A click on the first day's tile.
        Clic(CType(frm, Control), PuntoDeCelda(vistaDias, 0, vistaDias.VisibleColumns(0).FieldName))
        Dim vistaOper = Ctl(ctlAsig, "TileViewOperarios")
        ' Uno tras otro: el segundo clic llega a la lista de operarios que el primero ha rehecho.
        Dim lstErrores As New List(Of Exception)
        Dim manejador As Threading.ThreadExceptionEventHandler = Sub(s, e) lstErrores.Add(e.Exception)
        AddHandler Application.ThreadException, manejador
        ' Each row is looked up again by operator code, since the list is rebuilt after each
        ' assignment.
        For Each nCdOperario In {951, 952}
            Dim nFila = Enumerable.Range(0, vistaOper.RowCount).First(Function(i) CLng(vistaOper.GetRowCellValue(i, "numCdOperario")) = nCdOperario)
            Clic(CType(frm, Control), PuntoDeCelda(vistaOper, nFila, vistaOper.VisibleColumns(0).FieldName))
        Next
        RemoveHandler Application.ThreadException, manejador
        Assert.Empty(lstErrores)
        ' Ordered by operator code: 951 before 952, both on HR951.
        Assert.Equal({"HR951 AAA RIGGER PRUEBA", "HR951 AAB RIGGER SEGUNDO"}, Filas("SELECT strNumHojaRuta + ' ' + strNomOperario FROM CRM_HojasRuta_Operarios WHERE numIdEvento=951 ORDER BY numCdOperario").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        CerrarFicha(frm)
        ' Los gastos de los operarios toman el número siguiente al mayor: no se quedan con los que otras pruebas ponen.
        programa.Funciones.EjecutarSqlParam("DELETE FROM CRM_GastosEvento WHERE numIdEvento=951")
        tmr.Stop()
    End Sub

    ' Presupuesto del evento abierto en la ficha (como la rejilla de documentos): Crear descripciones con IA las pide al servicio de OpenAI (UrlApiOpenAI) y Aceptar las guarda en sus líneas.
    <Fact>
    Public Sub PresupuestoDelEventoRecibeDescripcionesDeLaIA()
        Dim oyente As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port. The listener is stopped so the stub server can
        ' take that port.
        oyente.Start() : Dim nPuerto = CType(oyente.LocalEndpoint, Net.IPEndPoint).Port : oyente.Stop()
        ' Runs the stub server under dotnet, passing the port as its argument.
        Using proIA = Process.Start(New ProcessStartInfo("dotnet", """" & Path.Combine(ServidorSqlPrueba.RaizRepositorio, "stubs", "OpenAI", "bin", "Debug", "net10.0", "OpenAI.dll") & """ " & nPuerto) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Waits for its first output line before the program sends any request.
            proIA.StandardOutput.ReadLine()
            ' Points the program's UrlApiOpenAI setting at the local stub.
            CType(ProgramaPrueba.Programa.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)("UrlApiOpenAI") = "http://127.0.0.1:" & nPuerto & "/v1/"
            programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET memClaveApiOpenIA='clave-local' WHERE Id=1")
            PresupuestoDelEvento(940)
            Dim frm = AbrirFicha(940)
            Dim ctlPre = Ctl(frm, "CtlPresuEventos1")
            ' txtNumeroDoc is a field, set through reflection; CargarDocumento then loads that
            ' budget.
            ctlPre.GetType().GetField("txtNumeroDoc").SetValue(ctlPre, "A2027000940")
            ctlPre.CargarDocumento()
            Dim lstPropuestas As New List(Of String)
            AlAbrir("frmIADescripciones", Sub(f)
                                              CType(Ctl(f, "cmdGenerar"), Button).PerformClick()
                                              Dim dt = CType(Ctl(f, "grdLineas").DataSource, DataTable)
                                              Dim tFin = Date.Now.AddSeconds(20)
                                              ' Pumps messages for up to 20 seconds until every
                                              ' line that is not a note (reference ".") has a
                                              ' proposal.
                                              Do While dt.Rows.Cast(Of DataRow).Any(Function(r) CStr(r("strReferencia")) <> "." AndAlso IsDBNull(r("strDescripcionIA"))) AndAlso Date.Now < tFin
                                                  Application.DoEvents()
                                              Loop
                                              ' Copied before Aceptar, since closing the dialog
                                              ' ends access to its grid.
                                              lstPropuestas.AddRange(dt.Rows.Cast(Of DataRow).Select(Function(r) r("strDescripcionIA").ToString()))
                                              CType(Ctl(f, "cmdAceptar"), Button).PerformClick()
                                          End Sub)
            Llamar(ctlPre, "SimpleButton1_Click", Nothing, EventArgs.Empty)
            proIA.Kill()
            Assert.Equal(3, lstPropuestas.Count)
            ' The note line gets no proposal, so index 1 is empty.
            Assert.Equal("", lstPropuestas(1))
            Dim dt2 = Filas("SELECT strDescripcion FROM ConPreClientes WHERE strNumPresupuesto='A2027000940' ORDER BY nNumLineaDocumento")
            Assert.Equal({lstPropuestas(0), "NOTA", lstPropuestas(2)}, dt2.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            Assert.Contains("Silla plegable", lstPropuestas(0))
            CerrarFicha(frm)
        End Using
    End Sub

    ' Firma del presupuesto del evento (botón Firma con la firma digital del usuario): lo dibujado en MainWindow queda en PreClientes.picFirma.
    <Fact>
    Public Sub PresupuestoDelEventoSeFirma()
        ' Enables the digital signature for user 1 and reloads the user so the program sees it;
        ' Finally undoes both.
        programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bUsarFirmaDig=1 WHERE numIdUsuario=1")
        ProgramaPrueba.Invocar("modInicio", "CargarUsuario")
        Try
            PresupuestoDelEvento(941)
            Dim frm = AbrirFicha(941)
            Dim ctlPre = Ctl(frm, "CtlPresuEventos1")
            ctlPre.GetType().GetField("txtNumeroDoc").SetValue(ctlPre, "A2027000941")
            ctlPre.CargarDocumento()
            Dim sTitulo = ""
            AlAbrir("MainWindow", Sub(f)
                                      sTitulo = f.Text
                                      Dim pic = Ctl(Ctl(f, "CtlFirmar1"), "PicFirma")
                                      ' A stroke from 10,10 to 60,40, drawn by calling the
                                      ' picture's mouse handlers directly.
                                      Llamar(pic, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                                      Llamar(pic, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 60, 40, 0))
                                      Llamar(pic, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
                                      CType(Ctl(f, "cmdAceptar"), Button).PerformClick()
                                  End Sub)
            Llamar(Ctl(ctlPre, "nbFirma"), "Pulsar")
            ' The window title names the budget.
            Assert.Equal("Firma Presupuesto Venta Nº A2027000941", sTitulo)
            ' Decodes the stored image; a pixel darker than 0.5 shows the stroke was saved.
            Using bmp As New Drawing.Bitmap(New MemoryStream(CType(Filas("SELECT picFirma FROM PreClientes WHERE strNumPresupuesto='A2027000941'").Rows(0)(0), Byte())))
                Assert.Contains(Enumerable.Range(0, bmp.Width).SelectMany(Function(x) Enumerable.Range(0, bmp.Height).Select(Function(y) bmp.GetPixel(x, y).GetBrightness())), Function(b) b < 0.5)
            End Using
            CerrarFicha(frm)
        Finally
            programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bUsarFirmaDig=0 WHERE numIdUsuario=1")
            ProgramaPrueba.Invocar("modInicio", "CargarUsuario")
        End Try
    End Sub

    ' En la ficha del evento, el doble clic en la fila del presupuesto (en su número) lo abre en la pantalla de
    ' presupuestos del evento.
    <Fact>
    Public Sub DobleClicEnElPresupuestoDelEventoLoAbre()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        PresupuestoDelEvento(942)
        Dim frm = AbrirFicha(942)
        IrAPestaña(frm, 1)
        Dim pt = PuntoDeCelda(Ctl(frm, "GridViewPreV"), 0, "strNumPresupuesto")
        ' Moves to the cell and clicks twice, 80 ms apart, with button 1.
        Usuario("mousemove " & pt.X & " " & pt.Y & " click --repeat 2 --delay 80 1")
        Assert.Equal("A2027000942", Ctl(frm, "CtlPresuEventos1").txtNumeroDoc)
        ' The document frame is on page 1, the budget page.
        Assert.Equal(1, CInt(Ctl(frm, "NavigationFrameDoc").SelectedPageIndex))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' La ficha de un evento sin tipo se abre; en sus facturas de proveedor, cambiar una nota cambia solo la de este evento, no
    ' la de otra factura con el mismo número.
    <Fact>
    Public Sub EventoSinTipoSeAbreYSuFacturaDeProveedorSeEdita()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' nCdEvento 0: no event type.
        programa.Funciones.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (935, 1, 1, 1, 0, 'FERIA SIN TIPO', 'RECINTO', @p0, @p0)", New Date(2027, 7, 1))
        ' Two invoices share the number FP935: one for event 935 and one for event 0.
        programa.Funciones.EjecutarSqlParam("INSERT INTO FacProveedores (strNumFactura, numIdEvento, strNomProve, strObserva, fecFecha) VALUES ('FP935', 935, 'CARPAS SL', 'CARPA', @p0), ('FP935', 0, 'LUCES SL', 'FOCOS', @p0)", New Date(2027, 6, 1))
        Dim frm = AbrirFicha(935)
        Assert.Equal("FERIA SIN TIPO", frm.Text)
        IrAPestaña(frm, 1)
        ' Editing row 0 of the ficha's invoices saves the change immediately.
        Ctl(frm, "GridViewFacC").SetRowCellValue(0, "strObserva", "CARPA GRANDE")
        ' Ordered by event descending: only event 935's note changed.
        Assert.Equal({"CARPA GRANDE", "FOCOS"}, Filas("SELECT strObserva FROM FacProveedores WHERE strNumFactura='FP935' ORDER BY numIdEvento DESC").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        CerrarFicha(frm)
        tmr.Stop()
    End Sub

    ' Evento nId con el presupuesto A2027000<nId>: dos artículos y una línea de nota (".").
    Private Sub PresupuestoDelEvento(nId As Long)
        With programa.Funciones
            .EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, numIdUsuario, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin) VALUES (@p0, 1, 1, 1, 1, 'BODA PRESUPUESTO', 'FINCA', @p1, @p1)", nId, New Date(2027, 5, 20))
            .EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, numCdCliente, strNomCliente, numIdEvento, fecFecha, strEstado, strSerie) VALUES (@p0, 1, 'CLIENTE EVENTOS', @p1, @p2, 'Pendiente', 'A')", "A2027000" & nId, nId, New Date(2027, 4, 1))
            .EjecutarSqlParam("INSERT INTO ConPreClientes (nIdConPreCliente, strNumPresupuesto, nNumLineaDocumento, strReferencia, strDescripcion, numCantidad) VALUES (@p0, @p1, 1, 'SILLA', 'Silla plegable', 100), (@p0 + 1, @p1, 2, '.', 'NOTA', 0), (@p0 + 2, @p1, 3, 'MESA', 'Mesa redonda', 10)", nId * 10, "A2027000" & nId)
        End With
    End Sub
    ' En el diálogo de colores que se abra pulsa la muestra del color dado y Aceptar.
    Private Shared Function ElegirColor(cColor As Drawing.Color) As Timer
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' The color dialog is found by its caption.
                                 Dim frmColor = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Color")
                                 If frmColor Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 ' A recursive function that lists all nested controls, since the
                                 ' swatches and OK sit at different depths.
                                 Dim Todos As Func(Of Control, IEnumerable(Of Control)) = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(h) {h}.Concat(Todos(h)))
                                 ' The swatch whose InternalColor has the same ARGB value as the
                                 ' wanted color.
                                 Dim ctlMuestra = Todos(frmColor).First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso CType(Ctl(c, "InternalColor"), Drawing.Color).ToArgb() = cColor.ToArgb())
                                 ' OnClick is invoked directly, as a click on the swatch.
                                 Llamar(ctlMuestra, "OnClick", EventArgs.Empty)
                                 Todos(frmColor).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    ' C.R.M. > Etapas, frmAuxiliar 'CRM': el color de fondo de una etapa se elige en su rejilla y queda en su fila (por su
    ' clave, ID); la barra del selector pinta la etapa con su color.
    <Fact>
    Public Sub EtapaTomaSuColorDesdeLaRejilla()
        ' PonerPrincipal returns the previous main window, which is restored in Finally.
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmP = ProgramaPrueba.ObjetoGlobal("frmPrincipal")
        Dim tmrColor As Timer = Nothing
        Dim exFallo As Exception = Nothing
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frmAux = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "frmAuxiliar" AndAlso f.Visible)
                                 If frmAux Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 Try
                                     Dim dgv = CType(Ctl(frmAux, "GridControl"), Control).Controls.OfType(Of DataGridView)().First()
                                     ' Armed before the cell click that opens the modal color
                                     ' dialog.
                                     tmrColor = ElegirColor(Drawing.Color.Red)
                                     ' Row 0 is stage ID 1; pressing its Color Fondo cell opens
                                     ' the dialog.
                                     PulsarCelda(dgv, "Color Fondo", 0)
                                 Catch ex As Exception
                                     exFallo = ex
                                 Finally
                                     ' Closing ends the modal frmAuxiliar, so the Pulsar below
                                     ' returns.
                                     frmAux.Close()
                                 End Try
                             End Sub
        tmr.Start()
        Try
            ' btnEtapas opens frmAuxiliar for the stages; the call returns once the timer closes
            ' it.
            Llamar(Ctl(frmP, "btnEtapas"), "Pulsar")
        Finally
            tmr.Stop()
            tmrColor?.Stop()
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
        If exFallo IsNot Nothing Then Throw exFallo
        ' Red's ARGB is stored as an integer in nColor1.
        Assert.Equal(Drawing.Color.Red.ToArgb(), CInt(Filas("SELECT nColor1 FROM CRM WHERE ID=1").Rows(0)(0)))
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
        ' The parent is the restored main window.
        frm.MdiParent = CType(frmAnterior, Form)
        frm.Show()
        Application.DoEvents()
        Dim hcc = CType(Ctl(Ctl(frm, "CtlBarraCrm1"), "PanelCabecera"), Control).Controls("htmlControl1")
        ' The card element of htmlControl1, stage 1, is painted in the new color.
        Assert.Equal(Drawing.Color.Red.ToArgb(), CType(Ctl(Ctl(CallByName(hcc, "FindElementById", CallType.Method, "card"), "Style"), "BackColor"), Drawing.Color).ToArgb())
        frm.Close()
    End Sub
End Class
