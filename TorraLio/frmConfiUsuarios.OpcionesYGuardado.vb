Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports Funciones

Partial Public Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Wraps the Shell32 ExtractIconExW call to take one icon, by index, from a file and return it
    ''' as a managed Icon whose lifetime does not depend on the native handles.
    ''' </summary>
    Public Class IconExtractor
        Private Declare Unicode Function ExtractIconEx Lib "Shell32.dll" Alias "ExtractIconExW" (ByVal sFile As String, ByVal iIndex As Integer, ByRef piLargeVersion As IntPtr, ByRef piSmallVersion As IntPtr, ByVal amountIcons As Integer) As Integer
        Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

        Public Shared Function Extract(ByVal file As String, ByVal number As Integer, ByVal largeIcon As Boolean) As Icon
            Dim large As IntPtr
            Dim small As IntPtr
            ' Asks for exactly one icon and fills both the large and small handles. The return
            ' count is ignored, so a failed lookup shows up only as an unusable handle in the next
            ' step.
            ExtractIconEx(file, number, large, small, 1)
            Try
                ' Clone makes an Icon that no longer relies on the native handle, so the Finally
                ' block can destroy both handles. That block runs after the Return, whichever size
                ' was chosen.
                Using ico As Icon = Icon.FromHandle(If(largeIcon, large, small))
                    Return CType(ico.Clone(), Icon)
                End Using
            Catch
                ' Any exception while building the icon, such as one from an unusable handle,
                ' makes the function return Nothing.
                Return Nothing
            Finally
                If large <> IntPtr.Zero Then DestroyIcon(large)
                If small <> IntPtr.Zero Then DestroyIcon(small)
            End Try

        End Function
    End Class

    ''' <summary>
    ''' Like the handlers in the other partial file, pressing Delete empties the combo, so an empty
    ''' printer text is saved for that document type.
    ''' </summary>
    Private Sub cboAlbaVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAlbaVentas.KeyDown
        If e.KeyCode = Keys.Delete Then cboAlbaVentas.SelectedIndex = -1
    End Sub

    Private Sub cboFactuVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboFactuVentas.KeyDown
        If e.KeyCode = Keys.Delete Then cboFactuVentas.SelectedIndex = -1
    End Sub

    Private Sub cboPresuCompras_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPresuCompras.KeyDown
        If e.KeyCode = Keys.Delete Then cboPresuCompras.SelectedIndex = -1
    End Sub

    Private Sub cboPedidoCompras_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPedidoCompras.KeyDown
        If e.KeyCode = Keys.Delete Then cboPedidoCompras.SelectedIndex = -1
    End Sub

    Private Sub cboAlbaCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAlbaCompra.KeyDown
        If e.KeyCode = Keys.Delete Then cboAlbaCompra.SelectedIndex = -1
    End Sub

    Private Sub cboFactuCompra_KeyDown(sender As Object, e As KeyEventArgs) Handles cboFactuCompra.KeyDown
        If e.KeyCode = Keys.Delete Then cboFactuCompra.SelectedIndex = -1
    End Sub

    Private Sub cboEtiqueta_KeyDown(sender As Object, e As KeyEventArgs) Handles cboEtiqueta.KeyDown
        If e.KeyCode = Keys.Delete Then cboEtiqueta.SelectedIndex = -1
    End Sub

    Private Sub cboRestoDocu_KeyDown(sender As Object, e As KeyEventArgs) Handles cboRestoDocu.KeyDown
        If e.KeyCode = Keys.Delete Then cboRestoDocu.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Does nothing while the user name is empty. Otherwise the attachments are keyed by the
    ''' "Usuario" category and the value in txtUsuario.
    ''' </summary>
    Private Sub cmdAdjuntarArchivos_Click_1(sender As Object, e As EventArgs) Handles cmdAdjuntarArchivos.Click

        If txtUsuario.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Usuario", txtUsuario.EditValue, False, True)

    End Sub

    Private Sub cmdRutaPDF_Click(sender As Object, e As EventArgs) Handles cmdRutaPDF.Click

        ' The chosen folder replaces the PDF path only on OK. Cancelling keeps the previous path.
        If FolderDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtRutaPDF.Text = FolderDialog.SelectedPath
        End If

    End Sub

    ''' <summary>
    ''' Runs in one of two modes. In create mode it inserts a row through CrearUsuario, hides the
    ''' ribbon's application content, repaints from the settings of objFunciones.UsuarioNum and
    ''' leaves create mode. In edit mode it copies controls into struConfiUsuarios, updates the
    ''' columns kept only in the table, saves both pictures, persists the structure through
    ''' GuardarConfiguracionUsuario and closes the form, in that order.
    ''' </summary>
    Private Sub nbGuardar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbGuardar.ElementClick

        If bModoAltas Then
            CrearUsuario()
            frmPrincipal.RibbonControl1.HideApplicationButtonContentControl()
            PintaDatosUsu()
            bModoAltas = False
        Else
            objConfiguracion.struConfiUsuarios.sDepartamento = cboDepartamento.Text
            objConfiguracion.struConfiUsuarios.sCategoria = cboCategoria.Text
            ' La clave guardada se muestra (cifrada) en la casilla: solo una clave escrita en ella se cifra y se guarda.
            If txtContraUsu.Text <> objConfiguracion.struConfiUsuarios.sContraUsu Then objConfiguracion.struConfiUsuarios.sContraUsu = objFunciones.CifrarClave(txtContraUsu.Text)
            ' Check boxes are read with EditValue or Checked, matching how PintaDatosUsu filled
            ' them.
            objConfiguracion.struConfiUsuarios.bNoVerPrecios = chkNoVerPrecios.EditValue
            objConfiguracion.struConfiUsuarios.strPresuVentas = cboPresuVentas.Text
            objConfiguracion.struConfiUsuarios.strPediVentas = cboPediVentas.Text
            objConfiguracion.struConfiUsuarios.strAlbaVentas = cboAlbaVentas.Text
            objConfiguracion.struConfiUsuarios.strFactuVentas = cboFactuVentas.Text
            objConfiguracion.struConfiUsuarios.strPresuCompras = cboPresuCompras.Text
            objConfiguracion.struConfiUsuarios.strPedidoCompras = cboPedidoCompras.Text
            objConfiguracion.struConfiUsuarios.strAlbaCompra = cboAlbaCompra.Text
            objConfiguracion.struConfiUsuarios.strFactuCompra = cboFactuCompra.Text
            objConfiguracion.struConfiUsuarios.strEtiqueta = cboEtiqueta.Text
            objConfiguracion.struConfiUsuarios.strRestoDocu = cboRestoDocu.Text
            objConfiguracion.struConfiUsuarios.strAlaAtencion = txtAlaAtencion.Text
            objConfiguracion.struConfiUsuarios.strLeAdjuntamos = txtLeAdjuntamos.Text
            objConfiguracion.struConfiUsuarios.strSinOtroParti = txtSinOtroParti.Text
            objConfiguracion.struConfiUsuarios.strDepaComercial = txtDepaComercial.Text
            objConfiguracion.struConfiUsuarios.strPresupuesto = txtPresupuesto.Text
            objConfiguracion.struConfiUsuarios.strPedido = txtPedido.Text
            objConfiguracion.struConfiUsuarios.strAlbaran = txtAlbaran.Text
            objConfiguracion.struConfiUsuarios.strFactura = txtFactura.Text
            objConfiguracion.struConfiUsuarios.strDeCompra = txtDeCompra.Text
            objConfiguracion.struConfiUsuarios.strDeVenta = txtDeVenta.Text
            objConfiguracion.struConfiUsuarios.strDeAlquiler = txtDeAlquiler.Text
            objConfiguracion.struConfiUsuarios.RutaPDF = txtRutaPDF.Text
            objConfiguracion.struConfiUsuarios.sCuentaEmailUsuario = txtCuentaEmailUsuario.Text
            objConfiguracion.struConfiUsuarios.sContraseña = txtContraseña.Text
            objConfiguracion.struConfiUsuarios.nPuerto = objFunciones.QuitarNuloN(txtPuerto.EditValue)
            objConfiguracion.struConfiUsuarios.bSSL = chkSSL.EditValue
            objConfiguracion.struConfiUsuarios.sSMTP = txtSMTP.Text
            objConfiguracion.struConfiUsuarios.bEntSalMatAlq = chkEntSalMatAlq.Checked
            objConfiguracion.struConfiUsuarios.bAutoCRM = chkAutoCRM.Checked
            objConfiguracion.struConfiUsuarios.UsuarioEmpresa = chkUsuarioEmpresa.Checked
            objConfiguracion.struConfiUsuarios.sCuentaEmailUsuarioGM = txtCuentaEmailUsuarioGM.Text
            objConfiguracion.struConfiUsuarios.sContraseñaGM = txtContraseñaGM.Text
            objConfiguracion.struConfiUsuarios.nPuertoGM = txtPuertoGM.EditValue
            objConfiguracion.struConfiUsuarios.bSSLGM = chkSSLGM.Checked
            objConfiguracion.struConfiUsuarios.sSMTPGM = txtSMTPGM.Text
            objConfiguracion.struConfiUsuarios.bImprimirLote = chkImprimirLote.Checked
            objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = chkMultiUsuCRM.EditValue
            objConfiguracion.struConfiUsuarios.ImprimirCompoLotePre = chkImprimirCompoLotePre.Checked
            objConfiguracion.struConfiUsuarios.ImprimirCompoLotePed = chkImprimirCompoLotePed.Checked
            objConfiguracion.struConfiUsuarios.ImprimirCompoLoteAlb = chkImprimirCompoLoteAlb.Checked
            objConfiguracion.struConfiUsuarios.ImprimirCompoLoteFac = chkImprimirCompoLoteFac.Checked
            objConfiguracion.struConfiUsuarios.CtaEmailPred = cboCtaEmailPred.Text
            ' Only the two notice texts pass through CaracterNoValido before going into the
            ' structure. The other text boxes are copied as typed.
            objConfiguracion.struConfiUsuarios.AvisoEmailEntMat = objFunciones.CaracterNoValido(txtAvisoEmailEntMat.Text)
            objConfiguracion.struConfiUsuarios.AvisoEmailSalMat = objFunciones.CaracterNoValido(txtAvisoEmailSalMat.Text)
            objConfiguracion.struConfiUsuarios.MensajesVoz = chkMensajesVoz.Checked
            objConfiguracion.struConfiUsuarios.NoDevolTotal = chkNoDevolTotal.Checked
            objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = chkNoElimDocNiDetal.Checked
            objConfiguracion.struConfiUsuarios.Calendario = chkCalendario.Checked
            objConfiguracion.struConfiUsuarios.EventosActivos = chkEventosActivos.Checked
            objConfiguracion.struConfiUsuarios.UtilFechaMyD = chkDesglosarDiasFMD.Checked
            objConfiguracion.struConfiUsuarios.UsarFechaRecyDev = chkUsarFechaRecyDev.Checked
            objConfiguracion.struConfiUsuarios.OrdenDocuRejilla = cboOrdenDoc.Text
            objConfiguracion.struConfiUsuarios.IgualarPresu = chkIgualarPed.Checked
            objConfiguracion.struConfiUsuarios.bNoAltasFacturas = chkNoAltasFacturas.Checked
            objConfiguracion.struConfiUsuarios.NoElimEvenCRM = chkNoElimEvenCRM.Checked
            ' Lookup editors give their raw EditValue, which is the key PintaDatosUsu assigns back
            ' on the next load.
            objConfiguracion.struConfiUsuarios.AlmaPredetV = slueAlmacen.EditValue
            objConfiguracion.struConfiUsuarios.SerieVentas = slueSerieVentas.Text
            objConfiguracion.struConfiUsuarios.RutaImagenEspera = objFunciones.QuitarNulo(txtRutaImagenEspera.Text)
            objConfiguracion.struConfiUsuarios.GoogleCalendario = chkGoogleCalendario.Checked
            objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = slueEtapaInicio.EditValue
            objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM = slueEtapaConfirmado.EditValue
            objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM = slueEtapaRechazado.EditValue
            objConfiguracion.struConfiUsuarios.bSat = chkSat.Checked
            objConfiguracion.struConfiUsuarios.bSatCli = chkSatCli.Checked
            objConfiguracion.struConfiUsuarios.EmimRefPendSalir = chkEmimRefPendSalir.Checked
            objConfiguracion.struConfiUsuarios.UsarFirmaDig = chkUsarFirmaDig.Checked
            objConfiguracion.struConfiUsuarios.bGoogleDrive = chkGoogleDrive.Checked
            objConfiguracion.struConfiUsuarios.nEtpaInicioCRM = slueEtapaInicio.EditValue
            objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM = slueEtapaConfirmado.EditValue
            objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM = slueEtapaRechazado.EditValue
            objConfiguracion.struConfiUsuarios.FuenteRejilla = feFuente.Text
            objConfiguracion.struConfiUsuarios.FuenteSizeRejilla = txtFuenteSize.EditValue
            ' An empty font name becomes Tahoma only in the structure. The UPDATE below writes
            ' feFuente.Text as it stands.
            If objConfiguracion.struConfiUsuarios.FuenteRejilla = "" Then objConfiguracion.struConfiUsuarios.FuenteRejilla = "Tahoma"
            objConfiguracion.struConfiUsuarios.nIdGrupoUsuario = slueGrupoUsuarios.EditValue

            Dim strSQL As String
            Dim strCampos As String
            ' Builds the SET list for the columns PintaDatosUsu reads straight from the table.
            ' Text values are quoted after CaracterNoValido. Numbers go unquoted through
            ' QuitarNuloN or PuntosXComas.
            strCampos = "strAvisoProxEvento='" & objFunciones.CaracterNoValido(txtAvisoProxEvento.Text) & "'"
            strCampos = strCampos & ",strResumenEventos='" & objFunciones.CaracterNoValido(txtResumenEventos.Text) & "'"
            ' CLng of a Boolean gives -1 for checked and 0 for unchecked.
            strCampos = strCampos & ",bEnvioDirectoMO=" & CLng(chkEnvioDirectoMO.Checked)
            strCampos = strCampos & ",bUtilRutaArch=" & CLng(chkUtilRutaArch.Checked)
            strCampos = strCampos & ",bSilenciar=" & CLng(chkSilenciar.Checked)
            strCampos = strCampos & ",bIntrRefPosicion=" & CLng(chkIntrRefPosicion.Checked)
            strCampos = strCampos & ",bTextoMayusculas=" & CLng(chkTextoMayusculas.Checked)
            strCampos = strCampos & ",numTiempoMensajes=" & objFunciones.QuitarNuloN(txtTiempoMensajes.EditValue)
            strCampos = strCampos & ",numCdCaja=" & objFunciones.QuitarNuloN(txtCdCaja.EditValue)
            strCampos = strCampos & ",strFormaPago='" & objFunciones.CaracterNoValido(cboFormaPagoCli.Text) & "'"
            strCampos = strCampos & ",strFormaPagoPro='" & objFunciones.CaracterNoValido(cboFormaPagoPro.Text) & "'"
            strCampos = strCampos & ",bIncluirPre=" & CLng(chkIncluirPre.Checked)
            strCampos = strCampos & ",bGoogleCalendario=" & CLng(chkGoogleCalendario.Checked)
            strCampos = strCampos & ",bSat=" & CLng(chkSat.Checked)
            strCampos = strCampos & ",bSatCli=" & CLng(chkSatCli.Checked)
            strCampos = strCampos & ",bAccesoEstraFinan=" & CLng(chkAccesoEstraFinan.Checked)
            strCampos = strCampos & ",bCopiarEan=" & CLng(chkCopiarEan.Checked)
            strCampos = strCampos & ",bolAutoDevEan=" & CLng(chkAutoDevEan.Checked)
            strCampos = strCampos & ",bMostrarPreciosHR=" & CLng(chkMostrarPreciosHR.Checked)
            strCampos = strCampos & ",bCalGralOperEvento=" & CLng(chkCalGralOperariosEvento.Checked)
            strCampos = strCampos & ",bCalGralPagos=" & CLng(chkCalGralPagos.Checked)
            strCampos = strCampos & ",bCalGralCobros=" & CLng(chkCalGralCobros.Checked)
            strCampos = strCampos & ",bCalGralCitas=" & CLng(chkCalGralCitas.Checked)
            strCampos = strCampos & ",bInfoFecFinalPedProv=" & CLng(chkInfoFecFinalPedProv.Checked)
            strCampos = strCampos & ",bOtraPantallaCRM=" & CLng(chkOtraPantallaCRM.Checked)
            strCampos = strCampos & ",memReclamaciones='" & objFunciones.CaracterNoValido(MemReclamaciones.Text) & "'"
            strCampos = strCampos & ",memReclamImpago1='" & objFunciones.CaracterNoValido(memReclamImpago1.Text) & "'"
            strCampos = strCampos & ",memReclamImpago2='" & objFunciones.CaracterNoValido(memReclamImpago2.Text) & "'"
            strCampos = strCampos & ",strEmail='" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"
            strCampos = strCampos & ",strTel='" & objFunciones.CaracterNoValido(txtTel.Text) & "'"
            strCampos = strCampos & ",nEtapaInicioCRM=" & objFunciones.QuitarNuloN(slueEtapaInicio.EditValue)
            strCampos = strCampos & ",nEtapaConfirmadoCRM=" & objFunciones.QuitarNuloN(slueEtapaConfirmado.EditValue)
            strCampos = strCampos & ",nEtapaRechazadoCRM=" & objFunciones.QuitarNuloN(slueEtapaRechazado.EditValue)
            strCampos = strCampos & ",strFuenteRejilla='" & objFunciones.CaracterNoValido(feFuente.Text) & "'"
            ' Font size and user group are formatted with PuntosXComas rather than QuitarNuloN,
            ' and are written unquoted.
            strCampos = strCampos & ",numFuenteSizeRejilla=" & objFunciones.PuntosXComas(txtFuenteSize.EditValue, False)
            ' The warehouse-exit key is written unquoted through QuitarNuloN, so the column
            ' receives a numeric value.
            strCampos = strCampos & ",sClaveBlocSalidasAlma=" & objFunciones.QuitarNuloN(txtClaveBlocSalidasAlma.EditValue)
            strCampos = strCampos & ",nGrupoUsuario=" & objFunciones.PuntosXComas(slueGrupoUsuarios.EditValue, False)
            ' Uses the same mapping as PintaDatosUsu: index 0 stores "" and index 1 stores
            ' "ES-es", in both the structure and the column. Any other index leaves both unchanged
            ' and adds no strIdioma term.
            If rgIdioma.SelectedIndex = 0 Then
                objConfiguracion.struConfiUsuarios.IdiomaSeleccionado = ""
                strCampos = strCampos & ",strIdioma=''"
            ElseIf rgIdioma.SelectedIndex = 1 Then
                objConfiguracion.struConfiUsuarios.IdiomaSeleccionado = "ES-es"
                strCampos = strCampos & ",strIdioma='ES-es'"
            End If

            ' The WHERE clause limits the update to the row of the logged-in user,
            ' objFunciones.UsuarioNum.
            strSQL = "UPDATE ConfiguracionUsuarios SET " & strCampos & " WHERE numIdUsuario=" & objFunciones.UsuarioNum
            objFunciones.ExecuteSql(strSQL, False, Nothing)

            ' Both pictures are saved under the table, key and columns that PintaDatosUsu reads
            ' through Vinculo.
            objFunciones.GuardarImagen("ConfiguracionUsuarios", "numIdUsuario", "imgFoto", NumTipoDato.Numerico, picFoto.Image, objFunciones.UsuarioNum, "")
            objFunciones.GuardarImagen("ConfiguracionUsuarios", "numIdUsuario", "imgFirmaPDF", NumTipoDato.Numerico, PicFirmaPDF.Image, objFunciones.UsuarioNum, "")

            ' The structure is persisted only after every field above has been assigned, and the
            ' form closes last.
            objFunciones.GuardarConfiguracionUsuario()
            Me.form.Close()
        End If

    End Sub

    ''' <summary>
    ''' The filter alternates description and pattern separated by "|". The last pair has no
    ''' trailing bar, so the joined string ends with a pattern. Only the chosen path is kept, as
    ''' text, and edit mode later saves it as RutaImagenEspera.
    ''' </summary>
    Private Sub btnImagenEspera_Click(sender As Object, e As EventArgs) Handles btnImagenEspera.Click

        Using ofd As New OpenFileDialog
            Dim jpg As String = "*.jpg: JPEG Image |*.jpg|"
            Dim bmp As String = "*.bmp: Windows Bitmap |*.bmp|"
            Dim gif As String = "*.gif: CompuServe GIF |*.gif|"
            Dim png As String = "*.png: Portable Network Graphics |*.png"
            ofd.DefaultExt = ".jpg"
            ofd.Filter = jpg & bmp & gif & png
            If ofd.ShowDialog = DialogResult.OK Then
                txtRutaImagenEspera.Text = ofd.FileName
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Together with chkUsarFechaRecyDev_CheckedChanged, this keeps the two date options exclusive.
    ''' Checking one clears the other. Clearing one changes nothing, so the two handlers do not keep
    ''' triggering each other.
    ''' </summary>
    Private Sub chkDesglosarDiasFMD_CheckedChanged(sender As Object, e As EventArgs) Handles chkDesglosarDiasFMD.CheckedChanged
        If chkDesglosarDiasFMD.Checked Then
            chkUsarFechaRecyDev.Checked = False
        End If
    End Sub

    Private Sub chkUsarFechaRecyDev_CheckedChanged(sender As Object, e As EventArgs) Handles chkUsarFechaRecyDev.CheckedChanged
        If chkUsarFechaRecyDev.Checked Then
            chkDesglosarDiasFMD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the auxiliary editor on table GruposUsuarios as a modal dialog. After it closes, the
    ''' group lookup is reloaded so groups added or changed there can be selected.
    ''' </summary>
    Private Sub cmdGruposUsuarios_Click(sender As Object, e As EventArgs) Handles cmdGruposUsuarios.Click

        Using frmAux As New frmAuxiliar
            frmAux.sTabla = "GruposUsuarios"
            frmAux.cmdUsuarios.Visible = True
            frmAux.ShowDialog()
        End Using

        'Para actualizar el listado del combo de Grupos por si ha habido cambios
        objSlueGrid.CargarGruposUsuarios(slueGrupoUsuariosView, slueGrupoUsuarios)

    End Sub

    Private Sub cmdReiniciarRejillas_Click(sender As Object, e As EventArgs) Handles cmdReiniciarRejillas.Click

        Dim nRespue As MsgBoxResult
        ' Only a No answer stops here. Any other result goes on to the deletes.
        nRespue = objMsgBoxVoz.Show("¿Desea Reiniciar Todas las Rejillas?", False, True, False, "", "")
        If nRespue = MsgBoxResult.No Then Exit Sub

        ' Removes the current user's saved grid column settings from both tables, keyed by
        ' nCdUsuario.
        objFunciones.ExecuteSql("DELETE FROM ConfiUsu_ColumnasGrid WHERE nCdUsuario=" & objFunciones.UsuarioNum, False, Nothing)
        objFunciones.ExecuteSql("DELETE FROM Configuracion_ColsGrid WHERE nCdUsuario=" & objFunciones.UsuarioNum, False, Nothing)


    End Sub

    ''' <summary>
    ''' Only page index 5 acts. It calls CargarImpresoras, then fills the ten document printer
    ''' combos from the structure. nbGuardar_ElementClick reads these combos' Text in edit mode
    ''' whether or not this page was ever opened.
    ''' </summary>
    Private Sub TabPane_Click(sender As Object, e As EventArgs) Handles TabPane.Click

        Dim opcion As Integer
        opcion = TabPane.SelectedPageIndex

        Select Case opcion
            Case 5

                CargarImpresoras()


                cboPresuVentas.Text = objConfiguracion.struConfiUsuarios.strPresuVentas
                cboPediVentas.Text = objConfiguracion.struConfiUsuarios.strPediVentas
                cboAlbaVentas.Text = objConfiguracion.struConfiUsuarios.strAlbaVentas
                cboFactuVentas.Text = objConfiguracion.struConfiUsuarios.strFactuVentas
                cboPresuCompras.Text = objConfiguracion.struConfiUsuarios.strPresuCompras
                cboPedidoCompras.Text = objConfiguracion.struConfiUsuarios.strPedidoCompras
                cboAlbaCompra.Text = objConfiguracion.struConfiUsuarios.strAlbaCompra
                cboFactuCompra.Text = objConfiguracion.struConfiUsuarios.strFactuCompra
                cboEtiqueta.Text = objConfiguracion.struConfiUsuarios.strEtiqueta
                cboRestoDocu.Text = objConfiguracion.struConfiUsuarios.strRestoDocu

        End Select

    End Sub

End Class
