Imports System.Data.SqlClient
Imports Funciones
Imports System.Reflection
Imports System.Windows.Forms

' Une el programa (TorraLio.exe) a una base de pruebas como lo hace el inicio de sesión (frmConexion.SqlDbCargaUsuarios
' y Conectar): la conexión compartida, la actualización de la base, el usuario Administrador y la configuración general.
Public Class ProgramaPrueba
    Inherits ServidorSqlPrueba

    Public Shared ReadOnly Programa As Reflection.Assembly = GetType(frmMain).Assembly

    Public Sub New()
        MyBase.New()
        Dim cn = CType(ObjetoGlobal("Conexion"), SqlConnection)
        cn.Close()
        cn.ConnectionString = CadenaConexion
        cn.Open()
        Programa.GetType("modInicio").GetField("sConexionString").SetValue(Nothing, CadenaConexion)
        Programa.GetType("modInicio").GetField("bstart").SetValue(Nothing, False) ' las notificaciones (SqlDependency) se abren otra vez, contra esta base
        Funciones.CreaFunciones(Funciones)
        Funciones.Conexion(cn, CadenaConexion)
        If Funciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False) <> "0.0.9.5" Then
            Invocar("modActuBD", "ActualizaBD")
            Funciones.ExecuteSql("UPDATE ConfiguracionGeneral Set strVersionBD='0.0.9.5' WHERE Id=1")
        End If
        Funciones.Usuario = "Administrador"
        Funciones.UsuarioNum = 1
        Invocar("modInicio", "CargarUsuario")
        Invocar("modInicio", "CargarConfiguracionGeneral")
        ' Como Program.Main: los buscadores de las rejillas (GridFilterSubstitutor) filtran con RemoveDiacritics; sin ella
        ' ninguna fila cumple el texto buscado.
        DevExpress.Data.Filtering.CriteriaOperator.RegisterCustomFunction(New RemoveDiacriticsFunction())
    End Sub

    Public ReadOnly Property Funciones As clsFunciones
        Get
            Return CType(ObjetoGlobal("objFunciones"), clsFunciones)
        End Get
    End Property

    ' Un objeto global de modInicio (el programa los crea al iniciarse).
    Public Shared Function ObjetoGlobal(sNombre As String) As Object
        Return Programa.GetType("modInicio").GetField(sNombre).GetValue(Nothing)
    End Function

    Public Shared Function Invocar(sModulo As String, sMetodo As String, ParamArray aArgumentos() As Object) As Object
        Return Programa.GetType(sModulo).GetMethod(sMetodo).Invoke(Nothing, aArgumentos)
    End Function

    ' Pone como frmPrincipal una ventana principal nueva con su cinta (InitializeComponent, sin mostrarla ni su carga) y
    ' devuelve la anterior, para dejarla al acabar.
    Public Shared Function PonerPrincipal() As Object
        Dim campo = Programa.GetType("modInicio").GetField("frmPrincipal")
        Dim frmAnterior = campo.GetValue(Nothing)
        Dim frm As New frmMain("")
        frm.GetType().GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(frm, Nothing)
        campo.SetValue(Nothing, frm)
        Return frmAnterior
    End Function

    ' Contesta los mensajes (objMsgBoxVoz) con la respuesta dada y guarda su texto.
    Public Shared Function Contestar(nRespuesta As DialogResult, lstMensajes As List(Of String)) As Timer
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                     If f.GetType().Name.Contains("MessageBox") Then
                                         lstMensajes.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)?.GetValue(f)))
                                         f.DialogResult = nRespuesta
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Return tmr
    End Function
End Class

