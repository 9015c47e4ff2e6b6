Imports System.IO
Imports System.Net
Imports System.Xml
Imports DevExpress.Utils.Html
Imports DevExpress.XtraEditors
Imports Funciones

''' <summary>
''' Login window. The dialog the user sees is the separate DirectXForm held in form, built from this
''' form's HTML template, and PanelControl1 is moved into it on first load. The company picker, user
''' list and password box on that panel choose the connection, choose the user and log in.
''' </summary>
Public Class frmConexion

#Region "Declaraciones"
    ''' <summary>
    ''' This is the window that ShowDialog displays, so the constructor hooks Load, Activated and
    ''' FormClosed on this object rather than on Me.
    ''' </summary>
    Private form As DevExpress.XtraEditors.DirectXForm = New DemoDirectXForm
    ''' <summary>
    ''' Connected flag for each list position. CargaUsuarios fills it alongside users, so key i
    ''' matches users(i) and also the item index that CustomizeItem receives.
    ''' </summary>
    Private employeesOnline As New Dictionary(Of Integer, Boolean)
    ''' <summary>
    ''' Position in users of the chosen user. Conectar reads users at this position, and a click on
    ''' an item's background sends the list selection back here.
    ''' </summary>
    Private nIndice As Integer
#End Region

#Region "Variables"
    ''' <summary>
    ''' Stays False until the first Load has read the connection files. Every later Load only
    ''' reloads the user list.
    ''' </summary>
    Private bPrimeraVez As Boolean = False
    ''' <summary>
    ''' Data source of listBoxControl. CargaUsuarios clears and refills this same list, then assigns
    ''' it to the list box again.
    ''' </summary>
    Private users As New List(Of cUser)
#End Region

    Public Sub New()
        InitializeComponent()
        ' Configuración del formulario
        form.Text = "Control de Acceso a usuarios"
        form.Size = New Size(730, 580)
        ' The markup and the svg images come from components on this designer form, so the
        ' dialog's look is edited there and not on form.
        form.HtmlImages = svgImages
        form.HtmlTemplate.Assign(htmlTemplateForm.HtmlTemplate)
        ' Manejador de eventos HTML (ej. clicks en elementos)
        AddHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick

        ' These handlers are removed again in frmConexion_Closed, which must stay in step with
        ' this list.
        AddHandler form.Load, AddressOf Me.frmConexionNew_Load
        AddHandler form.Activated, AddressOf Me.frmConexionNew_Activated
        ' frmConexion_Closed also carries Handles Me.FormClosed, so it runs when either window
        ' closes.
        AddHandler form.FormClosed, AddressOf Me.frmConexion_Closed
        AddHandler listBoxControl.HtmlElementMouseClick, AddressOf ListBoxControl_HtmlElementMouseClick
        AddHandler listBoxControl.CustomizeItem, AddressOf ListBoxControl1_CustomizeItem
    End Sub

    ' Método para mostrar el formulario
    Public Sub DoShow2()
        ' The dialog is shown only while form exists and is hidden. bNoMensaje stays True for the
        ' whole modal session and is set back to False once ShowDialog returns.
        If form IsNot Nothing Then
            If form.Visible = False Then
                form.StartPosition = FormStartPosition.CenterScreen
                objFunciones.bNoMensaje = True
                form.ShowDialog()
                form.Update()
                objFunciones.bNoMensaje = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes every handler that New added, releases the DirectX form through DisposeAll, then
    ''' disposes this instance. Because it is wired to both form.FormClosed and Me.FormClosed,
    ''' closing either window tears down both.
    ''' </summary>
    Private Sub frmConexion_Closed(sender As Object, e As EventArgs) Handles Me.FormClosed
        RemoveHandler form.HtmlElementMouseClick, AddressOf Form_HtmlElementMouseClick
        RemoveHandler form.Load, AddressOf Me.frmConexionNew_Load
        RemoveHandler form.Activated, AddressOf Me.frmConexionNew_Activated
        RemoveHandler form.FormClosed, AddressOf Me.frmConexion_Closed
        RemoveHandler listBoxControl.HtmlElementMouseClick, AddressOf ListBoxControl_HtmlElementMouseClick
        RemoveHandler listBoxControl.CustomizeItem, AddressOf ListBoxControl1_CustomizeItem
        objFunciones.DisposeAll(form)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Each time the dialog is activated, the cursor goes back to the password box.
    ''' </summary>
    Private Sub frmConexionNew_Activated(sender As Object, e As EventArgs)
        Me.txtClave.Focus()
    End Sub
    ''' <summary>
    ''' The first Load reads Conexiones.xml into the company combos and then restores the last
    ''' session through CargaDatosXML. If the file is missing, or it yields no company,
    ''' frmConexionesBD is shown so connections can be entered, and both reads are repeated once.
    ''' Later Loads, with bPrimeraVez True, only rebuild the user list.
    ''' </summary>
    Private Sub frmConexionNew_Load(sender As Object, e As EventArgs)

        ' PanelControl1 is designed on this form but re-parented into the DirectX dialog, at 30,20
        ' inside it.
        form.Controls.Add(PanelControl1)
        PanelControl1.Left = 30
        PanelControl1.Top = 20

        If bPrimeraVez = True Then
            CargaUsuarios()
        Else
            Application.DoEvents()
            If File.Exists(sRutaExeGESinPRO & "\Conexiones.xml") = True Then
                CargaDatosConexiones()
                Application.DoEvents()
                Call CargaDatosXML()
                Application.DoEvents()
                ' A count of 0 means no child of Conexiones.xml had a non-empty DbName, because
                ' CargaDatosConexiones skips those entries.
                If cboEmpresa.Properties.Items.Count = 0 Then
                    Using frm As New frmConexionesBD
                        frm.DoShow()
                    End Using
                    ' The reload happens only once. If no connection is entered in
                    ' frmConexionesBD, the combo stays empty.
                    CargaDatosConexiones()
                    Call CargaDatosXML()
                End If
            Else
                Using frm As New frmConexionesBD
                    frm.DoShow()
                End Using
                CargaDatosConexiones()
                Call CargaDatosXML()
            End If
            Application.DoEvents()
            ' This is set only after the connection files were read, so the XML branch runs once
            ' for each instance.
            bPrimeraVez = True
            pePhoto.Properties.ContextMenu = New ContextMenu
            Me.txtClave.Focus()

        End If
    End Sub
    ''' <summary>
    ''' cboEmpresa shows company names and cboOculto holds ConexionID values at the same positions,
    ''' since CargaDatosConexiones fills both together. Copying the index therefore maps a name to
    ''' its id: picking the third company selects the third id, which BuscaCon looks up. The picker
    ''' is then hidden and the previous user's details are cleared.
    ''' </summary>
    Private Sub cboEmpresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmpresa.SelectedIndexChanged
        ' Empty text means no company is picked, so there is nothing to look up.
        If cboEmpresa.Text = "" Then Exit Sub
        cboOculto.SelectedIndex = cboEmpresa.SelectedIndex
        BuscaCon(cboOculto.Text)
        cboEmpresa.Visible = False
        lblCategoria.Text = ""
        lblDepartamento.Text = ""
        lblDelegación.Text = ""
        pePhoto.Image = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds both company combos from Conexiones.xml, adding one entry to each combo for every
    ''' root child whose DbName is not empty, so the two lists keep the same length and order. Every
    ''' child needs DbName, and every kept child also needs ConexionID and Empresa, otherwise the
    ''' indexer returns Nothing and reading InnerText throws.
    ''' </summary>
    Private Sub CargaDatosConexiones()
        Dim sRuta As String = sRutaExeGESinPRO & "\Conexiones.xml"
        Dim xmlConDoc As New System.Xml.XmlDocument
        Dim xmlConNode As XmlNode
        Dim xmlItemNode As XmlNode
        Dim sBD As String


        ' The reader is closed as soon as the document is loaded, so the file is not held open
        ' while the dialog runs.
        Using xmlTxt As New XmlTextReader(sRuta)
            xmlConDoc.Load(xmlTxt)
        End Using

        xmlConNode = xmlConDoc.DocumentElement
        cboOculto.Properties.Items.Clear()
        cboEmpresa.Properties.Items.Clear()
        For Each xmlItemNode In xmlConNode.ChildNodes
            sBD = xmlItemNode("DbName").InnerText
            If String.IsNullOrEmpty(sBD) = False Then
                cboOculto.Properties.Items.Add(xmlItemNode("ConexionID").InnerText)
                cboEmpresa.Properties.Items.Add(xmlItemNode("Empresa").InnerText)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles clicks on the dialog's own HTML template and ignores events with no element or no
    ''' mouse data. "closebutton" ends the program, and "infobutton" opens the utilities form and
    ''' then re-reads Conexiones.xml so the company list reflects that file afterwards.
    ''' </summary>
    Private Sub Form_HtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        Dim args As MouseEventArgs = TryCast(e.MouseArgs, MouseEventArgs)
        If e.Element Is Nothing OrElse args Is Nothing Then
            Return
        End If
        Dim elementId As String = e.Element.Id
        If Equals(elementId, "closebutton") Then
            ' Application.Exit ends the whole program instead of only closing the dialog, so
            ' cancelling here does not return to the caller.
            Application.Exit()
        End If
        If Equals(elementId, "infobutton") Then
            Using frm As New frmUtilidades
                frm.CargarForm()
            End Using
            CargaDatosConexiones()
        End If


    End Sub
    ''' <summary>
    ''' Rebuilds users and employeesOnline from ConfiguracionUsuarios in numIdUsuario order, selects
    ''' the remembered user (sqlIni.IdUsuario), binds the list box and translates the captions. It
    ''' first clears the connected flag on every user row whose strOrdenador is this machine, so
    ''' sessions left open on this computer do not block login.
    ''' </summary>
    Private Sub CargaUsuarios()
        Dim strSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim intIndice As Integer
        Dim bExito As Boolean

        ' Both lists are emptied before the UPDATE, so if the UPDATE fails they stay empty while
        ' the list box keeps its previous binding.
        users.Clear()
        employeesOnline.Clear()

        ' Desbloqueamos sistema
        strSql = "UPDATE ConfiguracionUsuarios SET bolConectado=0,strOrdenador='' WHERE strOrdenador='" & System.Environment.MachineName & "'"
        bExito = objFunciones.ExecuteSql(strSql)
        If bExito = False Then
            Exit Sub
        End If

        ' Las claves que una versión anterior guardó tal cual se guardan cifradas; la lista lleva las cifradas.
        objFunciones.CifrarClavesUsuarios()

        strSql = "SELECT numIdUsuario, strUsuario, strDepartamento, strCategoria, strOrdenador, bolConectado, strClave, strEmail, strIdioma FROM ConfiguracionUsuarios " &
            "ORDER BY numIdUsuario "
        dt = objFunciones.LlenarDataTable(strSql)

        ' With no rows, nIndice keeps its previous value, which is still applied to SelectedIndex
        ' below.
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            intIndice = 0
            ' intIndice counts rows from 0, so three rows give employeesOnline keys 0, 1 and 2,
            ' matching positions 0 to 2 in users.
            For Each dr In dt.Rows
                With users
                    ' The photo is fetched through Vinculo with one lookup per row. The text
                    ' columns that may be null pass through QuitarNulo first.
                    .Add(New cUser With {.idUsuario = dr.Item("numIdUsuario"),
                                         .Usuario = dr.Item("strUsuario"),
                                         .sClave = dr("strClave"),
                                         .Departamento = objFunciones.QuitarNulo(dr.Item("strDepartamento")),
                                         .Photo = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", dr("numIdUsuario"), NumTipoDato.Numerico, NumTipoDato.Imagen, "", False),
                                         .bConectado = dr.Item("bolConectado"),
                                         .Email = objFunciones.QuitarNulo(dr.Item("strEmail")),
                                         .Ordenador = objFunciones.QuitarNulo(dr.Item("strOrdenador"))
                    })
                End With
                employeesOnline.Add(intIndice, dr.Item("bolConectado"))

                ' When a row's id equals the remembered user id, nIndice points at that row and
                ' its stored strClave is copied into sqlIni.sClave, which is what Conectar checks
                ' the typed password against. If no row matches, nIndice keeps its old value,
                ' which is 0 for a new instance.
                If sqlIni.IdUsuario = dr.Item("numIdUsuario") Then
                    sqlIni.sClave = dr("strClave")
                    txtClave.Focus()
                    nIndice = intIndice
                End If

                intIndice += 1
            Next
        End If

        ' The language is read for the remembered user id, not for the row that ends up selected.
        objConfiguracion.struConfiUsuarios.IdiomaSeleccionado = objFunciones.Vinculo("ConfiguracionUsuarios", "strIdioma", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
        listBoxControl.DataSource = users
        listBoxControl.Refresh()

        ' The selection is restored to the remembered user because GuardaUsuarioEmpresa reads
        ' SelectedIndex to decide which entry to save.
        listBoxControl.SelectedIndex = nIndice
        dt.Dispose()

        ' The captions are passed through TraducirTexto after the language setting has been read
        ' above.
        lblInfoDpto.Text = objFunciones.TraducirTexto(lblInfoDpto.Text)
        lblSeguridad.Text = objFunciones.TraducirTexto(lblSeguridad.Text)
        lblInfoDelegacion.Text = objFunciones.TraducirTexto(lblInfoDelegacion.Text)

        txtClave.Properties.AdvancedModeOptions.Label = objFunciones.TraducirTexto(txtClave.Properties.AdvancedModeOptions.Label)
        txtClave.Focus()

    End Sub
    ''' <summary>
    ''' Holds the status element of the item customized most recently. Only
    ''' ListBoxControl1_CustomizeItem uses it.
    ''' </summary>
    Private statusBadge As Object
    Private Sub ListBoxControl1_CustomizeItem(ByVal sender As Object, ByVal e As CustomizeTemplatedItemEventArgs)
        statusBadge = CType(e.HtmlElement, DxHtmlElement)?.FindElementById("status")
        Dim employeeOnline As Boolean = employeesOnline.Item(e.Index)
        If statusBadge IsNot Nothing AndAlso employeesOnline.Item(e.Index) = True Then
            statusBadge.Style.SetBackgroundColor("@Red")
        End If
    End Sub

    ''' <summary>
    ''' Sorts clicks inside a list item by element id. An empty id re-selects nIndice, "status"
    ''' offers to release a connected user, and "info" opens the detail popup. Any other id is taken
    ''' as a user id, and the user is picked only when it matches the clicked row.
    ''' </summary>
    Private Sub ListBoxControl_HtmlElementMouseClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.ListBoxHtmlElementMouseEventArgs)

        ' A click on an item's background sends the selection back to the current user, so the
        ' selection only changes through an element that carries an id.
        If e.ElementId = "" Then
            listBoxControl.SelectedIndex = nIndice
            Exit Sub
        End If

        ' Re-reads bolConectado and strClave from the database instead of trusting the cached
        ' list. Only if the database still says connected is the user asked to confirm and to type
        ' the password, which is checked with ClaveCorrecta. On success the row is released, the
        ' cached flag is reset and Conectar runs with the same password.
        If e.ElementId = "status" Then
            Dim bUsuarioConectado As Boolean
            bUsuarioConectado = objFunciones.Vinculo("ConfiguracionUsuarios", "bolConectado", "numIdUsuario", users.Item(e.Index).idUsuario, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False)
            Dim sClave As String
            sClave = objFunciones.Vinculo("ConfiguracionUsuarios", "strClave", "numIdUsuario", users.Item(e.Index).idUsuario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
            If bUsuarioConectado = True Then
                Dim resp As MsgBoxResult
                resp = objMsgBoxVoz.Show("¿Desea Liberar el Usuario?", False, True, False, "", "")
                If resp = MsgBoxResult.No Then
                    Exit Sub
                End If
                Dim sNewClave As String
                sNewClave = InputBox("Introduzca su Contraseña", "Proceso de Desbloqueo")
                If objFunciones.ClaveCorrecta(sNewClave, sClave) Then
                    ' Desbloqueamos sistema
                    objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios Set bolConectado=0, strOrdenador ='' WHERE numIdUsuario=" & users.Item(e.Index).idUsuario)
                    users.Item(e.Index).bConectado = False
                    txtClave.Text = sNewClave
                    ' Conectar works on nIndice and sqlIni.sClave, so it logs in the currently
                    ' chosen user with the password just typed, not necessarily the clicked row.
                    Conectar()
                Else
                    objMsgBoxVoz.Show("Contraseña Incorrecta")
                End If
            End If
            Exit Sub
        End If

        If Equals(e.ElementId, "info") Then
            ' The popup is 352x360 scaled for DPI. It sits 6 px to the left of the item's right
            ' edge and is centred vertically on the item, then moved 8 px down. At 100% scale, for
            ' a 40 px item at Y=100: 100 + 8 − (360 − 40) \ 2 = −52, before the conversion to
            ' screen coordinates.
            Dim popupSize As Size = Me.ScaleDPI.ScaleSize(New Size(352, 360))

            Dim pos As Point = New Point(e.Bounds.Right - Me.ScaleDPI.ScaleHorizontal(6), e.Bounds.Y + Me.ScaleDPI.ScaleHorizontal(8) - (popupSize.Height - e.Bounds.Height) \ 2)

            Dim popUpRect As Rectangle = listBoxControl.RectangleToScreen(New Rectangle(pos, popupSize))

            ' The popup binds to the clicked cUser through DataContext.
            htmlContentPopup.DataContext = e.Item : htmlContentPopup.Show(Me, popUpRect)

        Else

            If e.ElementId <> "" Then
                ' The element id holds the user id as text. It is compared with the clicked row's
                ' idUsuario, so only that row's own element changes the user.
                If users.Item(e.Index).idUsuario = e.ElementId Then

                    ' Photo, category, department and default warehouse are all read from
                    ' ConfiguracionUsuarios for this id, and the sinfoto resource is used when no
                    ' image comes back.
                    pePhoto.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False)

                    If IsNothing(pePhoto.Image) Then
                        pePhoto.Image = My.Resources.sinfoto
                    End If

                    lblCategoria.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strCategoria", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
                    lblDepartamento.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strDepartamento", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)

                    Dim nCodAlma As Integer

                    nCodAlma = objFunciones.Vinculo("ConfiguracionUsuarios", "numAlmaPredetV", "numIdUsuario", e.ElementId, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False)

                    ' A warehouse code of 0 or less hides both delegation labels instead of
                    ' showing a name.
                    If nCodAlma > 0 Then
                        lblDelegación.Text = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", nCodAlma, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
                    Else
                        lblDelegación.Visible = False
                        lblInfoDelegacion.Visible = False
                    End If

                    ' UsuarioNum is set before CargarUsuario and CargaSkin run for the newly
                    ' picked user.
                    objFunciones.UsuarioNum = e.ElementId

                    CargarUsuario()
                    CargaSkin()

                    Me.txtClave.Focus()
                    ' GuardaUsuarioEmpresa saves whichever item listBoxControl has selected, and
                    ' nIndice is updated only after it.
                    GuardaUsuarioEmpresa()
                    nIndice = e.Index
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Logs in when ClaveCorrecta accepts txtClave against sqlIni.sClave, and refuses users already
    ''' connected. It then marks the row connected with this machine and IP, saves the session,
    ''' releases locks, connects the Google services and sets the main window caption. After that it
    ''' opens the per-user start forms, trims availability data, logs the session, shows tasks and
    ''' the backup notice, flags upcoming expiries and closes the dialog. A wrong password only
    ''' clears the box.
    ''' </summary>
    Private Sub Conectar()
        Dim bExito As Boolean
        Dim sNombrePC As String
        Dim sIPs As String = Nothing
        Dim sSQL As String
        Dim dt As DataTable
        Dim bBloq As Boolean
        Dim sDelegacion As String


        If objFunciones.ClaveCorrecta(txtClave.Text, sqlIni.sClave) Then
            objFunciones.Usuario = sqlIni.NombreUsuario
            objFunciones.UsuarioNum = sqlIni.IdUsuario
            objFunciones.NombreEmpresa = sqlIni.NombreEmpresa

            ' comprobamos si está ya conectado
            bExito = objFunciones.Vinculo("ConfiguracionUsuarios", "bolConectado", "numIdUsuario", users.Item(nIndice).idUsuario, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False)

            If users.Item(nIndice).bConectado = True Then
                objMsgBoxVoz.Show("El usuario ya está conectado.")
                Exit Sub
            End If

            If bExito = True Then
                objMsgBoxVoz.Show("El usuario acaba de conectarse.")
                CargaUsuarios()
                Exit Sub
            End If

            Call CargarUsuario()
            ConfiguracionAccesosBarra()
            CargarConfiguracionGeneral()

            ' The last local address whose text starts with "192." is used. If none does, sIPs
            ' stays Nothing and goes into the UPDATE as an empty string.
            sNombrePC = System.Net.Dns.GetHostName()
            Dim host As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(sNombrePC)

            For Each direccionIP As IPAddress In host.AddressList
                If direccionIP.ToString.StartsWith("192.") = True Then
                    sIPs = direccionIP.ToString
                End If
            Next

            ' CargaUsuarios clears exactly the rows marked with this machine name the next time
            ' the program starts here.
            sSQL = "UPDATE ConfiguracionUsuarios Set bolConectado=1, strOrdenador ='" & System.Environment.MachineName & "', sIP='" & sIPs & "' WHERE numIdUsuario=" & objFunciones.UsuarioNum

            objFunciones.ExecuteSql(sSQL)

            ' guardamos Empresa y el Usuario
            GuardaUsuarioEmpresa()

            ' Releases Docu_Fotos rows locked under this user's name, with any quotes in the name
            ' doubled to keep the SQL literal intact. The Bloqueos rows for this user id are then
            ' deleted.
            objFunciones.ExecuteSql("UPDATE Docu_Fotos SET strBloqUsuario='' WHERE strBloqUsuario='" & Replace(objFunciones.Usuario, "'", "''") & "'")

            ' Borramos Bloqueos para liberar objetos bloqueados por el update
            objFunciones.ExecuteSql("DELETE FROM  Bloqueos WHERE IdUsuario=" & objFunciones.UsuarioNum)

            objGoogleCalendario.ConectarGoogleCalendario()
            objGoogleDrive.ConectarGoogleDrive()

            ' The ribbon is shown and then minimized, with DoEvents in between so each step
            ' repaints.
            frmPrincipal.RibbonControl1.Visible = True

            Application.DoEvents()

            frmPrincipal.RibbonControl1.Minimized = True

            Application.DoEvents()

            ' sDelegacion is set only when the multi-warehouse option is on. Otherwise it stays
            ' Nothing and adds nothing to the caption.
            If objConfiguracion.struConfiGeneral.bMultiAlmacen = True Then
                sDelegacion = "    Delegación: " & objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", objConfiguracion.struConfiUsuarios.AlmaPredetV, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
            End If
            ' Gives a caption shaped like "Versión: x    Usuario: name (department)    Empresa:
            ' company    Delegación: warehouse". The department is whatever lblDepartamento
            ' currently shows.
            frmPrincipal.bbiCambioConexion.Caption = "Versión: " & Obtener_Version(Application.StartupPath & "\TorraLio.exe") &
                 "    Usuario: " & sqlIni.NombreUsuario & " (" & lblDepartamento.Text & ")" & "    Empresa: " & objConfiguracion.struConfiGeneral.NombreEmpresa & sDelegacion

            ' The user row is already marked connected at this point. When bBlocSalidasAlma is
            ' True, frmBloqueoAlmacen is shown modally, the dialog closes and all remaining login
            ' steps are skipped.
            bBloq = objFunciones.Vinculo("ConfiguracionUsuarios", "bBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)

            If bBloq = True Then
                Dim frm As New frmBloqueoAlmacen
                frm.ShowDialog()
                form.Close()
                Exit Sub
            End If

            ' Each enabled start option writes a progress text to lblInfo, with DoEvents so it
            ' repaints, in a fixed order: the CRM load in frmPrincipal, then repair orders,
            ' customer SAT, CRM calendar, active events and rented material, each of these opened
            ' as an MDI child of frmPrincipal.
            If objConfiguracion.struConfiUsuarios.bSat = True Or objConfiguracion.struConfiUsuarios.bSatCli = True Or objConfiguracion.struConfiUsuarios.bEntSalMatAlq = True Or objConfiguracion.struConfiUsuarios.bAutoCRM = True Or objConfiguracion.struConfiUsuarios.Calendario = True Or objConfiguracion.struConfiUsuarios.EventosActivos = True Then
                lblInfo.Text = ""
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bAutoCRM = True Then
                    ' CRM
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO EVENTOS C.R.M..."
                    Application.DoEvents()
                    frmPrincipal.CRM()
                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bSat = True Then
                    ' S.A.T.
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO ORDENES DE REPARACION..."
                    Application.DoEvents()
                    frmSAT.MdiParent = frmPrincipal
                    frmSAT.Show()
                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bSatCli = True Then
                    ' S.A.T.
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO S.A.T. DE CLIENTES..."
                    Application.DoEvents()
                    frmSATclientes.MdiParent = frmPrincipal
                    frmSATclientes.Show()
                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.Calendario = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO CALENDARIO CRM..."
                    Application.DoEvents()
                    frmCalendarioCRM.MdiParent = frmPrincipal
                    frmCalendarioCRM.Show()
                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.EventosActivos = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO EVENTOS ACTIVOS..."
                    Application.DoEvents()
                    frmControlEventos.MdiParent = frmPrincipal
                    frmControlEventos.Show()
                End If
                Application.DoEvents()
                If objConfiguracion.struConfiUsuarios.bEntSalMatAlq = True Then
                    lblInfo.Visible = True
                    lblInfo.Text = "CARGANDO CONTROL MATERIAL ALQUILADO..."
                    Application.DoEvents()
                    frmAvisosAlquilerNEW.MdiParent = frmPrincipal
                    frmAvisosAlquilerNEW.Show()
                    frmAvisosAlquilerNEW.Focus()

                End If
            End If

            ' Deletes ControlDisponibles rows dated before today and blanks sDispo in the five
            ' document tables wherever fecFechaFin has passed. The yyyy-MM-dd format makes the
            ' dates in the SQL text independent of the regional date settings.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then
                lblInfo.Text = "ACTUALIZANDO DISPONIBILIDAD..."
                Application.DoEvents()

                Dim sTabla As String
                Dim aTablas() As String
                Dim strFecha As String
                Dim sValorSql As String

                strFecha = Format(Now, "yyyy-MM-dd")
                sValorSql = "DELETE FROM ControlDisponibles WHERE fecfecha < '" & strFecha & "'"
                objFunciones.ExecuteSql(sValorSql)

                aTablas = {"ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConPedProveedores", "ConAlbProveedores"}

                For Each sTabla In aTablas
                    sValorSql = "UPDATE " & sTabla & " SET sDispo = '' WHERE fecFechaFin < '" & strFecha & "'"
                    objFunciones.ExecuteSql(sValorSql)
                Next
            End If

            Dim strLog As String

            strLog = "Inicio de Sesión de TorraLio "
            ' Records the session start as a CONEXIÓN entry through IncidenciaDirecta.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "CONEXIÓN", "", strLog)

            ' Controlamos los Avisos que tiene el Usuario
            Dim dt2 As DataTable

            ' Any unfinished task addressed to this user opens frmTareas modally before login
            ' continues.
            dt2 = objFunciones.LlenarDataTable("SELECT strTarea FROM TareasUsuarios WHERE nIdUsuarioRecibe=" & objFunciones.UsuarioNum & " AND bolRealizada=0")
            If dt2.Rows.Count > 0 Then
                Dim frm As New frmTareas
                frm.ShowDialog()
            End If

            lblInfo.Visible = True
            lblInfo.Text = "COMPROBANDO AVISOS PENDIENTES..."
            Application.DoEvents()

            ' Only the first unseen InfoCopiaFTP row is reported, with the message built from its
            ' fecFecha and Hora values.
            If objConfiguracion.struConfiGeneral.AvisarCopiaSegFTP = True Then
                dt2 = objFunciones.LlenarDataTable("SELECT * FROM InfoCopiaFTP WHERE bolVisto=0")
                If dt2.Rows.Count > 0 Then
                    Dim dr2 As DataRow
                    dr2 = dt2.Rows(0)
                    Dim frm As New frmInfoCopia
                    frm.memInfoCopia.Text = "Copia de Seguridad Realizada con Éxito" & vbCrLf & "Día: " & Format(dr2("fecFecha"), "dd/MM/yyyy") & vbCrLf & "Hora: " & dr2("Hora") & vbCrLf & "Copia Enviada a Nuestro Servidor para Realizarle el Testeo " & vbCrLf & vbCrLf & "NOTA:" & vbCrLf & "Si Encontramos Algún Problema " & vbCrLf & "con la Copia de Seguridad " & vbCrLf & "le Avisaremos a lo Largo del Día de Hoy"
                    frm.DoShow()
                End If
            End If

            ' Becomes True when any check finds an expiry in its window: EAN revisions within 15
            ' days (only when UtilEan is on), vehicle inspection, insurance and service within 30
            ' days, and flagged operator reviews within 15 days. A single hit is enough.
            Dim bCEan As Boolean = False

            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                ' Controlamos Caducidad de Revision
                sSQL = "Select DISTINCT fecFechaRevision FROM Articulos_Ean WHERE (fecFechaRevision >= CONVERT(Date, GETDATE())) And (fecFechaRevision <= CONVERT(Date, DATEADD(dd, 15, GETDATE())))"
                dt = objFunciones.LlenarDataTable(sSQL)

                If dt.Rows.Count > 0 Then
                    bCEan = True
                End If
            End If

            ' Controlamos Vencimiento del ITV    
            sSQL = "Select DISTINCT fecFechaITV FROM ControlVehiculos WHERE (fecFechaITV >= CONVERT(Date, GETDATE())) And (fecFechaITV <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            dt = objFunciones.LlenarDataTable(sSQL)

            If dt.Rows.Count > 0 Then
                bCEan = True
            End If

            ' Controlamos Caducidad Seguro de Vehículos
            sSQL = "Select DISTINCT fecFechaHasSeg, strMarca, strTipoCV, strMatricula FROM ControlVehiculos WHERE (fecFechaHasSeg >= CONVERT(Date, GETDATE())) And (fecFechaHasSeg <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            dt2 = objFunciones.LlenarDataTable(sSQL)

            If dt2.Rows.Count > 0 Then
                bCEan = True
            End If

            ' Controlamos Caducidad Revisión de Vehículos
            sSQL = "Select DISTINCT fecProximaRev, strMarca, strTipoCV, strMatricula FROM ControlVehiculos WHERE (fecProximaRev >= CONVERT(Date, GETDATE())) And (fecProximaRev <= CONVERT(Date, DATEADD(dd, 30, GETDATE())))"
            dt2 = objFunciones.LlenarDataTable(sSQL)

            If dt2.Rows.Count > 0 Then
                bCEan = True
            End If

            ' Revisiones de Operarios
            sSQL = "SELECT Operarios_Revisiones.fecFecha, Operarios.strNombre, Operarios_Revisiones.strNotas, Operarios.strApellidos, Operarios_Revisiones.numIdRevision, Revisiones.strRevision, Operarios_Revisiones.bAvisar " &
                "FROM Operarios_Revisiones INNER JOIN Operarios ON Operarios_Revisiones.numCdOperario = Operarios.numCodigo INNER JOIN Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
                "WHERE Operarios_Revisiones.fecFecha >= CONVERT(date, GETDATE()) AND Operarios_Revisiones.fecFecha <= CONVERT(date, DATEADD(dd, 15, GETDATE())) AND Operarios_Revisiones.bAvisar=1"
            dt2 = objFunciones.LlenarDataTable(sSQL)

            If dt2.Rows.Count > 0 Then
                bCEan = True
            End If

            ' A hit makes the warnings button always visible and red. Otherwise its state is left
            ' untouched.
            If bCEan = True Then
                frmPrincipal.bbiAvisos.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                frmPrincipal.bbiAvisos.ItemAppearance.Normal.ForeColor = Color.Red
            End If

            dt2.Dispose()
            ' Closing form raises frmConexion_Closed, which removes the handlers and disposes both
            ' form and this instance.
            form.Close()
            Me.Dispose()
        Else
            objMsgBoxVoz.Show("!!!Contraseña Incorrecta!!!")
            txtClave.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter is the usual way to start Conectar. The release flow in the list is the other
    ''' caller.
    ''' </summary>
    Private Sub txtClave_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClave.KeyDown
        If e.KeyCode = Keys.Enter Then
            Conectar()
        End If
    End Sub

    Private Sub Revisiones()
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sAvisos As String

        dt = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            For Each dr In dt.Rows()
                sAvisos = sAvisos & dr("strNombre") & dr("strApellidos") & " Aviso: " & dr("strRevision") & " " & dr("fecFecha") & " " & dr("strNotas") & vbCrLf
            Next
        End If
        dt.Dispose()

        If sAvisos <> "" Then
            objMsgBoxVoz.Show(sAvisos)
        End If
    End Sub
    ''' <summary>
    ''' Copies the id, name and stored password of the item selected in listBoxControl, together
    ''' with the company and database name, into sqlIni, refreshes the company caption and calls
    ''' CrearXMLconexion. SelectedIndex must be a valid position in users, or the indexing throws.
    ''' </summary>
    Private Sub GuardaUsuarioEmpresa()

        Dim nIndiceUser As Integer
        nIndiceUser = listBoxControl.SelectedIndex

        sqlIni.IdUsuario = users(nIndiceUser).idUsuario
        sqlIni.NombreUsuario = users(nIndiceUser).Usuario
        sqlIni.sClave = users(nIndiceUser).sClave
        sqlIni.NombreEmpresa = cboEmpresa.Text
        ' The caption is read from ConfiguracionGeneral row id 1 of the connected database and
        ' upper-cased. An empty result shows "..." instead.
        lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False))

        If lblNombreEmpresa.Text = "" Then
            lblNombreEmpresa.Text = "..."
        End If

        ' NombrePC receives the literal text "NombrePC", not the machine name.
        sqlIni.NombrePC = "NombrePC"
        sqlIni.RutaExeGESinPRO = sRutaExeGESinPRO
        sqlIni.UltimaConexion = txtBaseDatos.Text
        CrearXMLconexion()

        Me.txtClave.Focus()

        Exit Sub

    End Sub
    ''' <summary>
    ''' Restores the last session from UltimoInicio.xml into sqlIni and fills the photo, category,
    ''' warehouse, department and company labels for that user. Returns True when the file was read
    ''' and False after reporting any exception. When the file is absent, the function ends without
    ''' a Return and yields the Boolean default, False.
    ''' </summary>
    Private Function CargaDatosXML() As Boolean
        Try
            If File.Exists(sRutaExeGESinPRO & "\UltimoInicio.xml") = True Then
                Dim sRuta As String = sRutaExeGESinPRO & "\UltimoInicio.xml"
                Dim xmlDoc As New System.Xml.XmlDocument
                Dim xmlNode As XmlNode

                xmlDoc.Load(sRuta)

                xmlNode = xmlDoc.DocumentElement
                sqlIni.IdUsuario = xmlNode("IdUsuario").InnerText
                sqlIni.NombreUsuario = xmlNode("NombreUsuario").InnerText
                sqlIni.NombreEmpresa = xmlNode("NombreEmpresa").InnerText
                sqlIni.RutaExeGESinPRO = xmlNode("RutaExeGESinPRO").InnerText
                ' UltimaConexion and DbName both come from the same UConexion element.
                sqlIni.UltimaConexion = xmlNode("UConexion").InnerText
                sqlIni.NombrePC = xmlNode("NombrePC").InnerText
                sqlIni.Server = xmlNode("Server").InnerText
                sqlIni.DbName = xmlNode("UConexion").InnerText
                sqlIni.UseWinAuth = xmlNode("UseWinAuth").InnerText

                cboEmpresa.Text = sqlIni.NombreEmpresa
                txtBaseDatos.Text = sqlIni.UltimaConexion

                ' Photo
                pePhoto.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False)
                If IsNothing(pePhoto.Image) Then
                    pePhoto.Image = My.Resources.sinfoto
                End If
                lblCategoria.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strCategoria", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)

                Dim nCodAlma As Integer

                nCodAlma = objFunciones.Vinculo("ConfiguracionUsuarios", "numAlmaPredetV", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Numerico, "", False)

                If nCodAlma > 0 Then
                    lblDelegación.Text = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", nCodAlma, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)
                Else
                    lblDelegación.Visible = False
                    lblInfoDelegacion.Visible = False
                End If

                lblDepartamento.Text = objFunciones.Vinculo("ConfiguracionUsuarios", "strDepartamento", "numIdUsuario", sqlIni.IdUsuario, NumTipoDato.Numerico, NumTipoDato.Texto, "", False)

                objFunciones.UsuarioNum = sqlIni.IdUsuario

                CargaSkin()

                lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False))

                If lblNombreEmpresa.Text = "" Then
                    lblNombreEmpresa.Text = "..."
                End If

                Me.txtClave.Focus()

                Return True
            End If

        Catch ex As Exception
            ' A missing element makes InnerText throw, which lands here and shows the exception
            ' text followed by a fixed message.
            objMsgBoxVoz.Show(ex.Message)
            objMsgBoxVoz.Show("Error Acceso Usuario Última Conexión")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Finds the first Conexiones.xml child whose ConexionID equals sId. It copies that entry's
    ''' company, server, database, authentication and login into sqlIni, reconnects through
    ''' SqlDbCargaUsuarios and refreshes the company caption. With no match, sqlIni stays unchanged.
    ''' </summary>
    Private Sub BuscaCon(ByVal sId As String)
        Dim sRuta As String = sRutaExeGESinPRO & "\Conexiones.xml"
        Dim xmlConDoc As New System.Xml.XmlDocument
        Dim xmlConNode As XmlNode
        Dim xmlItemNode As XmlNode

        xmlConDoc.Load(sRuta)

        xmlConNode = xmlConDoc.DocumentElement

        For Each xmlItemNode In xmlConNode.ChildNodes
            If xmlItemNode("ConexionID").InnerText = sId Then
                With sqlIni
                    .NombreEmpresa = xmlItemNode("Empresa").InnerText
                    .Server = xmlItemNode("Server").InnerText
                    .DbName = xmlItemNode("DbName").InnerText
                    .UseWinAuth = xmlItemNode("UseWinAuth").InnerText
                    .Login = xmlItemNode("Login").InnerText
                    .Password = xmlItemNode("Password").InnerText
                    txtBaseDatos.Text = .DbName
                    SqlDbCargaUsuarios(sqlIni)
                    lblNombreEmpresa.Text = UCase(objFunciones.Vinculo("ConfiguracionGeneral", "sNombreEmpresa", "id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False))
                    If lblNombreEmpresa.Text = "" Then
                        lblNombreEmpresa.Text = "..."
                    End If
                End With
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reopens the shared Conexion with sqlDb's connection string, passes it to objFunciones and
    ''' reloads the users. When strVersionBD differs from the literal in this method, ActualizaBD
    ''' runs first and the literal is then stored, so the update runs once per database. The only
    ''' caller here ignores the result.
    ''' </summary>
    Function SqlDbCargaUsuarios(ByVal sqlDb As SqlDbConfi) As Boolean
        Dim sSQL As String
        Dim sVersion As String

        Try
            ' An ADO.NET connection accepts a new ConnectionString only while it is closed.
            Conexion.Close()
            Conexion.ConnectionString = sqlDb.ConnectionString
            Conexion.Open()
            sConexionString = sqlDb.ConnectionString
            objFunciones.Conexion(Conexion, sqlDb.ConnectionString)
            Application.DoEvents()

            sVersion = objFunciones.Vinculo("ConfiguracionGeneral", "strVersionBD", "Id", "1", NumTipoDato.Numerico, NumTipoDato.Texto, "", False)

            If sVersion <> "0.0.9.5" Then
                Application.DoEvents()
                lblInfo.Text = "CARGANDO CALENDARIO CRM..."
                Application.DoEvents()
                ActualizaBD()
                sSQL = "UPDATE ConfiguracionGeneral Set strVersionBD='0.0.9.5' WHERE Id=1"
                objFunciones.ExecuteSql(sSQL)
            End If

            CargaUsuarios()

        Catch sqlex As SqlClient.SqlException

            ' For error 4060 the server's message is shown. Any other SqlException still reloads
            ' the users with whatever connection state is left. Exceptions that are not
            ' SqlException are not caught here.
            Select Case sqlex.Number
                Case 4060
                    objMsgBoxVoz.Show(sqlex.Message)
                Case Else
                    ' Error con la Consulta
                    CargaUsuarios()
            End Select

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Clicking the company caption shows the hidden combo and opens its list. cboEmpresa_Closed
    ''' hides it again, so the combo is visible only while a company is being picked.
    ''' </summary>
    Private Sub lblNombreEmpresa_Click(sender As Object, e As EventArgs) Handles lblNombreEmpresa.Click
        cboEmpresa.Visible = True
        cboEmpresa.ShowPopup()
    End Sub

    Private Sub OnHtmlElementMouseClick(ByVal sender As Object, ByVal e As DxHtmlElementMouseEventArgs)
        If e.Element Is Nothing Then
            Return
        End If
        Dim elementId As String = e.Element.Id
        Dim parentElementId As String = DirectCast(e.Element, DxHtmlNode).ParentElement?.Id
        If Equals(elementId, "contentbutton") OrElse Equals(parentElementId, "contentbutton") Then
            form.Close()
        End If
    End Sub

    Private Sub cboEmpresa_Closed(sender As Object, e As Controls.ClosedEventArgs) Handles cboEmpresa.Closed
        cboEmpresa.Visible = False
    End Sub

    ''' <summary>
    ''' One entry per ConfiguracionUsuarios row, built by CargaUsuarios. It is the list box's item
    ''' type and the popup's DataContext, and sClave holds strClave exactly as it was read.
    ''' </summary>
    Public Class cUser

        Public Property idUsuario As Integer
        Public Property Usuario As String
        Public Property Departamento As String
        Public Property sClave As String
        Public Property Email As String
        Public Property Photo As Image
        Public Property bConectado As Boolean
        Public Property Ordenador As String
    End Class

End Class
