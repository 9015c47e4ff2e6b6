Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Design
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.XtraBars.Controls
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSplashScreen

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents cmdTodoMoviDocs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Public WithEvents ToastNotificationsManager1 As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    ''' <summary>
    ''' A tray icon stays drawn until Visible is set to False or the icon is disposed. If the
    ''' process ends without either, Windows leaves a stale icon in the tray until the mouse passes
    ''' over it.
    ''' </summary>
    Public WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents bbiOrignenes As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A standard Windows Forms ComboBox, not a DevExpress editor, so skin changes from the ribbon
    ''' do not restyle it.
    ''' </summary>
    Friend WithEvents cboSelCalendarios As ComboBox
    Friend WithEvents btnFactuSinVtos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnirPdf As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Runs the startup wiring in a fixed order. InitializeComponent creates the controls first, so
    ''' cboSelCalendarios exists when it is handed over below. Show is called inside the
    ''' constructor, so the Load handler runs before New returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' frmPrincipal is pointed at this instance before any of the helper objects are wired, so
        ' the calls and click handlers that reach the main window through it get this window.
        frmPrincipal = Me
        ' The result of CreaFunciones replaces objFunciones. It has to come before the IgualaObj
        ' calls, because each of them receives objFunciones.
        objFunciones = objFunciones.CreaFunciones(objFunciones)
        objFunciones.IgualaObj(objConfiguracion, Me)
        objInformes.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)
        objSuite.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)
        objControles.IgualaObj(objConfiguracion, objFunciones, Me, Conexion)

        objGoogleCalendario.cboCalendarioSeleccionado = cboSelCalendarios
        ' The splash screen is closed just before the main window is shown, so the two are never
        ' on screen together.
        SplashScreenManager.CloseForm()
        frmPrincipal.Show()

    End Sub

    ''' <summary>
    ''' Takes a string and ignores it. Unlike New(), it calls neither InitializeComponent nor any of
    ''' the wiring above.
    ''' </summary>
    Public Sub New(ByVal sTex As String)
    End Sub


#Region "Variables"

#End Region


#Region "Controles-Propiedades"

#End Region


#Region "Eventos del formulario"

    ''' <summary>
    ''' Reads the process's private bytes and shows them on BarEditItem1 after dividing by a fixed
    ''' constant. The / operator yields a Double, so 105,000,000 bytes shows as 10 and 52,500,000
    ''' shows as 5.
    ''' </summary>
    Private Sub TimerMemoria_Tick(sender As Object, e As EventArgs) Handles TimerMemoria.Tick
        Dim objProcess As Process = Process.GetCurrentProcess()
        Dim ProcessUsedMemory As Long

        ' Obtén la memoria utilizada por la aplicación
        ProcessUsedMemory = objProcess.PrivateMemorySize64

        BarEditItem1.EditValue = ProcessUsedMemory / 10500000

    End Sub

    ''' <summary>
    ''' The memory trim runs on the timer's own interval, with no window opened.
    ''' </summary>
    Private Sub TimerGC_Tick(sender As Object, e As EventArgs) Handles TimerGC.Tick
        ' En lugar de abrir un formulario, llamamos directamente al procedimiento RecolectorCG
        RecolectorCG()
    End Sub

    ''' <summary>
    ''' Forces collections and asks Windows to trim the working set. The before and after figures go
    ''' only to debug output, and nothing here changes state the rest of the form reads.
    ''' </summary>
    Private Sub RecolectorCG()
        ' Obtiene el uso de memoria inicial al llamar GC.Collect() para detallar cuanta memoria se libera 
        Dim initialMem As Long = GC.GetTotalMemory(False)

        ' Forzar la recolección de basura expresamente
        GC.Collect()
        ' The second Collect reclaims objects whose finalizers have just run, because the first
        ' pass can only queue them.
        GC.WaitForPendingFinalizers()
        GC.Collect()

        ' Puedes intentar llamar a la API de Win32 SetProcessWorkingSetSize para forzar que el proceso .NET devuelva memoria al sistema
        Try
            Dim proc As Process = Process.GetCurrentProcess()
            ' Passing -1 for both sizes asks Windows to trim the working set as far as it can. Any
            ' exception, such as a denied permission, is swallowed so the timer keeps running.
            SetProcessWorkingSetSize(proc.Handle, -1, -1)
        Catch ex As Exception
            ' Excepciones posibles si el usuario no tiene permiso para alterar la memoria 
        End Try

        ' Opcionalmente, llama nuevamente
        Try
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' The repeated trim is made only on the NT platform family. Failures are ignored here
            ' as well.
            If (Environment.OSVersion.Platform = PlatformID.Win32NT) Then
                SetProcessWorkingSetSize(Process.GetCurrentProcess().Handle, -1, -1)
            End If
        Catch ex As Exception

        End Try


        ' Obtiene el uso final de memoria y muestra la diferencia (debug)
        Dim finalMem As Long = GC.GetTotalMemory(True)
        ' GetTotalMemory(True) forces one more collection before measuring, so the after figure
        ' reflects a fully collected heap.
        Debug.WriteLine($"Memoria antes: {initialMem}, Memoria después: {finalMem}")
    End Sub

    ''' <summary>
    ''' Changes both the formatting culture and the UI resource culture, but only for the calling
    ''' thread. Controls that already exist keep their text, which is why Load translates the ribbon
    ''' separately afterwards.
    ''' </summary>
    Public Sub CambiarIdioma(ByVal cultureName As String)
        Try
            Dim culture As New CultureInfo(cultureName)
            Thread.CurrentThread.CurrentCulture = culture
            Thread.CurrentThread.CurrentUICulture = culture
        Catch ex As CultureNotFoundException
            ' On an unknown culture name, the user sees a message and both thread cultures stay as
            ' they were.
            objMsgBoxVoz.Show("La cultura especificada no es válida.", False, False, False, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Startup sequence. The ribbon is hidden, the update check runs, and if the versions differ
    ''' the updater runs and Load may stop there. Otherwise the database connection dialog, form
    ''' initialisation, language and ribbon visibility follow, and the icon is set last.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Permite ocultar el ribbon desde el inicio ya que si hay que actualizar se oculta
        Me.RibbonControl1.Visible = False

        ' Minimiza el Ribbon al cargar la aplicación y lo anula hasta cargar el Ribbon
        Me.RibbonControl1.Minimized = True

        'Activo todos los skin del ExpressXTra de devexpress
        DevExpress.Skins.SkinManager.EnableFormSkins()

        Dim sFile As String
        Dim objBarraMemoria As RepositoryItemProgressBar

        Try
            ' Download failures are ignored. The read below then uses whatever copy of the file is
            ' already in that folder, and if there is none the StreamReader throws out of Load.
            DescargarArchivo("ftp://actualizaciones%40actualizaciones.example@" & My.Settings.ServidorFTPActualizaciones & "/ActualizacionGP4/VersionGP4.ini", "actualizaciones@actualizaciones.example", "<FTP_PASSWORD>", "C:\Temp")

        Catch generatedExceptionName As System.Exception


        End Try

        Dim sLin1, fecha1, fechaex As String

        sFile = "C:\Temp\VersionGP4.ini"

        Using sr As New StreamReader(sFile)
            ' Only the first line is used as the server version. An empty file gives Nothing,
            ' which VB compares as an empty string, so it never equals the exe version and the
            ' update branch runs.
            sLin1 = sr.ReadLine()
            sr.Close()
        End Using

        fecha1 = sLin1

        Dim fs As Object
        fs = CreateObject("Scripting.FileSystemObject")

        fechaex = fs.GetFileVersion(Application.StartupPath & "\TorraLio.exe")


        If fecha1 <> fechaex Then
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, "Sharpness")

            ' Hay una nueva version: se descarga la actualizacion. Color de fondo de las MDI
            frmPrincipal.documentManager.View.Appearance.BackColor = Color.DimGray

            PanelControl1.BackColor = Color.Black

            ' Actualizar
            Dim fActu As New frmDescargarActu()
            ' Once the updater returns, bRibonNoVisible decides whether Load stops here. If it
            ' stops, no database connection is made and the ribbon stays hidden.
            fActu.DescargarActu()

            ' Abortamos el enlace a datos y el Ribbon. El bucle de espera no llega a continuar
            If bRibonNoVisible Then Exit Sub

        End If


        'Conexion al servidor con la base de datos
        Using Form2 = New frmConexion
            ' Using disposes the connection dialog as soon as DoShow2 returns.
            Form2.DoShow2()

        End Using

        ' Llamada a modulo y Llamada a función para enlazrar objeto
        objFunciones.InicializaForm(Me, "")

        ' The language is applied only when the user configuration names one. In that case the
        ' ribbon captions, which already exist, are translated explicitly after the culture
        ' change.
        If Not String.IsNullOrEmpty(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado) Then
            ' Seleccion de idiuoma 
            CambiarIdioma(objConfiguracion.struConfiUsuarios.IdiomaSeleccionado)
            ' Seleccion de idiuoma 
            objFunciones.TraducirElementosRibbon(RibbonControl1)

        End If

        ' Mostramos el ribbon ya que estaba oculto
        Me.RibbonControl1.Visible = True

        'Establecer la dirrección de la imagen del fondo del formulario principal
        Try
            ' Loads the image column of the ConfiguracionGeneral row with Id 1 as the background.
            ' Any failure leaves the default background.
            frmPrincipal.BackgroundImage = objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id", "1", Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Imagen, "", False, Nothing)
        Catch ex As Exception
        End Try

        ' Barra de progreso controlando la memoria del programa
        Dim progressBarRepositoryItem As New RepositoryItemProgressBar With {
            .Minimum = 0,
            .Maximum = 800000000
        }
        progressBarRepositoryItem.ShowTitle = False

        objBarraMemoria = progressBarRepositoryItem

        ' Only the second Case makes rpgMenuHisto visible. The first Case and Case Else
        ' deliberately change nothing, so every other company keeps the designer's visibility.
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            Case "B03507647", "B54590831"
            Case "B59195396", "B97999361"
                rpgMenuHisto.Visible = True

            Case Else


        End Select

        ' AJUSTE DE ICONOS DE CINTA DE OPCIONES SEGUN PARAMETROS DE CONFIGURACION DE EMPRESAS
        ' --------------------------------------------------------------------------------------
        '  SI SE USA EAN
        If objConfiguracion.struConfiGeneral.UtilEan = False Then

            ' Without EAN use, these five buttons get Never, which removes them from the ribbon
            ' entirely. btnEan stays and branches on the same flag when clicked.
            btnDevolMasiva.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnTraspasoEntreAlm.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnEventosActivos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnInventario.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnEnRevision.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If

        ' SI SE USA MULTI ALMACEN
        If objConfiguracion.struConfiGeneral.bMultiAlmacen = False Then

            ' In a single-warehouse setup, the warehouse maintenance button is removed.
            btnAlmacenes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If


        ' ESTABLECE EL ICONO DE LA APLICACIÓN
        ' --------------------------------------------------------------------------------------

        Dim sRutaIcono As String = System.IO.Path.Combine(Application.StartupPath, "", "IconoR.ico") ' ruta al archivo .ico
        ' The icon is read from IconoR.ico next to the executable. The empty middle segment adds
        ' nothing to the path. A missing file makes the Icon constructor throw at the very end of
        ' Load.
        Dim objICONSP As New Icon(sRutaIcono)

        Me.Icon = objICONSP

    End Sub

    ''' <summary>
    ''' Every time the form gains focus, a full blocking collection runs, so frequent focus changes
    ''' repeat this cost.
    ''' </summary>
    Private Sub frmMain_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        ' Fuerza la recolección de basura
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()
        System.GC.Collect()
    End Sub


    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' When the main window is minimized, every open form whose Tag is "MINIMIZAR" is minimized
        ' with it. Forms with any other Tag, or none, are left as they are.
        If Me.IsWindowMinimized = True Then
            Dim frm As Form
            For Each frm In Application.OpenForms
                If frm.Tag = "MINIMIZAR" Then
                    frm.WindowState = FormWindowState.Minimized
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' While bCerrarSinPregunta is set, each activation hides the ribbon and fills the window with
    ''' PanelActu, showing the release notes document in draft view.
    ''' </summary>
    Private Sub frmMain_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If bCerrarSinPregunta = True Then
            frmPrincipal.RibbonControl1.Visible = False
            frmPrincipal.PanelActu.Dock = DockStyle.Fill
            ' Llamada al procedimiento para cargar las novedades en el control DocNovedades
            Try
                ' A missing or unreadable document is ignored, and the panel is still shown,
                ' empty.
                DocNovedades.LoadDocument("C:\Temp\NovedadesGP4.docx")
                DocNovedades.ActiveViewType = RichEditViewType.Draft


            Catch ex As Exception
            End Try
            ' DoEvents lets the loaded document and the docked panel paint before the panel is
            ' made visible.
            Application.DoEvents()
            frmPrincipal.PanelActu.Visible = True
        End If


    End Sub