' Controles, campos y métodos de las pantallas del programa (son Friend o Private en él).
Public Module Reflejo
    Public Function Ctl(objFrm As Object, sNombre As String) As Object
        Dim t = objFrm.GetType()
        Do While t IsNot Nothing
            Dim p = t.GetProperty(sNombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(objFrm)
            Dim f = t.GetField(sNombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(objFrm)
            t = t.BaseType
        Loop
        Throw New MissingMemberException(sNombre)
    End Function

    Public Sub Llamar(objFrm As Object, sMetodo As String, ParamArray aArgs() As Object)
        objFrm.GetType().GetMethod(sMetodo, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(objFrm, aArgs)
    End Sub

    ' Pulsa con el ratón la celda de esa columna y fila de la rejilla (el puntero va a ella, como lo lleva el usuario).
    Public Sub PulsarCelda(dgv As DataGridView, sColumna As String, nFila As Integer)
        Dim nColumna = dgv.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = sColumna).Index
        Dim rCelda = dgv.GetCellDisplayRectangle(nColumna, nFila, False)
        Dim pPunto = New Drawing.Point(rCelda.X + rCelda.Width \ 2, rCelda.Y + rCelda.Height \ 2)
        Cursor.Position = dgv.PointToScreen(pPunto)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, pPunto.X, pPunto.Y, 0)
        Llamar(dgv, "OnMouseDown", e)
        Llamar(dgv, "OnMouseUp", e)
        Llamar(dgv, "OnMouseClick", e)
        Application.DoEvents()
    End Sub

    ' Abre el desplegable con su botón (como lo pulsa el ratón) si el programa no lo ha abierto, baja nBajar filas con la
    ' flecha y elige con Intro.
    Public Sub ElegirEnDesplegable(slue As Object, Optional nBajar As Integer = 0)
        If Not slue.IsPopupOpen Then slue.PerformClick(slue.Properties.Buttons(0))
        Application.DoEvents()
        Dim txtBuscar = Ctl(slue, "_gridSearch")
        For i = 1 To nBajar
            Llamar(txtBuscar, "OnKeyDown", New KeyEventArgs(Keys.Down))
        Next
        Llamar(txtBuscar, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Application.DoEvents()
    End Sub

    ' El ratón: el control que se ve en ese punto de la pantalla (el de encima, dentro de lo que deja ver cada contenedor; con las
    ' barras de desplazamiento que Mono añade aparte) y los mensajes del botón izquierdo que le llegan, como los manda X11.
    Private ReadOnly mTodos As MethodInfo = GetType(Control.ControlCollection).GetMethod("GetAllControls", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
    Public Function ControlEn(ctlRaiz As Control, ptPantalla As Drawing.Point) As Control
        Dim ctl = ctlRaiz
        Do
            Dim ctlPadre = ctl
            ctl = CType(mTodos.Invoke(ctlPadre.Controls, Nothing), Control()).FirstOrDefault(Function(h) h.Visible AndAlso ctlPadre.RectangleToScreen(h.Bounds).Contains(ptPantalla))
            If ctl Is Nothing Then Return ctlPadre
        Loop
    End Function

    Public Sub Clic(ctlRaiz As Control, ptPantalla As Drawing.Point, Optional nClics As Integer = 1)
        Dim ctl = ControlEn(ctlRaiz, ptPantalla)
        Cursor.Position = ptPantalla
        Dim pt = ctl.PointToClient(ptPantalla)
        Dim lParam As New IntPtr((pt.Y << 16) Or (pt.X And &HFFFF))
        For i = 1 To nClics
            Mensaje(ctl, If(i = 1, &H201, &H203), New IntPtr(1), lParam) ' WM_LBUTTONDOWN, WM_LBUTTONDBLCLK
            Mensaje(ctl, &H202, IntPtr.Zero, lParam) ' WM_LBUTTONUP
        Next
        Application.DoEvents()
    End Sub

    Private Sub Mensaje(ctl As Control, nMsg As Integer, wParam As IntPtr, lParam As IntPtr)
        GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {Message.Create(ctl.Handle, nMsg, wParam, lParam)})
    End Sub

    ' La parte que se ve de un control (recortado por sus contenedores), en la pantalla.
    Public Function ZonaVisible(ctl As Control) As Drawing.Rectangle
        Dim r = ctl.RectangleToScreen(ctl.ClientRectangle)
        Dim p = ctl.Parent
        Do While p IsNot Nothing
            r.Intersect(p.RectangleToScreen(p.ClientRectangle))
            p = p.Parent
        Loop
        Return r
    End Function

    ' El centro de la parte que se ve de un control, en la pantalla.
    Public Function CentroVisible(ctl As Control) As Drawing.Point
        Dim r = ZonaVisible(ctl)
        Return New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
    End Function

    ' El centro de la celda de una vista de rejilla (en el sustituto, una DataGridView con sus columnas visibles), en la pantalla.
    Public Function PuntoDeCelda(objVista As Object, nFila As Integer, sCampo As String) As Drawing.Point
        Dim dgv = CType(objVista.GridControl, Control).Controls.OfType(Of DataGridView)().First()
        Dim nColumna = CType(objVista.VisibleColumns, IEnumerable).Cast(Of Object)().ToList().IndexOf(objVista.Columns(sCampo))
        Dim r = dgv.GetCellDisplayRectangle(nColumna, nFila, False)
        Return dgv.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
    End Function

    ' Los documentos que se abren desde otro son hijos de la ventana principal: aquí, la ventana vacía de modInicio,
    ' mostrada sin su carga (cinta, actualizaciones).
    Public Sub MostrarPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        If frmP.Visible Then Exit Sub
        Dim lstEventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmP), System.ComponentModel.EventHandlerList)
        Dim oClave = GetType(Form).GetField("LoadEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        lstEventos.RemoveHandler(oClave, lstEventos(oClave))
        frmP.IsMdiContainer = True
        frmP.Bounds = Screen.PrimaryScreen.Bounds
        frmP.Show()
    End Sub

    ' La ventana principal como la abre el programa (su cinta y su gestor de documentos, sin su carga), maximizada en la
    ' pantalla de 1920x1080 de iniciar.sh: las pantallas se abren en ella con los manejadores de su cinta.
    Public Function PrincipalMaximizada() As Form
        ProgramaPrueba.PonerPrincipal()
        Dim frmP = CType(ProgramaPrueba.ObjetoGlobal("frmPrincipal"), Form)
        Dim lstEventos = CType(GetType(System.ComponentModel.Component).GetProperty("Events", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frmP), System.ComponentModel.EventHandlerList)
        Dim oClave = GetType(Form).GetField("LoadEvent", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        lstEventos.RemoveHandler(oClave, lstEventos(oClave))
        frmP.Bounds = New Drawing.Rectangle(0, 0, 1920, 1080)
        frmP.Show()
        Application.DoEvents()
        Return frmP
    End Function

    ' Un control (o el botón de una barra) de una pantalla abierta en la ventana principal queda en su zona visible.
    Public Function AlAlcance(frmP As Form, oCtl As Object) As Drawing.Rectangle
        Application.DoEvents()
        Dim ctlMdi = frmP.Controls.OfType(Of MdiClient)().Single()
        Dim rZona = ctlMdi.RectangleToScreen(ctlMdi.ClientRectangle)
        Dim rCtl = If(TypeOf oCtl Is ToolStripItem, CType(oCtl, ToolStripItem).Owner.RectangleToScreen(CType(oCtl, ToolStripItem).Bounds), CType(oCtl, Control).RectangleToScreen(CType(oCtl, Control).ClientRectangle))
        Xunit.Assert.True(rZona.Contains(rCtl), rCtl.ToString() & " fuera de " & rZona.ToString())
        Return rCtl
    End Function

    ' Pulsa con el ratón, en su centro, un botón de una pantalla abierta en la ventana principal (un control o el botón de
    ' una barra, ToolStripItem): comprueba que está dentro de la zona visible de la ventana y que es lo que hay en ese punto.
    Public Sub PulsarEnPantalla(frmP As Form, oBoton As Object)
        Dim rBoton = AlAlcance(frmP, oBoton)
        Dim ptRaton As New Drawing.Point(rBoton.X + rBoton.Width \ 2, rBoton.Y + rBoton.Height \ 2)
        Dim ctlEn As Control = frmP
        Do
            Dim ctlHijo = ctlEn.GetChildAtPoint(ctlEn.PointToClient(ptRaton), GetChildAtPointSkip.Invisible)
            If ctlHijo Is Nothing Then Exit Do
            ctlEn = ctlHijo
        Loop
        If TypeOf oBoton Is ToolStripItem Then
            Xunit.Assert.Same(oBoton, CType(ctlEn, ToolStrip).GetItemAt(ctlEn.PointToClient(ptRaton)))
            CType(oBoton, ToolStripItem).PerformClick()
        Else
            Xunit.Assert.Same(oBoton, ctlEn)
            CType(oBoton, IButtonControl).PerformClick()
        End If
        Application.DoEvents()
    End Sub

    ' xdotool en la pantalla de las pruebas: lo que escribe, o "" si acaba en error.
    Public Function Xdotool(sArgumentos As String) As String
        Using p = Process.Start(New ProcessStartInfo("xdotool", sArgumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            p.StandardError.ReadToEndAsync()
            Dim sSalida = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return If(p.ExitCode = 0, sSalida.Trim(), "")
        End Using
    End Function

    ' Corre la acción con la cuenta de correo del usuario en el buzón SMTP de esta máquina (aiosmtpd) y devuelve los correos que llegan.
    Public Function Correos(accion As Action, Optional sCuenta As String = "empresa@example.com") As String()
        Dim sBuzon = IO.Path.Combine(IO.Path.GetTempPath(), "buzon-" & Guid.NewGuid().ToString("N"))
        Dim oyente As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oyente.Start() : Dim nPuerto = CType(oyente.LocalEndpoint, Net.IPEndPoint).Port : oyente.Stop()
        With CType(ProgramaPrueba.ObjetoGlobal("objConfiguracion"), Funciones.Configuraciones).struConfiUsuarios
            .CtaEmailPred = "OUTLOOK" : .sSMTP = "127.0.0.1" : .nPuerto = nPuerto : .sCuentaEmailUsuario = sCuenta : .sContraseña = ""
        End With
        Using proSmtp = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:" & nPuerto & " -c aiosmtpd.handlers.Mailbox " & sBuzon) With {.UseShellExecute = False})
            Try
                For i = 1 To 50
                    Try
                        Using c As New Net.Sockets.TcpClient("127.0.0.1", nPuerto)
                        End Using
                        Exit For
                    Catch When i < 50
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                accion()
            Finally
                proSmtp.Kill()
            End Try
        End Using
        Return IO.Directory.GetFiles(IO.Path.Combine(sBuzon, "new")).Select(Function(f) IO.File.ReadAllText(f)).ToArray()
    End Function

    ' Lo que el usuario hace con el ratón y el teclado (xdotool en la pantalla de la prueba), hasta que el programa lo ha recibido.
    Public Sub Usuario(ParamArray aOrdenes() As String)
        For Each sOrden In aOrdenes
            Using pro = Process.Start(New ProcessStartInfo("xdotool", sOrden) With {.UseShellExecute = False})
                Do Until pro.WaitForExit(20)
                    Application.DoEvents()
                Loop
            End Using
        Next
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    ' El ratón sobre el punto (x, y) del control, dentro de la pantalla (una ventana más grande sigue bajo él); con un clic.
    Public Function Puntero(ctl As Control, x As Integer, y As Integer) As String
        Dim pt = ctl.PointToScreen(New Point(x, y))
        Dim rPantalla = Screen.PrimaryScreen.Bounds
        Return "mousemove " & Math.Min(Math.Max(pt.X, rPantalla.Left), rPantalla.Right - 1) & " " & Math.Min(Math.Max(pt.Y, rPantalla.Top), rPantalla.Bottom - 1)
    End Function

    ' El clic del usuario en un elemento de la cinta, de una barra o de un acordeón (lo que el stand-in hace al pulsarlo).
    Public Sub Clicar(objElemento As Object)
        objElemento.GetType().GetMethod("Pulsar", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(objElemento, Nothing)
        Application.DoEvents()
    End Sub

    ' La lista desplegada (la ventana del desplegable que se ve).
    Public Function ListaAbierta() As Form
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Visible AndAlso f.GetType().Name = "PopupHostForm")
    End Function
End Module
