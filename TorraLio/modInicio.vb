' Central startup module that holds the application-wide shared state: the SQL Server connection
' and command, the helper objects every form uses, the main form and the loaded configuration.
' ExecuteSqlConSqlDependency and StopSqlDependency manage SQL Server query notifications, using
' bstart to remember whether the listener is running. The wait-overlay routines show and close a
' single DevExpress overlay over frmPrincipal, and the handle is kept in Overlay between the open
' and close calls. CargarUsuario and CargarConfiguracionGeneral copy one database row each into
' objConfiguracion, and other routines read those values afterwards. The remaining routines fill a
' dialog form's fields from their parameters and show it modally.
Imports Funciones
Imports Informes
Imports DevExpress.XtraEditors
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.Utils.Svg
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Services
Imports DevExpress.XtraBars.ToastNotifications
Imports DevExpress.XtraSplashScreen
Imports System.Data.SqlClient


Module modInicio

    ''' <summary>
    ''' Fixed database schema version string exposed to the rest of the program.
    ''' </summary>
    Public Const strVersionBD As String = "0.0.9.5"
    Public sConexionString As String
    Public dr As SqlDataReader
    Public sProvider As String
    Public clsColorearRejilla As clsEventosBANDEDGRID
    Public clsColorearRejillaGrid As clsEventosGRIDVIEW
    Public bCerrarSinPregunta As Boolean
    Public bNuevoDocumento As Boolean
    Public bUtilizadoFacDePre As Boolean
    ''' <summary>
    ''' True once SqlDependency.Start has succeeded for sConexionString; StopSqlDependency resets it
    ''' so the next notification request starts the listener again.
    ''' </summary>
    Public bstart As Boolean
    ''' <summary>
    ''' Set to True between AbrirFrmEspereConBloqueo and CerrarFrmEspereConBloqueo, while the other
    ''' open forms are disabled.
    ''' </summary>
    Public bNoActivatedForm As Boolean
    Private notificationsTimer As System.Windows.Forms.Timer
    Private alertControl As DevExpress.XtraBars.Alerter.AlertControl

    ''' <summary>
    ''' Win32 declaration of the kernel32 routine that sets a process's minimum and maximum
    ''' working-set sizes.
    ''' </summary>
    Public Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal procHandle As IntPtr, ByVal min As Integer, ByVal max As Integer) As Boolean

    ''' <summary>
    ''' Single shared connection; ExecuteSqlConSqlDependency builds its commands on it and opens it
    ''' if needed, leaving it open afterwards.
    ''' </summary>
    Public Conexion As New SqlConnection()
    Public cmd As New SqlCommand()
    Public sqlIni As SqlDbConfi
    Public sRutaExeGESinPRO As String = Application.StartupPath
    ''' <summary>
    ''' The main form is created when the module is first used; the wait overlays are drawn over
    ''' this instance.
    ''' </summary>
    Public frmPrincipal As New frmMain("")
    Public objFunciones As New clsFunciones()
    Public objBloqueos As New clsBloqueosvr()
    Public objDesignerGridBand As New clsDesignerGridBand()
    Public objControlcambios As New clsControlCambios()
    Public objSuite As New clsSuite()
    Public objInformes As New clsInformes()
    Public objControles As New Controles.clsControles()
    Public objSlueGrid As New clsSlueGrid()
    Public objMsgBoxVoz As New clsMsgBoxVoz()
    Public objConfiguracion As New Configuraciones()
    Public objDisponibilidad As New clsDisponibilidad()
    Public objOrdenCarga As New clsOrdenCarga()
    Public objGoogleCalendario As New clsGestionCalendarioGoogle()
    Public objGoogleDrive As New clsGoogleDriveClass()
    ''' <summary>
    ''' Holds only one overlay handle at a time, so each open call should be paired with its
    ''' matching close call.
    ''' </summary>
    Public Overlay As IOverlaySplashScreenHandle = Nothing
    Public objBuscarGridSearchControl As New clsBuscarGridSearchControl()
    Public objAvisosAlquiler As New clsAvisosAlquiler()
    Public objEnviarEmails As New clsEnvioEmails()
    ''' <summary>
    ''' Folder "Imagenes" under the executable's startup folder.
    ''' </summary>
    Public RutaRecursos As String = IO.Path.Combine(Application.StartupPath, "Imagenes")
    Private notificationManager As New ToastNotificationsManager()

    ''' <summary>
    ''' Runs lSql once to register a query-notification subscription and returns the SqlDependency
    ''' for the caller to attach its OnChange handler to; returns Nothing when the client permission
    ''' demand fails.
    ''' </summary>
    Public Function ExecuteSqlConSqlDependency(ByVal lSql As String) As SqlDependency
        Dim dependencia As SqlDependency = Nothing
        If DoesUserHavePermission() Then
            ' The notification listener is started only once per connection string; bstart
            ' prevents repeated Start calls.
            If Not bstart Then
                Try
                    SqlDependency.Start(sConexionString)
                    bstart = True
                Catch ex As Exception
                    ' Doubles any closing bracket so the name can sit inside [ ]; for example a
                    ' database named a]b becomes [a]]b].
                    Dim sNombreBD As String = Replace(sqlIni.DbName, "]", "]]")
                    ' If Start fails, this script gives the database a new Service Broker, creates
                    ' a queue and service for query notifications, grants subscription rights to
                    ' guest and enables the broker, then Start is retried below without a further
                    ' catch, so a second failure propagates to the caller.
                    objFunciones.ExecuteSql("USE [" & sNombreBD & "];" & vbCrLf &
                                            "                                    ALTER DATABASE [" & sNombreBD & "] SET NEW_BROKER;" & vbCrLf &
                                            "                                    CREATE QUEUE NameChangeQueue;" & vbCrLf &
                                            "                                    CREATE SERVICE NameChangeService ON QUEUE NameChangeQueue ([http://schemas.microsoft.com/SQL/Notifications/PostQueryNotification]);" & vbCrLf &
                                            "                                    GRANT SUBSCRIBE QUERY NOTIFICATIONS TO guest;" & vbCrLf &
                                            "                                    ALTER DATABASE [" & sNombreBD & "] SET ENABLE_BROKER;", False, Nothing)
                    SqlDependency.Start(sConexionString)
                    bstart = True
                End Try
            End If
            Using comando As SqlCommand = Conexion.CreateCommand()
                comando.CommandType = CommandType.Text
                comando.CommandText = lSql
                ' Clears any earlier notification request; the SqlDependency constructor on the
                ' next line attaches its own request to this command.
                comando.Notification = Nothing
                ' The dependency must be bound before the command runs, because the subscription
                ' is registered when the query executes.
                Dim nuevaDependencia As New SqlDependency(comando)
                If Not comando.Connection.State = ConnectionState.Open Then comando.Connection.Open()
                Try
                    ' Only the execution matters here; the reader is disposed at once without
                    ' reading rows, which is enough to register the subscription.
                    Using comando.ExecuteReader()
                    End Using
                Catch ex As Exception
                    Throw
                End Try
                ' The dependency is assigned only after the query has run without error; any
                ' exception is rethrown to the caller.
                dependencia = nuevaDependencia
            End Using
        End If
        Return dependencia
    End Function

    ''' <summary>
    ''' Stops the listener only if this module started it, then clears bstart.
    ''' </summary>
    Public Sub StopSqlDependency()
        If bstart Then
            SqlDependency.Stop(sConexionString)
            bstart = False
        End If
    End Sub

    ''' <summary>
    ''' Demands unrestricted SqlClient permission through code access security and turns any
    ''' exception into False instead of letting it propagate.
    ''' </summary>
    Private Function DoesUserHavePermission() As Boolean
        Dim bPermiso As Boolean
        Try
            Dim permiso As New SqlClientPermission(Security.Permissions.PermissionState.Unrestricted)
            permiso.Demand()
            bPermiso = True
        Catch ex As Exception
            bPermiso = False
        End Try
        Return bPermiso
    End Function

    ''' <summary>
    ''' Returns True on every call without checking anything.
    ''' </summary>
    Public Function ControlLicencia() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Strips separators, brackets, ñ/Ñ, the plus sign and ASCII letters from the number, prefixes
    ''' it with 34 and opens the resulting WhatsApp send link; an empty string does nothing.
    ''' </summary>
    Public Sub EnviarWhatsappWeb(ByVal sMovil As String)
        If sMovil = "" Then Exit Sub
        Dim sNumero As String = sMovil
        sNumero = Replace(sNumero, " ", "")
        sNumero = Replace(sNumero, "-", "")
        sNumero = Replace(sNumero, "/", "")
        sNumero = Replace(sNumero, ".", "")
        sNumero = Replace(sNumero, "(", "")
        sNumero = Replace(sNumero, ")", "")
        sNumero = Replace(sNumero, "ñ", "")
        sNumero = Replace(sNumero, "Ñ", "")
        sNumero = Replace(sNumero, "+", "")
        ' Codes 65–90 are A–Z and 97–122 are a–z, so every unaccented ASCII letter is removed;
        ' accented letters other than ñ/Ñ remain.
        For nLetra As Integer = 65 To 90
            sNumero = Replace(sNumero, CStr(Chr(nLetra)), "")
        Next
        For nLetra As Integer = 97 To 122
            sNumero = Replace(sNumero, CStr(Chr(nLetra)), "")
        Next
        sNumero = "https://api.whatsapp.com/send?phone=34" & sNumero
        ' Passes the URL to Process.Start, which opens it with the handler the system has
        ' registered for it.
        Process.Start(sNumero)
    End Sub

    ''' <summary>
    ''' Shows the overlay without blocking input on other forms; the handle goes to Overlay for
    ''' CerrarFrmEspere.
    ''' </summary>
    Public Sub AbrirFrmEspere()
        Overlay = AbrirFrmWait()
    End Sub

    Public Sub CerrarFrmEspere()
        CerrarFrmWait(Overlay)
    End Sub

    ''' <summary>
    ''' Disables every open form except the one named "frmMain", then shows the overlay;
    ''' CerrarFrmEspereConBloqueo undoes both steps.
    ''' </summary>
    Public Sub AbrirFrmEspereConBloqueo()
        bNoActivatedForm = True
        ' Forms are matched by their Name property, so only a form whose Name is exactly "frmMain"
        ' stays enabled.
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "frmMain" Then Application.OpenForms(i).Enabled = False
        Next
        ' Lets pending window messages run so the disabled state takes effect before the overlay
        ' appears.
        Application.DoEvents()
        Overlay = AbrirFrmWait()
    End Sub

    ''' <summary>
    ''' Closes the overlay first, then re-enables every open form other than "frmMain", including
    ''' any form that was opened while the lock was on.
    ''' </summary>
    Public Sub CerrarFrmEspereConBloqueo()
        CerrarFrmWait(Overlay)
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "frmMain" Then Application.OpenForms(i).Enabled = True
        Next
        bNoActivatedForm = False
    End Sub

    ''' <summary>
    ''' Shows an overlay over frmPrincipal; it uses the user's configured wait image when
    ''' RutaImagenEspera is set and the plain overlay otherwise.
    ''' </summary>
    Private Function AbrirFrmWait() As Object
        If objConfiguracion.struConfiUsuarios.RutaImagenEspera <> "" Then
            Dim sRutaImagen As String = objConfiguracion.struConfiUsuarios.RutaImagenEspera
            Dim imgEspera As Image
            ' Opening with FileMode.Open throws if the configured file does not exist, and the
            ' exception passes to the caller of the open routine.
            Using fsImagen As New IO.FileStream(sRutaImagen, IO.FileMode.Open)
                imgEspera = Image.FromStream(fsImagen)
            End Using
            ' Both branches pass the same 0.7 as the fifth OverlayWindowOptions argument; the only
            ' difference is the image.
            Dim opcionesImagen As New OverlayWindowOptions(, , , , 0.7, imgEspera)
            ' SplashScreenManager.ShowOverlayForm returns the handle that must later be given to
            ' CloseOverlayForm.
            Dim handleImagen As IOverlaySplashScreenHandle = SplashScreenManager.ShowOverlayForm(frmPrincipal, opcionesImagen)
            Return handleImagen
        Else
            Dim opciones As New OverlayWindowOptions(, , , , 0.7)
            Dim handle As IOverlaySplashScreenHandle = SplashScreenManager.ShowOverlayForm(frmPrincipal, opciones)
            Return handle
        End If
    End Function

    ''' <summary>
    ''' Null-safe close: a Nothing handle, for example when no overlay was ever opened, is ignored;
    ''' it always returns Nothing.
    ''' </summary>
    Private Function CerrarFrmWait(ByVal handle As IOverlaySplashScreenHandle) As Object
        If handle IsNot Nothing Then
            SplashScreenManager.CloseOverlayForm(handle)
            ' After closing, the handle is also disposed, so the same handle must not be closed a
            ' second time.
            CType(handle, IDisposable).Dispose()
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Copies every parameter into the banks form, passes the calling form as frmQueMeLlama and
    ''' shows the form modally; control returns only when that form closes.
    ''' </summary>
    Public Sub CargarBancos(ByVal sTabla As String, ByVal Id As String, ByVal nId As Long, ByVal sTipoInciden As String, ByVal sNomRegistro As String, ByVal sArticulo As String, ByVal nCodigo As Long, ByVal sNombre As String, ByVal sFiltro As String, ByVal frmQueLlama As Object, ByVal sCuentaContable As String)
        Dim frmBanco As New frmBancos()
        frmBanco.sNomTabla = sTabla
        frmBanco.nIdTabla = Id
        frmBanco.sTipoDocInciden = sTipoInciden
        frmBanco.sNombreDelRegistro = sNomRegistro
        frmBanco.nCodigo = nCodigo
        frmBanco.nId = nId
        frmBanco.sNombre = sNombre
        frmBanco.sFiltro = sFiltro
        frmBanco.sEl_La = sArticulo
        frmBanco.frmQueMeLlama = frmQueLlama
        frmBanco.sCuentaContable = sCuentaContable
        ' ShowDialog blocks here, so any changes the form makes are complete when CargarBancos
        ' returns.
        frmBanco.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern as CargarBancos for the addresses form, except that two values are also placed
    ''' in control Tag properties.
    ''' </summary>
    Public Sub CargarDomicilios(ByVal sTabla As String, ByVal Id As String, ByVal nId As Long, ByVal sTipoInciden As String, ByVal sNomRegistro As String, ByVal sArticulo As String, ByVal nCodigo As Long, ByVal sNombre As String, ByVal sFiltro As String, ByVal sIdCodigo As String, ByVal frmQueLlama As Object)
        Dim frmDomicilio As New frmDomicilios()
        frmDomicilio.sNomTabla = sTabla
        frmDomicilio.nIdTabla = Id
        frmDomicilio.sTipoDocInciden = sTipoInciden
        frmDomicilio.sNombreDelRegistro = sNomRegistro
        frmDomicilio.nCodigo = nCodigo
        frmDomicilio.nId = nId
        ' Id is stored both in nIdTabla and in the Tag of txtnId.
        frmDomicilio.txtnId.Tag = Id
        frmDomicilio.sNombre = sNombre
        frmDomicilio.sFiltro = sFiltro
        frmDomicilio.sEl_La = sArticulo
        ' sIdCodigo is passed to the form only through the Tag of txtCodigo.
        frmDomicilio.txtCodigo.Tag = sIdCodigo
        frmDomicilio.frmQueMeLlama = frmQueLlama
        frmDomicilio.ShowDialog()
    End Sub

    ''' <summary>
    ''' Prepares and shows the e-invoice form modally for one document, identified by number, type,
    ''' table and field names, client and address ids.
    ''' </summary>
    Public Sub CargaEF_Efactura(ByVal sNumDoc As String, ByVal nCodigo As Long, ByVal sTipoDoc As String, ByVal sTabla As String, ByVal sNombreCampo As String, ByVal sNombreCampoTotal As String, ByVal nCdCliente As Long, ByVal nIdDomi As Long, ByVal sBancoRemesa As String)
        Dim frmEfactura As New frmEF_Efactura()
        ' A non-empty IBAN is looked up through objFunciones.Vinculo in BancosRemesas using the
        ' numID and strIBAN fields; when it is empty, nIdBancoRemesa keeps the form's own value.
        If sBancoRemesa <> "" Then frmEfactura.nIdBancoRemesa = objFunciones.Vinculo("BancosRemesas", "numID", "strIBAN", sBancoRemesa, NumTipoDato.Texto, NumTipoDato.Numerico, "", False, Nothing)
        frmEfactura.sNumDocumento = sNumDoc
        frmEfactura.numCdCliente = nCdCliente
        frmEfactura.nIdDomicilio = nIdDomi
        frmEfactura.sTipoDoc = sTipoDoc
        frmEfactura.sTabla = sTabla
        frmEfactura.sNombreCampo = sNombreCampo
        frmEfactura.sNombreCampoTotal = sNombreCampoTotal
        frmEfactura.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads the logged-in user's ConfiguracionUsuarios row into
    ''' objConfiguracion.struConfiUsuarios, which later calls such as AbrirFrmWait read.
    ''' </summary>
    Public Sub CargarUsuario()
        ' A user number of 0 means no user is logged in: an error message is shown and nothing is
        ' loaded.
        If objFunciones.UsuarioNum = 0 Then
            objMsgBoxVoz.Show("Error Acceso Usuario", False, False, False, "", "")
        Else
            Dim strSql As String
            Dim dtDatos As DataTable
            Dim drDatos As DataRow

            ' The user number is appended directly to the SQL text; only the first matching row is
            ' used.
            strSql = "SELECT * FROM ConfiguracionUsuarios WHERE numIdUsuario=" & objFunciones.UsuarioNum
            dtDatos = objFunciones.LlenarDataTable(strSql, False, Nothing)
            ' When no row matches, the structure keeps its earlier values and no message is shown.
            If dtDatos.Rows.Count > 0 Then
                drDatos = dtDatos.Rows(0)

                objConfiguracion.struConfiUsuarios.IdiomaSeleccionado = objFunciones.QuitarNulo(drDatos.Item("strIdioma"))
                objConfiguracion.struConfiUsuarios.nIdUsu = objFunciones.QuitarNuloN(drDatos.Item("numIdUsuario"))
                objConfiguracion.struConfiUsuarios.sUsuario = objFunciones.QuitarNulo(drDatos.Item("strUsuario"))
                objConfiguracion.struConfiUsuarios.sDepartamento = objFunciones.QuitarNulo(drDatos.Item("strDepartamento"))
                objConfiguracion.struConfiUsuarios.sCategoria = objFunciones.QuitarNulo(drDatos.Item("strCategoria"))
                objConfiguracion.struConfiUsuarios.sContraUsu = objFunciones.QuitarNulo(drDatos.Item("strClave"))
                ' Flag columns are converted with CLng and compared with zero, so they must be
                ' non-null; CLng raises an exception on DBNull, whereas the text and number
                ' columns go through QuitarNulo or QuitarNuloN.
                objConfiguracion.struConfiUsuarios.bNoVerPrecios = CLng(drDatos.Item("bNoVerPrecios")) <> 0
                objConfiguracion.struConfiUsuarios.RutaPDF = objFunciones.QuitarNulo(drDatos.Item("sRutaPDF"))
                ' An empty PDF path falls back to C:\Temp.
                If objConfiguracion.struConfiUsuarios.RutaPDF = "" Then objConfiguracion.struConfiUsuarios.RutaPDF = "C:\Temp"
                objConfiguracion.struConfiUsuarios.strPresuVentas = objFunciones.QuitarNulo(drDatos.Item("strPresuVentas"))
                objConfiguracion.struConfiUsuarios.strPediVentas = objFunciones.QuitarNulo(drDatos.Item("strPediVentas"))
                objConfiguracion.struConfiUsuarios.strAlbaVentas = objFunciones.QuitarNulo(drDatos.Item("strAlbaVentas"))
                objConfiguracion.struConfiUsuarios.strFactuVentas = objFunciones.QuitarNulo(drDatos.Item("strFactuVentas"))
                objConfiguracion.struConfiUsuarios.strPresuCompras = objFunciones.QuitarNulo(drDatos.Item("strPresuCompras"))
                objConfiguracion.struConfiUsuarios.strPedidoCompras = objFunciones.QuitarNulo(drDatos.Item("strPedidoCompras"))
                objConfiguracion.struConfiUsuarios.strAlbaCompra = objFunciones.QuitarNulo(drDatos.Item("strAlbaCompra"))
                objConfiguracion.struConfiUsuarios.strFactuCompra = objFunciones.QuitarNulo(drDatos.Item("strFactuCompra"))
                objConfiguracion.struConfiUsuarios.strEtiqueta = objFunciones.QuitarNulo(drDatos.Item("strEtiqueta"))
                objConfiguracion.struConfiUsuarios.strRestoDocu = objFunciones.QuitarNulo(drDatos.Item("strRestoDocu"))
                objConfiguracion.struConfiUsuarios.strAlaAtencion = objFunciones.QuitarNulo(drDatos.Item("strAlaAtencion"))
                objConfiguracion.struConfiUsuarios.strLeAdjuntamos = objFunciones.QuitarNulo(drDatos.Item("strLeAdjuntamos"))
                objConfiguracion.struConfiUsuarios.strSinOtroParti = objFunciones.QuitarNulo(drDatos.Item("strSinOtroParti"))
                objConfiguracion.struConfiUsuarios.strDepaComercial = objFunciones.QuitarNulo(drDatos.Item("strDepaComercial"))
                objConfiguracion.struConfiUsuarios.strPresupuesto = objFunciones.QuitarNulo(drDatos.Item("strPresupuesto"))
                objConfiguracion.struConfiUsuarios.strPedido = objFunciones.QuitarNulo(drDatos.Item("strPedido"))
                objConfiguracion.struConfiUsuarios.strAlbaran = objFunciones.QuitarNulo(drDatos.Item("strAlbaran"))
                objConfiguracion.struConfiUsuarios.strFactura = objFunciones.QuitarNulo(drDatos.Item("strFactura"))
                objConfiguracion.struConfiUsuarios.strDeCompra = objFunciones.QuitarNulo(drDatos.Item("strDeCompra"))
                objConfiguracion.struConfiUsuarios.strDeVenta = objFunciones.QuitarNulo(drDatos.Item("strDeVenta"))
                objConfiguracion.struConfiUsuarios.strDeAlquiler = objFunciones.QuitarNulo(drDatos.Item("strDeAlquiler"))
                objConfiguracion.struConfiUsuarios.sCuentaEmailUsuario = objFunciones.QuitarNulo(drDatos.Item("sCuentaEmailUsuario"))
                objConfiguracion.struConfiUsuarios.sContraseña = objFunciones.QuitarNulo(drDatos.Item("sContraseña"))
                objConfiguracion.struConfiUsuarios.nPuerto = objFunciones.QuitarNuloN(drDatos.Item("nPuerto"))
                objConfiguracion.struConfiUsuarios.bSSL = CLng(drDatos.Item("bSSL")) <> 0
                objConfiguracion.struConfiUsuarios.sSMTP = objFunciones.QuitarNulo(drDatos.Item("sSMTP"))
                objConfiguracion.struConfiUsuarios.bEntSalMatAlq = CLng(drDatos.Item("bEntSalMatAlq")) <> 0
                objConfiguracion.struConfiUsuarios.bAutoCRM = CLng(drDatos.Item("bAutoCRM")) <> 0
                objConfiguracion.struConfiUsuarios.UsuarioEmpresa = CLng(drDatos.Item("bUsuarioEmpresa")) <> 0
                objConfiguracion.struConfiUsuarios.sCuentaEmailUsuarioGM = objFunciones.QuitarNulo(drDatos.Item("sCuentaEmailUsuarioGM"))
                objConfiguracion.struConfiUsuarios.sContraseñaGM = objFunciones.QuitarNulo(drDatos.Item("sContraseñaGM"))
                objConfiguracion.struConfiUsuarios.nPuertoGM = objFunciones.QuitarNuloN(drDatos.Item("nPuertoGM"))
                objConfiguracion.struConfiUsuarios.bSSLGM = CLng(drDatos.Item("bSSLGM")) <> 0
                objConfiguracion.struConfiUsuarios.sSMTPGM = objFunciones.QuitarNulo(drDatos.Item("sSMTPGM"))
                objConfiguracion.struConfiUsuarios.bImprimirLote = CLng(drDatos.Item("bImprimirLote")) <> 0
                objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = CLng(drDatos.Item("bolMultiUsuCRM")) <> 0
                objConfiguracion.struConfiUsuarios.ImprimirCompoLotePre = CLng(drDatos.Item("bImprimirCompoLotePre")) <> 0
                objConfiguracion.struConfiUsuarios.ImprimirCompoLotePed = CLng(drDatos.Item("bImprimirCompoLotePed")) <> 0
                objConfiguracion.struConfiUsuarios.ImprimirCompoLoteAlb = CLng(drDatos.Item("bImprimirCompoLoteAlb")) <> 0
                objConfiguracion.struConfiUsuarios.ImprimirCompoLoteFac = CLng(drDatos.Item("bImprimirCompoLoteFac")) <> 0
                objConfiguracion.struConfiUsuarios.CtaEmailPred = objFunciones.QuitarNulo(drDatos.Item("sCtaEmailPred"))
                objConfiguracion.struConfiUsuarios.AvisoEmailSalMat = objFunciones.QuitarNulo(drDatos.Item("strAvisoEmailSalMat"))
                objConfiguracion.struConfiUsuarios.AvisoEmailEntMat = objFunciones.QuitarNulo(drDatos.Item("strAvisoEmailEntMat"))
                objConfiguracion.struConfiUsuarios.MensajesVoz = CLng(drDatos.Item("bolMensajesVoz")) <> 0
                objConfiguracion.struConfiUsuarios.NoDevolTotal = CLng(drDatos.Item("bolNoDevolTotal")) <> 0
                objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = CLng(drDatos.Item("bolNoElimDocNiDetal")) <> 0
                objConfiguracion.struConfiUsuarios.AutoCodUsuario = CLng(drDatos.Item("bolAutoCodUsuario")) <> 0
                objConfiguracion.struConfiUsuarios.Calendario = CLng(drDatos.Item("bolCalendario")) <> 0
                objConfiguracion.struConfiUsuarios.EventosActivos = CLng(drDatos.Item("bolEventosActivos")) <> 0
                objConfiguracion.struConfiUsuarios.UtilFechaMyD = CLng(drDatos.Item("bolUtilFechaMyD")) <> 0
                objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = CLng(drDatos.Item("bUsarFechaRecyDev")) <> 0
                objConfiguracion.struConfiUsuarios.OrdenDocuRejilla = objFunciones.QuitarNulo(drDatos.Item("sOrdenDocuRejilla"))
                objConfiguracion.struConfiUsuarios.IgualarPresu = CLng(drDatos.Item("bolIgualarPresu")) <> 0
                objConfiguracion.struConfiUsuarios.bNoAltasFacturas = CLng(drDatos.Item("bNoAltasFacturas")) <> 0
                objConfiguracion.struConfiUsuarios.NoElimEvenCRM = CLng(drDatos.Item("bolNoElimEvenCRM")) <> 0
                objConfiguracion.struConfiUsuarios.SerieVentas = objFunciones.QuitarNulo(drDatos.Item("strSerieVentas"))
                objConfiguracion.struConfiUsuarios.AlmaPredetV = objFunciones.QuitarNuloN(drDatos.Item("numAlmaPredetV"))
                objConfiguracion.struConfiUsuarios.RutaImagenEspera = objFunciones.QuitarNulo(drDatos.Item("strRutaImagenEspera"))
                objConfiguracion.struConfiUsuarios.GoogleCalendario = CLng(drDatos.Item("bGoogleCalendario")) <> 0
                objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = objFunciones.QuitarNuloN(drDatos.Item("nEtapaInicioCRM"))
                objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM = objFunciones.QuitarNuloN(drDatos.Item("nEtapaConfirmadoCRM"))
                objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM = objFunciones.QuitarNuloN(drDatos.Item("nEtapaRechazadoCRM"))
                objConfiguracion.struConfiUsuarios.bSat = CLng(drDatos.Item("bSat")) <> 0
                objConfiguracion.struConfiUsuarios.bSatCli = CLng(drDatos.Item("bSatCli")) <> 0
                objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = CLng(drDatos.Item("bUsarFechaRecyDev")) <> 0
                objConfiguracion.struConfiUsuarios.EmimRefPendSalir = CLng(drDatos.Item("bEmimRefPendSalir")) <> 0
                objConfiguracion.struConfiUsuarios.UsarFirmaDig = CLng(drDatos.Item("bUsarFirmaDig")) <> 0
                objConfiguracion.struConfiUsuarios.bGoogleDrive = CLng(drDatos.Item("bGoogleDrive")) <> 0
                objConfiguracion.struConfiUsuarios.FuenteRejilla = objFunciones.QuitarNulo(drDatos.Item("strFuenteRejilla"))
                objConfiguracion.struConfiUsuarios.nIdGrupoUsuario = objFunciones.QuitarNuloN(drDatos.Item("nGrupoUsuario"))
                ' An empty grid font name falls back to Tahoma; the font size is copied as read,
                ' so a null size arrives as whatever QuitarNuloN returns.
                If objConfiguracion.struConfiUsuarios.FuenteRejilla = "" Then objConfiguracion.struConfiUsuarios.FuenteRejilla = "Tahoma"
                objConfiguracion.struConfiUsuarios.FuenteSizeRejilla = objFunciones.QuitarNuloN(drDatos.Item("numFuenteSizeRejilla"))

                ' The table is cleared and disposed only in the branch where a row was found.
                dtDatos.Clear()
                dtDatos.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the single ConfiguracionGeneral row into objConfiguracion.struConfiGeneral and sets
    ''' the main form's background image.
    ''' </summary>
    Public Sub CargarConfiguracionGeneral()
        Dim strSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        strSql = "SELECT * FROM ConfiguracionGeneral"
        ' Unlike CargarUsuario, this call passes only the SQL text to LlenarDataTable.
        dtDatos = objFunciones.LlenarDataTable(strSql)
        ' Only the first row is read; an empty table shows an error message and leaves the
        ' settings unchanged.
        If dtDatos.Rows.Count > 0 Then
            drDatos = dtDatos.Rows(0)

            ' Most of the b/bol flag columns here go through QuitarNuloN and are then assigned to
            ' the structure's fields, while the dispo flags below use CLng with a comparison to
            ' zero.
            objConfiguracion.struConfiGeneral.DivisaBase = objFunciones.QuitarNuloN(drDatos.Item("nDivisaBase"))
            objConfiguracion.struConfiGeneral.NoMostrarCostes = objFunciones.QuitarNuloN(drDatos.Item("bNoMostrarCostes"))

            objConfiguracion.struConfiGeneral.NombreEmpresa = objFunciones.QuitarNulo(drDatos.Item("sNombreEmpresa"))
            objConfiguracion.struConfiGeneral.CifEmp = objFunciones.QuitarNulo(drDatos.Item("sCifEmp"))
            objConfiguracion.struConfiGeneral.DirEmp = objFunciones.QuitarNulo(drDatos.Item("sDirEmp"))
            objConfiguracion.struConfiGeneral.CodPosEmp = objFunciones.QuitarNulo(drDatos.Item("sCodPosEmp"))
            objConfiguracion.struConfiGeneral.PoblacionEmp = objFunciones.QuitarNulo(drDatos.Item("sPoblacionEmp"))
            objConfiguracion.struConfiGeneral.ProvinciaEmp = objFunciones.QuitarNulo(drDatos.Item("sProvinciaEmp"))
            objConfiguracion.struConfiGeneral.EmailEmp = objFunciones.QuitarNulo(drDatos.Item("strEmail"))
            objConfiguracion.struConfiGeneral.Tel1Emp = objFunciones.QuitarNulo(drDatos.Item("strTel1"))

            objConfiguracion.struConfiGeneral.nDiaDefectoVtoCli = objFunciones.QuitarNuloN(drDatos.Item("nDiaDefectoVtoCli"))

            objConfiguracion.struConfiGeneral.nDecimalPre = objFunciones.QuitarNuloN(drDatos.Item("nDecimalPre"))
            objConfiguracion.struConfiGeneral.nDecimalCant = objFunciones.QuitarNuloN(drDatos.Item("nDecimalCant"))
            objConfiguracion.struConfiGeneral.nDecimalPorcent = objFunciones.QuitarNuloN(drDatos.Item("nDecimalPorcent"))

            objConfiguracion.struConfiGeneral.bRestaDiaFebrero = objFunciones.QuitarNuloN(drDatos.Item("bRestaDiaFebrero"))
            objConfiguracion.struConfiGeneral.bRedonDiaVto = objFunciones.QuitarNuloN(drDatos.Item("bRedonDiaVto"))
            objConfiguracion.struConfiGeneral.bDesgloAsien = objFunciones.QuitarNuloN(drDatos.Item("bDesgloAsien"))

            objConfiguracion.struConfiGeneral.sCtaVentaPortes = objFunciones.QuitarNulo(drDatos.Item("sCtaVentaPortes"))
            objConfiguracion.struConfiGeneral.sCtaCompraPortes = objFunciones.QuitarNulo(drDatos.Item("sCtaCompraPortes"))
            objConfiguracion.struConfiGeneral.sCtaRectencion = objFunciones.QuitarNulo(drDatos.Item("sCtaRectencion"))
            objConfiguracion.struConfiGeneral.sCtaRecFinan = objFunciones.QuitarNulo(drDatos.Item("sCtaRecFinan"))
            objConfiguracion.struConfiGeneral.sCtaProntoPago = objFunciones.QuitarNulo(drDatos.Item("sCtaProntoPago"))
            objConfiguracion.struConfiGeneral.bNoVenderSTcero = objFunciones.QuitarNuloN(drDatos.Item("bNoVenderSTcero"))
            objConfiguracion.struConfiGeneral.sLicencia = objFunciones.QuitarNulo(drDatos.Item("sLicencia"))
            objConfiguracion.struConfiGeneral.bCalcularSobreCoste = objFunciones.QuitarNuloN(drDatos.Item("bCalcularSobreCoste"))

            objConfiguracion.struConfiGeneral.bolPedirNumSeries = objFunciones.QuitarNuloN(drDatos.Item("bolPedirNumSeries"))

            objConfiguracion.struConfiGeneral.DiasValidezPresu = objFunciones.QuitarNuloN(drDatos.Item("nDiasValidezPresu"))

            objConfiguracion.struConfiGeneral.PermitirFacSinDevol = objFunciones.QuitarNuloN(drDatos.Item("bolPermitFacSinDevol"))

            objConfiguracion.struConfiGeneral.RutaContabilidad = objFunciones.QuitarNulo(drDatos.Item("strRutaContabilidad"))
            objConfiguracion.struConfiGeneral.DigitosConta = objFunciones.QuitarNuloN(drDatos.Item("numDigitosConta"))
            ' A stored digit count of 0, including a null column, is replaced by 8.
            If objConfiguracion.struConfiGeneral.DigitosConta = 0 Then
                objConfiguracion.struConfiGeneral.DigitosConta = 8
            End If
            objConfiguracion.struConfiGeneral.ImpClausulas = objFunciones.QuitarNuloN(drDatos.Item("bolClausulas"))
            objConfiguracion.struConfiGeneral.bNoUsarCoef = objFunciones.QuitarNuloN(drDatos.Item("bolNoUsarCoef"))
            objConfiguracion.struConfiGeneral.DiasDuraEvento = objFunciones.QuitarNuloN(drDatos.Item("numDiasDuraEvento"))
            objConfiguracion.struConfiGeneral.NoImprimirCerosDetail = objFunciones.QuitarNuloN(drDatos.Item("bNoImprimirCero"))
            objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = objFunciones.QuitarNuloN(drDatos.Item("bolAvisarCopiaSegFTP"))
            objConfiguracion.struConfiGeneral.CdClienteEA = objFunciones.QuitarNuloN(drDatos.Item("numCdClienteEA"))
            objConfiguracion.struConfiGeneral.UtilEan = objFunciones.QuitarNuloN(drDatos.Item("bolUtilEan"))
            objConfiguracion.struConfiGeneral.EmailCambioEtapa = objFunciones.QuitarNulo(drDatos.Item("strEmailCambioEtapa"))
            objConfiguracion.struConfiGeneral.CambiarEtapaAlCrearDoc = objFunciones.QuitarNulo(drDatos.Item("strCambioGruposPedido"))
            objConfiguracion.struConfiGeneral.EtapaAvisoEmail = objFunciones.QuitarNulo(drDatos.Item("strEtapaAvisoEmail"))
            objConfiguracion.struConfiGeneral.AutoCodBarraslote = objFunciones.QuitarNuloN(drDatos.Item("bAutoCodBarraslote"))
            objConfiguracion.struConfiGeneral.IgualarFecCrmDoc = objFunciones.QuitarNuloN(drDatos.Item("bIgualarFecCrmDoc"))
            objConfiguracion.struConfiGeneral.PedirNumDocCompra = objFunciones.QuitarNuloN(drDatos.Item("bPedirNumDocCompra"))
            ' These availability flags use CLng directly, so these columns must hold a value.
            objConfiguracion.struConfiGeneral.ControlDisponibilidad = CLng(drDatos.Item("bControlDispo")) <> 0
            objConfiguracion.struConfiGeneral.BloquearPreDispo = CLng(drDatos.Item("bBloqPreDispo")) <> 0
            objConfiguracion.struConfiGeneral.BloquearPedDispo = CLng(drDatos.Item("bBloqPedDispo")) <> 0
            objConfiguracion.struConfiGeneral.BloquearAlbDispo = CLng(drDatos.Item("bBloqAlbDispo")) <> 0
            objConfiguracion.struConfiGeneral.ConfirmarVersion = objFunciones.QuitarNuloN(CLng(drDatos.Item("bConfirmarVersion")))
            objConfiguracion.struConfiGeneral.MarcaModeloGD = objFunciones.QuitarNuloN(CLng(drDatos.Item("bMarcaModeloGD")))
            objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = objFunciones.QuitarNuloN(CLng(drDatos.Item("bolCalGoogleTipoEvento")))
            objConfiguracion.struConfiGeneral.bMultiAlmacen = objFunciones.QuitarNuloN(CLng(drDatos.Item("bMultiAlmacen")))
            objConfiguracion.struConfiGeneral.bEanVencom = objFunciones.QuitarNuloN(CLng(drDatos.Item("bEanVencom")))
            ' Loads the imgFoto column of the row with Id 1 as the background image; any failure
            ' is ignored so the rest of the load still completes.
            Try
                frmPrincipal.BackgroundImage = objFunciones.Vinculo("ConfiguracionGeneral", "imgFoto", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
            Catch ex As Exception

            End Try

            dtDatos.Clear()
            dtDatos.Dispose()
        Else
            ' Shown when ConfiguracionGeneral has no rows.
            objMsgBoxVoz.Show("Error de Carga de Configuración General", False, False)
        End If
    End Sub
End Module
