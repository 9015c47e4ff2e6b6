Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Inicio de sesión y ventana principal: acceso, liberar un usuario, cambio de conexión, conexiones de empresas,
' utilidades del acceso, cerrar ventanas, skins, liberar memoria y salir.
Public Class SesionTests
    Implements IClassFixture(Of ProgramaPrueba), IDisposable

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)
    Private sCarpeta As String

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If sCarpeta IsNot Nothing AndAlso Directory.Exists(sCarpeta) Then Directory.Delete(sCarpeta, True)
    End Sub

    <Fact>
    Public Sub AlEntrarLaBaseQuedaAlDiaYSeCarganUsuarioYEmpresa()
        Assert.Equal("0.0.9.5", programa.Funciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False))
        Assert.True(programa.Funciones.existeCampo("PreClientes", "bolRecoge"))
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Assert.Equal("EMPRESA DE PRUEBAS", objConfi.struConfiGeneral.NombreEmpresa)
    End Sub

    Private Shared Sub Llamar(objFrm As Object, sMetodo As String, ParamArray aArgs() As Object)
        Reflejo.Llamar(objFrm, sMetodo, aArgs)
        Application.DoEvents()
    End Sub
    ' Abre un diálogo (DirectXForm) con la llamada dada; cuando se ve y ha acabado su carga (Load, que cede el paso con DoEvents;
    ' en Mono, is_loaded), hace en él lo indicado. Devuelve si se cerró solo.
    Private Shared ReadOnly campoCargado As FieldInfo = GetType(Form).GetField("is_loaded", BindingFlags.Instance Or BindingFlags.NonPublic)
    Private Shared Function Dialogo(abrir As Action, accion As Action(Of Form)) As Boolean
        Dim bCerrado = True
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) TypeOf f Is DemoDirectXForm AndAlso f.Visible AndAlso
                                                                                                    (campoCargado Is Nothing OrElse CBool(campoCargado.GetValue(f))))
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Stop()
                                 accion(frm)
                                 If Not frm.IsDisposed AndAlso frm.Visible Then bCerrado = False : frm.Close()
                             End Sub
        tmr.Start()
        Try
            abrir()
        Finally
            tmr.Stop()
        End Try
        Return bCerrado
    End Function

    Private Function Valor(sSql As String, ParamArray aValores() As Object) As Object
        Return programa.Funciones.ConsultarSql(sSql, aValores).Rows(0)(0)
    End Function

    ' La carpeta del programa con las conexiones (Conexiones.xml) y el último acceso (UltimoInicio.xml) en la base de pruebas.
    Private Sub PrepararCarpeta()
        If sCarpeta Is Nothing Then sCarpeta = Path.Combine(Path.GetTempPath(), "torralio-acceso-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sCarpeta)
        ProgramaPrueba.Programa.GetType("modInicio").GetField("sRutaExeGESinPRO").SetValue(Nothing, sCarpeta)
        Dim sServidor = New SqlClient.SqlConnectionStringBuilder(programa.CadenaConexion).DataSource
        File.WriteAllText(Path.Combine(sCarpeta, "Conexiones.xml"), "<Conexiones><Conexion><ConexionID>EMP0001</ConexionID><Empresa>EMPRESA DE PRUEBAS</Empresa><Server>" & sServidor &
                          "</Server><UseWinAuth>False</UseWinAuth><Login>torralio</Login><Password>torralio</Password><DbName>TorraLio</DbName></Conexion></Conexiones>")
        File.WriteAllText(Path.Combine(sCarpeta, "UltimoInicio.xml"), "<UltimaConexion><IdUsuario>1</IdUsuario><NombreUsuario>Administrador</NombreUsuario><NombreEmpresa>EMPRESA DE PRUEBAS</NombreEmpresa>" &
                          "<RutaExeGESinPRO></RutaExeGESinPRO><UConexion>TorraLio</UConexion><NombrePC></NombrePC><Server>" & sServidor & "</Server><UseWinAuth>False</UseWinAuth></UltimaConexion>")
    End Sub

    ' Con una ventana principal nueva (frmPrincipal) abre el acceso con la llamada dada y, cuando se ve, hace en él lo indicado.
    Private Sub Acceso(abrir As Action(Of Object), accion As Action(Of Form))
        PrepararCarpeta()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Try
            Dialogo(Sub() abrir(ProgramaPrueba.ObjetoGlobal("frmPrincipal")), accion)
        Finally
            tmr.Stop()
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
    End Sub

    ' Escribe la clave en el acceso y pulsa Intro. La versión del pie se lee de TorraLio.exe junto al ejecutable, que aquí es
    ' el de xunit: la entrada acaba ahí, con el usuario ya conectado.
    Private Shared Sub Entrar(frmAcceso As Form, sClave As String)
        Dim txt = frmAcceso.Controls.Find("txtClave", True).Single()
        txt.Text = sClave
        Try
            Llamar(txt, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is FileNotFoundException
        End Try
    End Sub

    ' Arranca el programa como iniciar.sh (TorraLio, junto a TorraLio.exe, en una carpeta suya con las conexiones; sin servidor de
    ' actualizaciones, un puerto cerrado de esta máquina, la versión se lee de C:\Temp\VersionGP4.ini) y espera a que enseñe el
    ' acceso; si ya corre otra copia en esta máquina, antes pregunta (Escritorio Remoto) y sigue con Sí (Intro).
    Private Function ArrancarPrograma() As Process
        PrepararCarpeta()
        For Each sFichero In Directory.GetFiles(Path.GetDirectoryName(ProgramaPrueba.Programa.Location))
            If Not File.Exists(Path.Combine(sCarpeta, Path.GetFileName(sFichero))) Then File.Copy(sFichero, Path.Combine(sCarpeta, Path.GetFileName(sFichero)))
        Next
        Dim sExe = Path.Combine(sCarpeta, "TorraLio.exe")
        File.WriteAllText(sExe & ".config", File.ReadAllText(sExe & ".config").Replace(">actualizaciones.example<", ">127.0.0.1:9<"))
        Directory.CreateDirectory(Path.Combine(sCarpeta, "C:", "Temp"))
        File.WriteAllText(Path.Combine(sCarpeta, "C:", "Temp", "VersionGP4.ini"), CStr(ProgramaPrueba.Invocar("modConexion", "Obtener_Version", sExe)))
        Dim p = Process.Start(New ProcessStartInfo(Path.Combine(sCarpeta, "TorraLio"), "TorraLio.exe") With {.WorkingDirectory = sCarpeta, .UseShellExecute = False})
        For i = 1 To 240
            Dim sPregunta = Xdotool("search --onlyvisible --name ^Atenci")
            If sPregunta <> "" Then Xdotool("key --window " & sPregunta.Split()(0) & " Return")
            If Xdotool("search --onlyvisible --name ^Control.de.Acceso") <> "" OrElse p.HasExited Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Return p
    End Function

    ' El programa arranca: una sola instancia, la ventana principal, la versión comprobada y el acceso, que carga la empresa y
    ' sus usuarios (quedan libres los conectados en este ordenador).
    <Fact>
    Public Sub ProgramaArrancaHastaElAccesoConLosUsuariosDeLaEmpresa()
        programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionUsuarios SET bolConectado=1, strOrdenador=@p0 WHERE numIdUsuario=1", Environment.MachineName)
        Dim bLibre = False
        Using p = ArrancarPrograma()
            For i = 1 To 120
                Threading.Thread.Sleep(1000)
                bLibre = Not CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
                If bLibre OrElse p.HasExited Then Exit For
            Next
            If Not p.HasExited Then p.Kill()
        End Using
        Assert.True(bLibre)
    End Sub

    ' Con el programa abierto, otra copia arrancada igual pregunta si seguir (Escritorio Remoto); con No (tecla N) se acaba y
    ' la primera sigue abierta.
    <Fact>
    Public Sub SegundaCopiaDelProgramaPreguntaYConNoSeAcaba()
        Dim bAcabada = False, bPrimeraAbierta = False
        Using p1 = ArrancarPrograma(), p2 = Process.Start(p1.StartInfo)
            For i = 1 To 120
                Dim sPregunta = Xdotool("search --onlyvisible --name ^Atenci")
                If sPregunta <> "" Then Xdotool("key --window " & sPregunta.Split()(0) & " n") : Exit For
                Threading.Thread.Sleep(500)
            Next
            bAcabada = p2.WaitForExit(30000)
            bPrimeraAbierta = Not p1.HasExited
            For Each p In {p1, p2}
                If Not p.HasExited Then p.Kill()
            Next
        End Using
        Assert.True(bAcabada)
        Assert.True(bPrimeraAbierta)
    End Sub

    <Fact>
    Public Sub AccesoRechazaLaClaveErroneaYEntraConLaBuena()
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=0")
        Dim bRechazada = False
        Acceso(Sub(frmP) Call New frmConexion().DoShow2(), Sub(f)
                                                          Entrar(f, "9")
                                                          bRechazada = Not CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
                                                          Entrar(f, "1")
                                                      End Sub)
        Assert.True(bRechazada)
        Assert.Equal("Administrador", programa.Funciones.Usuario)
        Assert.True(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub

    ' La clave que una versión anterior dejó tal cual en la base: al abrir el acceso se guarda cifrada, y con ella se entra.
    <Fact>
    Public Sub AccesoGuardaCifradaLaClaveQueEstabaTalCualYEntraConElla()
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=0, strClave='1' WHERE numIdUsuario=1")
        Acceso(Sub(frmP) Call New frmConexion().DoShow2(), Sub(f) Entrar(f, "1"))
        Assert.NotEqual("1", CStr(Valor("SELECT strClave FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
        Assert.True(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub

    ' Con el aviso de copias activado y una copia sin ver, el acceso (frmConexion.Conectar) enseña el aviso; su botón Cerrar
    ' lo da por visto y lo apunta, y en el siguiente acceso ya no hay copia sin ver.
    <Fact>
    Public Sub AvisoDeCopiaSeCierraConSuBotonYNoVuelve()
        programa.Funciones.ExecuteSql("INSERT INTO InfoCopiaFTP (numID, fecFecha, Hora, bolVisto) VALUES (1, '14/12/2026', '03:00', 0)")
        Dim bCerrado = Dialogo(Sub()
                                   ' Como Conectar cuando InfoCopiaFTP tiene una fila sin ver.
                                   Dim frm As New frmInfoCopia
                                   Ctl(frm, "memInfoCopia").Text = "Copia de Seguridad Realizada con Éxito"
                                   frm.DoShow()
                               End Sub, Sub(f) f.Controls.OfType(Of FlowLayoutPanel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()).FirstOrDefault(Function(b) b.Text = "Cerrar")?.PerformClick())
        Assert.True(bCerrado)
        Assert.Equal(0, programa.Funciones.ConsultarSql("SELECT numID FROM InfoCopiaFTP WHERE bolVisto=0").Rows.Count)
        Assert.Equal(1, programa.Funciones.ConsultarSql("SELECT strDatos FROM Inciden WHERE strTipoDocumento='COPIA SEGURIDAD'").Rows.Count)
    End Sub

    ' Tras entrar en una empresa que no es de las dos del histórico, la pestaña Utilidades de la cinta no enseña Histórico Antiguo.
    <Fact>
    Public Sub HistoricoAntiguoNoSeVeEnOtraEmpresaTrasEntrar()
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=0")
        Dim lstElementos As New List(Of String)
        Acceso(Sub(frmP) Call New frmConexion().DoShow2(), Sub(f)
                                                          Entrar(f, "1")
                                                          Dim rbn = CType(Ctl(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "RibbonControl1"), Control)
                                                          Dim Vistas = Function() rbn.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)())
                                                          Vistas().OfType(Of ToolStripButton)().First(Function(v) v.Text = "Utilidades").PerformClick()
                                                          lstElementos = Vistas().Where(Function(v) v.Available).Select(Function(v) v.Text).ToList()
                                                      End Sub)
        Assert.Contains("Hoja Cálculo", lstElementos)
        Assert.DoesNotContain("Histórico Antiguo", lstElementos)
    End Sub

    ' Contesta la petición de la clave (InputBox) con la dada.
    Private Shared Function ContestarClave(sClave As String) As Timer
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Text = "Proceso de Desbloqueo").ToList()
                                     f.Controls.OfType(Of TextBox)().Single().Text = sClave
                                     f.DialogResult = DialogResult.OK
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function

    <Fact>
    Public Sub UsuarioQueSeQuedoConectadoSeLiberaConSuClaveYEntra()
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=1, strOrdenador='OTRO' WHERE numIdUsuario=1")
        Dim lstOrdenador As New List(Of String)
        Dim frm As New frmConexion
        Acceso(Sub(frmP) frm.DoShow2(), Sub(f)
                                            For Each sClave In {"9", "1"}
                                                Dim tmr = ContestarClave(sClave)
                                                ' La pulsación en el distintivo (status) del primer usuario de la lista.
                                                Try
                                                    Llamar(frm, "ListBoxControl_HtmlElementMouseClick", Nothing, New DevExpress.XtraEditors.ListBoxHtmlElementMouseEventArgs(0, Nothing, "status", Rectangle.Empty, Nothing))
                                                Catch ex As TargetInvocationException When TypeOf ex.InnerException Is FileNotFoundException
                                                End Try
                                                tmr.Stop()
                                                lstOrdenador.Add(CStr(Valor("SELECT strOrdenador FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
                                            Next
                                        End Sub)
        Assert.Contains("Contraseña Incorrecta", lstMensajes)
        Assert.Equal({"OTRO", Environment.MachineName}, lstOrdenador)
        Assert.True(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub

    <Fact>
    Public Sub CambioDeConexionSeNiegaConVentanasAbiertasYSiNoRecargaLaEmpresa()
        Dim frmAbierta As New Form With {.Name = "frmClientes"}
        frmAbierta.Show()
        Dim bAcceso = False
        Acceso(Sub(frmP) Llamar(frmP, "bbiCambioConexion_ItemClick", Nothing, Nothing), Sub(f) bAcceso = True)
        frmAbierta.Close()
        Assert.False(bAcceso)
        Assert.Contains("Imposible cambiar de usuario o empresa. Debe cerrar todas las ventanas abiertas.", lstMensajes)
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bolConectado=0")
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionGeneral SET bMultiAlmacen=0 WHERE Id=1")
        Dim frmMain As Object = Nothing
        Acceso(Sub(frmP)
                   frmMain = frmP
                   Llamar(frmP, "bbiCambioConexion_ItemClick", Nothing, Nothing)
               End Sub, Sub(f) Entrar(f, "1"))
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, Ctl(frmMain, "btnAlmacenes").Visibility)
        Assert.True(CBool(Valor("SELECT bolConectado FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub

    ' Conexiones a empresas desde las utilidades del acceso: se crea una nueva; sin nombre de empresa se avisa.
    Private Function NuevaConexion(sBoton As String, sEmpresa As String) As Boolean
        PrepararCarpeta()
        Dim sServidor = New SqlClient.SqlConnectionStringBuilder(programa.CadenaConexion).DataSource
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Try
            Return Dialogo(Sub() Llamar(New frmUtilidades, sBoton, Nothing, Nothing),
                               Sub(f)
                                   Dim Buscar = Function(s As String) f.Controls.Find(s, True).Single()
                                   CType(Buscar("cmdNueva"), Button).PerformClick()
                                   Buscar("cboEmpresas").Text = sEmpresa
                                   Buscar("cboServer").Text = sServidor
                                   CType(Buscar("rgSqlConnect"), DevExpress.XtraEditors.RadioGroup).EditValue = False
                                   Buscar("teLogin").Text = "torralio"
                                   Buscar("tePassword").Text = "torralio"
                                   Buscar("cboBDName").Text = "TorraLio"
                                   CType(Buscar("btnAceptar"), Button).PerformClick()
                                   Application.DoEvents()
                               End Sub)
        Finally
            tmr.Stop()
        End Try
    End Function

    <Fact>
    Public Sub ConexionDeEmpresaNuevaSeGuardaEnConexiones()
        Assert.False(NuevaConexion("cmdConexiones_Click", ""))
        Assert.Contains("Introduzca el nombre de la Empresa", lstMensajes)
        Assert.True(NuevaConexion("cmdConexiones_Click", "SEGUNDA EMPRESA"))
        Dim xml = XDocument.Load(Path.Combine(sCarpeta, "Conexiones.xml"))
        Assert.Equal({"EMPRESA DE PRUEBAS", "SEGUNDA EMPRESA"}, xml.Root.Elements("Conexion").Select(Function(x) x.Element("Empresa").Value))
    End Sub

    <Fact>
    Public Sub ConexionDeEmpresaExternaSeGuardaEnEmpresasExternas()
        Assert.True(NuevaConexion("cmdConecEmpExt_Click", "EMPRESA EXTERNA"))
        Dim xml = XDocument.Load(Path.Combine(sCarpeta, "EmpresasExternas.xml"))
        Assert.Equal("EMPRESA EXTERNA", xml.Root.Elements("Conexion").Last().Element("Empresa").Value)
        Assert.Single(XDocument.Load(Path.Combine(sCarpeta, "Conexiones.xml")).Root.Elements("Conexion"))
        Assert.Equal("\Conexiones.xml", ProgramaPrueba.Programa.GetType("CommonBAS").GetField("m_connConexiones").GetValue(Nothing))
    End Sub

    <Fact>
    Public Sub UtilidadesDelAccesoActualizanLaBase()
        programa.Funciones.ExecuteSql("ALTER TABLE AvisosAlquiler DROP CONSTRAINT DF_AvisosAlquiler_bolEnviamos")
        programa.Funciones.ExecuteSql("ALTER TABLE AvisosAlquiler DROP COLUMN bolEnviamos")
        Assert.False(programa.Funciones.existeCampo("AvisosAlquiler", "bolEnviamos"))
        Llamar(New frmUtilidades, "cmdActuBD_Click", Nothing, Nothing)
        Assert.True(programa.Funciones.existeCampo("AvisosAlquiler", "bolEnviamos"))
    End Sub

    ' Actualizar toda la base (utilidades del acceso) deja los escenarios, el cargo de los contactos, los días completados de
    ' las hojas de ruta y la opción de copiar EAN de cada usuario como estaban.
    <Fact>
    Public Sub ActualizarTodaLaBaseConservaLosDatos()
        Dim f = programa.Funciones
        f.ExecuteSql("INSERT INTO CRM_Eventos_Escenarios (numID, numIdEvento, strNombreEscen) VALUES (9801, 9801, 'ESCENARIO A')")
        f.ExecuteSql("INSERT INTO CRM_Eventos_Contactos (numID, numIdEvento, strCargo) VALUES (9801, 9801, 'JEFE DE SALA')")
        f.ExecuteSql("INSERT INTO CRM_HojasRuta (strNumHojaRuta, nIdEvento, bDiaCompletado) VALUES ('HR9801', 9801, 1)")
        f.ExecuteSql("UPDATE ConfiguracionUsuarios SET bCopiarEan=1 WHERE numIdUsuario=1")
        Llamar(New frmUtilidades, "cmdActuTodaBD_Click", Nothing, Nothing)
        Assert.Equal("ESCENARIO A", Valor("SELECT strNombreEscen FROM CRM_Eventos_Escenarios WHERE numID=9801"))
        Assert.Equal("JEFE DE SALA", Valor("SELECT strCargo FROM CRM_Eventos_Contactos WHERE numID=9801"))
        Assert.True(CBool(Valor("SELECT bDiaCompletado FROM CRM_HojasRuta WHERE strNumHojaRuta='HR9801'")))
        Assert.True(CBool(Valor("SELECT bCopiarEan FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
    End Sub

    <Fact>
    Public Sub CerrarTodasLasVentanasCierraLasQueTienenNombre()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim aVentanas = {New Form With {.Name = "frmClientes"}, New Form With {.Name = "frmArticulos"}, New Form}
        For Each f In aVentanas
            f.Show()
        Next
        Llamar(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "btnCerrarVentanas_ItemClick", Nothing, Nothing)
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.Equal({True, True, False}, aVentanas.Select(Function(f) f.IsDisposed))
        aVentanas(2).Close()
    End Sub

    ' El botón de la cinta (de su barra de acceso rápido o de sus menús) con ese texto.
    Private Shared Function BotonCinta(frmP As Form, sTexto As String) As ToolStripItem
        Dim Items As Func(Of ToolStripItemCollection, IEnumerable(Of ToolStripItem)) = Nothing
        Items = Function(c) c.Cast(Of ToolStripItem)().SelectMany(Function(i) {i}.Concat(If(TypeOf i Is ToolStripDropDownItem, Items(CType(i, ToolStripDropDownItem).DropDownItems), {})))
        Dim Barras As Func(Of Control, IEnumerable(Of ToolStrip)) = Nothing
        Barras = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(h) If(TypeOf h Is ToolStrip, {CType(h, ToolStrip)}, Barras(h)))
        Return Barras(frmP).SelectMany(Function(b) Items(b.Items)).First(Function(i) i.Text = sTexto)
    End Function

    ' Un skin elegido en su menú de la barra de acceso rápido (el icono se lee junto al ejecutable, que aquí es el de xunit:
    ' véase la prueba siguiente).
    Private Shared Sub PulsarSkin(frmP As Form, sSkin As String)
        Try
            BotonCinta(frmP, sSkin).PerformClick()
        Catch ex As FileNotFoundException
        End Try
        Application.DoEvents()
    End Sub

    ' Con el ratón: Skin Negro, pulsado en su menú de la barra de acceso rápido, pone la ventana principal oscura y el texto
    ' de sus controles claro (el botón ACTUALIZAR de las novedades, se lee sobre su panel); lo que se ve de ella, la zona
    ' donde se abren las pantallas, pasa de claro con Skin Blanco a oscuro con Skin Negro.
    <Fact>
    Public Sub SkinNegroPoneFondoOscuroYTextoClaro()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        MostrarPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim ctlMdi = frmP.Controls.OfType(Of MdiClient)().Single()
        PulsarSkin(frmP, "Skin Blanco")
        Dim nZonaBlanco = ctlMdi.BackColor.GetBrightness()
        PulsarSkin(frmP, "Skin Negro")
        Dim nZonaNegro = ctlMdi.BackColor.GetBrightness()
        ' El panel de actualizar, sobre el fondo de la ventana, lleva texto claro; su botón ACTUALIZAR se lee sobre su propio fondo.
        Dim btnActualizar = CType(Ctl(frmP, "cmdActuualizar"), Control)
        Dim nFondo = frmP.BackColor.GetBrightness(), nTexto = CType(Ctl(frmP, "PanelActu"), Control).ForeColor.GetBrightness()
        Dim nContraste = Math.Abs(btnActualizar.ForeColor.GetBrightness() - btnActualizar.BackColor.GetBrightness())
        tmr.Stop()
        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, "Calmness")
        frmP.Dispose()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Calmness' WHERE numIdUsuario=1")
        Assert.True(nFondo < 0.3, "fondo " & nFondo)
        Assert.True(nTexto > 0.7, "texto " & nTexto)
        Assert.True(nContraste > 0.5, "ACTUALIZAR " & nContraste)
        Assert.True(nZonaBlanco > 0.9 AndAlso nZonaNegro < 0.5, "zona de las pantallas " & nZonaBlanco & " / " & nZonaNegro)
    End Sub

    ' Novedades y Cerrar Todas las Ventanas con el ratón: Novedades, en el menú Utilidades de la barra de acceso rápido, abre las
    ' novedades en el procesador de textos; Cerrar Todas las Ventanas la cierra con las demás ventanas del programa.
    <Fact>
    Public Sub CerrarTodasLasVentanasCierraLasNovedades()
        Dim objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        Dim sRutaPDF = objConfi.struConfiUsuarios.RutaPDF
        sCarpeta = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "novedades-" & Guid.NewGuid().ToString("N"))).FullName
        Using rich As New DevExpress.XtraRichEdit.RichEditControl With {.Text = "NOVEDADES"}
            rich.SaveDocument(Path.Combine(sCarpeta, "NovedadesGP4.docx"))
        End Using
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        MostrarPrincipal()
        Dim ClicBoton = Sub(i As ToolStripItem)
                            Clic(i.Owner, i.Bounds.X + i.Bounds.Width \ 2, i.Bounds.Y + i.Bounds.Height \ 2)
                            Esperar()
                        End Sub
        Try
            objConfi.struConfiUsuarios.RutaPDF = sCarpeta
            Dim btnNovedades = BotonCinta(frmP, "Novedades")
            ClicBoton(btnNovedades.OwnerItem)
            ClicBoton(btnNovedades)
            Dim frmNovedades = frmP.MdiChildren.Single(Function(f) f.Text = "NovedadesGP4.docx")
            ClicBoton(BotonCinta(frmP, "Cerrar Todas las Ventanas"))
            Assert.True(frmNovedades.IsDisposed)
        Finally
            objConfi.struConfiUsuarios.RutaPDF = sRutaPDF
            frmP.Dispose()
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
    End Sub

    <Fact>
    Public Sub SkinSeNiegaConVentanasAbiertasYSiNoSeGuardaYCambiaElIcono()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmMain = ProgramaPrueba.ObjetoGlobal("frmPrincipal")
        programa.Funciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET sSkinGPM='Calmness' WHERE numIdUsuario=1")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Dim frmAbierta As New Form With {.Name = "frmClientes"}
        frmAbierta.Show()
        Llamar(frmMain, "bbSkinNegro_ItemClick", Nothing, Nothing)
        frmAbierta.Close()
        Dim sSkinNegado = Valor("SELECT sSkinGPM FROM ConfiguracionUsuarios WHERE numIdUsuario=1")
        Dim sIcono = ""
        Try
            Llamar(frmMain, "bbSkinNegro_ItemClick", Nothing, Nothing)
        Catch ex As TargetInvocationException When TypeOf ex.InnerException Is FileNotFoundException
            ' El icono se lee junto al ejecutable, que aquí es el de xunit: ha de ir con el programa (TorraLio.exe).
            sIcono = Path.Combine(Path.GetDirectoryName(ProgramaPrueba.Programa.Location), Path.GetFileName(CType(ex.InnerException, FileNotFoundException).FileName))
        End Try
        tmr.Stop()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.Equal("Calmness", sSkinNegado)
        Assert.Contains("Para Cambiar al Skin Negro antes debe de Cerrar Todas las Ventanas", lstMensajes)
        Assert.Equal("Sharpness", Valor("SELECT sSkinGPM FROM ConfiguracionUsuarios WHERE numIdUsuario=1"))
        Assert.Equal(Color.DimGray, CType(Ctl(frmMain, "documentManager"), DevExpress.XtraBars.Docking2010.DocumentManager).View.Appearance.BackColor)
        Assert.EndsWith("GesinproIconoB.ico", sIcono)
        Using ico As New Icon(sIcono)
        End Using
    End Sub

    Private Shared Function ObjetoSinUso() As WeakReference
        Return New WeakReference(New Byte(1000000) {})
    End Function

    <Fact>
    Public Sub LiberarMemoriaRecogeLosObjetosSinUso()
        Dim wr = ObjetoSinUso()
        Llamar(New frmMain(""), "BarButtonItem9_ItemClick", Nothing, Nothing)
        Assert.False(wr.IsAlive)
    End Sub

    <Fact>
    Public Sub SalirSeNiegaConVentanasAbiertasYSiNoBorraLosBloqueosYGuardaLaVentana()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmMain = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        frmMain.Width = 1111
        programa.Funciones.EjecutarSqlParam("INSERT INTO Bloqueos (IdUsuario, strTabla, strRegistro) VALUES (1, @p0, @p1)", "Clientes", "1")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frmAbierta As New Form With {.Name = "frmClientes"}
        frmAbierta.Show()
        Dim eNegado As New CancelEventArgs
        Llamar(frmMain, "frmMain_Closing", Nothing, eNegado)
        frmAbierta.Close()
        Dim nBloqueos = CInt(Valor("SELECT COUNT(*) FROM Bloqueos WHERE IdUsuario=1"))
        Dim eSalir As New CancelEventArgs
        Llamar(frmMain, "frmMain_Closing", Nothing, eSalir)
        tmr.Stop()
        ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        Assert.True(eNegado.Cancel)
        Assert.Equal(1, nBloqueos)
        Assert.False(eSalir.Cancel)
        Assert.Equal(0, CInt(Valor("SELECT COUNT(*) FROM Bloqueos WHERE IdUsuario=1")))
        Assert.Equal(1111, CInt(Valor("SELECT nWi FROM ConfiguracionUsuarios WHERE numIdUsuario=1")))
        Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM Inciden WHERE strDatos=@p0", "Finalización de Sesión de TorraLio")))
    End Sub

    ' El selector de familias de la búsqueda de artículos recorre las filas de la consulta (For Each dr As DataRow).
    <Fact>
    Public Sub SelectorDeFamiliasMuestraLasFamilias()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Familias (strCdFamilia, strDescripcion) VALUES (@p0, @p1), (@p2, @p3)", "F1", "LUCES", "F2", "SONIDO")
        Dim ctlSelector As New ctlSelectorFamSubFam
        ctlSelector.CargarFamilias()
        Assert.Equal({"LUCES", "SONIDO"}, CType(CType(Ctl(ctlSelector, "grdFamilias"), DevExpress.XtraGrid.GridControl).DataSource, IEnumerable).Cast(Of Object)().Select(Function(x) CStr(CallByName(x, "strDescripcion", CallType.Get))))
    End Sub

    ' Tras el acceso (permisos de la cinta del administrador y cinta minimizada), la pestaña C.R.M. muestra los elementos de sus grupos.
    <Fact>
    Public Sub CintaMinimizadaMuestraAlAdministradorLosElementosDelCRM()
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Try
            ProgramaPrueba.Invocar("modConfiguracionRibbon", "ConfiguracionAccesosBarra")
            Dim rbn = CType(Ctl(frmP, "RibbonControl1"), DevExpress.XtraBars.Ribbon.RibbonControl)
            rbn.Minimized = True
            Reflejo.MostrarPrincipal()
            Dim Vistas = Function() rbn.Controls.OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)())
            Vistas().First(Function(v) v.Text = "C.R.M.").PerformClick()
            Application.DoEvents()
            Dim lstCRM = CType(Ctl(frmP, "rpCRM"), DevExpress.XtraBars.Ribbon.RibbonPage).Groups.SelectMany(Function(g) g.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink)()).Select(Function(l) l.Item.Caption).ToList()
            Assert.Equal(12, lstCRM.Count)
            Assert.Empty(lstCRM.Except(Vistas().Where(Function(v) v.Visible).Select(Function(v) v.Text)))
        Finally
            frmP.Hide()
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
    End Sub
End Class