#End Region


#Region "Cerrar el formulario"

    ''' <summary>
    ''' Closing is refused while other named forms are open. Otherwise the user confirms, unless
    ''' bCerrarSinPregunta is set. The session end is logged, every lock is removed, and the window
    ''' geometry is saved for the next start.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim iFormAbiertos As Integer

        For i = 0 To Application.OpenForms.Count - 1
            ' Forms with an empty Name are not counted, and neither is this window. One open
            ' customer form gives a count of 1 and blocks closing.
            If Application.OpenForms.Item(i).Name <> "" Then
                If Application.OpenForms.Item(i).Name <> "frmMain" Then
                    iFormAbiertos += 1
                End If
            End If
        Next i

        If iFormAbiertos >= 1 Then
            objMsgBoxVoz.Show("Imposible finalizar la aplicación. Debe cerrar las ventanas abiertas.", False, False, False, "", "")
            bCancelar = True
            e.Cancel = True

            ' Closes the wait form, since the close attempt may have come while one was showing.
            CerrarFrmEspere()

        Else
            ' With bCerrarSinPregunta set, the form closes at once. The logging, lock removal and
            ' geometry save below are skipped.
            If bCerrarSinPregunta = True Then Exit Sub

            Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Finalizar la Aplicación?", False, True, False, "", "")
            ' Answering No cancels the close, and nothing is logged or saved.
            If nRespuesta = vbNo Then
                e.Cancel = True
                Exit Sub
            End If
            ' Nuevo Registro incidencia tipo TICKET 
            '--------------------------------------------------
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CONEXIÓN", "", "Finalización de Sesión de TorraLio")
            '--------------------------------------------------

            objBloqueos.EliminaTodosLosbloqueos()
            ' Saves the current geometry for this user. Left 100, Height 700, Width 1200, Top 50
            ' and user 3 build "UPDATE ConfiguracionUsuarios SET nLe=100, nHe=700, nWi=1200,
            ' nTo=50 WHERE numIdUsuario=3".
            objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET nLe=" & Me.Left & ", nHe=" & Me.Height & ", nWi=" & Me.Width & ", nTo=" & Me.Top & " WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Goes through the normal Closing handler, so the open-window check and the confirmation still
    ''' apply.
    ''' </summary>
    Sub Cerrar()
        Me.Close()
    End Sub
