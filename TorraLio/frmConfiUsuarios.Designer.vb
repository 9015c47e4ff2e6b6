Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiUsuarios))
        Me.LabelControl105 = New DevExpress.XtraEditors.LabelControl()
        Me.PicFirmaPDF = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl57 = New DevExpress.XtraEditors.LabelControl()
        Me.ctlFirmasEmails1 = New ctlFirmasEmails()
        Me.chkEnvioDirectoMO = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCuentaEmailUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.cboCtaEmailPred = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSMTPGM = New DevExpress.XtraEditors.TextEdit()
        Me.chkUsuarioEmpresa = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPuertoGM = New DevExpress.XtraEditors.TextEdit()
        Me.txtContraseña = New DevExpress.XtraEditors.TextEdit()
        Me.txtContraseñaGM = New DevExpress.XtraEditors.TextEdit()
        Me.txtPuerto = New DevExpress.XtraEditors.TextEdit()
        Me.TabEmail = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCuentaEmailUsuarioGM = New DevExpress.XtraEditors.TextEdit()
        Me.chkSSLGM = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSSL = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSMTP = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.cboRestoDocu = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboEtiqueta = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboFactuCompra = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboFactuVentas = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboAlbaCompra = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboAlbaVentas = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboPedidoCompras = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboPediVentas = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboPresuCompras = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.cboPresuVentas = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.TamImpresoras = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.memReclamImpago2 = New DevExpress.XtraEditors.MemoEdit()
        Me.memReclamImpago1 = New DevExpress.XtraEditors.MemoEdit()
        Me.MemReclamaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSinOtroParti = New DevExpress.XtraEditors.MemoEdit()
        Me.txtLeAdjuntamos = New DevExpress.XtraEditors.MemoEdit()
        Me.txtDepaComercial = New DevExpress.XtraEditors.MemoEdit()
        Me.TabEncabezados = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtResumenEventos = New DevExpress.XtraEditors.TextEdit()
        Me.txtAlaAtencion = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAvisoProxEvento = New DevExpress.XtraEditors.MemoEdit()
        Me.txtPresupuesto = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeAlquiler = New DevExpress.XtraEditors.TextEdit()
        Me.txtPedido = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeVenta = New DevExpress.XtraEditors.TextEdit()
        Me.txtAlbaran = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeCompra = New DevExpress.XtraEditors.TextEdit()
        Me.txtFactura = New DevExpress.XtraEditors.TextEdit()
        Me.chkGoogleCalendario = New DevExpress.XtraEditors.CheckEdit()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.nbGuardar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.tabAlquiler = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAvisoEmailSalMat = New DevExpress.XtraEditors.MemoEdit()
        Me.txtAvisoEmailEntMat = New DevExpress.XtraEditors.MemoEdit()
        Me.chkIncluirPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDesglosarDiasFMD = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInfoFecFinalPedProv = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUsarFechaRecyDev = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEntSalMatAlq = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSat = New DevExpress.XtraEditors.CheckEdit()
        Me.txtClaveBlocSalidasAlma = New DevExpress.XtraEditors.TextEdit()
        Me.cmdRutaPDF = New DevExpress.XtraEditors.SimpleButton()
        Me.btnImagenEspera = New DevExpress.XtraEditors.SimpleButton()
        Me.txtFuenteSize = New DevExpress.XtraEditors.TextEdit()
        Me.feFuente = New DevExpress.XtraEditors.FontEdit()
        Me.slueSerieVentas = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabPermisos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.cmdGruposUsuarios = New DevExpress.XtraEditors.SimpleButton()
        Me.slueGrupoUsuarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGrupoUsuariosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkNoDevolTotal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalGralOperariosEvento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoVerPrecios = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalGralPagos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoElimDocNiDetal = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalGralCobros = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIgualarPed = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGoogleDrive = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalGralCitas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoAltasFacturas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMostrarPreciosHR = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEmimRefPendSalir = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCopiarEan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAccesoEstraFinan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEventosActivos = New DevExpress.XtraEditors.CheckEdit()
        Me.cboFormaPagoCli = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboOrdenDoc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRutaImagenEspera = New DevExpress.XtraEditors.TextEdit()
        Me.txtRutaPDF = New DevExpress.XtraEditors.TextEdit()
        Me.txtCdCaja = New DevExpress.XtraEditors.TextEdit()
        Me.chkAutoCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEtapaInicio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaInicioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkCalendario = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMultiUsuCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoElimEvenCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.tabCrm = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.chkOtraPantallaCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.slueEtapaConfirmado = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaConfirmadoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueEtapaRechazado = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaRechazadoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl117 = New DevExpress.XtraEditors.LabelControl()
        Me.chkImprimirLote = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSilenciar = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUsarFirmaDig = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCompoLotePed = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCompoLotePre = New DevExpress.XtraEditors.CheckEdit()
        Me.cboCategoria = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TabInfo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.HtmlContentControl25 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelUsu = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.rgIdioma = New DevExpress.XtraEditors.RadioGroup()
        Me.txtUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.cboDepartamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.txtContraUsu = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.grdAdjuntos = New DevExpress.XtraGrid.GridControl()
        Me.grdAdjuntosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAdjuntosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdAdjuntarArchivos = New DevExpress.XtraEditors.SimpleButton()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabOpciones1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.chkTextoMayusculas = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cboFormaPagoPro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkIntrRefPosicion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtilRutaArch = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCompoLoteAlb = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMensajesVoz = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImprimirCompoLoteFac = New DevExpress.XtraEditors.CheckEdit()
        Me.TabUtilidades = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl()
        Me.txtTiempoMensajes = New DevExpress.XtraEditors.TextEdit()
        Me.cmdReiniciarRejillas = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSatCli = New DevExpress.XtraEditors.CheckEdit()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.chkAutoDevEan = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PicFirmaPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnvioDirectoMO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCuentaEmailUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCtaEmailPred.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPGM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsuarioEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPuertoGM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseña.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseñaGM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPuerto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEmail.SuspendLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.txtCuentaEmailUsuarioGM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSSLGM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSSL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRestoDocu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEtiqueta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFactuCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFactuVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAlbaCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboAlbaVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPedidoCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPediVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPresuCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPresuVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TamImpresoras.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.memReclamImpago2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memReclamImpago1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemReclamaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSinOtroParti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLeAdjuntamos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepaComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEncabezados.SuspendLayout()
        CType(Me.txtResumenEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlaAtencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvisoProxEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPresupuesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPedido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlbaran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGoogleCalendario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAlquiler.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.txtAvisoEmailSalMat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvisoEmailEntMat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDesglosarDiasFMD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInfoFecFinalPedProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsarFechaRecyDev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEntSalMatAlq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveBlocSalidasAlma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuenteSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPermisos.SuspendLayout()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpciones.SuspendLayout()
        CType(Me.slueGrupoUsuarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoUsuariosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoDevolTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalGralOperariosEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoVerPrecios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalGralPagos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoElimDocNiDetal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalGralCobros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIgualarPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGoogleDrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalGralCitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoAltasFacturas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMostrarPreciosHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmimRefPendSalir.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopiarEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAccesoEstraFinan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEventosActivos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPagoCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOrdenDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaImagenEspera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaPDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaInicioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalendario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultiUsuCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoElimEvenCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCrm.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.chkOtraPantallaCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.slueEtapaConfirmado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaConfirmadoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaRechazado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaRechazadoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSilenciar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsarFirmaDig.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCompoLotePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCompoLotePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabInfo.SuspendLayout()
        CType(Me.HtmlContentControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl25.SuspendLayout()
        CType(Me.PanelUsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUsu.SuspendLayout()
        CType(Me.rgIdioma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDepartamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraUsu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAdjuntos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAdjuntosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabOpciones1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.chkTextoMayusculas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cboFormaPagoPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntrRefPosicion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilRutaArch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCompoLoteAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMensajesVoz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImprimirCompoLoteFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabUtilidades.SuspendLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.txtTiempoMensajes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSatCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoDevEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl105
        '
        Me.LabelControl105.AccessibleName = "COLORSKIN"
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.Appearance.Options.UseTextOptions = True
        Me.LabelControl105.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl105.Location = New System.Drawing.Point(627, 38)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(220, 25)
        Me.LabelControl105.TabIndex = 1801
        Me.LabelControl105.Text = "Imagen Firma Digital (PDF)"
        '
        'PicFirmaPDF
        '
        Me.PicFirmaPDF.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicFirmaPDF.Location = New System.Drawing.Point(627, 64)
        Me.PicFirmaPDF.Name = "PicFirmaPDF"
        Me.PicFirmaPDF.Properties.AllowFocused = False
        Me.PicFirmaPDF.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.PicFirmaPDF.Properties.Appearance.Options.UseBackColor = True
        Me.PicFirmaPDF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PicFirmaPDF.Properties.NullText = " "
        Me.PicFirmaPDF.Properties.OptionsMask.MaskLayoutMode = DevExpress.XtraEditors.Controls.PictureEditMaskLayoutMode.AdjustImage
        Me.PicFirmaPDF.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.PicFirmaPDF.Size = New System.Drawing.Size(220, 110)
        Me.PicFirmaPDF.TabIndex = 1800
        '
        'LabelControl57
        '
        Me.LabelControl57.AccessibleName = "COLORSKIN"
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl57.Location = New System.Drawing.Point(12, 225)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl57.TabIndex = 1673
        Me.LabelControl57.Text = "Firma"
        '
        'ctlFirmasEmails1
        '
        Me.ctlFirmasEmails1.Location = New System.Drawing.Point(12, 246)
        Me.ctlFirmasEmails1.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.ctlFirmasEmails1.Name = "ctlFirmasEmails1"
        Me.ctlFirmasEmails1.Size = New System.Drawing.Size(848, 310)
        Me.ctlFirmasEmails1.TabIndex = 1671
        '
        'chkEnvioDirectoMO
        '
        Me.chkEnvioDirectoMO.Location = New System.Drawing.Point(1, 175)
        Me.chkEnvioDirectoMO.Name = "chkEnvioDirectoMO"
        Me.chkEnvioDirectoMO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnvioDirectoMO.Properties.Appearance.Options.UseFont = True
        Me.chkEnvioDirectoMO.Properties.AutoHeight = False
        Me.chkEnvioDirectoMO.Properties.Caption = "Enviar E-mail Directamente sin Mostrar Outlook"
        Me.chkEnvioDirectoMO.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEnvioDirectoMO.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEnvioDirectoMO.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEnvioDirectoMO.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEnvioDirectoMO.Size = New System.Drawing.Size(846, 30)
        Me.chkEnvioDirectoMO.TabIndex = 1500
        Me.chkEnvioDirectoMO.Tag = ""
        '
        'txtCuentaEmailUsuario
        '
        Me.txtCuentaEmailUsuario.Location = New System.Drawing.Point(1, 64)
        Me.txtCuentaEmailUsuario.Name = "txtCuentaEmailUsuario"
        Me.txtCuentaEmailUsuario.Properties.AdvancedModeOptions.Label = "Cuenta de Correo:"
        Me.txtCuentaEmailUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuentaEmailUsuario.Properties.Appearance.Options.UseFont = True
        Me.txtCuentaEmailUsuario.Properties.AutoHeight = False
        Me.txtCuentaEmailUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCuentaEmailUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCuentaEmailUsuario.Size = New System.Drawing.Size(312, 36)
        Me.txtCuentaEmailUsuario.TabIndex = 1480
        Me.txtCuentaEmailUsuario.Tag = ""
        '
        'cboCtaEmailPred
        '
        Me.cboCtaEmailPred.EditValue = ""
        Me.cboCtaEmailPred.EnterMoveNextControl = True
        Me.cboCtaEmailPred.Location = New System.Drawing.Point(1, 1)
        Me.cboCtaEmailPred.Name = "cboCtaEmailPred"
        Me.cboCtaEmailPred.Properties.AdvancedModeOptions.Label = "TIPO DE CUENTA:"
        Me.cboCtaEmailPred.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCtaEmailPred.Properties.Appearance.Options.UseFont = True
        Me.cboCtaEmailPred.Properties.AutoHeight = False
        Me.cboCtaEmailPred.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboCtaEmailPred.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCtaEmailPred.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboCtaEmailPred.Size = New System.Drawing.Size(186, 36)
        Me.cboCtaEmailPred.TabIndex = 1497
        Me.cboCtaEmailPred.Tag = ""
        Me.cboCtaEmailPred.ToolTipTitle = "Mes de no Pago"
        '
        'txtSMTPGM
        '
        Me.txtSMTPGM.Location = New System.Drawing.Point(314, 101)
        Me.txtSMTPGM.Name = "txtSMTPGM"
        Me.txtSMTPGM.Properties.AdvancedModeOptions.Label = "Servidor SMTP:"
        Me.txtSMTPGM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPGM.Properties.Appearance.Options.UseFont = True
        Me.txtSMTPGM.Properties.AutoHeight = False
        Me.txtSMTPGM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSMTPGM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSMTPGM.Size = New System.Drawing.Size(312, 36)
        Me.txtSMTPGM.TabIndex = 1496
        Me.txtSMTPGM.Tag = ""
        '
        'chkUsuarioEmpresa
        '
        Me.chkUsuarioEmpresa.Location = New System.Drawing.Point(188, 1)
        Me.chkUsuarioEmpresa.Name = "chkUsuarioEmpresa"
        Me.chkUsuarioEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUsuarioEmpresa.Properties.Appearance.Options.UseFont = True
        Me.chkUsuarioEmpresa.Properties.AutoHeight = False
        Me.chkUsuarioEmpresa.Properties.Caption = "Añadir Nombre de Usuario y Nombre de Empresa en la Firma del E-mail"
        Me.chkUsuarioEmpresa.Size = New System.Drawing.Size(661, 36)
        Me.chkUsuarioEmpresa.TabIndex = 1527
        Me.chkUsuarioEmpresa.Tag = "Admin"
        '
        'txtPuertoGM
        '
        Me.txtPuertoGM.Location = New System.Drawing.Point(437, 138)
        Me.txtPuertoGM.Name = "txtPuertoGM"
        Me.txtPuertoGM.Properties.AdvancedModeOptions.Label = "Puerto:"
        Me.txtPuertoGM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPuertoGM.Properties.Appearance.Options.UseFont = True
        Me.txtPuertoGM.Properties.AutoHeight = False
        Me.txtPuertoGM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPuertoGM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPuertoGM.Size = New System.Drawing.Size(63, 36)
        Me.txtPuertoGM.TabIndex = 1494
        Me.txtPuertoGM.Tag = ""
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(1, 138)
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.Properties.AdvancedModeOptions.Label = "Contraseña:"
        Me.txtContraseña.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseña.Properties.Appearance.Options.UseFont = True
        Me.txtContraseña.Properties.AutoHeight = False
        Me.txtContraseña.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContraseña.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseña.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContraseña.Size = New System.Drawing.Size(122, 36)
        Me.txtContraseña.TabIndex = 1483
        Me.txtContraseña.Tag = ""
        '
        'txtContraseñaGM
        '
        Me.txtContraseñaGM.Location = New System.Drawing.Point(314, 138)
        Me.txtContraseñaGM.Name = "txtContraseñaGM"
        Me.txtContraseñaGM.Properties.AdvancedModeOptions.Label = "Contraseña:"
        Me.txtContraseñaGM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaGM.Properties.Appearance.Options.UseFont = True
        Me.txtContraseñaGM.Properties.AutoHeight = False
        Me.txtContraseñaGM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContraseñaGM.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaGM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContraseñaGM.Size = New System.Drawing.Size(122, 36)
        Me.txtContraseñaGM.TabIndex = 1492
        Me.txtContraseñaGM.Tag = ""
        '
        'txtPuerto
        '
        Me.txtPuerto.Location = New System.Drawing.Point(124, 138)
        Me.txtPuerto.Name = "txtPuerto"
        Me.txtPuerto.Properties.AdvancedModeOptions.Label = "Puerto:"
        Me.txtPuerto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPuerto.Properties.Appearance.Options.UseFont = True
        Me.txtPuerto.Properties.AutoHeight = False
        Me.txtPuerto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPuerto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPuerto.Size = New System.Drawing.Size(63, 36)
        Me.txtPuerto.TabIndex = 1485
        Me.txtPuerto.Tag = ""
        '
        'TabEmail
        '
        Me.TabEmail.Caption = " E-mail"
        Me.TabEmail.Controls.Add(Me.PanelControl10)
        Me.TabEmail.Controls.Add(Me.LabelControl57)
        Me.TabEmail.Controls.Add(Me.ctlFirmasEmails1)
        Me.TabEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabEmail.ImageOptions.SvgImage = CType(resources.GetObject("TabEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEmail.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEmail.Name = "TabEmail"
        Me.TabEmail.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl10
        '
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.cboCtaEmailPred)
        Me.PanelControl10.Controls.Add(Me.PicFirmaPDF)
        Me.PanelControl10.Controls.Add(Me.LabelControl105)
        Me.PanelControl10.Controls.Add(Me.chkUsuarioEmpresa)
        Me.PanelControl10.Controls.Add(Me.LabelControl65)
        Me.PanelControl10.Controls.Add(Me.txtSMTPGM)
        Me.PanelControl10.Controls.Add(Me.chkEnvioDirectoMO)
        Me.PanelControl10.Controls.Add(Me.txtPuertoGM)
        Me.PanelControl10.Controls.Add(Me.LabelControl77)
        Me.PanelControl10.Controls.Add(Me.txtContraseñaGM)
        Me.PanelControl10.Controls.Add(Me.txtCuentaEmailUsuario)
        Me.PanelControl10.Controls.Add(Me.txtCuentaEmailUsuarioGM)
        Me.PanelControl10.Controls.Add(Me.chkSSLGM)
        Me.PanelControl10.Controls.Add(Me.chkSSL)
        Me.PanelControl10.Controls.Add(Me.txtSMTP)
        Me.PanelControl10.Controls.Add(Me.txtContraseña)
        Me.PanelControl10.Controls.Add(Me.txtPuerto)
        Me.PanelControl10.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(848, 206)
        Me.PanelControl10.TabIndex = 1802
        '
        'LabelControl65
        '
        Me.LabelControl65.AccessibleName = "COLORSKIN"
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.Appearance.Options.UseTextOptions = True
        Me.LabelControl65.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl65.Location = New System.Drawing.Point(1, 38)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(312, 25)
        Me.LabelControl65.TabIndex = 1533
        Me.LabelControl65.Text = "Cuenta de correo predeterminada OUTLOOK:"
        '
        'LabelControl77
        '
        Me.LabelControl77.AccessibleName = "COLORSKIN"
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.Appearance.Options.UseTextOptions = True
        Me.LabelControl77.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl77.Location = New System.Drawing.Point(314, 38)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(312, 25)
        Me.LabelControl77.TabIndex = 1535
        Me.LabelControl77.Text = "Cuenta de correo predeterminada GMAIL "
        '
        'txtCuentaEmailUsuarioGM
        '
        Me.txtCuentaEmailUsuarioGM.Location = New System.Drawing.Point(314, 64)
        Me.txtCuentaEmailUsuarioGM.Name = "txtCuentaEmailUsuarioGM"
        Me.txtCuentaEmailUsuarioGM.Properties.AdvancedModeOptions.Label = "Cuenta de Correo:"
        Me.txtCuentaEmailUsuarioGM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuentaEmailUsuarioGM.Properties.Appearance.Options.UseFont = True
        Me.txtCuentaEmailUsuarioGM.Properties.AutoHeight = False
        Me.txtCuentaEmailUsuarioGM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCuentaEmailUsuarioGM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCuentaEmailUsuarioGM.Size = New System.Drawing.Size(312, 36)
        Me.txtCuentaEmailUsuarioGM.TabIndex = 1489
        Me.txtCuentaEmailUsuarioGM.Tag = ""
        '
        'chkSSLGM
        '
        Me.chkSSLGM.Location = New System.Drawing.Point(501, 138)
        Me.chkSSLGM.Name = "chkSSLGM"
        Me.chkSSLGM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSSLGM.Properties.Appearance.Options.UseFont = True
        Me.chkSSLGM.Properties.AutoHeight = False
        Me.chkSSLGM.Properties.Caption = "SSL"
        Me.chkSSLGM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSSLGM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkSSLGM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkSSLGM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSSLGM.Size = New System.Drawing.Size(125, 36)
        Me.chkSSLGM.TabIndex = 1490
        Me.chkSSLGM.Tag = ""
        '
        'chkSSL
        '
        Me.chkSSL.Location = New System.Drawing.Point(188, 138)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSSL.Properties.Appearance.Options.UseFont = True
        Me.chkSSL.Properties.AutoHeight = False
        Me.chkSSL.Properties.Caption = "SSL"
        Me.chkSSL.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSSL.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkSSL.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkSSL.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSSL.Size = New System.Drawing.Size(125, 36)
        Me.chkSSL.TabIndex = 1481
        Me.chkSSL.Tag = ""
        '
        'txtSMTP
        '
        Me.txtSMTP.Location = New System.Drawing.Point(1, 101)
        Me.txtSMTP.Name = "txtSMTP"
        Me.txtSMTP.Properties.AdvancedModeOptions.Label = "Servidor SMTP:"
        Me.txtSMTP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTP.Properties.Appearance.Options.UseFont = True
        Me.txtSMTP.Properties.AutoHeight = False
        Me.txtSMTP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSMTP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSMTP.Size = New System.Drawing.Size(312, 36)
        Me.txtSMTP.TabIndex = 1487
        Me.txtSMTP.Tag = ""
        '
        'LabelControl46
        '
        Me.LabelControl46.AccessibleName = ""
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.Appearance.Options.UseForeColor = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl46.Location = New System.Drawing.Point(0, 186)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(847, 36)
        Me.LabelControl46.TabIndex = 1457
        Me.LabelControl46.Text = "NOTA: Para dejar de usar una Impresora Predeterminada, Seleccionela y Pulse la Te" & _
    "cla SUPR"
        '
        'cboRestoDocu
        '
        Me.cboRestoDocu.Location = New System.Drawing.Point(422, 149)
        Me.cboRestoDocu.Name = "cboRestoDocu"
        Me.cboRestoDocu.Properties.AdvancedModeOptions.Label = "Resto de Documentos:"
        Me.cboRestoDocu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRestoDocu.Properties.Appearance.Options.UseFont = True
        Me.cboRestoDocu.Properties.AutoHeight = False
        Me.cboRestoDocu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRestoDocu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRestoDocu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboRestoDocu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboRestoDocu.Size = New System.Drawing.Size(422, 36)
        Me.cboRestoDocu.TabIndex = 1456
        Me.cboRestoDocu.Tag = ""
        '
        'cboEtiqueta
        '
        Me.cboEtiqueta.Location = New System.Drawing.Point(1, 149)
        Me.cboEtiqueta.Name = "cboEtiqueta"
        Me.cboEtiqueta.Properties.AdvancedModeOptions.Label = "Códigos de Barras:"
        Me.cboEtiqueta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEtiqueta.Properties.Appearance.Options.UseFont = True
        Me.cboEtiqueta.Properties.AutoHeight = False
        Me.cboEtiqueta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEtiqueta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEtiqueta.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboEtiqueta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEtiqueta.Size = New System.Drawing.Size(422, 36)
        Me.cboEtiqueta.TabIndex = 1454
        Me.cboEtiqueta.Tag = ""
        '
        'cboFactuCompra
        '
        Me.cboFactuCompra.Location = New System.Drawing.Point(424, 112)
        Me.cboFactuCompra.Name = "cboFactuCompra"
        Me.cboFactuCompra.Properties.AdvancedModeOptions.Label = "Facturas Proveedores:"
        Me.cboFactuCompra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFactuCompra.Properties.Appearance.Options.UseFont = True
        Me.cboFactuCompra.Properties.AutoHeight = False
        Me.cboFactuCompra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()
        Call Me.InitializeComponentPart5()
    End Sub

End Class
