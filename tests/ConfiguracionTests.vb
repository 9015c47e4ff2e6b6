Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Configuración: perfil del usuario, grupos, configuración general, barra de menús, valores por defecto,
' contadores, copia de seguridad e informes, abiertos como los abre frmMain.
Public Class ConfiguracionTests
    Implements IClassFixture(Of ProgramaPrueba)

    ''' <summary>
    ''' Shared fixture from IClassFixture: every test reads the database through its Funciones,
    ''' takes the server name from its CadenaConexion, and opens forms from the program's types.
    ''' </summary>
    Private ReadOnly programa As ProgramaPrueba
    ''' <summary>
    ''' Message texts collected by the timers that Contestar returns. xUnit builds a new instance of
    ''' this class for each test, so the list only ever holds one test's messages.
    ''' </summary>
    Private ReadOnly lstMensajes As New List(Of String)

    ''' <summary>
    ''' Before each test, objInformes, objSuite and objControles are pointed by IgualaObj at the
    ''' global configuration, the fixture's Funciones and the global connection, so forms that use
    ''' them work against the test database. The third argument is left as Nothing here; only the
    ''' panel test passes a window.
    ''' </summary>
    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    ''' <summary>
    ''' Runs a handler or method by name through Reflejo, so private event handlers can be driven
    ''' directly. It then pumps the message queue so that anything the call queued, such as repaints
    ''' or control events, has run before the test reads the form.
    ''' </summary>
    Private Shared Sub Llamar(objFrm As Object, sMetodo As String, ParamArray aArgs() As Object)
        Reflejo.Llamar(objFrm, sMetodo, aArgs)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Creates a form from its type name in the program assembly, shows it non-modally and lets it
    ''' finish loading before returning it.
    ''' </summary>
    Private Function Abrir(sForm As String) As Form
        Dim frm = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType(sForm)), Form)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Returns the first column of the first row of a parameterised query. A query that finds no
    ''' row makes Rows(0) throw rather than returning Nothing, so a missing row fails the test at
    ''' this call.
    ''' </summary>
    Private Function Valor(sSql As String, ParamArray aValores() As Object) As Object
        Return programa.Funciones.ConsultarSql(sSql, aValores).Rows(0)(0)
    End Function

    ' Abre la ventana como frmMain (CargarForm, modal); cuando se ve, hace en ella lo indicado. Devuelve si se cerró sola.
    Private Shared Function Dialogo(objHost As Object, accion As Action, Optional sMostrar As String = "CargarForm") As Boolean
        ' Starts as True and is set to False only when the window is still visible after the
        ' action, so a True result means the action itself closed the window.
        Dim bCerrada = True
        ' The window is opened modally, which blocks the call at the end of this function. A
        ' Windows Forms timer still ticks on the UI thread inside that modal loop, so the action
        ' can run while the window is up; it checks every 100 ms.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 ' Takes the first visible open form that is a DemoDirectXForm or
                                 ' derives from it. Until the dialog has been shown the tick just
                                 ' returns and waits for the next one.
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f Is DemoDirectXForm AndAlso f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 ' Stopped before the action runs, because the action pumps
                                 ' messages and a tick arriving meanwhile would run the action a
                                 ' second time.
                                 tmr.Stop()
                                 accion()
                                 Application.DoEvents()
                                 ' Closing a window that is still open ends the modal loop, so the
                                 ' call in Llamar below returns instead of hanging the test.
                                 If Not frm.IsDisposed AndAlso frm.Visible Then bCerrada = False : frm.Close()
                             End Sub
        tmr.Start()
        ' Blocks here until the window is closed, either by the action or by the tick above.
        ' Passing "DoShow" opens it through that method instead of CargarForm.
        Llamar(objHost, sMostrar)
        ' Stops the timer also when the show call returned without the tick ever finding a window.
        tmr.Stop()
        Return bCerrada
    End Function

    <Fact>
    Public Sub MiPerfilGuardaLosDatosDelUsuarioYSeCierra()
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmConfiUsuarios"))
        ' True here means that saving closed the profile window by itself.
        Assert.True(Dialogo(frm, Sub()
                                     Ctl(frm, "txtEmail").Text = "jefe@empresa.test"
                                     Llamar(frm, "nbGuardar_ElementClick", Nothing, Nothing)
                                 End Sub))
        ' The profile window is expected to edit the user with id 1.
        Assert.Equal("jefe@empresa.test", Valor("SELECT strEmail FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
    End Sub

    ' La clave de un usuario que se crea y la que se cambia en el perfil se guardan cifradas: en la base no está la clave
    ' escrita, y es la que acepta la comprobación del acceso.
    <Fact>
    Public Sub ClavesDeUsuarioNuevoYDelPerfilSeGuardanCifradas()
        Dim f = programa.Funciones
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmConfiUsuarios"))
        Dialogo(frm, Sub()
                         Ctl(frm, "txtUsuario").Text = "USUARIO NUEVO"
                         Ctl(frm, "txtContraUsu").Text = "secreta"
                         ' The new user is created through the same window with CrearUsuario,
                         ' without going through the save button.
                         Llamar(frm, "CrearUsuario")
                     End Sub)
        Dim sNuevo = CStr(Valor("SELECT strClave FROM ConfiguracionUsuarios WHERE strUsuario='USUARIO NUEVO'"))
        Assert.NotEqual("secreta", sNuevo)
        ' The stored value differs from the typed text, yet ClaveCorrecta accepts "secreta"
        ' against it, which shows that a transformed form of the key is stored.
        Assert.True(f.ClaveCorrecta("secreta", sNuevo))
        Dim frmPerfil = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmConfiUsuarios"))
        ' The Finally block runs even if an assertion fails, because this test changes the key of
        ' user 1.
        Try
            Dialogo(frmPerfil, Sub()
                                   Ctl(frmPerfil, "txtContraUsu").Text = "nueva"
                                   Llamar(frmPerfil, "nbGuardar_ElementClick", Nothing, Nothing)
                               End Sub)
            Dim sPerfil = CStr(Valor("SELECT strClave FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
            Assert.NotEqual("nueva", sPerfil)
            Assert.True(f.ClaveCorrecta("nueva", sPerfil))
        Finally
            ' Puts back the key of user 1 as CifrarClave("1"), which is the value the other tests
            ' type into txtClaveAdmin. CargarUsuario then reloads the current user so the program
            ' in memory sees the restored key too.
            f.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET strClave=@p0 WHERE numIdUsuario=1", f.CifrarClave("1"))
            ProgramaPrueba.Invocar("modInicio", "CargarUsuario")
        End Try
    End Sub

    <Fact>
    Public Sub ConfiguracionGeneralPideLaClaveDeAdministradorYGuardaLaEmpresa()
        ' Contestar is given the OK result and lstMensajes, and returns a timer. It is stopped
        ' once the dialog has closed and before the assertions run.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' The flag is set beforehand so that the last assertion can check that saving the general
        ' configuration keeps it set instead of clearing it.
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionGeneral SET bolUsarRendalinWEB=1 WHERE Id=1")
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmConfiguracionGeneral"))
        Dim bBloqueada = True
        Assert.True(Dialogo(frm, Sub()
                                     ' A wrong key ("9") is tried first and the state of TabPane
                                     ' is captured. The key "1" must then enable it. Each key is
                                     ' submitted by calling the KeyDown handler with Enter.
                                     Ctl(frm, "txtClaveAdmin").Text = "9"
                                     Llamar(frm, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                     bBloqueada = Not Ctl(frm, "TabPane").Enabled
                                     Ctl(frm, "txtClaveAdmin").Text = "1"
                                     Llamar(frm, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                     Assert.True(Ctl(frm, "TabPane").Enabled)
                                     Ctl(frm, "txtNombreEmpresa").Text = "EMPRESA RENOMBRADA"
                                     ' Dialogo returning True shows that saving closed the window.
                                     Llamar(frm, "nbGuardar_ElementClick", Nothing, Nothing)
                                 End Sub))
        tmr.Stop()
        Assert.True(bBloqueada)
        Assert.Equal("EMPRESA RENOMBRADA", Valor("SELECT sNombreEmpresa FROM ConfiguracionGeneral WHERE Id=1"))
        Assert.Equal(True, CBool(Valor("SELECT bolUsarRendalinWEB FROM ConfiguracionGeneral WHERE Id=1")))
    End Sub

    ' Un % de IVA con decimales escrito como en es-ES (5,5) se guarda, sin error de la base.
    <Fact>
    Public Sub ConfiguracionGeneralGuardaUnIvaConDecimales()
        ' The culture is set to es-ES so that "5,5" is read with a comma as the decimal separator.
        ' It is restored before the assertions.
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmConfiguracionGeneral"))
        Dialogo(frm, Sub()
                         Ctl(frm, "txtClaveAdmin").Text = "1"
                         Llamar(frm, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                         Ctl(frm, "txtPor4").EditValue = "5,5"
                         Llamar(frm, "nbGuardar_ElementClick", Nothing, Nothing)
                     End Sub)
        tmr.Stop()
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        ' Any window carrying a label that starts with "Error de Base de Datos" is closed, so it
        ' cannot be picked up by a later test's search through the open forms.
        Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text.StartsWith("Error de Base de Datos"))).ToList().ForEach(Sub(f) f.Close())
        ' The third argument is the precision: the stored value must equal 5.5 to three decimal
        ' places.
        Assert.Equal(5.5, CDbl(Valor("SELECT numPor4 FROM ConfiguracionGeneral WHERE Id=1")), 3)
    End Sub

    ' Lo mismo en el panel de configuración (Controles), cargado con la configuración y con una ventana principal para su logo.
    <Fact>
    Public Sub PanelDeConfiguracionGuardaUnIvaConDecimales()
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' Unlike the constructor, this call passes a new Form as the third argument.
        CallByName(ProgramaPrueba.ObjetoGlobal("objControles"), "IgualaObj", CallType.Method, ProgramaPrueba.ObjetoGlobal("objConfiguracion"), programa.Funciones, New Form, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Dim ctlConfi As New Controles.ctlConfiguracionGeneral
        ' The current configuration is loaded into the control first, so the save writes the
        ' loaded values together with the changed percentage. The control is never shown, and its
        ' handlers are called directly.
        ctlConfi.CargarControlesConfiGen()
        Ctl(ctlConfi, "txtPor4").EditValue = "5,5"
        Llamar(ctlConfi, "nbGuardar_ElementClick", Nothing, Nothing)
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text.StartsWith("Error de Base de Datos"))).ToList().ForEach(Sub(f) f.Close())
        Assert.Equal(5.5, CDbl(Valor("SELECT numPor4 FROM ConfiguracionGeneral WHERE Id=1")), 3)
    End Sub

    ' Un diálogo modal (ShowDialog) del tipo dado: hace en él lo indicado y lo cierra si sigue abierto.
    Private Shared Sub Modal(sTipo As String, accion As Action(Of Form))
        ' Unlike Dialogo, this only arms the timer and returns at once. The caller must open the
        ' dialog afterwards, for example with ShowDialog or through a call that opens it. Forms
        ' are matched by their exact type name, so "Form" matches only plain Form instances and
        ' not derived windows.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = sTipo AndAlso f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 accion(frm)
                                 ' Closing a window that is still open ends the caller's
                                 ' ShowDialog. Nothing reports whether the window had already
                                 ' closed by itself, so callers capture that inside the action.
                                 If Not frm.IsDisposed AndAlso frm.Visible Then frm.Close()
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub GrupoDeUsuariosSeCreaYRecibeSusMiembros()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Adds representative 7 so that slueRepresentante has that value to select later in the
        ' test.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Representantes (numCdRepresentante, strNombre) VALUES (@p0, @p1)", 7, "COMERCIAL SIETE")
        Dim frm = New frmAuxiliar With {.sTabla = "GruposUsuarios"}
        ' Made visible because PerformClick below does nothing on a button that cannot be
        ' selected.
        frm.cmdUsuarios.Visible = True
        frm.Show()
        Application.DoEvents()
        ' New and then Validate add the "VENTAS" row to GruposUsuarios. Its generated id is read
        ' back on the next lines.
        Llamar(frm, "aceNuevo_Click", Nothing, Nothing)
        Ctl(frm, "txtIdGrupoUsuarioDescri").Text = "VENTAS"
        Llamar(frm, "aceValidar_Click", Nothing, Nothing)
        Dim nGrupo = CInt(Valor("SELECT numIdGrupo FROM GruposUsuarios WHERE strDescripcion='VENTAS'"))
        Dim nSinUsuario = -1
        ' The members dialog must receive the id of the group just created. A first save with no
        ' user selected must add no row: the count covers the whole link table, so the test
        ' expects that table to start empty. The second save links user 1 with representative 7.
        Modal("frmGruposUsuarios", Sub(f)
                                         Assert.Equal(nGrupo, CType(f, frmGruposUsuarios).nIdGrupoUsuario)
                                         Llamar(f, "cmdGuardar_Click", Nothing, Nothing)
                                         nSinUsuario = CInt(Valor("SELECT COUNT(*) FROM GruposUsuarios_Usuarios"))
                                         Ctl(f, "slueUsuario").EditValue = 1
                                         Ctl(f, "slueRepresentante").EditValue = 7
                                         Llamar(f, "cmdGuardar_Click", Nothing, Nothing)
                                     End Sub)
        ' The click opens the members dialog, which the timer armed by Modal handles.
        frm.cmdUsuarios.PerformClick()
        tmr.Stop()
        frm.Close()
        Assert.Equal(0, nSinUsuario)
        Assert.Equal(7, CInt(Valor("SELECT numIdComercial FROM GruposUsuarios_Usuarios WHERE numIdGrupo=@p0 AND numIdUsuario=1", nGrupo)))
    End Sub

    <Fact>
    Public Sub BarraDeMenusOcultaBotonesYPestanasDelUsuario()
        ' PonerPrincipal gives back the previous main window. It is put back through the
        ' modInicio.frmPrincipal field after the checks.
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        ' The main window is kept so the test can check that saving the menu bar changes its
        ' ribbon straight away.
        Dim frmMain = ProgramaPrueba.ObjetoGlobal("frmPrincipal")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Modal("frmConfiguracionRibbon", Sub(f)
                                              Ctl(f, "txtClaveAdmin").Text = "1"
                                              Llamar(f, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                              ' Pulsar on btnClientes marks the button as hidden.
                                              ' It is saved as a row in ConfiguracionBarra, and
                                              ' unchecking chkTabCRM clears bolTabCRM for user 1.
                                              Llamar(Ctl(f, "btnClientes"), "Pulsar")
                                              Ctl(f, "chkTabCRM").Checked = False
                                              Llamar(f, "nbGuardar_ElementClick", Nothing, Nothing)
                                          End Sub)
        Using frm As New frmConfiguracionRibbon
            frm.ShowDialog()
        End Using
        tmr.Stop()
        Assert.Equal("btnClientes", Valor("SELECT strNombreBoton FROM ConfiguracionBarra WHERE numIdUsuario=1"))
        Assert.False(CBool(Valor("SELECT bolTabCRM FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
        ' After saving, btnClientes is set to Never in the main window, btnProveedores is still
        ' Always, and the CRM ribbon page rpCRM is hidden.
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, Ctl(frmMain, "btnClientes").Visibility)
        Assert.True(Ctl(frmMain, "btnProveedores").Visibility = DevExpress.XtraBars.BarItemVisibility.Always)
        Assert.False(Ctl(frmMain, "rpCRM").Visible)
        Dim colMarcado As Color
        ' The dialog is opened a second time, without entering the key, to read the colour of
        ' btnClientes. A hidden button must load back marked in red.
        Modal("frmConfiguracionRibbon", Sub(f) colMarcado = Ctl(f, "btnClientes").ItemAppearance.Normal.ForeColor)
        Using frm As New frmConfiguracionRibbon
            frm.ShowDialog()
        End Using
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.Equal(Color.Red, colMarcado)
    End Sub

    ' Configuración Barra de Menús se desbloquea con la clave del administrador y no con otra.
    <Fact>
    Public Sub BarraDeMenusSeDesbloqueaConLaClaveDeAdministrador()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        ' Each flag starts at the opposite of its expected value, so if the timer never found the
        ' window, both assertions fail.
        Dim bConOtra = True, bConLaSuya = False
        Modal("frmConfiguracionRibbon", Sub(f)
                                              Ctl(f, "txtClaveAdmin").Text = "9"
                                              Llamar(f, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                              bConOtra = Ctl(f, "chkTabCRM").Enabled
                                              Ctl(f, "txtClaveAdmin").Text = "1"
                                              Llamar(f, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                              bConLaSuya = Ctl(f, "chkTabCRM").Enabled
                                          End Sub)
        Using frm As New frmConfiguracionRibbon
            frm.ShowDialog()
        End Using
        tmr.Stop()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.False(bConOtra)
        Assert.True(bConLaSuya)
    End Sub

    <Fact>
    Public Sub ValoresPorDefectoSeGuardanYSeVuelvenACargar()
        Modal("frmValoresDefecto", Sub(f)
                                         Ctl(f, "cboRegiIvaC").EditValue = "Recargo"
                                         Ctl(f, "slueFormaPagoC").EditValue = 1
                                         ' btnCrearDoc saves the defaults. If the window is still
                                         ' open afterwards, Modal closes it.
                                         CType(Ctl(f, "btnCrearDoc"), Button).PerformClick()
                                     End Sub)
        Using frm As New frmValoresDefecto
            frm.ShowDialog()
        End Using
        Assert.Equal("Recargo", Valor("SELECT strRegiIvaC FROM ValoresPorDefecto WHERE id=1"))
        Assert.Equal(1, CInt(Valor("SELECT numFormaPagoC FROM ValoresPorDefecto WHERE id=1")))
        Dim sLeido = ""
        ' A second window reads the saved values back, so the test checks loading as well as
        ' saving.
        Modal("frmValoresDefecto", Sub(f) sLeido = Ctl(f, "cboRegiIvaC").Text)
        Using frm As New frmValoresDefecto
            frm.ShowDialog()
        End Using
        Assert.Equal("Recargo", sLeido)
    End Sub

    ' Una tarifa con decimales escrita como en es-ES (1,5) no rompe el alta: los valores nuevos reemplazan a los que había,
    ' sin error de la base, y la ventana se cierra.
    <Fact>
    Public Sub ValoresPorDefectoSeGuardanConTarifaConDecimales()
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' The first save makes sure a row holding "Recargo" exists. The second save, with
        ' "General" and a decimal tariff, must then replace it.
        Modal("frmValoresDefecto", Sub(f)
                                         Ctl(f, "cboRegiIvaC").EditValue = "Recargo"
                                         CType(Ctl(f, "btnCrearDoc"), Button).PerformClick()
                                     End Sub)
        Using frm As New frmValoresDefecto
            frm.ShowDialog()
        End Using
        Dim bAbierta = False
        Modal("frmValoresDefecto", Sub(f)
                                         Ctl(f, "cboRegiIvaC").EditValue = "General"
                                         Ctl(f, "txtTarifa").EditValue = "1,5"
                                         CType(Ctl(f, "btnCrearDoc"), Button).PerformClick()
                                         ' Read right after the click: False means the save closed
                                         ' the window by itself.
                                         bAbierta = Not f.IsDisposed AndAlso f.Visible
                                     End Sub)
        Using frm As New frmValoresDefecto
            frm.ShowDialog()
        End Using
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        ' El error de la base sale como aviso (objMsgBoxVoz.Alerta); se cierra para que no lo lea otra prueba.
        Dim lstAvisos = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text.StartsWith("Error de Base de Datos"))).ToList()
        ' The warnings are closed before the assertion, so they are gone even when the assertion
        ' fails.
        lstAvisos.ForEach(Sub(f) f.Close())
        Assert.Empty(lstAvisos)
        Assert.False(bAbierta)
        ' "General" in row id 1 shows that the new values replaced the earlier "Recargo".
        Assert.Equal("General", Valor("SELECT strRegiIvaC FROM ValoresPorDefecto WHERE id=1"))
    End Sub

    ' El panel de configuración (Controles) guarda los valores por defecto con una tarifa con decimales escrita como en
    ' es-ES; la fila no se pierde.
    <Fact>
    Public Sub PanelDeConfiguracionGuardaLosValoresPorDefectoConTarifaConDecimales()
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES") ' como Program.Main
        ' The control is used without being shown or loaded, and GuardarValoresDefecto is called
        ' directly.
        Dim ctlConfi As New Controles.ctlConfiguracionGeneral
        Ctl(ctlConfi, "cboRegiIvaC").EditValue = "Recargo"
        Ctl(ctlConfi, "txtTarifa").EditValue = "1,5"
        Llamar(ctlConfi, "GuardarValoresDefecto")
        Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Controls.OfType(Of Label)().Any(Function(l) l.Text.StartsWith("Error de Base de Datos"))).ToList().ForEach(Sub(f) f.Close())
        ' Exactly one row holding "Recargo" must remain after the save, neither dropped nor
        ' duplicated.
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM ValoresPorDefecto WHERE strRegiIvaC='Recargo'")))
    End Sub

    <Fact>
    Public Sub ContadoresMuestranHuecosYSeActualizan()
        ' Here Contestar is given Yes instead of OK.
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' The counter key and the invoice numbers both carry the current year, so the test builds
        ' them at run time.
        Dim sAño = Now.Year.ToString()
        ' The counter A for this year's invoices starts at 3.
        programa.Funciones.EjecutarSqlParam("INSERT INTO Contadores (NomTabla, A) VALUES (@p0, 3)", "FACTURAVENTAS" & sAño)
        ' Invoices 1 and 3 are created as "A", then the year, then a six-digit number. Number 2 is
        ' missing, so the check must list exactly that one as a gap and the other two as present.
        For Each n In {1, 3}
            programa.Funciones.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura) VALUES (@p0)", "A" & sAño & Format(n, "000000"))
        Next
        Dim lstHuecos As New List(Of String), lstSi As New List(Of String), nMostrado = 0
        Modal("frmContadores", Sub(f)
                                     Ctl(f, "cboTipo").Text = "FACTURA"
                                     ' When FACTURA is chosen, the window must show the stored
                                     ' counter, 3.
                                     Assert.Equal(3, CInt(Ctl(f, "txtNumero").EditValue))
                                     CType(Ctl(f, "cmdComprobar"), Button).PerformClick()
                                     lstHuecos.AddRange(CType(Ctl(f, "lstHuecos"), ListBox).Items.Cast(Of Object)().Select(Function(x) CStr(x)))
                                     lstSi.AddRange(CType(Ctl(f, "lstSi"), ListBox).Items.Cast(Of Object)().Select(Function(x) CStr(x)))
                                     ' Setting 9 and updating must change both the stored counter
                                     ' and the number shown in the window.
                                     Ctl(f, "txtContador").EditValue = 9
                                     CType(Ctl(f, "cmdActuContador"), Button).PerformClick()
                                     nMostrado = CInt(Ctl(f, "txtNumero").EditValue)
                                 End Sub)
        Using frm As New frmContadores
            frm.ShowDialog()
        End Using
        tmr.Stop()
        Assert.Equal({"A" & sAño & "000002"}, lstHuecos)
        Assert.Equal(2, lstSi.Count)
        Assert.Equal(9, CInt(Valor("SELECT A FROM Contadores WHERE NomTabla=@p0", "FACTURAVENTAS" & sAño)))
        Assert.Equal(9, nMostrado)
    End Sub

    <Fact>
    Public Sub CopiaDeSeguridadPideLaClaveYDejaLaCopiaComprimidaEnElServidor()
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("sqlIni")
        ' The changed configuration is written back with SetValue, so the field holds the new
        ' database name whether SqlDbConfi is a class or a structure.
        Dim objIni = CType(campo.GetValue(Nothing), SqlDbConfi)
        objIni.DbName = "TorraLio"
        campo.SetValue(Nothing, objIni)
        ' La copia va a \\<servidor>\Temp\CopiaGPS, que aquí (MONO_IOMAP y el servidor SQL de pruebas) es /<servidor>/Temp/CopiaGPS.
        Dim sServidor = "/" & New SqlClient.SqlConnectionStringBuilder(programa.CadenaConexion).DataSource
        ' The archive is named after the database plus the day in ddMMyyyy format, with a .zip
        ' extension.
        Dim sZip = sServidor & "/Temp/CopiaGPS/TorraLio" & Now.ToString("ddMMyyyy") & ".zip"
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frm As New frmCopiaSeguridad
        Dim bBloqueada = False
        Assert.True(Dialogo(frm, Sub()
                                     Ctl(frm, "txtClaveAdmin").Text = "9"
                                     Llamar(frm, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                     ' After the wrong key the pcClaveAdmi panel must still be
                                     ' showing. The right key then hides it, and only after that
                                     ' is the copy started.
                                     bBloqueada = Ctl(frm, "pcClaveAdmi").Visible
                                     Ctl(frm, "txtClaveAdmin").Text = "1"
                                     Llamar(frm, "txtClaveAdmin_KeyDown", Nothing, New KeyEventArgs(Keys.Enter))
                                     Assert.False(Ctl(frm, "pcClaveAdmi").Visible)
                                     CType(Ctl(frm, "cmdCopiar"), Button).PerformClick()
                                 End Sub, "DoShow"))
        tmr.Stop()
        Dim lstEntradas As List(Of String) = Nothing
        ' The entries are read only if the archive exists. Otherwise lstEntradas stays Nothing and
        ' the final comparison fails.
        If IO.File.Exists(sZip) Then
            Using zip = IO.Compression.ZipFile.OpenRead(sZip)
                lstEntradas = zip.Entries.Select(Function(x) x.Name).ToList()
            End Using
        End If
        ' The whole tree created for the server is deleted so that no copy is left behind for
        ' other runs.
        If IO.Directory.Exists(sServidor) Then IO.Directory.Delete(sServidor, True)
        Assert.True(bBloqueada)
        ' The archive must contain exactly one entry: a .bak file with the same base name as the
        ' archive.
        Assert.Equal({"TorraLio" & Now.ToString("ddMMyyyy") & ".bak"}, lstEntradas)
    End Sub

    ' Realizar Copia Manual: la copia (TO DISK = 'C:\Temp\...') queda en C:\Temp del servidor, en esta máquina su carpeta
    ' temporal, con el nombre que le da el programa, y es la base; la del mismo día se reemplaza (WITH INIT).
    <Fact>
    Public Sub CopiaManualQuedaEnLaCarpetaTemporalDeEstaMaquina()
        Dim campo = ProgramaPrueba.Programa.GetType("modInicio").GetField("sqlIni")
        Dim objIni = CType(campo.GetValue(Nothing), SqlDbConfi)
        objIni.DbName = "TorraLio"
        campo.SetValue(Nothing, objIni)
        ' The expected name has an underscore between the database name and the date, unlike the
        ' zip from the other copy.
        Dim sCopia = IO.Path.Combine(IO.Path.GetTempPath(), "TorraLio_" & Now.ToString("ddMMyyyy") & ".bak")
        Dim lstErrores As New List(Of String)
        Dim frm As New frmCopiaSeguridad
        Dialogo(frm, Sub()
                         Dim txt = CType(Ctl(frm, "txtClaveAdmin"), Control)
                         txt.Text = "1"
                         ' The key press goes through the text box's own OnKeyDown, so whatever
                         ' handler is wired to that box runs, rather than a handler chosen by
                         ' name.
                         Reflejo.Llamar(txt, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                         ' The copy is run twice on the same day, so the second run must replace
                         ' the first file without raising a database error.
                         For i = 1 To 2
                             CType(Ctl(frm, "cmdCopiaManual"), Button).PerformClick()
                         Next
                         ' Un error de la base sale como aviso (objMsgBoxVoz.Alerta).
                         lstErrores.AddRange(Application.OpenForms.Cast(Of Form)().SelectMany(Function(f) f.Controls.OfType(Of Label)()).Select(Function(l) l.Text).Where(Function(s) s.StartsWith("Error de Base de Datos")))
                     End Sub, "DoShow")
        ' Fifteen bytes, the same length as the header text compared at the end.
        Dim aCabecera(14) As Byte
        ' If the file is missing, the header comparison fails. A file that is found is deleted
        ' once its header has been read.
        If IO.File.Exists(sCopia) Then
            Using fs = IO.File.OpenRead(sCopia)
                fs.Read(aCabecera, 0, aCabecera.Length)
            End Using
            IO.File.Delete(sCopia)
        End If
        Assert.Empty(lstErrores)
        ' The copy must start with the SQLite file header, which shows that the file written is
        ' the database itself.
        Assert.Equal("SQLite format 3", System.Text.Encoding.ASCII.GetString(aCabecera))
    End Sub

    <Fact>
    Public Sub InformesSeDefinenEnElGeneradorYSeEliminan()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        ' The call returns with the report generator still open, so the test finds that window by
        ' its title.
        CallByName(ProgramaPrueba.ObjetoGlobal("objInformes"), "CargarGeneradorInfo", CallType.Method)
        Dim frmGenerador = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Text = "Generador de Informes")
        ' The rows are added straight to the grid's DataTable, with the report name and
        ' description in that order.
        Dim dtInformes = CType(frmGenerador.Controls.OfType(Of DataGridView)().Single().DataSource, DataTable)
        dtInformes.Rows.Add("RPT_UNO", "PRIMERO")
        dtInformes.Rows.Add("RPT_DOS", "SEGUNDO")
        ' The first tool strip item saves the reports, which the count on the next lines confirms.
        frmGenerador.Controls.OfType(Of ToolStrip)().Single().Items(0).PerformClick()
        frmGenerador.Close()
        Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM InformesNew WHERE sNombreReport IN ('RPT_UNO', 'RPT_DOS')")))
        ' Matches the plain Form that EliminarInformes shows as its selection list. Checking
        ' RPT_UNO and setting DialogResult to OK closes that modal window and confirms the choice.
        Modal("Form", Sub(f)
                          Dim lst = f.Controls.OfType(Of CheckedListBox)().Single()
                          lst.SetItemChecked(lst.Items.IndexOf("RPT_UNO"), True)
                          f.DialogResult = DialogResult.OK
                      End Sub)
        ' This call stays blocked while the selection window is open. The Yes answer from
        ' Contestar handles the confirmation that follows.
        CallByName(ProgramaPrueba.ObjetoGlobal("objInformes"), "EliminarInformes", CallType.Method)
        tmr.Stop()
        ' Only RPT_DOS must remain, so the first row the query finds is that report.
        Assert.Equal("RPT_DOS", Valor("SELECT sNombreReport FROM InformesNew WHERE sNombreReport IN ('RPT_UNO', 'RPT_DOS')"))
    End Sub
End Class
