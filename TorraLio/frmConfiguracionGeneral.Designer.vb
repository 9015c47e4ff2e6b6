Partial Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionGeneral))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabInfo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl25 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelUsu = New DevExpress.XtraEditors.PanelControl()
        Me.picImgEmpresa = New DevExpress.XtraEditors.PictureEdit()
        Me.txtLatitudGPS = New DevExpress.XtraEditors.TextEdit()
        Me.txtLongitudGPS = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionEmp = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvinciaEmp = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirEmp = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosEmp = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtVersionBD = New DevExpress.XtraEditors.TextEdit()
        Me.txtsLicencia = New DevExpress.XtraEditors.TextEdit()
        Me.TabOpciones1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.slueSerieSatCli = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieSatCliView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieSat = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieSatView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDiasValidezPresu = New DevExpress.XtraEditors.TextEdit()
        Me.chkEanVenCom = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAgrupacionesPararArtCant = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTagsRfid = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtilEan = New DevExpress.XtraEditors.CheckEdit()
        Me.chkbNoVenderSTcero = New DevExpress.XtraEditors.CheckEdit()
        Me.chkbCalcularSobreCoste = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMarcaModeloGD = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMultiAlmacen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRendalinWeb = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGesinproWeb = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoCoeficientes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPermitFacSinDevol = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirNumDocCompra = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAutoCodAso = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoImprimirCero = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConfirmarVersion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAvisarCopiaFTP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedirNumSeries = New DevExpress.XtraEditors.CheckEdit()
        Me.chkImpClausulas = New DevExpress.XtraEditors.CheckEdit()
        Me.TabUtil = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.memClaveApiOpenIA = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnFichJson = New DevExpress.XtraEditors.SimpleButton()
        Me.btnFichDrive = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl116 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescripcionT0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcionT4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcionT1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcionT3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcionT2 = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaGoogle = New DevExpress.XtraEditors.DateEdit()
        Me.cmdRefGoogleCalendar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIniHR = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl165 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl167 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl162 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl163 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl164 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl159 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl160 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl161 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl156 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl157 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl158 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl155 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl154 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl153 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdMarcarPediCRM = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl152 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl142 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtporBeneCrm4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtporBeneCrm3 = New DevExpress.XtraEditors.TextEdit()
        Me.txtporBeneCrm2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtporBeneCrm1 = New DevExpress.XtraEditors.TextEdit()
        Me.btnIgualarCif = New DevExpress.XtraEditors.SimpleButton()
        Me.TabDispo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelOpciones = New DevExpress.XtraEditors.PanelControl()
        Me.chkNoControlFechasDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl136 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl138 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl139 = New DevExpress.XtraEditors.LabelControl()
        Me.chkControlDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqPreDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqPedDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqAlbDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.chlNoCalcuPresuDispoActual = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdInicializarDispo = New DevExpress.XtraEditors.SimpleButton()
        Me.tabCrm = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.chkIgualarFecCrmDoc = New DevExpress.XtraEditors.CheckEdit()
        Me.slueCambioGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkCalgoogleTipEvento = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEventoCalenNotas = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoCalenNotasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkCheckList = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEtapaCalenNotas = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaCalenNotasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkUsarEspacio = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalendarioNotas = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoUsarArtistas = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEtapaDiaTrabajo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaDiaTrabajoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCdClienteEA = New DevExpress.XtraEditors.TextEdit()
        Me.slueCambioEtapaCobrado = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCambioEtapaCobradoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDiasDuraEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailCambioEtapa = New DevExpress.XtraEditors.TextEdit()
        Me.slueEtapaAvisoEmail = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaAvisoEmailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tabContab = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.memApiVeriFactu = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdBancosEmpresa = New DevExpress.XtraEditors.SimpleButton()
        Me.chkbRedonDiaVto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkbRestaDiaFebrero = New DevExpress.XtraEditors.CheckEdit()
        Me.txtnDecimalPre = New DevExpress.XtraEditors.TextEdit()
        Me.txtnDecimalCant = New DevExpress.XtraEditors.TextEdit()
        Me.txtnDecimalPorcent = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkbDesgloAsien = New DevExpress.XtraEditors.CheckEdit()
        Me.CtaProntoPago = New DevExpress.XtraEditors.TextEdit()
        Me.txtDigitosConta = New DevExpress.XtraEditors.TextEdit()
        Me.cmdRutaContable = New DevExpress.XtraEditors.SimpleButton()
        Me.CtaVentaPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodEmpA3 = New DevExpress.XtraEditors.TextEdit()
        Me.CtaCompraPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtRutaContabilidad = New DevExpress.XtraEditors.TextEdit()
        Me.CtaRectencion = New DevExpress.XtraEditors.TextEdit()
        Me.CtaPreciosEspe = New DevExpress.XtraEditors.TextEdit()
        Me.CtaRecFinan = New DevExpress.XtraEditors.TextEdit()
        Me.txtPor21 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaCompras0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPor10 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaCompras4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPor4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaCompras10 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPor0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaCompras21 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaVentas21 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaVentas0 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaVentas10 = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaIvaVentas4 = New DevExpress.XtraEditors.TextEdit()
        Me.TabDocumentos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.cboEstadoPreFac = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboEstadoPrePed = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbGuardar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.openFileDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        CType(Me.HtmlContentControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl25.SuspendLayout()
        CType(Me.PanelUsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelUsu.SuspendLayout()
        CType(Me.picImgEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLatitudGPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLongitudGPS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosEmp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVersionBD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsLicencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOpciones1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.slueSerieSatCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieSatCliView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieSat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieSatView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasValidezPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEanVenCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAgrupacionesPararArtCant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTagsRfid.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbNoVenderSTcero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbCalcularSobreCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMarcaModeloGD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMultiAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRendalinWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoCoeficientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPermitFacSinDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirNumDocCompra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoCodAso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoImprimirCero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConfirmarVersion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAvisarCopiaFTP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirNumSeries.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpClausulas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabUtil.SuspendLayout()
        CType(Me.memClaveApiOpenIA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionT0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionT4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionT3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaGoogle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaGoogle.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtporBeneCrm4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtporBeneCrm3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtporBeneCrm2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtporBeneCrm1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDispo.SuspendLayout()
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpciones.SuspendLayout()
        CType(Me.chkNoControlFechasDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControlDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqPreDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqPedDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqAlbDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chlNoCalcuPresuDispoActual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCrm.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.chkIgualarFecCrmDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCambioGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalgoogleTipEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoCalenNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoCalenNotasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheckList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaCalenNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaCalenNotasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUsarEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalendarioNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoUsarArtistas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaDiaTrabajoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdClienteEA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCambioEtapaCobrado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCambioEtapaCobradoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasDuraEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailCambioEtapa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaAvisoEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaAvisoEmailView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabContab.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.memApiVeriFactu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbRedonDiaVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbRestaDiaFebrero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnDecimalPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnDecimalCant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnDecimalPorcent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbDesgloAsien.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaProntoPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDigitosConta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaVentaPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodEmpA3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaCompraPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaContabilidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaRectencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaPreciosEspe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CtaRecFinan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPor21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaCompras0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPor10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaCompras4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPor4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaCompras10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPor0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaCompras21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaVentas21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaVentas0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaVentas10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaIvaVentas4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDocumentos.SuspendLayout()
        CType(Me.cboEstadoPreFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstadoPrePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TabPane)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(56, 111)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(877, 679)
        Me.PanelControl1.TabIndex = 15
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabInfo)
        Me.TabPane.Controls.Add(Me.TabOpciones1)
        Me.TabPane.Controls.Add(Me.TabUtil)
        Me.TabPane.Controls.Add(Me.TabDispo)
        Me.TabPane.Controls.Add(Me.tabCrm)
        Me.TabPane.Controls.Add(Me.tabContab)
        Me.TabPane.Controls.Add(Me.TabDocumentos)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Enabled = False
        Me.TabPane.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(0, 49)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabInfo, Me.TabOpciones1, Me.tabCrm, Me.tabContab, Me.TabDispo, Me.TabUtil, Me.TabDocumentos})
        Me.TabPane.RegularSize = New System.Drawing.Size(877, 630)
        Me.TabPane.SelectedPage = Me.TabInfo
        Me.TabPane.Size = New System.Drawing.Size(877, 630)
        Me.TabPane.TabIndex = 1721
        Me.TabPane.Text = "TabPane2"
        '
        'TabInfo
        '
        Me.TabInfo.Caption = "Empresa"
        Me.TabInfo.Controls.Add(Me.LabelControl22)
        Me.TabInfo.Controls.Add(Me.HtmlContentControl25)
        Me.TabInfo.Controls.Add(Me.txtVersionBD)
        Me.TabInfo.Controls.Add(Me.txtsLicencia)
        Me.TabInfo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabInfo.ImageOptions.SvgImage = CType(resources.GetObject("TabInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Properties.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabInfo.Properties.AppearanceCaption.Options.UseFont = True
        Me.TabInfo.Size = New System.Drawing.Size(877, 589)
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(25, 455)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(53, 17)
        Me.LabelControl22.TabIndex = 2502
        Me.LabelControl22.Text = "Licencia:"
        '
        'HtmlContentControl25
        '
        Me.HtmlContentControl25.Controls.Add(Me.PanelUsu)
        Me.HtmlContentControl25.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl25.HtmlTemplate.Styles = resources.GetString("HtmlContentControl25.HtmlTemplate.Styles")
        Me.HtmlContentControl25.HtmlTemplate.Template = resources.GetString("HtmlContentControl25.HtmlTemplate.Template")
        Me.HtmlContentControl25.Location = New System.Drawing.Point(13, 13)
        Me.HtmlContentControl25.Name = "HtmlContentControl25"
        Me.HtmlContentControl25.Size = New System.Drawing.Size(843, 420)
        Me.HtmlContentControl25.TabIndex = 2496
        '
        'PanelUsu
        '
        Me.PanelUsu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelUsu.Controls.Add(Me.picImgEmpresa)
        Me.PanelUsu.Controls.Add(Me.txtLatitudGPS)
        Me.PanelUsu.Controls.Add(Me.txtLongitudGPS)
        Me.PanelUsu.Controls.Add(Me.txtTel)
        Me.PanelUsu.Controls.Add(Me.txtEmail)
        Me.PanelUsu.Controls.Add(Me.txtPoblacionEmp)
        Me.PanelUsu.Controls.Add(Me.txtProvinciaEmp)
        Me.PanelUsu.Controls.Add(Me.txtNombreEmpresa)
        Me.PanelUsu.Controls.Add(Me.txtDirEmp)
        Me.PanelUsu.Controls.Add(Me.txtCodPosEmp)
        Me.PanelUsu.Controls.Add(Me.txtCif)
        Me.PanelUsu.Location = New System.Drawing.Point(11, 27)
        Me.PanelUsu.Name = "PanelUsu"
        Me.PanelUsu.Size = New System.Drawing.Size(821, 371)
        Me.PanelUsu.TabIndex = 2497
        '
        'picImgEmpresa
        '
        Me.picImgEmpresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImgEmpresa.Dock = System.Windows.Forms.DockStyle.Right
        Me.picImgEmpresa.Location = New System.Drawing.Point(313, 0)
        Me.picImgEmpresa.Name = "picImgEmpresa"
        Me.picImgEmpresa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.picImgEmpresa.Properties.Appearance.Options.UseBackColor = True
        Me.picImgEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImgEmpresa.Properties.NullText = "Haga Click con el Botón Derecho para Seleccionar una Imagen"
        Me.picImgEmpresa.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImgEmpresa.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picImgEmpresa.Size = New System.Drawing.Size(508, 371)
        Me.picImgEmpresa.TabIndex = 1512
        '
        'txtLatitudGPS
        '
        Me.txtLatitudGPS.EditValue = ""
        Me.txtLatitudGPS.EnterMoveNextControl = True
        Me.txtLatitudGPS.Location = New System.Drawing.Point(1, 297)
        Me.txtLatitudGPS.Name = "txtLatitudGPS"
        Me.txtLatitudGPS.Properties.AdvancedModeOptions.Label = "Coordenadas GPS Latitud:"
        Me.txtLatitudGPS.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLatitudGPS.Properties.Appearance.Options.UseFont = True
        Me.txtLatitudGPS.Properties.AutoHeight = False
        Me.txtLatitudGPS.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLatitudGPS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLatitudGPS.Size = New System.Drawing.Size(311, 36)
        Me.txtLatitudGPS.TabIndex = 1511
        Me.txtLatitudGPS.Tag = "strMovil"
        Me.txtLatitudGPS.ToolTipTitle = "Móvil"
        '
        'txtLongitudGPS
        '
        Me.txtLongitudGPS.EditValue = ""
        Me.txtLongitudGPS.EnterMoveNextControl = True
        Me.txtLongitudGPS.Location = New System.Drawing.Point(1, 334)
        Me.txtLongitudGPS.Name = "txtLongitudGPS"
        Me.txtLongitudGPS.Properties.AdvancedModeOptions.Label = "Coordenadas GPS Longitud:"
        Me.txtLongitudGPS.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLongitudGPS.Properties.Appearance.Options.UseFont = True
        Me.txtLongitudGPS.Properties.AutoHeight = False
        Me.txtLongitudGPS.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLongitudGPS.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLongitudGPS.Size = New System.Drawing.Size(311, 36)
        Me.txtLongitudGPS.TabIndex = 1510
        Me.txtLongitudGPS.Tag = "strFax"
        Me.txtLongitudGPS.ToolTipTitle = "Fax"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(1, 260)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(311, 36)
        Me.txtTel.TabIndex = 1509
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(1, 223)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(311, 36)
        Me.txtEmail.TabIndex = 1508
        '
        'txtPoblacionEmp
        '
        Me.txtPoblacionEmp.Location = New System.Drawing.Point(1, 149)
        Me.txtPoblacionEmp.Name = "txtPoblacionEmp"
        Me.txtPoblacionEmp.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacionEmp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacionEmp.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacionEmp.Properties.AutoHeight = False
        Me.txtPoblacionEmp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacionEmp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacionEmp.Size = New System.Drawing.Size(311, 36)
        Me.txtPoblacionEmp.TabIndex = 1506
        '
        'txtProvinciaEmp
        '
        Me.txtProvinciaEmp.Location = New System.Drawing.Point(1, 186)
        Me.txtProvinciaEmp.Name = "txtProvinciaEmp"
        Me.txtProvinciaEmp.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvinciaEmp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaEmp.Properties.Appearance.Options.UseFont = True
        Me.txtProvinciaEmp.Properties.AutoHeight = False
        Me.txtProvinciaEmp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvinciaEmp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvinciaEmp.Size = New System.Drawing.Size(311, 36)
        Me.txtProvinciaEmp.TabIndex = 1507
        '
        'txtNombreEmpresa
        '
        Me.txtNombreEmpresa.Location = New System.Drawing.Point(1, 1)
        Me.txtNombreEmpresa.Name = "txtNombreEmpresa"
        Me.txtNombreEmpresa.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombreEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEmpresa.Properties.AutoHeight = False
        Me.txtNombreEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreEmpresa.Size = New System.Drawing.Size(311, 36)
        Me.txtNombreEmpresa.TabIndex = 1500
        '
        'txtDirEmp
        '
        Me.txtDirEmp.Location = New System.Drawing.Point(1, 75)
        Me.txtDirEmp.Name = "txtDirEmp"
        Me.txtDirEmp.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.txtDirEmp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirEmp.Properties.Appearance.Options.UseFont = True
        Me.txtDirEmp.Properties.AutoHeight = False
        Me.txtDirEmp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDirEmp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDirEmp.Size = New System.Drawing.Size(311, 36)
        Me.txtDirEmp.TabIndex = 1502
        '
        'txtCodPosEmp
        '
        Me.txtCodPosEmp.Location = New System.Drawing.Point(1, 112)
        Me.txtCodPosEmp.Name = "txtCodPosEmp"
        Me.txtCodPosEmp.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPosEmp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPosEmp.Properties.Appearance.Options.UseFont = True
        Me.txtCodPosEmp.Properties.AutoHeight = False
        Me.txtCodPosEmp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPosEmp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPosEmp.Size = New System.Drawing.Size(311, 36)
        Me.txtCodPosEmp.TabIndex = 1503
        '
        'txtCif
        '
        Me.txtCif.Enabled = False
        Me.txtCif.Location = New System.Drawing.Point(1, 38)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(311, 36)
        Me.txtCif.TabIndex = 1501
        '
        'txtVersionBD
        '
        Me.txtVersionBD.EditValue = "MICROSOFT SQL SERVER EXPRESS"
        Me.txtVersionBD.Location = New System.Drawing.Point(25, 517)
        Me.txtVersionBD.Name = "txtVersionBD"
        Me.txtVersionBD.Properties.AdvancedModeOptions.Label = "Base de Datos:"
        Me.txtVersionBD.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersionBD.Properties.Appearance.Options.UseFont = True
        Me.txtVersionBD.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVersionBD.Properties.ReadOnly = True
        Me.txtVersionBD.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtVersionBD.Size = New System.Drawing.Size(206, 42)
        Me.txtVersionBD.TabIndex = 2501
        '
        'txtsLicencia
        '
        Me.txtsLicencia.EditValue = "A-GP4/258"
        Me.txtsLicencia.Location = New System.Drawing.Point(25, 474)
        Me.txtsLicencia.Name = "txtsLicencia"
        Me.txtsLicencia.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtsLicencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsLicencia.Properties.Appearance.Options.UseFont = True
        Me.txtsLicencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtsLicencia.Properties.ReadOnly = True
        Me.txtsLicencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtsLicencia.Size = New System.Drawing.Size(206, 42)
        Me.txtsLicencia.TabIndex = 2503
        '
        'TabOpciones1
        '
        Me.TabOpciones1.Caption = " Opciones"
        Me.TabOpciones1.Controls.Add(Me.PanelControl4)
        Me.TabOpciones1.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones1.Name = "TabOpciones1"
        Me.TabOpciones1.Size = New System.Drawing.Size(877, 630)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = "COLORSKIN"
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.slueSerieSatCli)
        Me.PanelControl4.Controls.Add(Me.slueSerieSat)
        Me.PanelControl4.Controls.Add(Me.txtDiasValidezPresu)
        Me.PanelControl4.Controls.Add(Me.chkEanVenCom)
        Me.PanelControl4.Controls.Add(Me.chkAgrupacionesPararArtCant)
        Me.PanelControl4.Controls.Add(Me.chkTagsRfid)
        Me.PanelControl4.Controls.Add(Me.chkUtilEan)
        Me.PanelControl4.Controls.Add(Me.chkbNoVenderSTcero)
        Me.PanelControl4.Controls.Add(Me.chkbCalcularSobreCoste)
        Me.PanelControl4.Controls.Add(Me.chkMarcaModeloGD)
        Me.PanelControl4.Controls.Add(Me.chkMultiAlmacen)
        Me.PanelControl4.Controls.Add(Me.chkRendalinWeb)
        Me.PanelControl4.Controls.Add(Me.chkNoCoeficientes)
        Me.PanelControl4.Controls.Add(Me.chkPermitFacSinDevol)
        Me.PanelControl4.Controls.Add(Me.chkPedirNumDocCompra)
        Me.PanelControl4.Controls.Add(Me.chkAutoCodAso)
        Me.PanelControl4.Controls.Add(Me.chkNoImprimirCero)
        Me.PanelControl4.Controls.Add(Me.chkConfirmarVersion)
        Me.PanelControl4.Controls.Add(Me.chkAvisarCopiaFTP)
        Me.PanelControl4.Controls.Add(Me.chkPedirNumSeries)
        Me.PanelControl4.Controls.Add(Me.chkImpClausulas)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(877, 630)
        Me.PanelControl4.TabIndex = 1789
        '
        'slueSerieSatCli
        '
        Me.slueSerieSatCli.EditValue = ""
        Me.slueSerieSatCli.Location = New System.Drawing.Point(654, 550)
        Me.slueSerieSatCli.Name = "slueSerieSatCli"
        Me.slueSerieSatCli.Properties.AccessibleName = "TEXTO"
        Me.slueSerieSatCli.Properties.AdvancedModeOptions.Label = "(20) - Serie S.A.T Clientes:"
        Me.slueSerieSatCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieSatCli.Properties.Appearance.Options.UseFont = True
        Me.slueSerieSatCli.Properties.AutoHeight = False
        Me.slueSerieSatCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieSatCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieSatCli.Properties.NullText = ""
        Me.slueSerieSatCli.Properties.PopupView = Me.slueSerieSatCliView
        Me.slueSerieSatCli.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieSatCli.Size = New System.Drawing.Size(172, 36)
        Me.slueSerieSatCli.TabIndex = 1916
        Me.slueSerieSatCli.Tag = ""
        Me.slueSerieSatCli.ToolTipTitle = "Serie del Documento"
        '
        'slueSerieSatCliView
        '
        Me.slueSerieSatCliView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerieSatCliView.Name = "slueSerieSatCliView"
        Me.slueSerieSatCliView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieSatCliView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieSatCliView.OptionsView.ShowGroupPanel = False
        '
        'slueSerieSat
        '
        Me.slueSerieSat.EditValue = ""
        Me.slueSerieSat.Location = New System.Drawing.Point(515, 550)
        Me.slueSerieSat.Name = "slueSerieSat"
        Me.slueSerieSat.Properties.AccessibleName = "TEXTO"
        Me.slueSerieSat.Properties.AdvancedModeOptions.Label = "(20) - Serie S.A.T.:"
        Me.slueSerieSat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieSat.Properties.Appearance.Options.UseFont = True
        Me.slueSerieSat.Properties.AutoHeight = False
        Me.slueSerieSat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieSat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieSat.Properties.NullText = ""
        Me.slueSerieSat.Properties.PopupView = Me.slueSerieSatView
        Me.slueSerieSat.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieSat.Size = New System.Drawing.Size(133, 36)
        Me.slueSerieSat.TabIndex = 1915
        Me.slueSerieSat.Tag = ""
        Me.slueSerieSat.ToolTipTitle = "Serie del Documento"
        '
        'slueSerieSatView
        '
        Me.slueSerieSatView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerieSatView.Name = "slueSerieSatView"
        Me.slueSerieSatView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieSatView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieSatView.OptionsView.ShowGroupPanel = False
        '
        'txtDiasValidezPresu
        '
        Me.txtDiasValidezPresu.Location = New System.Drawing.Point(13, 550)
        Me.txtDiasValidezPresu.Name = "txtDiasValidezPresu"
        Me.txtDiasValidezPresu.Properties.AccessibleName = "Entero"
        Me.txtDiasValidezPresu.Properties.AdvancedModeOptions.Label = "(19) - Días de Validez por Defecto para los Presupuestos de Venta, Compra y Alqu" & _
    "iler:"
        Me.txtDiasValidezPresu.Properties.AutoHeight = False
        Me.txtDiasValidezPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
