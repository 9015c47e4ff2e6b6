Imports DevExpress.XtraEditors
Imports System.IO
Imports DevExpress.XtraRichEdit

Partial Public Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Pinta"

    ''' <summary>
    ''' Fills the form in three passes: most controls from the in-memory
    ''' objConfiguracion.struConfiUsuarios, then the fields kept only in table ConfiguracionUsuarios
    ''' from a fresh read of the row for objFunciones.UsuarioNum, then the two pictures and the
    ''' e-mail signature file. LlenarCombos runs first, so the department and category lists exist
    ''' before their Text is set further down. nbGuardar_ElementClick calls this again after
    ''' CrearUsuario, which puts these same lists and values back on screen.
    ''' </summary>
    Sub PintaDatosUsu()

        LlenarCombos()

        ' The list is cleared before it is refilled, so repeated calls do not add duplicate items.
        ' The Text assigned later from OrdenDocuRejilla is what nbGuardar_ElementClick reads back
        ' and stores, so these four captions are the values that round-trip.
        cboOrdenDoc.Properties.Items.Clear()
        cboOrdenDoc.Properties.Items.Add("Número Documento")
        cboOrdenDoc.Properties.Items.Add("Fecha Documento")
        cboOrdenDoc.Properties.Items.Add("Fecha Inicio")
        cboOrdenDoc.Properties.Items.Add("Fecha Devolución")

        'Datos de un usuario
        txtCodigo.EditValue = objConfiguracion.struConfiUsuarios.nIdUsu
        ' The Text set for department and category replaces the SelectedIndex = 0 default that
        ' LlenarCombos has just applied.
        txtUsuario.Text = objConfiguracion.struConfiUsuarios.sUsuario
        cboDepartamento.Text = objConfiguracion.struConfiUsuarios.sDepartamento
        cboCategoria.Text = objConfiguracion.struConfiUsuarios.sCategoria
        ' The stored key goes into the box as it is held in the structure. nbGuardar_ElementClick
        ' compares the box text with this same value to decide whether the user typed a new key
        ' that must be ciphered.
        txtContraUsu.Text = objConfiguracion.struConfiUsuarios.sContraUsu
        chkNoVerPrecios.EditValue = objConfiguracion.struConfiUsuarios.bNoVerPrecios
        txtAlaAtencion.Text = objConfiguracion.struConfiUsuarios.strAlaAtencion
        txtLeAdjuntamos.Text = objConfiguracion.struConfiUsuarios.strLeAdjuntamos
        txtSinOtroParti.Text = objConfiguracion.struConfiUsuarios.strSinOtroParti
        txtDepaComercial.Text = objConfiguracion.struConfiUsuarios.strDepaComercial
        txtPresupuesto.Text = objConfiguracion.struConfiUsuarios.strPresupuesto
        txtPedido.Text = objConfiguracion.struConfiUsuarios.strPedido
        txtAlbaran.Text = objConfiguracion.struConfiUsuarios.strAlbaran
        txtFactura.Text = objConfiguracion.struConfiUsuarios.strFactura
        txtDeCompra.Text = objConfiguracion.struConfiUsuarios.strDeCompra
        txtDeVenta.Text = objConfiguracion.struConfiUsuarios.strDeVenta
        txtDeAlquiler.Text = objConfiguracion.struConfiUsuarios.strDeAlquiler
        txtRutaPDF.Text = objConfiguracion.struConfiUsuarios.RutaPDF
        txtCuentaEmailUsuario.Text = objConfiguracion.struConfiUsuarios.sCuentaEmailUsuario
        txtContraseña.Text = objConfiguracion.struConfiUsuarios.sContraseña
        ' Numeric and Boolean values go through EditValue, and string values through Text.
        ' nbGuardar_ElementClick reads them back the same way, so each control keeps the type it
        ' was given here.
        txtPuerto.EditValue = objConfiguracion.struConfiUsuarios.nPuerto
        chkSSL.EditValue = objConfiguracion.struConfiUsuarios.bSSL
        txtSMTP.Text = objConfiguracion.struConfiUsuarios.sSMTP
        chkEntSalMatAlq.Checked = objConfiguracion.struConfiUsuarios.bEntSalMatAlq
        chkUsuarioEmpresa.Checked = objConfiguracion.struConfiUsuarios.UsuarioEmpresa
        chkAutoCRM.Checked = objConfiguracion.struConfiUsuarios.bAutoCRM
        txtCuentaEmailUsuarioGM.Text = objConfiguracion.struConfiUsuarios.sCuentaEmailUsuarioGM
        txtContraseñaGM.Text = objConfiguracion.struConfiUsuarios.sContraseñaGM
        txtPuertoGM.EditValue = objConfiguracion.struConfiUsuarios.nPuertoGM
        chkSSLGM.EditValue = objConfiguracion.struConfiUsuarios.bSSLGM
        txtSMTPGM.Text = objConfiguracion.struConfiUsuarios.sSMTPGM
        chkImprimirLote.Checked = objConfiguracion.struConfiUsuarios.bImprimirLote
        chkMultiUsuCRM.Checked = objConfiguracion.struConfiUsuarios.MultiUsuarioCRM
        chkImprimirCompoLotePre.Checked = objConfiguracion.struConfiUsuarios.ImprimirCompoLotePre
        chkImprimirCompoLotePed.Checked = objConfiguracion.struConfiUsuarios.ImprimirCompoLotePed
        chkImprimirCompoLoteAlb.Checked = objConfiguracion.struConfiUsuarios.ImprimirCompoLoteAlb
        chkImprimirCompoLoteFac.Checked = objConfiguracion.struConfiUsuarios.ImprimirCompoLoteFac
        cboCtaEmailPred.Text = objConfiguracion.struConfiUsuarios.CtaEmailPred
        txtAvisoEmailEntMat.Text = objConfiguracion.struConfiUsuarios.AvisoEmailEntMat
        txtAvisoEmailSalMat.Text = objConfiguracion.struConfiUsuarios.AvisoEmailSalMat
        chkMensajesVoz.Checked = objConfiguracion.struConfiUsuarios.MensajesVoz
        chkNoDevolTotal.Checked = objConfiguracion.struConfiUsuarios.NoDevolTotal
        chkNoElimDocNiDetal.Checked = objConfiguracion.struConfiUsuarios.NoElimDocNiDetal
        chkCalendario.Checked = objConfiguracion.struConfiUsuarios.Calendario
        chkEventosActivos.Checked = objConfiguracion.struConfiUsuarios.EventosActivos
        chkDesglosarDiasFMD.Checked = objConfiguracion.struConfiUsuarios.UtilFechaMyD
        chkUsarFechaRecyDev.Checked = objConfiguracion.struConfiUsuarios.UsarFechaRecyDev
        cboOrdenDoc.Text = objConfiguracion.struConfiUsuarios.OrdenDocuRejilla
        chkIgualarPed.Checked = objConfiguracion.struConfiUsuarios.IgualarPresu
        chkNoAltasFacturas.Checked = objConfiguracion.struConfiUsuarios.bNoAltasFacturas
        chkNoElimEvenCRM.Checked = objConfiguracion.struConfiUsuarios.NoElimEvenCRM
        ' The lookup editors receive the stored key as EditValue, so the row they show depends on
        ' their data source being loaded. slueSerieVentas is set by Text instead.
        slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        slueSerieVentas.Text = objConfiguracion.struConfiUsuarios.SerieVentas
        txtRutaImagenEspera.Text = objConfiguracion.struConfiUsuarios.RutaImagenEspera
        chkUsarFirmaDig.Checked = objConfiguracion.struConfiUsuarios.UsarFirmaDig
        chkEmimRefPendSalir.Checked = objConfiguracion.struConfiUsuarios.EmimRefPendSalir
        chkGoogleDrive.Checked = objConfiguracion.struConfiUsuarios.bGoogleDrive
        slueEtapaInicio.EditValue = objConfiguracion.struConfiUsuarios.nEtpaInicioCRM
        slueEtapaConfirmado.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
        slueEtapaRechazado.EditValue = objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM
        feFuente.Text = objConfiguracion.struConfiUsuarios.FuenteRejilla
        txtFuenteSize.EditValue = objConfiguracion.struConfiUsuarios.FuenteSizeRejilla

        '-------------------------------------------------------------------------------------------------------------
        Dim DT As DataTable
        Dim DR As DataRow
        ' Maps the stored language to the radio group: "" selects index 0 and "ES-es" selects
        ' index 1. Any other value leaves the current selection untouched. When the database row
        ' exists, the read below can override this choice.
        Dim stridioma As String = objConfiguracion.struConfiUsuarios.IdiomaSeleccionado
        Select Case stridioma
            Case ""
                rgIdioma.SelectedIndex = 0
            Case "ES-es"
                rgIdioma.SelectedIndex = 1
        End Select

        'Cargo los datos en la tabla ConfiguracionUsuarios-----
        Dim strSQL As String = "SELECT numCdCaja, strFormaPago, strAvisoProxEvento, strResumenEventos, bEnvioDirectoMO, bUtilRutaArch, bSilenciar, bIntrRefPosicion, bIncluirPre, strIdioma,  " & vbCrLf &
                            "                            bGoogleCalendario, bSat, bSatCli, bAccesoEstraFinan, bCopiarEan, bolAutoDevEan, bMostrarPreciosHR, bCalGralOperEvento, bCalGralPagos, bCalGralCobros, bCalGralCitas, " & vbCrLf &
                            "                            bInfoFecFinalPedProv, memReclamaciones, strEmail, strTel, memReclamImpago1, memReclamImpago2, sClaveBlocSalidasAlma, nGrupoUsuario , bOtraPantallaCRM, strFormaPagoPro, bTextoMayusculas, numTiempoMensajes " & vbCrLf &
                            "                            FROM ConfiguracionUsuarios WHERE numIdUsuario = " & objFunciones.UsuarioNum
        ' Only the first row is used. When no row is returned, every control in this block keeps
        ' whatever it showed before. String columns pass through QuitarNulo, but Boolean and
        ' numeric columns are assigned directly, so those columns are expected to hold values.
        DT = objFunciones.LlenarDataTable(strSQL, False, Nothing)
        If DT.Rows.Count > 0 Then
            DR = DT.Rows(0)
            ' The raw column value becomes the EditValue. On save it is written back through
            ' QuitarNuloN as numCdCaja.
            txtCdCaja.EditValue = DR("numCdCaja")
            cboFormaPagoCli.Text = objFunciones.QuitarNulo(DR("strFormaPago"))
            cboFormaPagoPro.Text = objFunciones.QuitarNulo(DR("strFormaPagoPro"))
            txtAvisoProxEvento.Text = objFunciones.QuitarNulo(DR("strAvisoProxEvento"))
            txtResumenEventos.Text = objFunciones.QuitarNulo(DR("strResumenEventos"))
            chkEnvioDirectoMO.Checked = DR("bEnvioDirectoMO")
            chkUtilRutaArch.Checked = DR("bUtilRutaArch")
            chkSilenciar.Checked = DR("bSilenciar")
            chkIntrRefPosicion.Checked = DR("bIntrRefPosicion")
            chkTextoMayusculas.Checked = DR("bTextoMayusculas")
            txtTiempoMensajes.EditValue = DR("numTiempoMensajes")
            chkIncluirPre.Checked = DR("bIncluirPre")
            chkGoogleCalendario.Checked = DR("bGoogleCalendario")
            chkSat.Checked = DR("bSat")
            chkSatCli.Checked = DR("bSatCli")
            chkAccesoEstraFinan.Checked = DR("bAccesoEstraFinan")
            chkCopiarEan.Checked = DR("bCopiarEan")
            chkAutoDevEan.Checked = DR("bolAutoDevEan")
            chkMostrarPreciosHR.Checked = DR("bMostrarPreciosHR")
            chkCalGralOperariosEvento.Checked = DR("bCalGralOperEvento")
            chkCalGralPagos.Checked = DR("bCalGralPagos")
            chkCalGralCobros.Checked = DR("bCalGralCobros")
            chkCalGralCitas.Checked = DR("bCalGralCitas")
            chkInfoFecFinalPedProv.Checked = DR("bInfoFecFinalPedProv")
            chkOtraPantallaCRM.Checked = DR("bOtraPantallaCRM")
            MemReclamaciones.Text = objFunciones.QuitarNulo(DR("memReclamaciones"))
            txtEmail.Text = objFunciones.QuitarNulo(DR("strEmail"))
            txtTel.Text = objFunciones.QuitarNulo(DR("strTel"))
            memReclamImpago1.Text = objFunciones.QuitarNulo(DR("memReclamImpago1"))
            memReclamImpago2.Text = objFunciones.QuitarNulo(DR("memReclamImpago2"))
            txtClaveBlocSalidasAlma.Text = objFunciones.QuitarNulo(DR("sClaveBlocSalidasAlma"))
            slueGrupoUsuarios.EditValue = DR("nGrupoUsuario")

            ' This value is read after the structure's IdiomaSeleccionado, so when the row exists
            ' the database language decides the selection. The mapping is the same: "" gives 0 and
            ' "ES-es" gives 1.
            Dim stridiomaConfiUsuarios As String = objFunciones.QuitarNulo(DR("strIdioma"))
            Select Case stridiomaConfiUsuarios
                Case ""
                    rgIdioma.SelectedIndex = 0
                Case "ES-es"
                    rgIdioma.SelectedIndex = 1
            End Select
        End If

        'Imagenes de la tabla ConfiguracionUsuarios
        PicFirmaPDF.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFirmaPDF", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)
        picFoto.Image = objFunciones.Vinculo("ConfiguracionUsuarios", "imgFoto", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Imagen, "", False, Nothing)

        'Firma email
        Dim strNombreFirmaHTML As String = String.Format("\---FirmaEmail" & objFunciones.UsuarioNum & "-" & objFunciones.Usuario & ".fir")
        Dim strFicheroFirma As String = Application.StartupPath & strNombreFirmaHTML
        ' The signature is loaded into the rich editor as HTML only when the file exists.
        ' Otherwise the editor keeps whatever content it already had.
        If System.IO.File.Exists(strFicheroFirma) Then
            ctlFirmasEmails1.richEditControl.LoadDocument(strFicheroFirma, DocumentFormat.Html)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the fixed department and category lists, then selects the first item of each. A
    ''' form that gets no stored values therefore shows ADMINISTRACIÓN and USUARIO, and
    ''' PintaDatosUsu overwrites both with the stored Text.
    ''' </summary>
    Public Sub LlenarCombos()

        'Llenar combo
        cboDepartamento.Properties.Items.Clear()
        cboDepartamento.Properties.Items.Add("ADMINISTRACIÓN")
        cboDepartamento.Properties.Items.Add("ALMACEN")
        cboDepartamento.Properties.Items.Add("ALQUILER")
        cboDepartamento.Properties.Items.Add("COMERCIAL")
        cboDepartamento.Properties.Items.Add("COMPRAS")
        cboDepartamento.Properties.Items.Add("CONTABILIDAD")
        cboDepartamento.Properties.Items.Add("GERENCIA")
        cboDepartamento.Properties.Items.Add("GESTIÓN")
        cboDepartamento.Properties.Items.Add("FACTURACIÓN")
        cboDepartamento.Properties.Items.Add("IMPORTACIÓN")
        cboDepartamento.Properties.Items.Add("PRODUCCIÓN")
        cboDepartamento.Properties.Items.Add("S.A.T.")
        cboDepartamento.Properties.Items.Add("T.P.V.")
        cboDepartamento.Properties.Items.Add("VENTAS")
        cboDepartamento.Properties.Items.Add("TECNICOS")
        cboDepartamento.SelectedIndex = 0

        'Llenar combo
        cboCategoria.Properties.Items.Clear()
        cboCategoria.Properties.Items.Add("USUARIO")
        cboCategoria.Properties.Items.Add("SUPERVISOR")
        cboCategoria.Properties.Items.Add("ADMINISTRADOR")
        cboCategoria.Properties.Items.Add("INVITADO")
        cboCategoria.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Enables the controls that are opened only after the administrator key is accepted in
    ''' txtClaveAdmin_KeyDown. txtCodigo stays disabled because the user number comes from the
    ''' stored record or from ContadorPorMaximo in CrearUsuario, never from typing.
    ''' </summary>
    Private Sub DesbloquearTodo()
        txtUsuario.Enabled = True
        txtCodigo.Enabled = False
        slueAlmacen.Enabled = True
        cboDepartamento.Enabled = True
        cboCategoria.Enabled = True
        chkGoogleCalendario.Enabled = True
        chkNoElimEvenCRM.Enabled = True
        chkMultiUsuCRM.Enabled = True
        slueEtapaConfirmado.Enabled = True
        slueEtapaRechazado.Enabled = True
        txtClaveBlocSalidasAlma.Enabled = True
        chkOtraPantallaCRM.Enabled = True
        PanelOpciones.Enabled = True
    End Sub

    ''' <summary>
    ''' Acts only on Enter with non-empty text. A key accepted by ClaveAdministrador unlocks the
    ''' controls and hides the box. A rejected key clears the box and refocuses it so the user can
    ''' try again.
    ''' </summary>
    Private Sub txtClaveAdmin_KeyDown(sender As Object, e As KeyEventArgs) Handles txtClaveAdmin.KeyDown
        If e.KeyCode = Keys.Enter AndAlso txtClaveAdmin.Text <> "" Then
            If objFunciones.ClaveAdministrador(txtClaveAdmin.Text) Then
                DesbloquearTodo()
                txtClaveAdmin.Visible = False
            Else
                objMsgBoxVoz.Show("Contraseña Incorrecta.", False, False, False, "", "")
                txtClaveAdmin.Text = ""
                txtClaveAdmin.Focus()
            End If
        End If
    End Sub

#End Region

    Private Sub ctlConfiUsuarios_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged

    End Sub

#Region "Crea Usuario"

    ''' <summary>
    ''' Builds two parallel comma lists, strCampos for column names and strValues for values, one
    ''' pair per setting, and runs a single INSERT. Each column name must be added in the same step
    ''' as its value, or the columns and values fall out of step.
    ''' </summary>
    Private Sub CrearUsuario()
        'Para crear nuevo usuario
        Dim NumNuevoUsuario As Integer = objFunciones.ContadorPorMaximo("ConfiguracionUsuarios", "numIdUsuario")
        Dim strCampos As String = "numIdUsuario"
        ' The Integer is turned into text here, so it opens the value list without quotes.
        Dim strValores As String = NumNuevoUsuario
        strCampos = strCampos & ",strUsuario"
        ' Text values are wrapped in single quotes, and each embedded quote is doubled by Replace.
        ' A name such as O'NEIL is written as 'O''NEIL'.
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtUsuario.Text), "'", "''") & "'"
        strCampos = strCampos & ",strDepartamento"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboDepartamento.Text), "'", "''") & "'"
        strCampos = strCampos & ",strCategoria"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboCategoria.Text), "'", "''") & "'"
        strCampos = strCampos & ",strClave"
        ' The key is stored through CifrarClave, the same call nbGuardar_ElementClick uses when an
        ' edited key is saved.
        strValores = strValores & ",'" & objFunciones.CifrarClave(objFunciones.QuitarNulo(txtContraUsu.Text)) & "'"
        strCampos = strCampos & ",bNoVerPrecios"
        ' CInt on a Boolean gives -1 for checked and 0 for unchecked, so every check box here is
        ' stored as -1 or 0.
        strValores = strValores & "," & CInt(chkNoVerPrecios.Checked)
        strCampos = strCampos & ",strPresuVentas"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboPresuVentas.Text), "'", "''") & "'"
        strCampos = strCampos & ",strPediVentas"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboPediVentas.Text), "'", "''") & "'"
        strCampos = strCampos & ",strAlbaVentas"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboAlbaVentas.Text), "'", "''") & "'"
        strCampos = strCampos & ",strFactuVentas"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboFactuVentas.Text), "'", "''") & "'"
        strCampos = strCampos & ",strPresuCompras"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboPresuCompras.Text), "'", "''") & "'"
        strCampos = strCampos & ",strPedidoCompras"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboPedidoCompras.Text), "'", "''") & "'"
        strCampos = strCampos & ",strAlbaCompra"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboAlbaCompra.Text), "'", "''") & "'"
        strCampos = strCampos & ",strFactuCompra"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboFactuCompra.Text), "'", "''") & "'"
        strCampos = strCampos & ",strEtiqueta"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboEtiqueta.Text), "'", "''") & "'"
        strCampos = strCampos & ",strRestoDocu"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboRestoDocu.Text), "'", "''") & "'"
        strCampos = strCampos & ",strAlaAtencion"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtAlaAtencion.Text), "'", "''") & "'"
        strCampos = strCampos & ",strLeAdjuntamos"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtLeAdjuntamos.Text), "'", "''") & "'"
        strCampos = strCampos & ",strSinOtroParti"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtSinOtroParti.Text), "'", "''") & "'"
        strCampos = strCampos & ",strDepaComercial"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtDepaComercial.Text), "'", "''") & "'"
        strCampos = strCampos & ",strPresupuesto"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtPresupuesto.Text), "'", "''") & "'"
        strCampos = strCampos & ",strPedido"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtPedido.Text), "'", "''") & "'"
        strCampos = strCampos & ",strAlbaran"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtAlbaran.Text), "'", "''") & "'"
        strCampos = strCampos & ",strFactura"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtFactura.Text), "'", "''") & "'"
        strCampos = strCampos & ",strDeCompra"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtDeCompra.Text), "'", "''") & "'"
        strCampos = strCampos & ",strDeVenta"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtDeVenta.Text), "'", "''") & "'"
        strCampos = strCampos & ",strDeAlquiler"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtDeAlquiler.Text), "'", "''") & "'"
        strCampos = strCampos & ",sSMTP"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtSMTP.Text), "'", "''") & "'"
        strCampos = strCampos & ",sCuentaEmailUsuario"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtCuentaEmailUsuario.Text), "'", "''") & "'"
        strCampos = strCampos & ",sContraseña"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtContraseña.Text), "'", "''") & "'"
        strCampos = strCampos & ",nPuerto"
        ' The port is written unquoted as a number through QuitarNuloN.
        strValores = strValores & "," & objFunciones.QuitarNuloN(txtPuerto.EditValue)
        strCampos = strCampos & ",bSSL"
        strValores = strValores & "," & CInt(chkSSL.Checked)
        strCampos = strCampos & ",bEntSalMatAlq"
        strValores = strValores & "," & CInt(chkEntSalMatAlq.Checked)
        strCampos = strCampos & ",bUsuarioEmpresa"
        strValores = strValores & "," & CInt(chkUsuarioEmpresa.Checked)
        strCampos = strCampos & ",bAutoCRM"
        strValores = strValores & "," & CInt(chkAutoCRM.Checked)
        strCampos = strCampos & ",bImprimirCompoLotePre"
        strValores = strValores & "," & CInt(chkImprimirCompoLotePre.Checked)
        strCampos = strCampos & ",bImprimirCompoLotePed"
        strValores = strValores & "," & CInt(chkImprimirCompoLotePed.Checked)
        strCampos = strCampos & ",bImprimirCompoLoteAlb"
        strValores = strValores & "," & CInt(chkImprimirCompoLoteAlb.Checked)
        strCampos = strCampos & ",bImprimirCompoLoteFac"
        strValores = strValores & "," & CInt(chkImprimirCompoLoteFac.Checked)
        strCampos = strCampos & ",bImprimirLote"
        strValores = strValores & "," & CInt(chkImprimirLote.Checked)
        strCampos = strCampos & ",bolMultiUsuCRM"
        strValores = strValores & "," & CInt(chkMultiUsuCRM.Checked)
        strCampos = strCampos & ",sCuentaEmailUsuarioGM"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtCuentaEmailUsuarioGM.Text), "'", "''") & "'"
        strCampos = strCampos & ",sContraseñaGM"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtContraseñaGM.Text), "'", "''") & "'"
        strCampos = strCampos & ",nPuertoGM"
        ' Unlike nPuerto, the GM port is written as a quoted text value through QuitarNulo.
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtPuertoGM.EditValue), "'", "''") & "'"
        strCampos = strCampos & ",sSMTPGM"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(txtSMTPGM.Text), "'", "''") & "'"
        strCampos = strCampos & ",bSSLGM"
        strValores = strValores & "," & CInt(chkSSLGM.Checked)
        strCampos = strCampos & ",sCtaEmailPred"
        strValores = strValores & ",'" & Replace(objFunciones.QuitarNulo(cboCtaEmailPred.Text), "'", "''") & "'"
        strCampos = strCampos & ",bolNoDevolTotal"
        strValores = strValores & "," & CInt(chkNoDevolTotal.Checked)
        strCampos = strCampos & ",strAvisoEmailEntSalMat"
        ' The single column strAvisoEmailEntSalMat takes the text of txtAvisoEmailSalMat. It goes
        ' only through the quote-doubling Replace, without QuitarNulo.
        strValores = strValores & ",'" & Replace(txtAvisoEmailSalMat.Text, "'", "''") & "'"
        strCampos = strCampos & ",bolMensajesVoz"
        strValores = strValores & "," & CInt(chkMensajesVoz.Checked)
        strCampos = strCampos & ",bolNoElimDocNiDetal"
        strValores = strValores & "," & CInt(chkNoElimDocNiDetal.Checked)
        strCampos = strCampos & ",bolNoElimEvenCRM"
        strValores = strValores & "," & CInt(chkNoElimEvenCRM.Checked)
        'REALIZAR CONSULTA************************************************************
        Dim SQL As String = "INSERT INTO ConfiguracionUsuarios (" & strCampos & ") VALUES (" & strValores & ")"
        objFunciones.ExecuteSql(SQL, False, Nothing)

    End Sub

#End Region

#Region "Presupuestos"

    'Presu Ventas
    Private Sub cboPresuVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPresuVentas.KeyDown
        ' Pressing Delete sets SelectedIndex to -1, which empties the combo.
        ' nbGuardar_ElementClick then stores an empty text for this document type.
        If e.KeyCode = Keys.Delete Then
            cboPresuVentas.SelectedIndex = -1
        End If
    End Sub

#End Region

#Region "Pedidos"

    'Pedidos Ventas
    Private Sub cboPediVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPediVentas.KeyDown
        ' Uses the same Delete-to-clear behaviour as the other document printer combos.
        If e.KeyCode = Keys.Delete Then
            cboPediVentas.SelectedIndex = -1
        End If
    End Sub

#End Region

End Class
