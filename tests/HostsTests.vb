Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports Xunit

' Los servicios de fuera del programa en esta máquina (impresora CUPS con cups-pdf, servidor SMTP, FTP de actualizaciones,
' Google, OpenAI y VeriFactu), cada uno por las pantallas y módulos del programa que lo usan, con el usuario de la base
' que se entrega (impresora PDF, SMTP en 127.0.0.1, Google Calendar y Drive activados).
Public Class HostsTests
    Implements IClassFixture(Of ProgramaPrueba), IDisposable

    Private ReadOnly programa As ProgramaPrueba
    Private ReadOnly lstMensajes As New List(Of String)
    Private ReadOnly lstProcesos As New List(Of Process)
    Private ReadOnly sCarpeta As String = Path.Combine(Path.GetTempPath(), "torralio-hosts-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly objConfi As Funciones.Configuraciones

    Public Sub New(programa As ProgramaPrueba)
        Me.programa = programa
        Directory.CreateDirectory(sCarpeta)
        objConfi = CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones)
        ' Como frmMain.New: las librerías toman la configuración, las funciones y la conexión.
        For Each sObj In {"objInformes", "objSuite", "objControles"}
            CallByName(ProgramaPrueba.ObjetoGlobal(sObj), "IgualaObj", CallType.Method, objConfi, programa.Funciones, Nothing, ProgramaPrueba.ObjetoGlobal("Conexion"))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In lstProcesos
            If Not p.HasExited Then p.Kill()
            p.WaitForExit(5000)
        Next
        Try
            Directory.Delete(sCarpeta, True)
        Catch ex As IOException
        End Try
    End Sub

    ' Arranca un servicio en un puerto libre ({0} en los argumentos) y espera a que escuche.
    Private Function Arrancar(sPrograma As String, sArgumentos As String) As Integer
        Dim oyente As New TcpListener(IPAddress.Loopback, 0)
        oyente.Start() : Dim nPuerto = CType(oyente.LocalEndpoint, IPEndPoint).Port : oyente.Stop()
        lstProcesos.Add(Process.Start(New ProcessStartInfo(sPrograma, String.Format(sArgumentos, nPuerto)) With {.UseShellExecute = False}))
        For i = 1 To 150
            Try
                Using c As New TcpClient("127.0.0.1", nPuerto)
                End Using
                Exit For
            Catch When i < 150
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return nPuerto
    End Function

    Private Shared Function Stub(sNombre As String) As String
        Return """" & Path.Combine(ServidorSqlPrueba.RaizRepositorio, "stubs", sNombre, "bin", "Debug", "net10.0", sNombre & ".dll") & """ "
    End Function

    ' Un ajuste de TorraLio.exe.config (My.Settings), como lo deja iniciar.sh.
    Private Shared Sub Ajuste(sNombre As String, sValor As String)
        CType(ProgramaPrueba.Programa.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)(sNombre) = sValor
    End Sub

    ' El servidor SMTP del usuario (127.0.0.1, como en la base que se entrega) en un puerto libre; devuelve dónde guarda los correos.
    Private Function BuzonSmtp() As String
        Dim sBuzon = Path.Combine(sCarpeta, "buzon")
        objConfi.struConfiUsuarios.nPuerto = Arrancar("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:{0} -c aiosmtpd.handlers.Mailbox " & sBuzon)
        Return Path.Combine(sBuzon, "new")
    End Function

    Private Shared Function Esperar(fCondicion As Func(Of Boolean), nSegundos As Integer) As Boolean
        Dim dLimite = Now.AddSeconds(nSegundos)
        Do Until fCondicion() OrElse Now > dLimite
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return fCondicion()
    End Function

    ' Un botón de barra lateral (NavButton), como lo pulsa el usuario.
    Private Shared Sub Pulsar(o As Object)
        o.GetType().GetMethod("Pulsar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).Invoke(o, Nothing)
        Application.DoEvents()
    End Sub

    ' Un diseño de informe con una etiqueta por campo.
    Private Shared Function Diseño(ParamArray aCampos() As String) As String
        Return "<XtraReportsLayoutSerializer PageWidth=""850"" PageHeight=""1100"" Margins=""50,50,50,50""><Bands><Item1 ControlType=""DetailBand"" Name=""Detail"" HeightF=""25""><Controls>" &
            String.Concat(aCampos.Select(Function(s, i) $"<Item{i + 1} ControlType=""XRLabel"" Name=""lbl{s}"" LocationFloat=""{i * 300},0"" SizeF=""300,20""><ExpressionBindings><Item1 EventName=""BeforePrint"" PropertyName=""Text"" Expression=""[{s}]"" /></ExpressionBindings></Item{i + 1}>")) &
            "</Controls></Item1></Bands></XtraReportsLayoutSerializer>"
    End Function

    ' Facturación > Enviar Documentos por Email - PDF - Impresión: la factura marcada sale por la impresora del usuario
    ' (la cola PDF de CUPS, que deja un PDF en ~/PDF) y por correo con su PDF adjunto, y queda como enviada.
    <Fact>
    Public Sub DocumentosSeImprimenEnPdfYSeEnvianPorCorreo()
        Dim f = programa.Funciones
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (9301, 'IMPRESOS SL', 'impresos@example.com')")
        ' Antes en la lista, un cliente sin correo: su factura no se envía ni va en el correo del siguiente.
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9300, 'SIN CORREO SL')")
        f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, strNomCliente, fecFecha, numTotalFactura, bolAlquiler, bolEnviado) VALUES ('A2026009300', 'A', 9300, 'SIN CORREO SL', @p0, 121, 0, 0)", Today)
        f.EjecutarSqlParam("INSERT INTO FacClientes (strNumFactura, strSerie, numCdCliente, strNomCliente, fecFecha, numTotalFactura, bolAlquiler, bolEnviado) VALUES ('A2026009301', 'A', 9301, 'IMPRESOS SL', @p0, 121, 0, 0)", Today)
        f.EjecutarSqlParam("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sTodoEntero) VALUES ('Factura PDF', 'Factura', 'Factura de Ventas', 1, 'SELECT strNumFactura, strNomCliente FROM FacClientes', @p0)", Diseño("strNumFactura", "strNomCliente"))
        Dim sBuzon = BuzonSmtp()
        Dim sImpresos = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim nAntes = If(Directory.Exists(sImpresos), Directory.GetFiles(sImpresos).Length, 0)
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As New frmImprimirFacturas()
        Try
            frm.Show()
            Application.DoEvents()
            Llamar(frm, "btnFiltrar_Click", Nothing, EventArgs.Empty)
            Dim vista = Ctl(frm, "grdFacturasView")
            For Each sFactura In {"A2026009300", "A2026009301"}
                vista.SetRowCellValue(Enumerable.Range(0, CInt(vista.RowCount)).Single(Function(i) CStr(vista.GetRowCellValue(i, "strNumFactura")) = sFactura), "bolSelected", True)
            Next
            Ctl(frm, "slueFormatoFac").EditValue = "Factura PDF"
            Llamar(frm, "nbImprimir_ElementClick", Nothing, Nothing)
            Assert.True(Esperar(Function() Directory.Exists(sImpresos) AndAlso Directory.GetFiles(sImpresos).Length > nAntes, 60), "CUPS no ha dejado el PDF en " & sImpresos)
            Llamar(frm, "nbPDFemail_ElementClick", Nothing, Nothing)
        Finally
            tmr.Stop()
            frm.Close()
        End Try
        Dim sCorreo = File.ReadAllText(Directory.GetFiles(sBuzon).Single())
        Assert.Contains("To: impresos@example.com", sCorreo)
        Assert.Contains("A2026009301.pdf", sCorreo)
        Assert.DoesNotContain("A2026009300", sCorreo)
        Assert.True(CBool(f.ConsultarSql("SELECT bolEnviado FROM FacClientes WHERE strNumFactura='A2026009301'").Rows(0)(0)))
    End Sub

    ' El servidor FTP de actualizaciones (pyftpdlib, como en iniciar.sh) con los dos usuarios del programa y la versión dada.
    Private Sub ServidorFtp(sVersion As String)
        Dim sFtp = Path.Combine(sCarpeta, "ftp", "ActualizacionGP4")
        Directory.CreateDirectory(sFtp)
        File.WriteAllText(Path.Combine(sFtp, "VersionGP4.ini"), sVersion & vbLf)
        File.WriteAllText(Path.Combine(sFtp, "ActualizacionGP4.exe"), "TorraLio " & sVersion)
        ' Las novedades: un .docx (Office Open XML) de un párrafo.
        Const W As String = "http://schemas.openxmlformats.org/"
        Dim aPartes = {({"[Content_Types].xml", "<Types xmlns=""" & W & "package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/word/document.xml"" ContentType=""application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml""/></Types>"}),
                       ({"_rels/.rels", "<Relationships xmlns=""" & W & "package/2006/relationships""><Relationship Id=""rId1"" Type=""" & W & "officeDocument/2006/relationships/officeDocument"" Target=""word/document.xml""/></Relationships>"}),
                       ({"word/document.xml", "<w:document xmlns:w=""" & W & "wordprocessingml/2006/main""><w:body><w:p><w:r><w:t>Novedades de la versión " & sVersion & "</w:t></w:r></w:p></w:body></w:document>"})}
        Using zip As New Compression.ZipArchive(File.Create(Path.Combine(sFtp, "NovedadesGP4.docx")), Compression.ZipArchiveMode.Create)
            For Each aParte In aPartes
                Using sw As New StreamWriter(zip.CreateEntry(aParte(0)).Open())
                    sw.Write(aParte(1))
                End Using
            Next
        End Using
        Dim sGuion = Path.Combine(sCarpeta, "ftp.py")
        File.WriteAllLines(sGuion, {"import sys", "from pyftpdlib.authorizers import DummyAuthorizer", "from pyftpdlib.handlers import FTPHandler",
                                    "from pyftpdlib.servers import FTPServer", "FTPHandler.authorizer = DummyAuthorizer()",
                                    "FTPHandler.authorizer.add_user('actualizaciones@actualizaciones.example', '<FTP_PASSWORD>', sys.argv[2])",
                                    "FTPHandler.authorizer.add_user('usuario@actualizaciones.example', 'FTP_PASSWORD_PLACEHOLDER', sys.argv[2])",
                                    "FTPServer(('127.0.0.1', int(sys.argv[1])), FTPHandler).serve_forever()"})
        Ajuste("ServidorFTPActualizaciones", "127.0.0.1:" & Arrancar("/usr/bin/python3", sGuion & " {0} " & Path.Combine(sCarpeta, "ftp")))
    End Sub

    ' Buscar Actualizaciones y Novedades: confirmada la búsqueda, frmDescargarActu baja del FTP la actualización a la carpeta
    ' temporal del usuario y sus novedades a C:\Temp (bajo Mono, en la carpeta actual) y deja la ventana principal lista para enseñarlas; Novedades
    ' las abre (el .docx, con su texto) en el procesador de textos desde la carpeta del usuario, que en esta máquina es la misma.
    <Fact>
    Public Sub BuscarActualizacionesLasDescargaYNovedadesLasEnseña()
        ServidorFtp("9.9.9.9")
        Dim sTemp = Path.Combine(sCarpeta, "C:", "Temp")
        Directory.CreateDirectory(sTemp)
        Dim sAnterior = Environment.CurrentDirectory
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Dim campoCerrar = ProgramaPrueba.Programa.GetType("modInicio").GetField("bCerrarSinPregunta")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Try
            Environment.CurrentDirectory = sCarpeta
            Llamar(frmP, "bbActualizarAhora_ItemClick", Nothing, Nothing)
            Assert.Equal("TorraLio 9.9.9.9", File.ReadAllText(Path.Combine(Path.GetTempPath(), "ActualizacionGP4.exe")))
            Assert.False(File.Exists(Path.Combine(sTemp, "ActualizacionGP4.exe")))
            Assert.True(File.Exists(Path.Combine(sTemp, "NovedadesGP4.docx")))
            Assert.True(CBool(campoCerrar.GetValue(Nothing)))
            Assert.True(CBool(Ctl(frmP, "bRibonNoVisible")))
            objConfi.struConfiUsuarios.RutaPDF = sTemp
            Llamar(frmP, "bbiInfoVersion_ItemClick", Nothing, Nothing)
            Dim frmNovedades = Application.OpenForms.Cast(Of Form)().Concat(frmP.MdiChildren).FirstOrDefault(Function(x) x.Text = "NovedadesGP4.docx")
            Assert.True(frmNovedades IsNot Nothing, String.Join(" | ", lstMensajes) & " / " & String.Join(" | ", Application.OpenForms.Cast(Of Form)().Select(Function(x) x.Text)))
            Assert.Equal("Novedades de la versión 9.9.9.9", frmNovedades.Controls.OfType(Of Funciones.ctlProcesadorTexto)().Single().RichEditControl1.Text)
            frmNovedades.Close()
        Finally
            tmr.Stop()
            Environment.CurrentDirectory = sAnterior
            objConfi.struConfiUsuarios.RutaPDF = "/tmp"
            campoCerrar.SetValue(Nothing, False)
            frmP.GetType().GetField("bRibonNoVisible").SetValue(frmP, False)
        End Try
    End Sub

    ' Con la ventana principal a la vista y el gestor de ventanas de iniciar.sh (openbox): pulsado Buscar Actualizaciones en la
    ' barra de estado, la pregunta desactiva la ventana principal (como en Windows) y, confirmada la búsqueda, al cerrarse la
    ' descarga la ventana principal vuelve a activarse y enseña el panel de la actualización con su botón ACTUALIZAR y las
    ' novedades bajadas (C:\Temp\NovedadesGP4.docx).
    <Fact>
    Public Sub BuscarActualizacionesEnseñaElPanelParaActualizar()
        ServidorFtp("9.9.9.9")
        Directory.CreateDirectory(Path.Combine(sCarpeta, "C:", "Temp"))
        lstProcesos.Add(Process.Start(New ProcessStartInfo("openbox") With {.UseShellExecute = False}))
        Assert.True(Esperar(Function() Xdotool("get_num_desktops") <> "", 30))
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Dim sAnterior = Environment.CurrentDirectory
        Dim campoCerrar = ProgramaPrueba.Programa.GetType("modInicio").GetField("bCerrarSinPregunta")
        ' La pregunta se contesta como lo hace el usuario: Intro (Sí) cuando ya es la ventana activa (si no llega a serlo, Sí a los 10 s).
        Dim tmr As New Timer With {.Interval = 100}, nEspera = 0
        AddHandler tmr.Tick, Sub()
                                 Dim frmPregunta = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name.Contains("MessageBox"))
                                 nEspera += 1
                                 If frmPregunta Is Nothing OrElse (Form.ActiveForm IsNot frmPregunta AndAlso nEspera < 100) Then Exit Sub
                                 tmr.Stop()
                                 If Form.ActiveForm Is frmPregunta Then Xdotool("key Return") Else frmPregunta.DialogResult = DialogResult.Yes
                             End Sub
        Dim bActivada = False, bDesactivadaPorLaPregunta = False
        AddHandler frmP.Activated, Sub() bActivada = True
        AddHandler frmP.Deactivate, Sub() bDesactivadaPorLaPregunta = bDesactivadaPorLaPregunta OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name.Contains("MessageBox"))
        Try
            MostrarPrincipal()
            Assert.True(Esperar(Function() bActivada, 30))
            Environment.CurrentDirectory = sCarpeta
            tmr.Start()
            CType(Ctl(frmP, "RibbonStatusBar1"), ToolStrip).Items.Cast(Of ToolStripItem)().Single(Function(x) x.Text = "Buscar Actualizaciones").PerformClick()
            Assert.True(bDesactivadaPorLaPregunta)
            Assert.True(Esperar(Function() CType(Ctl(frmP, "PanelActu"), Control).Visible, 30))
            Assert.True(CType(Ctl(frmP, "cmdActuualizar"), Control).Visible)
            Assert.Equal("Novedades de la versión 9.9.9.9", CType(Ctl(frmP, "DocNovedades"), Control).Text)
        Finally
            tmr.Stop()
            Environment.CurrentDirectory = sAnterior
            frmP.Dispose()
            campoCerrar.SetValue(Nothing, False)
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
    End Sub

    ' IA: sin clave de OpenAI en la configuración general no se abre; con ella, la pregunta va al servicio y su
    ' respuesta sale en la ventana.
    <Fact>
    Public Sub AsistenteIAContestaConLaClaveDeLaEmpresa()
        Ajuste("UrlApiOpenAI", "http://127.0.0.1:" & Arrancar("dotnet", Stub("OpenAI") & "{0}") & "/v1/")
        Dim frmP = ProgramaPrueba.ObjetoGlobal("frmPrincipal")
        Const sPregunta As String = "¿Cuántas sillas caben en una carpa de 10 x 20?"
        Dim sRespuesta As String = ""
        Dim bPreguntado As Boolean
        Dim tmrIA As New Timer With {.Interval = 100}
        AddHandler tmrIA.Tick, Sub()
                                   Dim frmAsistente = Application.OpenForms.OfType(Of frmIA)().FirstOrDefault(Function(x) x.Visible)
                                   If frmAsistente Is Nothing Then Exit Sub
                                   If Not bPreguntado Then
                                       bPreguntado = True
                                       Ctl(frmAsistente, "txtTextoEntrada").Text = sPregunta
                                       Llamar(frmAsistente, "cmdHablar_Click", Nothing, EventArgs.Empty)
                                   ElseIf CStr(Ctl(frmAsistente, "txtTextoSalida").Text) <> "" Then
                                       sRespuesta = Ctl(frmAsistente, "txtTextoSalida").Text
                                       frmAsistente.Close()
                                   End If
                               End Sub
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Try
            programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET memClaveApiOpenIA=NULL WHERE Id=1")
            Llamar(frmP, "cmdIA_ItemClick", Nothing, Nothing)
            Assert.Contains(lstMensajes, Function(s) s.StartsWith("Necesitas una cuenta de Open AI"))
            programa.Funciones.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET memClaveApiOpenIA=@p0 WHERE Id=1", "sk-clave-de-la-empresa")
            tmrIA.Start()
            Llamar(frmP, "cmdIA_ItemClick", Nothing, Nothing)
        Finally
            tmrIA.Stop()
            tmr.Stop()
        End Try
        Assert.Contains(sPregunta, sRespuesta)
    End Sub

    ' Google: el usuario con Google Calendar y Drive (como en la base que se entrega) se conecta con el inicio de sesión
    ' guardado; el evento del CRM se escribe en el calendario de su etapa con su id en CRM_Eventos, y el presupuesto ya subido
    ' de un evento se vuelve a subir en PDF a la carpeta de Drive del evento.
    <Fact>
    Public Sub EventoVaAlCalendarioYPresupuestoAlDriveDeGoogle()
        Dim f = programa.Funciones
        Using p = Process.Start(New ProcessStartInfo("dotnet", Stub("GoogleDrive") & "credenciales """ & sCarpeta & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Dim sCalendarios = Path.Combine(sCarpeta, "calendario")
        Directory.CreateDirectory(Path.Combine(sCalendarios, "BODAS"))
        Ajuste("UrlApiGoogleCalendar", New Uri(sCalendarios & "/").AbsoluteUri)
        Ajuste("UrlApiGoogleDrive", "http://127.0.0.1:" & Arrancar("dotnet", Stub("GoogleDrive") & "{0} """ & Path.Combine(sCarpeta, "drive") & """") & "/drive/v3/")
        Dim objCalendario = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario")
        Dim objDrive = ProgramaPrueba.ObjetoGlobal("objGoogleDrive")
        Dim sAnterior = Environment.CurrentDirectory
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Try
            ' Como frmMain.New, que le da al calendario su lista de calendarios, y frmConexion al entrar, en la carpeta
            ' de trabajo del programa.
            objCalendario.cboCalendarioSeleccionado = Ctl(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "cboSelCalendarios")
            Environment.CurrentDirectory = sCarpeta
            objCalendario.ConectarGoogleCalendario()
            objDrive.ConectarGoogleDrive()
        Finally
            Environment.CurrentDirectory = sAnterior
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
        Assert.True(CBool(objDrive.connected))

        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strFormatoPresu) VALUES (9401, 'NOVIOS GARCIA', 'Presupuesto PDF')")
        f.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, strCalendarioAsociado) VALUES (94, 94, 'CONFIRMADO', 'BODAS')")
        f.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdCliente, strNombreCliente, fFechaEvento, fFechaEventoFin, numIdUsuario, numIdEspacio) VALUES (9401, 94, 9401, 'BODA GARCIA', @p0, @p0, 1, 0)", Today.AddDays(30))
        ' Con la cultura es-ES que pone el programa al arrancar (las fechas del evento se leen como dd/MM/yyyy).
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            ProgramaPrueba.Invocar("modElimiCrearAptGoogleCalen", "CrearEventoGoogle", 9401L)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        End Try
        Dim sIdEvento = CStr(f.ConsultarSql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE numID=9401").Rows(0)(0))
        Assert.Contains("BODA GARCIA", File.ReadAllText(Path.Combine(sCalendarios, "BODAS", "events", sIdEvento & ".json")))

        Dim servicio = objDrive.service
        Dim fCarpeta = Activator.CreateInstance(servicio.GetType().Assembly.GetType("Google.Apis.Drive.v3.Data.File"))
        fCarpeta.Name = "BODA GARCIA" : fCarpeta.MimeType = "application/vnd.google-apps.folder"
        Dim sIdCarpeta As String = servicio.Files.Create(fCarpeta).Execute().Id
        f.EjecutarSqlParam("UPDATE CRM_Eventos SET strIdCarpetaDrive=@p0 WHERE numID=9401", sIdCarpeta)
        f.EjecutarSqlParam("INSERT INTO InformesNew (sNombreReport, sDescripcion, sGrupo, bFormato, sSql, sTodoEntero) VALUES ('Presupuesto PDF', 'Presupuesto', 'Presupuesto de Ventas', 1, 'SELECT strNumPresupuesto, strNomCliente FROM PreClientes', @p0)", Diseño("strNumPresupuesto", "strNomCliente"))
        f.EjecutarSqlParam("INSERT INTO PreClientes (strNumPresupuesto, numCdCliente, strNomCliente, numIdEvento, bSubidoDrive) VALUES ('A2026009401', 9401, 'NOVIOS GARCIA', 9401, 1)")
        ProgramaPrueba.Invocar("modGoogleDrive", "ActualizarDocumentoGoogleDrive", 9401L, "A2026009401", sIdCarpeta, 9401L, "Presupuesto Cliente", "PreClientes")
        Dim fEnCarpeta = Function()
                             Dim lista = servicio.Files.List()
                             lista.Q = "'" & sIdCarpeta & "' in parents and trashed = false"
                             Return CType(lista.Execute().Files, IEnumerable(Of Object)).Select(Function(x) CStr(x.Name)).ToList()
                         End Function
        Assert.True(Esperar(Function() fEnCarpeta().Contains("A2026009401 - Presupuesto Cliente.pdf"), 30), String.Join(", ", fEnCarpeta()))
        Assert.True(CBool(f.ConsultarSql("SELECT bSubidoDrive FROM PreClientes WHERE strNumPresupuesto='A2026009401'").Rows(0)(0)))

        ' Al guardar un documento del evento, su entrada del calendario se cambia por una nueva con el material presupuestado.
        f.EjecutarSqlParam("UPDATE PreClientes SET strEstado='Aceptado' WHERE strNumPresupuesto='A2026009401'")
        f.EjecutarSqlParam("INSERT INTO ConPreClientes (strNumPresupuesto, numCantidad, strDescripcion) VALUES ('A2026009401', 40, 'SILLA TIFFANY')")
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Try
            ProgramaPrueba.Invocar("modGoogleDrive", "ActualizarEventoCalendarioGoogle", "NOVIOS GARCIA", 9401L)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culAnterior
        End Try
        Dim sIdNuevo = CStr(f.ConsultarSql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE numID=9401").Rows(0)(0))
        Assert.NotEqual(sIdEvento, sIdNuevo)
        Assert.False(File.Exists(Path.Combine(sCalendarios, "BODAS", "events", sIdEvento & ".json")))
        Assert.Contains("Cantidad: 40 SILLA TIFFANY", File.ReadAllText(Path.Combine(sCalendarios, "BODAS", "events", sIdNuevo & ".json")))
    End Sub

    ' El calendario de Google se desecha (Dispose) y vuelve.
    <Fact>
    Public Sub CalendarioDeGoogleSeDesecha()
        Llamar(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("clsGestionCalendarioGoogle")), "Dispose", True)
    End Sub

    ' Google: si el calendario no responde al entrar, el usuario lo sabe por un aviso y el calendario no queda conectado.
    <Fact>
    Public Sub CalendarioDeGoogleQueNoRespondeSeAvisa()
        Using p = Process.Start(New ProcessStartInfo("dotnet", Stub("GoogleDrive") & "credenciales """ & sCarpeta & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Ajuste("UrlApiGoogleCalendar", "http://127.0.0.1:1/calendar/v3/")
        Dim objCalendario = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario")
        Dim sAnterior = Environment.CurrentDirectory
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.OK, lstMensajes)
        Try
            objCalendario.cboCalendarioSeleccionado = Ctl(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "cboSelCalendarios")
            Environment.CurrentDirectory = sCarpeta
            objCalendario.ConectarGoogleCalendario()
        Finally
            tmr.Stop()
            Environment.CurrentDirectory = sAnterior
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
        Assert.Contains(lstMensajes, Function(m) m.StartsWith("No se ha podido conectar con el calendario de Google"))
        Assert.False(CBool(Ctl(objCalendario, "isConnected")))
    End Sub

    ' Al cambiar de etapa en la ficha de alta del evento (Guardar), su entrada pasa del calendario de la etapa
    ' anterior al de la nueva; al borrarlo en el selector (Supr), desaparece. La conexión deja el secreto como estaba.
    <Fact>
    Public Sub EventoCambiaDeCalendarioConLaEtapaYSeBorraDeGoogle()
        Dim f = programa.Funciones
        Using p = Process.Start(New ProcessStartInfo("dotnet", Stub("GoogleDrive") & "credenciales """ & sCarpeta & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Dim sSecreto = Path.Combine(sCarpeta, "secret", "client_secret.json")
        Dim sAntes = File.ReadAllText(sSecreto)
        Dim sCalendarios = Path.Combine(sCarpeta, "calendario")
        Directory.CreateDirectory(Path.Combine(sCalendarios, "CONTACTOS"))
        Directory.CreateDirectory(Path.Combine(sCalendarios, "CONFIRMADOS"))
        Ajuste("UrlApiGoogleCalendar", New Uri(sCalendarios & "/").AbsoluteUri)
        Dim objCalendario = ProgramaPrueba.ObjetoGlobal("objGoogleCalendario")
        Dim sAnterior = Environment.CurrentDirectory
        Dim frmAnterior = ProgramaPrueba.PonerPrincipal()
        Try
            objCalendario.cboCalendarioSeleccionado = Ctl(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), "cboSelCalendarios")
            Environment.CurrentDirectory = sCarpeta
            objCalendario.ConectarGoogleCalendario()
        Finally
            Environment.CurrentDirectory = sAnterior
            ProgramaPrueba.Programa.GetType("modInicio").GetField("frmPrincipal").SetValue(Nothing, frmAnterior)
        End Try
        Assert.Equal(sAntes, File.ReadAllText(sSecreto))
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre) VALUES (9411, 'NOVIOS LOPEZ')")
        f.EjecutarSqlParam("INSERT INTO Eventos (nCdEvento, sNombreEvento) VALUES (9411, 'BODA CIVIL')")
        f.EjecutarSqlParam("INSERT INTO CRM (ID, IdEtapa, sNombreEtapa, nPosicion, strCalendarioAsociado) VALUES (9411, 9411, 'CONTACTO 9411', 9411, 'CONTACTOS'), (9412, 9412, 'CONFIRMADO 9412', 9412, 'CONFIRMADOS')")
        f.EjecutarSqlParam("INSERT INTO CRM_Eventos (numID, IdEtapa, nCdCliente, nCdEvento, strNombreCliente, sLugar, fFechaEvento, fFechaEventoFin, numIdUsuario, numIdEspacio) VALUES (9411, 9411, 9411, 9411, 'BODA LOPEZ', 'FINCA', @p0, @p0, 1, 0)", Today.AddDays(40))
        Dim culAnterior = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
        Dim fId = Function() CStr(f.ConsultarSql("SELECT strIdEventoCalendario FROM CRM_Eventos WHERE numID=9411").Rows(0)(0))
        Dim fFichero = Function(sCal As String, sId As String) Path.Combine(sCalendarios, sCal, "events", sId & ".json")
        MostrarPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Try
            ProgramaPrueba.Invocar("modElimiCrearAptGoogleCalen", "CrearEventoGoogle", 9411L)
            Dim sIdAntes = fId()
            Assert.True(File.Exists(fFichero("CONTACTOS", sIdAntes)))

            Dim frm As Object = Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmAltaEventoCRM"))
            frm.nIdEvento = 9411L
            frm.Show()
            Llamar(frm, "frmAltaEventoCRM_Activated", frm, EventArgs.Empty)
            Ctl(frm, "PanelMAIN").Enabled = True
            Ctl(frm, "slueEtapa").EditValue = 9412
            CallByName(Ctl(frm, "cmdGuardar"), "PerformClick", CallType.Method)
            Application.DoEvents()
            frm.Close()
            Dim sIdNuevo = fId()
            Assert.False(File.Exists(fFichero("CONTACTOS", sIdAntes)), String.Join(" | ", lstMensajes))
            Assert.Contains("BODA LOPEZ", File.ReadAllText(fFichero("CONFIRMADOS", sIdNuevo)))

            Dim frmSel = CType(Activator.CreateInstance(ProgramaPrueba.Programa.GetType("frmCRM_II")), Form)
            frmSel.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
            frmSel.Show()
            Application.DoEvents()
            Llamar(frmSel, "LlenaGridGrupos", " AND CRM_Eventos.IdEtapa=9412")
            Dim vista = Ctl(frmSel, "grdGruposView")
            vista.FocusedRowHandle = vista.LocateByValue("numID", 9411)
            Llamar(frmSel, "grdGruposView_KeyDown", vista, New KeyEventArgs(Keys.Delete))
            frmSel.Close()
            Assert.Equal(0, f.ConsultarSql("SELECT numID FROM CRM_Eventos WHERE numID=9411").Rows.Count)
            Assert.False(File.Exists(fFichero("CONFIRMADOS", sIdNuevo)), String.Join(" | ", lstMensajes))
        Finally
            tmr.Stop()
            Threading.Thread.CurrentThread.CurrentCulture = culAnterior
            CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).Hide()
        End Try
    End Sub

    ' factura de venta, pestaña VeriFactu, con la clave de la empresa: Enviar manda la factura al servicio, que la
    ' guarda; enviada otra vez, su estado es Correcta y no se manda de nuevo.
    <Fact>
    Public Sub FacturaSeRegistraEnVeriFactuUnaVez()
        Dim f = programa.Funciones
        Dim sAlmacen = Path.Combine(sCarpeta, "verifactu")
        Ajuste("UrlApiVeriFactu", "http://127.0.0.1:" & Arrancar("dotnet", Stub("VeriFactu") & "{0} """ & sAlmacen & """") & "/verifactu/")
        f.EjecutarSqlParam("UPDATE ConfiguracionGeneral SET memApiVeriFactu=@p0 WHERE Id=1", "clave-de-la-empresa")
        f.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strNif, numCdFormaPago, numTipoIva, strRegiIva) VALUES (9501, 'FACTURADO SL', 'B95000001', 1, 1, 'General')")
        f.EjecutarSqlParam("INSERT INTO Articulos (strReferencia, strDescripcion, numPVP, numCdTipoIva, numCoste) VALUES ('CARPA', 'Carpa', 100, 1, 40)")
        MostrarPrincipal()
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As New frmFacturasClientes()
        Try
            ' Como la cinta: Nuevo, el cliente, una línea y Validar.
            frm.GetType().GetField("bCargarFicheros").SetValue(frm, True)
            frm.MdiParent = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
            frm.Show()
            Application.DoEvents()
            Dim ctlF = Ctl(frm, "CtlFacturasEvento1")
            Pulsar(Ctl(Ctl(ctlF, "CtlBusquedasDoc1"), "nbNuevo"))
            Ctl(ctlF, "TabCabecera").SelectedPageIndex = 0
            If Not Ctl(ctlF, "slueNombre").IsPopupOpen Then Ctl(ctlF, "slueNombre").ShowPopup()
            Ctl(ctlF, "slueViewNombre").FocusedRowHandle = Ctl(ctlF, "slueViewNombre").LocateByValue("numCdCliente", 9501)
            Ctl(ctlF, "slueNombre").ClosePopup()
            Ctl(ctlF, "TabCabecera").SelectedPage = Ctl(ctlF, "TabArticulos")
            Application.DoEvents()
            Ctl(ctlF, "txtReferencia").Text = "CARPA"
            ctlF.InformacionRef("CARPA", False)
            Ctl(ctlF, "txtCantidad").EditValue = 2.0
            Ctl(ctlF, "btnOK").PerformClick()
            Pulsar(Ctl(Ctl(ctlF, "CtlBarraMtoGestion1"), "aceValidar"))
            Application.DoEvents()
            Dim sNum As String = Ctl(ctlF, "txtNumeroDoc")
            Assert.NotEqual("", sNum)
            Llamar(ctlF, "btnEnviarVeriFactu_Click", Nothing, EventArgs.Empty)
            Assert.True(Esperar(Function() lstMensajes.Any(Function(s) s.Contains("Factura enviada correctamente")), 30), String.Join(" | ", lstMensajes))
            Dim sGuardada = File.ReadAllText(Directory.GetFiles(sAlmacen, "*.json").Single())
            Assert.Contains("""numero"": """ & sNum & """", sGuardada)
            Assert.Contains("""nif"": ""B95000001""", sGuardada)
            Assert.Contains("""importe_total"": ""242.00""", sGuardada)
            Llamar(ctlF, "btnEnviarVeriFactu_Click", Nothing, EventArgs.Empty)
            Assert.True(Esperar(Function() lstMensajes.Any(Function(s) s.Contains("ya ha sido enviada")), 30), String.Join(" | ", lstMensajes))
            Assert.Single(Directory.GetFiles(sAlmacen, "*.json"))
            Assert.Equal("Correcta", Ctl(ctlF, "nbEstadoFacturaVF").Caption)
        Finally
            tmr.Stop()
            frm.Close()
            CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form).Hide()
        End Try
    End Sub

    ' Utilidades > Mailing: los clientes marcados reciben un correo (el primero como destinatario, los demás en copia
    ' oculta) con el archivo adjunto; la dirección no válida se lista y no se envía.
    <Fact>
    Public Sub MailingLlegaALosClientesMarcadosConSuAdjunto()
        programa.Funciones.EjecutarSqlParam("INSERT INTO Clientes (numCdCliente, strNombre, strEmail) VALUES (9601, 'MAIL UNO', 'uno@example.com'), (9602, 'MAIL DOS', 'dos@example.com'), (9603, 'MAIL MAL', 'sin-arroba')")
        Dim sBuzon = BuzonSmtp()
        Dim sAdjunto = Path.Combine(sCarpeta, "Catalogo.pdf")
        File.WriteAllText(sAdjunto, "%PDF-1.4 catálogo")
        Dim tmr = ProgramaPrueba.Contestar(DialogResult.Yes, lstMensajes)
        Dim frm As New frmMailingNew()
        Try
            frm.Show()
            Application.DoEvents()
            Llamar(frm, "nbClientes_ElementClick", Nothing, Nothing)
            Dim vista = Ctl(frm, "grdBuscarView")
            For i = 0 To CInt(vista.RowCount) - 1
                If CStr(vista.GetRowCellValue(i, "strNombre")).StartsWith("MAIL ") Then vista.SetRowCellValue(i, "bolSelected", True)
            Next
            Ctl(frm, "txtAsunto").Text = "Novedades de temporada"
            Ctl(frm, "ListBoxControl1").Items.Add(sAdjunto)
            Llamar(frm, "cmdEnvioEmail_Click", Nothing, EventArgs.Empty)
            Assert.Contains("sin-arroba - MAIL MAL", CStr(Ctl(frm, "memNovalidos").Text))
        Finally
            tmr.Stop()
            frm.Close()
        End Try
        Dim sCorreo = File.ReadAllText(Directory.GetFiles(sBuzon).Single())
        Assert.Contains("Subject: Novedades de temporada", sCorreo)
        Assert.Contains("Catalogo.pdf", sCorreo)
        Assert.Contains("dos@example.com", sCorreo.Substring(0, sCorreo.IndexOf(vbLf & vbLf)))
        Assert.DoesNotContain("sin-arroba", sCorreo)
    End Sub
End Class
