' Ribbon button handlers of the main MDI window that open the application's screens, drive a
' shared status-bar progress bar, and run the session-wide actions: changing connection, changing
' skin, closing windows and updating. Most handlers either show a default-instance form as an MDI
' child of this window and focus it, or create a modal dialog. Several first read a per-user value
' through objFunciones.Vinculo and stop with an objMsgBoxVoz message when it is missing.
' Connection change and skin change refuse to run while other windows are open, and updating
' closes them first. After the configuration dialogs, the UtilEan and bMultiAlmacen flags in
' objConfiguracion.struConfiGeneral are applied again to hide the buttons those features need.
Imports System.IO
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.XtraScheduler

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Checked by cmdActuualizar_Click after the form closes: when True, the downloaded installer
    ''' is not started.
    ''' </summary>
    Private bCancelar As Boolean

    ''' <summary>
    ''' Backing field for IsOperationInProgress. IniciaBarraProgreso sets it True on every step and
    ''' False once the bar reaches its maximum.
    ''' </summary>
    Private _IsOperationInProgress As Boolean

    ''' <summary>
    ''' Referring to the form by its class name uses the VB default instance, so repeated clicks
    ''' reuse one window; Focus brings it to the front when it is already open.
    ''' </summary>
    Private Sub btnResumenGastosEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnResumenGastosEventos.ItemClick
        frmResumenGastosEventos.MdiParent = Me
        frmResumenGastosEventos.Show()
        frmResumenGastosEventos.Focus()
    End Sub

    Private Sub btnEspacios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEspacios.ItemClick
        frmEspaciosCRM.MdiParent = Me
        frmEspaciosCRM.Show()
        frmEspaciosCRM.Focus()
    End Sub

    ''' <summary>
    ''' frmAuxiliar is a shared editor whose sTabla picks the table it works on. The two extra
    ''' buttons only apply to "Eventos" and must be made visible before the modal ShowDialog call.
    ''' </summary>
    Private Sub btnEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventos.ItemClick
        Dim objAuxiliar As New frmAuxiliar

        objAuxiliar.sTabla = "Eventos"

        objAuxiliar.cmdCheckListTipoEvento.Visible = True
        objAuxiliar.cmdPlantillaTipoEvento.Visible = True

        objAuxiliar.ShowDialog()
    End Sub

    Private Sub btnEtapas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEtapas.ItemClick
        Dim objAuxiliar As New frmAuxiliar

        objAuxiliar.sTabla = "CRM"
        objAuxiliar.ShowDialog()
    End Sub

    Private Sub btnWeddingPlanner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnWeddingPlanner.ItemClick
        frmWeddingPlanner.MdiParent = Me
        frmWeddingPlanner.Show()
        frmWeddingPlanner.Focus()
    End Sub

    Private Sub bbiOrignenes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiOrignenes.ItemClick
        frmOrigenEvento.MdiParent = Me
        frmOrigenEvento.Show()
        frmOrigenEvento.Focus()
    End Sub

    Private Sub btnImportarCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarCRM.ItemClick
        ' Parents to modInicio.frmPrincipal rather than Me, and does not call Focus.
        frmImportarCRM_II.MdiParent = modInicio.frmPrincipal
        frmImportarCRM_II.Show()

    End Sub

    Private Sub btnControlVehiculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlVehiculos.ItemClick
        frmControlVehiculos.MdiParent = Me
        frmControlVehiculos.Show()
        frmControlVehiculos.Focus()
    End Sub

    Private Sub btnConcepVaca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConcepVaca.ItemClick
        Dim objAuxiliar As New frmAuxiliar

        objAuxiliar.sTabla = "Asistencias"
        objAuxiliar.ShowDialog()
    End Sub

    Private Sub btiTareas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btiTareas.ItemClick
        Dim objTareasMain As New frmTareas

        objTareasMain.ShowDialog()
    End Sub

    ''' <summary>
    ''' Switching user or company is only allowed while no other window is open. Forms with an empty
    ''' Name, frmMain itself and the connection dialog are not counted.
    ''' </summary>
    Private Sub bbiCambioConexion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiCambioConexion.ItemClick
        Dim nConta As Integer

        ' Example: with frmMain, frmConexion and frmAvisos open, only frmAvisos counts, so nConta
        ' is 1 and the switch is refused.
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "" Then
                If Application.OpenForms(i).Name <> "frmMain" Then
                    If Application.OpenForms(i).Name <> "frmConexion" Then
                        nConta += 1
                    End If
                End If
            End If
        Next

        If nConta >= 1 Then
            objMsgBoxVoz.Show("Imposible cambiar de usuario o empresa. Debe cerrar todas las ventanas abiertas.", False, False, False, "", "")

            Exit Sub
        End If

        ' The ribbon is collapsed before the modal connection dialog opens.
        RibbonControl1.Minimized = True

        Using dlg As New frmConexion()
            dlg.DoShow2()
        End Using

        ' After the dialog, general settings, the user and ribbon access are reloaded in this
        ' order from the newly chosen connection.
        CargarConfiguracionGeneral()
        CargarUsuario()
        modConfiguracionRibbon.ConfiguracionAccesosBarra()

        ' The feature flags are applied after ConfiguracionAccesosBarra, so they decide the final
        ' visibility of these buttons.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            btnDevolMasiva.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnTraspasoEntreAlm.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnEventosActivos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnInventario.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnEnRevision.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        If objConfiguracion.struConfiGeneral.bMultiAlmacen = False Then
            btnAlmacenes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' The Google Calendar and Drive connections are reopened so they use the settings of the
        ' new connection.
        objGoogleCalendario.ConectarGoogleCalendario()
        objGoogleDrive.ConectarGoogleDrive()
    End Sub

    Public Property IsOperationInProgress As Boolean
        Get
            Return _IsOperationInProgress
        End Get
        Set(ByVal value As Boolean)
            _IsOperationInProgress = value
        End Set
    End Property

    ''' <summary>
    ''' Each call advances the shared bar by one step, not only the first. The first call shows the
    ''' bar and the caption, and every call sets the maximum to Max. The caller must call it exactly
    ''' Max times: the bar hides and the flag clears only when the count reaches Max.
    ''' </summary>
    Public Sub IniciaBarraProgreso(ByVal Max As Integer, ByVal Caption As String)
        BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        btnTextoBarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        BarraProgresoMain.Caption = ""
        IsOperationInProgress = True
        RepositoryItemProgressBar1.ShowTitle = True
        RepositoryItemProgressBar1.Minimum = 0
        RepositoryItemProgressBar1.Maximum = Max
        BarraProgresoMain.Edit = RepositoryItemProgressBar1
        ' Example with Max = 3: the calls give 1, 2 and 3 and the captions "Caption (1 de 3)" to
        ' "(3 de 3)". The third call meets the test below and resets everything. With Max = 0, the
        ' first call already hides the bar.
        BarraProgresoMain.EditValue = BarraProgresoMain.EditValue + 1
        btnTextoBarra.Caption = Caption & " (" & BarraProgresoMain.EditValue & " de " & RepositoryItemProgressBar1.Maximum & ")"
        ' Lets the window repaint the bar and caption while the caller's loop is still running.
        Application.DoEvents()

        If BarraProgresoMain.EditValue >= RepositoryItemProgressBar1.Maximum Then
            BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            btnTextoBarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            ' Resetting EditValue to 0 makes the next series of calls count from 1 again.
            RepositoryItemProgressBar1.Maximum = 0
            BarraProgresoMain.EditValue = 0

            BarraProgresoMain.Caption = ""
            btnTextoBarra.Caption = ""
            IsOperationInProgress = False
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Opens the notices window under frmPrincipal and hides this alert button. btnAvisos opens the
    ''' same window without hiding anything.
    ''' </summary>
    Private Sub bbiAvisos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiAvisos.ItemClick
        frmAvisos.MdiParent = frmPrincipal
        frmAvisos.Show()

        bbiAvisos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    Private Sub bbiInfoVersion_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiInfoVersion.ItemClick
        ' The release notes are expected as NovedadesGP4.docx in the user's RutaPDF folder. If the
        ' file is not there, a message is shown.
        If My.Computer.FileSystem.FileExists(objConfiguracion.struConfiUsuarios.RutaPDF + "\NovedadesGP4.docx") Then
            objSuite.ProcesadorTexto(Me, objConfiguracion.struConfiUsuarios.RutaPDF + "\NovedadesGP4.docx", True)
        Else
            objMsgBoxVoz.Show("No se ha encontrado el Archivo.", False, False, False, "", "")
        End If
    End Sub

    Private Sub btnNominaServAlqCRM_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNominaServAlqCRM.ItemClick
        ' The blocking wait form covers the Show call, which may be slow. Focus comes after the
        ' wait form closes so the new child window ends up active.
        AbrirFrmEspereConBloqueo()

        frmPagosOperarios.MdiParent = Me
        frmPagosOperarios.Show()

        CerrarFrmEspereConBloqueo()
        frmPagosOperarios.Focus()

    End Sub

    Private Sub cmdActuualizar_Click(sender As Object, e As EventArgs) Handles cmdActuualizar.Click
        ' The form is closed before the bCancelar check, so it closes whether or not the installer
        ' runs.
        Me.Close()

        If bCancelar = True Then
            Exit Sub
        End If

        ' La actualización que modFTP.DescargarActualizacion dejó en la carpeta temporal del usuario.
        Shell("""" & IO.Path.Combine(IO.Path.GetTempPath(), "ActualizacionGP4.exe") & """", AppWinStyle.MinimizedFocus, False)
    End Sub

    Private Sub BtnEventosRef_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventosRef.ItemClick
        frmEventosPorRef.MdiParent = Me
        frmEventosPorRef.Show()
    End Sub


    Private Sub btnAvisos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAvisos.ItemClick
        frmAvisos.MdiParent = Me
        frmAvisos.Show()
    End Sub

    Private Sub btnAlertas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlertas.ItemClick
        ' Opened as a modal dialog, so this handler returns only when it closes.
        Dim objNotas As New frmNotasAlquier

        objNotas.ShowDialog()
    End Sub

    Private Sub btnFactuPorAños_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFactuPorAños.ItemClick
        frmFacturacionPorAños.MdiParent = Me
        frmFacturacionPorAños.Show()
        frmFacturacionPorAños.Focus()
    End Sub

    Private Sub nbReclamacionesAlq_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbReclamacionesAlq.ItemClick
        frmReclamacionesAlquiler.MdiParent = Me
        frmReclamacionesAlquiler.Show()
        frmReclamacionesAlquiler.Focus()
    End Sub

    Private Sub nbFusionarPreCli_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles nbFusionarPreCli.ItemClick
        Dim objFusionar As New frmFusionarPresuCli

        objFusionar.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens user configuration with the ribbon in its default style. The feature flags are applied
    ''' inside the Using block, once CargarForm has returned.
    ''' </summary>
    Private Sub btnConfiguraciones_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfigUsu.ItemClick

        RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Default

        Using frmConfiUsuarios As New frmConfiUsuarios
            frmConfiUsuarios.CargarForm()

            If objConfiguracion.struConfiGeneral.UtilEan = False Then
                btnDevolMasiva.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnTraspasoEntreAlm.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnEventosActivos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnInventario.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                btnEnRevision.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If

            If objConfiguracion.struConfiGeneral.bMultiAlmacen = False Then
                btnAlmacenes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End Using

        ' Ribbon access is applied again after the configuration may have changed.
        modConfiguracionRibbon.ConfiguracionAccesosBarra()

        ' Glyph skinning is turned off for the ribbon and for these five buttons so their images
        ' keep their own colours under the current skin. btnConfigGral repeats the same list.
        RibbonControl1.AllowGlyphSkinning = False
        btiTareas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        btnConfigUsu.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiCambioConexion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiAvisos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
    End Sub

    Private Sub btnConfigGral_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfigGral.ItemClick
        ' Runs the general configuration form and then repeats the same glyph-skinning settings as
        ' btnConfigUsu. Unlike btnConfigUsu, it does not apply the feature flags again.
        Using frmConfiGeneral As New frmConfiguracionGeneral
            frmConfiGeneral.CargarForm()
            frmConfiGeneral.Dispose()
        End Using

        RibbonControl1.AllowGlyphSkinning = False
        btiTareas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        btnConfigUsu.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiCambioConexion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
        bbiAvisos.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.False
    End Sub

    Private Sub btnCerrarVentanas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCerrarVentanas.ItemClick
        ' Closes every named window except frmMain while the wait form is shown.
        AbrirFrmEspere()

        Dim nCantidadVentanas As Integer = Application.OpenForms.Count
        Dim numCantidad As Integer = nCantidadVentanas - 1

        ' Walks the collection backwards because closing a form removes it from
        ' Application.OpenForms. Example: with 4 forms, indices 3, 2, 1, 0 are visited, and each
        ' removal leaves the lower indices in place.
        For i As Integer = numCantidad To 0 Step -1
            ' Each close has its own Try, so a form that fails to close shows its error and the
            ' loop continues with the rest.
            Try
                If Application.OpenForms(i).Name <> "" Then
                    If Application.OpenForms(i).Name <> "frmMain" Then
                        Application.OpenForms(i).Close()
                    End If
                End If
            Catch ex As Exception
                objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            End Try
        Next

        CerrarFrmEspere()
    End Sub

    Private Sub btnBloqueoAlmacen_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnBloqueoAlmacen.ItemClick
        Dim sConstraseñaBloq As String

        ' Looks up sClaveBlocSalidasAlma in ConfiguracionUsuarios for the current user's
        ' numIdUsuario. An empty value or "0" counts as no password set.
        sConstraseñaBloq = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        If sConstraseñaBloq = "" Or sConstraseñaBloq = "0" Then
            objMsgBoxVoz.Show("Para Utilizar esta Opción debe establecer una Contraseña en la Configuración de Usuarios", False, False, False, "", "")

            Exit Sub
        End If

        ' The block flag for the current user is set to 1 before frmBloqueoAlmacen opens.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios SET bBlocSalidasAlma=1 WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)

        Dim objBloqueAlma As New frmBloqueoAlmacen
        objBloqueAlma.ShowDialog()
    End Sub

    Private Sub bbActualizarAhora_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbActualizarAhora.ItemClick
        Dim Respuesta As MsgBoxResult
        Dim nCantidadVentanas As Integer
        Dim objActu As frmDescargarActu
        Dim numCantidad As Integer

        ' Only an explicit No cancels; any other result goes on to close windows and download.
        Respuesta = objMsgBoxVoz.Show("¿Desea Actualizar el Programa Torralio a la Última Versión?", False, True, False, "", "")

        If Respuesta = MsgBoxResult.No Then
            Return
        End If

        nCantidadVentanas = Application.OpenForms.Count
        numCantidad = nCantidadVentanas - 1

        ' Same backward close loop as btnCerrarVentanas, but without a wait form, so
        ' frmDescargarActu starts with only frmMain open.
        For i As Integer = numCantidad To 0 Step -1
            Try
                If Application.OpenForms(i).Name <> "" Then
                    If Application.OpenForms(i).Name <> "frmMain" Then
                        Application.OpenForms(i).Close()
                    End If
                End If
            Catch ex As Exception
                objMsgBoxVoz.Show(ex.Message, False, False, False, "", "")
            End Try
        Next

        objActu = New frmDescargarActu
        objActu.DescargarActu()
    End Sub

    Private Sub btnNuestrosBancos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNuestrosBancos.ItemClick
        ' Opens the bank list on BancosRemesas, limited by the filter WHERE numCPRTA=0 and owned
        ' by this window.
        CargarBancos("BancosRemesas", "numId", 0, "BANCOSREMESAS", "Bancos", "La", 0, "", " WHERE numCPRTA=0", Me, "")
    End Sub

    Private Sub cmdHistoCompras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdHistoCompras.ItemClick


        Using objControl As New frmModeloRegistroFac
            ' The same frmModeloRegistroFac serves both histories; sTipoDoc, set before
            ' ShowDialog, picks "Compras" here and "Ventas" in cmdHistoVentas.
            objControl.sTipoDoc = "Compras"
            objControl.ShowDialog()
        End Using

    End Sub

    Private Sub cmdHistoVentas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdHistoVentas.ItemClick

        Using objControl As New frmModeloRegistroFac
            objControl.sTipoDoc = "Ventas"
            objControl.ShowDialog()
        End Using
    End Sub

    Private Sub btnCierreGastosMes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCierreGastosMes.ItemClick

        Dim bAcceso As Boolean

        ' Access depends on the bAccesoEstraFinan Boolean for the current user. When it is False,
        ' the screen is not opened.
        bAcceso = objFunciones.Vinculo("ConfiguracionUsuarios", "bAccesoEstraFinan", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        If bAcceso = False Then
            objMsgBoxVoz.Show("No tiene Permiso para Utilizar esta Opción", False, False, False, "", "")
            Return
        End If

        AbrirFrmEspereConBloqueo()

        frmEstratComerFinanciera.MdiParent = Me
        frmEstratComerFinanciera.Show()

        CerrarFrmEspereConBloqueo()
        frmEstratComerFinanciera.Focus()
    End Sub

    Private Sub btnEstrategiaComercial_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEstrategiaComercial.ItemClick
        AbrirFrmEspereConBloqueo()

        frmEstrategiaComercial.MdiParent = Me
        frmEstrategiaComercial.Show()

        CerrarFrmEspereConBloqueo()
        frmEstrategiaComercial.Focus()
    End Sub

    Private Sub btnEventosPOrdiasOper_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventosPOrdiasOper.ItemClick
        AbrirFrmEspereConBloqueo()

        frmEventosPorDiasOperarios.MdiParent = Me
        frmEventosPorDiasOperarios.Show()

        CerrarFrmEspereConBloqueo()
        frmEventosPorDiasOperarios.Focus()

    End Sub

    Private Sub btnCalenGeral_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCalenGeral.ItemClick

        Dim nCdOperario As Integer

        ' The current user must be linked to an operator: the lookup returns the operator's
        ' numCodigo, and 0 means no link.
        nCdOperario = objFunciones.Vinculo("Operarios", "numCodigo", "numCdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "", False, Nothing)

        If nCdOperario = 0 Then
            objMsgBoxVoz.Show("ACCESO DENEGADO: Debe vincular su perfil con su operario. Abra la ficha de operarios y vincule su operario con su usuario.", False, False, False, "", "")

            Exit Sub
        End If

        AbrirFrmEspereConBloqueo()

        frmCalendarioGeneral.MdiParent = Me
        frmCalendarioGeneral.Show()

        ' The operator code is passed to the calendar as nCdOperario.
        frmCalendarioGeneral.nCdOperario = nCdOperario

        CerrarFrmEspereConBloqueo()
        frmCalendarioGeneral.Focus()
    End Sub

    Private Sub bbSkinBlanco_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbSkinBlanco.ItemClick
        ' Like the connection check, but only frmMain and unnamed forms are excluded, so an open
        ' frmConexion also blocks the change.
        Dim nConta As Integer

        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "" Then
                If Application.OpenForms(i).Name <> "frmMain" Then
                    nConta += 1
                End If
            End If
        Next

        If nConta >= 1 Then
            objMsgBoxVoz.Show("Para Cambiar al Skin Blanco antes debe de Cerrar Todas las Ventanas", False, False, False, "", "")

            Exit Sub
        End If

        ' The palette name is saved in the user's configuration, and then the WXI skin is applied
        ' with that palette for the running session.
        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios Set sSkinGPM='Calmness' WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, "Calmness")
        frmPrincipal.documentManager.View.Appearance.BackColor = Color.WhiteSmoke
        ' Path.Combine skips the empty middle part, so the icon is read as GesinproIcono.ico
        ' directly under Application.StartupPath.
        Dim iconPath As String = System.IO.Path.Combine(Application.StartupPath, "", "GesinproIcono.ico")
        frmPrincipal.Icon = New Icon(iconPath)

    End Sub

    Private Sub bbSkinNegro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbSkinNegro.ItemClick
        ' Same as bbSkinBlanco, but stores and applies the "Sharpness" palette, a DimGray MDI
        ' background and GesinproIconoB.ico.
        Dim nConta As Integer

        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name <> "" Then
                If Application.OpenForms(i).Name <> "frmMain" Then
                    nConta += 1
                End If
            End If
        Next

        If nConta >= 1 Then
            objMsgBoxVoz.Show("Para Cambiar al Skin Negro antes debe de Cerrar Todas las Ventanas", False, False, False, "", "")

            Exit Sub
        End If

        objFunciones.ExecuteSql("UPDATE ConfiguracionUsuarios Set sSkinGPM='Sharpness' WHERE numIdUsuario=" & objFunciones.UsuarioNum, False, Nothing)

        DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(DevExpress.LookAndFeel.SkinStyle.WXI, "Sharpness")
        frmPrincipal.documentManager.View.Appearance.BackColor = Color.DimGray
        Dim iconPath As String = System.IO.Path.Combine(Application.StartupPath, "", "GesinproIconoB.ico")
        frmPrincipal.Icon = New Icon(iconPath)

    End Sub

    Private Sub bbiValoresDefecto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiValoresDefecto.ItemClick
        Using objControl As New frmValoresDefecto
            objControl.ShowDialog()
        End Using
    End Sub

    Private Sub bbiContadores_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiContadores.ItemClick
        Using objControl As New frmContadores
            objControl.ShowDialog()
        End Using
    End Sub

    Private Sub cmdControlHorario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdControlHorario.ItemClick
        frmFicharNew.MdiParent = Me
        frmFicharNew.Show()
        frmFicharNew.Focus()
    End Sub

    Private Sub bbBarraMenus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbBarraMenus.ItemClick
        Using objConfi As New frmConfiguracionRibbon
            objConfi.ShowDialog()
        End Using
    End Sub

    Private Sub bbCopiaSeg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbCopiaSeg.ItemClick
        ' Uses the dialog's own DoShow instead of ShowDialog. The Using block disposes the form
        ' afterwards.
        Using objControl As New frmCopiaSeguridad

            objControl.DoShow()

        End Using


    End Sub

    Private Sub cmdIA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdIA.ItemClick

        Dim sClave As String

        ' Reads memClaveApiOpenIA from the ConfiguracionGeneral row with Id 1. When it is empty, a
        ' message is shown and frmIA is not opened.
        sClave = objFunciones.Vinculo("ConfiguracionGeneral", "memClaveApiOpenIA", "Id", 1, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "", False, Nothing)

        If sClave = "" Then
            objMsgBoxVoz.Show("Necesitas una cuenta de Open AI, Consulta con Fentetec99", False, False, False, "", "")
            Return
        End If

        Using objControl2 As New frmIA
            objControl2.ShowDialog()
        End Using

    End Sub

    Private Sub cmdTodoMoviDocs_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdTodoMoviDocs.ItemClick
        frmTodoDocuMovi.MdiParent = Me
        frmTodoDocuMovi.Show()
        frmTodoDocuMovi.Focus()

    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        ' Only calls RecolectorCG.
        RecolectorCG()
    End Sub


    Private Sub btnUnirPdf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnUnirPdf.ItemClick
        ' Passes this window to objInformes.UnirPdf.
        objInformes.UnirPdf(Me)
    End Sub

End Class