#End Region


#Region "Botones del formulario"

#Region "Módulo Clientes"

    ''' <summary>
    ''' The same pattern as the other module buttons. The wait form covers the first Show, is
    ''' closed, and focus is requested last so the module window ends up active.
    ''' </summary>
    Private Sub brnClientes_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClientes.ItemClick
        AbrirFrmEspereConBloqueo()
        frmClientes.MdiParent = Me
        frmClientes.Show()
        CerrarFrmEspereConBloqueo()
        frmClientes.Focus()
    End Sub

    Private Sub btnProveedores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProveedores.ItemClick
        AbrirFrmEspereConBloqueo()
        frmProveedores.MdiParent = Me
        frmProveedores.Show()
        CerrarFrmEspereConBloqueo()
        frmProveedores.Focus()
    End Sub

    Private Sub btnOperarios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOperarios.ItemClick
        AbrirFrmEspereConBloqueo()
        frmOperarios.MdiParent = Me
        frmOperarios.Show()
        CerrarFrmEspereConBloqueo()
        frmOperarios.Focus()
    End Sub

    Private Sub btnTransportistas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransportistas.ItemClick
        AbrirFrmEspereConBloqueo()
        frmTransportistas.MdiParent = Me
        frmTransportistas.Show()
        CerrarFrmEspereConBloqueo()
        frmTransportistas.Focus()
    End Sub

    Private Sub btnRepresentantes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRepresentantes.ItemClick
        AbrirFrmEspereConBloqueo()
        frmRepresentantes.MdiParent = Me
        frmRepresentantes.Show()
        CerrarFrmEspereConBloqueo()
        frmRepresentantes.Focus()
    End Sub

    Private Sub btnAlmacenes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlmacenes.ItemClick
        Dim formula As New frmAuxiliar With {
            .sTabla = "Almacenes"
        }
        formula.ShowDialog()
        formula.Focus()

    End Sub

    Private Sub btnCodPostal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCodPostal.ItemClick
        Dim formcopo As New frmAuxiliar With {
            .sTabla = "CodPos"
        }
        formcopo.ShowDialog()
    End Sub


    Private Sub btnClasificacion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClasificacion.ItemClick
        Dim formclasi As New frmAuxiliar With {
            .sTabla = "ClasificaCli"
        }
        formclasi.ShowDialog()
    End Sub

    Private Sub btnGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGrupos.ItemClick
        Dim formgrupo As New frmAuxiliar With {
            .sTabla = "Grupos"
        }
        formgrupo.ShowDialog()
    End Sub


    Private Sub btnSeriesFac_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSeriesFac.ItemClick
        Dim formserie As New frmAuxiliar With {
            .sTabla = "SeriesCli"
        }
        formserie.ShowDialog()
    End Sub

    Private Sub btnTiposClientes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTiposClientes.ItemClick
        Dim formTipCli As New frmAuxiliar With {
            .sTabla = "TiposCliPro"
        }
        formTipCli.ShowDialog()
    End Sub

    Private Sub btnTecnicos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTecnicos.ItemClick
        Dim formTecn As New frmAuxiliar With {
            .sTabla = "Tecnicos"
        }
        formTecn.ShowDialog()
    End Sub

    Private Sub btnPartEstad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPartEstad.ItemClick
        Dim formPartEst As New frmAuxiliar With {
            .sTabla = "PartEstad"
        }
        formPartEst.ShowDialog()
    End Sub
#End Region

#Region "Formulario de Artículo EAN y  Existencias"


    Private Sub btnCoef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCoef.ItemClick
        Dim formcoef As New frmAuxiliar With {
            .sTabla = "Coeficientes"
        }
        formcoef.ShowDialog()
    End Sub
    ''' <summary>
    ''' With EAN control on, the EAN warehouse form opens and its references are loaded after Show,
    ''' once the form has loaded. Otherwise the plain warehouse form opens. Here focus is requested
    ''' before the wait form closes.
    ''' </summary>
    Private Sub btnEan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEan.ItemClick
        AbrirFrmEspereConBloqueo()
        '-----------------------------------------

        If objConfiguracion.struConfiGeneral.UtilEan = True Then ' Control por códigos Ean de Proveeedores con reubicación.

            frmAlmacenEAN2.MdiParent = Me
            frmAlmacenEAN2.Show()

            frmAlmacenEAN2.CargarEanReferencia(False)

            frmAlmacenEAN2.Focus()

        Else

            frmAlmacen.MdiParent = Me
            frmAlmacen.Show()

            frmAlmacen.Focus()

        End If
        '-------------------------------------
        CerrarFrmEspereConBloqueo()
    End Sub

    Private Sub btnArticulos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArticulos.ItemClick
        ' Returns without doing anything when the clicked item reported in e.Item is not
        ' btnArticulos itself.
        If e.Item IsNot btnArticulos Then
            Exit Sub
        End If

        AbrirFrmEspereConBloqueo()
        frmArticulos.MdiParent = Me
        frmArticulos.Show()
        CerrarFrmEspereConBloqueo()
        frmArticulos.Focus()
    End Sub
    Private Sub btnTraspasoEntreAlm_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTraspasoEntreAlm.ItemClick
        ' A new instance on each click, shown modally, so the main window is blocked until it
        ' closes.
        Dim form2 As frmIntercambioAlma = New frmIntercambioAlma()
        form2.ShowDialog()
    End Sub

#End Region


#Region "Familias y Subgrupos de Referencias"
    Private Sub btnSubFamilias_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSubFamilias.ItemClick
        Dim formSubFam As New frmAuxiliar With {
            .sTabla = "SubFamilias"
        }
        formSubFam.ShowDialog()
    End Sub

    Private Sub btnFamSubFam_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFamilias.ItemClick
        ' Using disposes the dialog once it has closed.
        Using mtinst As New frmAuxiliar()
            mtinst.sTabla = "Familias"
            mtinst.ShowDialog()
            mtinst.Dispose()
        End Using

    End Sub

    Private Sub btnGruposRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGruposRef.ItemClick
        Dim formSubGruposR As New frmAuxiliar With {
            .sTabla = "GrupoRef"
        }
        formSubGruposR.ShowDialog()
    End Sub

    Private Sub btnSubGruposRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSubGruposRef.ItemClick
        Dim formSubGruposR As New frmAuxiliar With {
            .sTabla = "SubGrupoRef"
        }
        formSubGruposR.ShowDialog()
    End Sub

#Region "Formiulario de Lotes, Agrupaciones y Disponibilidades"

    Private Sub btnLotes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLotes.ItemClick
        frmLotes.MdiParent = Me
        frmLotes.Show()
    End Sub

    Private Sub btnAgrupaciones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAgrupaciones.ItemClick
        frmAgrupaciones.MdiParent = Me
        frmAgrupaciones.Show()
    End Sub

    Private Sub btnDisponibilidad_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDisponibilidad.ItemClick
        frmDisponibilidadMultiAlmacen.MdiParent = Me
        ' LabelControl7 is hidden before every Show, because the same instance is reused and could
        ' otherwise keep a state set elsewhere.
        frmDisponibilidadMultiAlmacen.LabelControl7.Visible = False

        frmDisponibilidadMultiAlmacen.Show()
    End Sub
#End Region

#End Region


#Region "Módulo Grupo Alquileres"


    Private Sub btnAvisosAlquileres_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAvisosAlquileres.ItemClick

        AbrirFrmEspereConBloqueo()
        ' Parented to frmPrincipal rather than Me, matching the document modules.
        frmAvisosAlquilerNEW.MdiParent = frmPrincipal
        frmAvisosAlquilerNEW.Show()

        CerrarFrmEspereConBloqueo()

        frmAvisosAlquilerNEW.Focus()

    End Sub


#End Region

#Region "Módulo Inventario de Estanterias"

    Private Sub btnEnRevision_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEnRevision.ItemClick
        ' Modal and created anew on each click, like the other EAN entry screens.
        Dim formAlq As New frmOrdenCargaEANRevision

        formAlq.ShowDialog()
    End Sub
#End Region


#Region "Módulo Gestión de Transporte"
    Private Sub BtnAvisosEnvioSat_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAvisosEnvioSat.ItemClick

        Dim formAlq As New frmEntradaEanSat

        formAlq.ShowDialog()
    End Sub

#End Region

#Region "Módulo Grupo SAT. Servicio de Asistencia Técnica"

    ''' <summary>
    ''' Same open pattern as the master-data modules: the wait form is closed before focus is
    ''' requested.
    ''' </summary>
    Private Sub btnOrdenRepar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrdenRepar.ItemClick
        AbrirFrmEspereConBloqueo()
        frmSAT.MdiParent = Me
        frmSAT.Show()
        CerrarFrmEspereConBloqueo()
        frmSAT.Focus()
    End Sub
#End Region

#End Region


#Region "Timer"

#End Region


#Region "Opciones de diferentes skin"

#End Region


#Region "Procedimientos Locales"

#End Region

End Class
