Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btnCerrarVentanas = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdIA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.bbSkinBlanco = New DevExpress.XtraBars.BarButtonItem()
        Me.bbSkinNegro = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinRibbonGalleryBarItem2 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.SkinRibbonGalleryBarItem1 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.SkinPaletteRibbonGalleryBarItem2 = New DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem()
        Me.btnClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProveedores = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTransportistas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRepresentantes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGrupos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCodPostal = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFormasPago = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSeriesFac = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTecnicos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnClasificacion = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFamilias = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubFamilias = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPartEstad = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGruposRef = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubGruposRef = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlmacenes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPresupuestosV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPedidosV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlbaranesV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFacturasV = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrdenRepar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPresupuestosC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPedidosC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlbaranesC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFacturasC = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTesoreriaCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTesoreriaPro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRemesaPagare = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRemesasClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeneradorVtoPro = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGeneradorVtoCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnControlFacturas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCtasContables = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGruposCtasConta = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTiposIva = New DevExpress.XtraBars.BarButtonItem()
        Me.btn130 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn303 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn347 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIntroAsientos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDiario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGestionCajas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHojaCalculo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnProcesadorTexto = New DevExpress.XtraBars.BarButtonItem()
        Me.btnControlDepositos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiCambioConexion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarraProgresoMain = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.btnCambioTarifas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTiposClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBancosCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDomiCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAvisosAlquileres = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOperarios = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPDF = New DevExpress.XtraBars.BarButtonItem()
        Me.btnLotes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOrganigramas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlmacenArchivos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNominaServAlq = New DevExpress.XtraBars.BarButtonItem()
        Me.btnResumenDia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMailing = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFacturaXML = New DevExpress.XtraBars.BarButtonItem()
        Me.btnComprasVentas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnControlDocumentos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalendarioHR = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCRM = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEventos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpresionDocu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDevoLaser = New DevExpress.XtraBars.BarButtonItem()
        Me.btnPedidoLaser = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIvaCaja = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalculoBeneficios = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCajas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTareas = New DevExpress.XtraBars.BarButtonItem()
        Me.btiTareas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEan = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEstadArti = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSalidaManual = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEntradaManual = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiAvisos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiInfoVersion = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCoef = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEspacios = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAgendPend = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEventosActivos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImportarCRM = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalendarioCRM = New DevExpress.XtraBars.BarButtonItem()
        Me.btnMultiMedia = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalhrOper = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpreRec = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisponibilidad = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiEliminRegula = New DevExpress.XtraBars.BarButtonItem()
        Me.btnGoogleCalendar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConcepVaca = New DevExpress.XtraBars.BarButtonItem()
        Me.btnIncidencias = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTextoBarra = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInfoDia = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonGalleryBarItem1 = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.btnNominaServAlqCRM = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDevolMasiva = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEnRevision = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImprimirAuto = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinPaletteRibbonGalleryBarItem1 = New DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem()
        Me.btnComparativaAlq = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFaltasDispo = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEventosRef = New DevExpress.XtraBars.BarButtonItem()
        Me.btnArchivarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAvisosEnvioSat = New DevExpress.XtraBars.BarButtonItem()
        Me.btnControlVehiculos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAvisos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAlertas = New DevExpress.XtraBars.BarButtonItem()
        Me.btnImpagados = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAgrupaciones = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEtapas = New DevExpress.XtraBars.BarButtonItem()
        Me.btn111 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTraspasoAsi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVisorMSGOutlook = New DevExpress.XtraBars.BarButtonItem()
        Me.btnContratos = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonGroup1 = New DevExpress.XtraBars.BarButtonGroup()
        Me.btnWeddingPlanner = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinRibbonGalleryBarItem3 = New DevExpress.XtraBars.SkinRibbonGalleryBarItem()
        Me.btnResumenGastosEventos = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinDropDownButtonItem1 = New DevExpress.XtraBars.SkinDropDownButtonItem()
        Me.btnFactuPorAños = New DevExpress.XtraBars.BarButtonItem()
        Me.nbReclamacionesAlq = New DevExpress.XtraBars.BarButtonItem()
        Me.nbFusionarPreCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnInventario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConfigUsu = New DevExpress.XtraBars.BarButtonItem()
        Me.btnTraspasoEntreAlm = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatClientes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnBloqueoAlmacen = New DevExpress.XtraBars.BarButtonItem()
        Me.btnNuestrosBancos = New DevExpress.XtraBars.BarButtonItem()
        Me.btnConfigGral = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.bbBarraMenus = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuHisto = New DevExpress.XtraBars.BarSubItem()
        Me.cmdHistoCompras = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdHistoVentas = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.btnEstrategiaComercial = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCierreGastosMes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnEventosPOrdiasOper = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCalenGeral = New DevExpress.XtraBars.BarButtonItem()
        Me.bbActualizarAhora = New DevExpress.XtraBars.BarButtonItem()
        Me.bsInformes = New DevExpress.XtraBars.BarSubItem()
        Me.bbDiseñadorInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.bbImportarInf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbExportarInf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbEliminarInf = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiValoresDefecto = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiContadores = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.bbFaltasMatPedidos = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdControlHorario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.btnArticulos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbCopiaSeg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.cmdTodoMoviDocs = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOrignenes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFactuSinVtos = New DevExpress.XtraBars.BarButtonItem()
        Me.rpFicheros = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpAlmacen = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup11 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpFacturacion = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup21 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpContabilidad = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup15 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup16 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup13 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup8 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpUtilidades = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup18 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup10 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup17 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup12 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpgMenuHisto = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpCalendarios = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup22 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.rpCRM = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup26 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup27 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup24 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.PanelActu = New DevExpress.XtraEditors.PanelControl()
        Me.DocNovedades = New DevExpress.XtraRichEdit.RichEditControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdActuualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.documentManager = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.tabbedView = New DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView(Me.components)
        Me.NoDocumentsView1 = New DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView(Me.components)
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.TimerGC = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.WorkspaceManager1 = New DevExpress.Utils.WorkspaceManager(Me.components)
        Me.GalleryDropDown1 = New DevExpress.XtraBars.Ribbon.GalleryDropDown(Me.components)
        Me.RepositoryItemRibbonSearchEdit1 = New DevExpress.XtraBars.Ribbon.Internal.RepositoryItemRibbonSearchEdit()
        Me.btnRutas = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup31 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.TimerMemoria = New System.Windows.Forms.Timer(Me.components)
        Me.ToastNotificationsManager1 = New DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cboSelCalendarios = New System.Windows.Forms.ComboBox()
        Me.btnUnirPdf = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelActu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelActu.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.documentManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabbedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoDocumentsView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRibbonSearchEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToastNotificationsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.CaptionBarItemLinks.Add(Me.btnCerrarVentanas, True)
        Me.RibbonControl1.CaptionBarItemLinks.Add(Me.cmdIA)
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCerrarVentanas, Me.cmdIA, Me.RibbonControl1.ExpandCollapseItem, Me.BarSubItem1, Me.SkinRibbonGalleryBarItem2, Me.SkinRibbonGalleryBarItem1, Me.SkinPaletteRibbonGalleryBarItem2, Me.btnClientes, Me.btnProveedores, Me.btnTransportistas, Me.btnRepresentantes, Me.btnGrupos, Me.btnCodPostal, Me.btnFormasPago, Me.btnSeriesFac, Me.btnTecnicos, Me.btnClasificacion, Me.btnFamilias, Me.btnSubFamilias, Me.btnPartEstad, Me.btnGruposRef, Me.btnSubGruposRef, Me.btnAlmacenes, Me.btnPresupuestosV, Me.btnPedidosV, Me.btnAlbaranesV, Me.btnFacturasV, Me.btnOrdenRepar, Me.btnPresupuestosC, Me.btnPedidosC, Me.btnAlbaranesC, Me.btnFacturasC, Me.btnTesoreriaCli, Me.btnTesoreriaPro, Me.btnRemesaPagare, Me.btnRemesasClientes, Me.btnGeneradorVtoPro, Me.btnGeneradorVtoCli, Me.btnControlFacturas, Me.btnCtasContables, Me.btnGruposCtasConta, Me.btnTiposIva, Me.btn130, Me.btn303, Me.btn347, Me.btnIntroAsientos, Me.btnDiario, Me.btnGestionCajas, Me.btnHojaCalculo, Me.btnProcesadorTexto, Me.btnControlDepositos, Me.bbiCambioConexion, Me.BarraProgresoMain, Me.btnCambioTarifas, Me.btnTiposClientes, Me.btnBancosCli, Me.btnDomiCli, Me.btnAvisosAlquileres, Me.btnOperarios, Me.btnPDF, Me.btnLotes, Me.btnOrganigramas, Me.btnAlmacenArchivos, Me.btnNominaServAlq, Me.btnResumenDia, Me.btnMailing, Me.btnFacturaXML, Me.btnComprasVentas, Me.btnControlDocumentos, Me.btnCalendarioHR, Me.btnCRM, Me.btnEventos, Me.btnImpresionDocu, Me.BarButtonItem4, Me.btnDevoLaser, Me.btnPedidoLaser, Me.btnIvaCaja, Me.btnCalculoBeneficios, Me.btnCajas, Me.btnTareas, Me.btiTareas, Me.btnEan, Me.btnEstadArti, Me.bbiSalidaManual, Me.bbiEntradaManual, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.bbiAvisos, Me.bbiInfoVersion, Me.btnCoef, Me.btnEspacios, Me.cmdAgendPend, Me.btnEventosActivos, Me.btnImportarCRM, Me.btnCalendarioCRM, Me.btnMultiMedia, Me.btnCalhrOper, Me.btnImpreRec, Me.btnDisponibilidad, Me.bbiEliminRegula, Me.btnGoogleCalendar, Me.btnConcepVaca, Me.btnIncidencias, Me.btnTextoBarra, Me.btnInfoDia, Me.RibbonGalleryBarItem1, Me.btnNominaServAlqCRM, Me.BarButtonItem8, Me.btnDevolMasiva, Me.btnEnRevision, Me.btnImprimirAuto, Me.SkinPaletteRibbonGalleryBarItem1, Me.btnComparativaAlq, Me.btnFaltasDispo, Me.btnEventosRef, Me.btnArchivarDoc, Me.btnAvisosEnvioSat, Me.btnControlVehiculos, Me.btnAvisos, Me.btnAlertas, Me.btnImpagados, Me.btnAgrupaciones, Me.btnEtapas, Me.btn111, Me.btnTraspasoAsi, Me.btnVisorMSGOutlook, Me.btnContratos, Me.BarButtonGroup1, Me.btnWeddingPlanner, Me.SkinRibbonGalleryBarItem3, Me.btnResumenGastosEventos, Me.SkinDropDownButtonItem1, Me.btnFactuPorAños, Me.nbReclamacionesAlq, Me.nbFusionarPreCli, Me.btnInventario, Me.btnConfigUsu, Me.btnTraspasoEntreAlm, Me.btnSatClientes, Me.btnBloqueoAlmacen, Me.btnNuestrosBancos, Me.btnConfigGral, Me.BarSubItem2, Me.BarButtonItem10, Me.MenuHisto, Me.cmdHistoCompras, Me.cmdHistoVentas, Me.BarSubItem3, Me.btnCierreGastosMes, Me.btnEstrategiaComercial, Me.btnEventosPOrdiasOper, Me.btnCalenGeral, Me.bbActualizarAhora, Me.bsInformes, Me.bbDiseñadorInformes, Me.bbImportarInf, Me.bbExportarInf, Me.bbEliminarInf, Me.bbSkinBlanco, Me.bbSkinNegro, Me.bbiValoresDefecto, Me.bbiContadores, Me.BarEditItem1, Me.bbFaltasMatPedidos, Me.cmdControlHorario, Me.btnSubItem, Me.btnArticulos, Me.bbBarraMenus, Me.bbCopiaSeg, Me.BarSubItem4, Me.cmdTodoMoviDocs, Me.BarButtonItem9, Me.bbiOrignenes, Me.btnFactuSinVtos, Me.btnUnirPdf})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 342
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.OptionsSearchMenu.SearchItemPosition = DevExpress.XtraBars.Ribbon.SearchItemPosition.Menu
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpFicheros, Me.rpAlmacen, Me.rpFacturacion, Me.rpContabilidad, Me.rpUtilidades, Me.rpCalendarios, Me.rpCRM})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem1, True)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem4)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem2)
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemPictureEdit1, Me.RepositoryItemButtonEdit1, Me.RepositoryItemComboBox1, Me.RepositoryItemProgressBar2})
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowItemCaptionsInQAT = True
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1868, 162)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'btnCerrarVentanas
        '
        Me.btnCerrarVentanas.Caption = "Cerrar Todas las Ventanas"
        Me.btnCerrarVentanas.Id = 273
        Me.btnCerrarVentanas.ImageOptions.SvgImage = CType(resources.GetObject("btnCerrarVentanas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCerrarVentanas.Name = "btnCerrarVentanas"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.Text = "Cerrar Todas las Ventanas"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnCerrarVentanas.SuperTip = SuperToolTip1
        '
        'cmdIA
        '
        Me.cmdIA.Id = 335
        Me.cmdIA.ImageOptions.Image = CType(resources.GetObject("cmdIA.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdIA.Name = "cmdIA"
        ToolTipItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem2.Text = "Inteligencia Artificial"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdIA.SuperTip = SuperToolTip2
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Id = 318
        Me.BarSubItem1.ImageOptions.SvgImage = CType(resources.GetObject("BarSubItem1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbSkinBlanco), New DevExpress.XtraBars.LinkPersistInfo(Me.bbSkinNegro)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'bbSkinBlanco
        '
        Me.bbSkinBlanco.Caption = "Skin Blanco"
        Me.bbSkinBlanco.Id = 319
        Me.bbSkinBlanco.ImageOptions.SvgImage = CType(resources.GetObject("bbSkinBlanco.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbSkinBlanco.Name = "bbSkinBlanco"
        '
        'bbSkinNegro
        '
        Me.bbSkinNegro.Caption = "Skin Negro"
        Me.bbSkinNegro.Id = 320
        Me.bbSkinNegro.ImageOptions.SvgImage = CType(resources.GetObject("bbSkinNegro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbSkinNegro.Name = "bbSkinNegro"
        '
        'SkinRibbonGalleryBarItem2
        '
        Me.SkinRibbonGalleryBarItem2.Caption = "SkinRibbonGalleryBarItem2"
        Me.SkinRibbonGalleryBarItem2.Id = 232
        Me.SkinRibbonGalleryBarItem2.Name = "SkinRibbonGalleryBarItem2"
        '
        'SkinRibbonGalleryBarItem1
        '
        Me.SkinRibbonGalleryBarItem1.Caption = "SkinRibbonGalleryBarItem1"
        Me.SkinRibbonGalleryBarItem1.Id = 193
        Me.SkinRibbonGalleryBarItem1.Name = "SkinRibbonGalleryBarItem1"
        '
        'SkinPaletteRibbonGalleryBarItem2
        '
        Me.SkinPaletteRibbonGalleryBarItem2.Caption = "SkinPaletteRibbonGalleryBarItem2"
        Me.SkinPaletteRibbonGalleryBarItem2.Id = 194
        Me.SkinPaletteRibbonGalleryBarItem2.Name = "SkinPaletteRibbonGalleryBarItem2"
        '
        'btnClientes
        '
        Me.btnClientes.Caption = "Clientes"
        Me.btnClientes.Id = 1
        Me.btnClientes.ImageOptions.SvgImage = CType(resources.GetObject("btnClientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnClientes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnClientes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnClientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnClientes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnClientes.Name = "btnClientes"
        '
        'btnProveedores
        '
        Me.btnProveedores.Caption = "Proveedores"
        Me.btnProveedores.Id = 2
        Me.btnProveedores.ImageOptions.SvgImage = CType(resources.GetObject("btnProveedores.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnProveedores.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnProveedores.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnProveedores.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnProveedores.ItemAppearance.Normal.Options.UseFont = True
        Me.btnProveedores.Name = "btnProveedores"
        '
        'btnTransportistas
        '
        Me.btnTransportistas.Caption = "Transportistas"
        Me.btnTransportistas.Id = 4
        Me.btnTransportistas.ImageOptions.SvgImage = CType(resources.GetObject("btnTransportistas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTransportistas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTransportistas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTransportistas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTransportistas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTransportistas.Name = "btnTransportistas"
        '
        'btnRepresentantes
        '
        Me.btnRepresentantes.Caption = "Comerciales"
        Me.btnRepresentantes.Id = 5
        Me.btnRepresentantes.ImageOptions.SvgImage = CType(resources.GetObject("btnRepresentantes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRepresentantes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRepresentantes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnRepresentantes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRepresentantes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRepresentantes.Name = "btnRepresentantes"
        '
        'btnGrupos
        '
        Me.btnGrupos.Caption = "Grupos Documentos"
        Me.btnGrupos.Id = 10
        Me.btnGrupos.ImageOptions.SvgImage = CType(resources.GetObject("btnGrupos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGrupos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGrupos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnGrupos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGrupos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGrupos.Name = "btnGrupos"
        '
        'btnCodPostal
        '
        Me.btnCodPostal.Caption = "Códigos Postales"
        Me.btnCodPostal.Id = 11
        Me.btnCodPostal.ImageOptions.SvgImage = CType(resources.GetObject("btnCodPostal.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCodPostal.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCodPostal.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCodPostal.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCodPostal.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCodPostal.Name = "btnCodPostal"
        '
        'btnFormasPago
        '
        Me.btnFormasPago.Caption = "Formas Pago"
        Me.btnFormasPago.Id = 12
        Me.btnFormasPago.ImageOptions.SvgImage = CType(resources.GetObject("btnFormasPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFormasPago.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFormasPago.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFormasPago.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFormasPago.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFormasPago.Name = "btnFormasPago"
        '
        'btnSeriesFac
        '
        Me.btnSeriesFac.Caption = "Series"
        Me.btnSeriesFac.Id = 14
        Me.btnSeriesFac.ImageOptions.SvgImage = CType(resources.GetObject("btnSeriesFac.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSeriesFac.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSeriesFac.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnSeriesFac.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSeriesFac.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSeriesFac.Name = "btnSeriesFac"
        '
        'btnTecnicos
        '
        Me.btnTecnicos.Caption = "Técnicos (Tipos)"
        Me.btnTecnicos.Id = 15
        Me.btnTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("btnTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTecnicos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTecnicos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTecnicos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTecnicos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTecnicos.Name = "btnTecnicos"
        '
        'btnClasificacion
        '
        Me.btnClasificacion.Caption = "Clasificación"
        Me.btnClasificacion.Id = 16
        Me.btnClasificacion.ImageOptions.SvgImage = CType(resources.GetObject("btnClasificacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnClasificacion.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnClasificacion.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnClasificacion.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnClasificacion.ItemAppearance.Normal.Options.UseFont = True
        Me.btnClasificacion.Name = "btnClasificacion"
        '
        'btnFamilias
        '
        Me.btnFamilias.Caption = "Familias"
        Me.btnFamilias.Id = 18
        Me.btnFamilias.ImageOptions.SvgImage = CType(resources.GetObject("btnFamilias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFamilias.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFamilias.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFamilias.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFamilias.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFamilias.Name = "btnFamilias"
        '
        'btnSubFamilias
        '
        Me.btnSubFamilias.Caption = "SubFamilias"
        Me.btnSubFamilias.Id = 19
        Me.btnSubFamilias.ImageOptions.SvgImage = CType(resources.GetObject("btnSubFamilias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSubFamilias.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubFamilias.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnSubFamilias.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubFamilias.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSubFamilias.Name = "btnSubFamilias"
        '
        'btnPartEstad
        '
        Me.btnPartEstad.Caption = "Partidas Estadísticas"
        Me.btnPartEstad.Id = 20
        Me.btnPartEstad.ImageOptions.SvgImage = CType(resources.GetObject("btnPartEstad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPartEstad.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPartEstad.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPartEstad.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPartEstad.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPartEstad.Name = "btnPartEstad"
        '
        'btnGruposRef
        '
        Me.btnGruposRef.Caption = "Grupos Referencias"
        Me.btnGruposRef.Id = 23
        Me.btnGruposRef.ImageOptions.SvgImage = CType(resources.GetObject("btnGruposRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGruposRef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGruposRef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnGruposRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGruposRef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGruposRef.Name = "btnGruposRef"
        '
        'btnSubGruposRef
        '
        Me.btnSubGruposRef.Caption = "SubGrupos Referencias"
        Me.btnSubGruposRef.Id = 24
        Me.btnSubGruposRef.ImageOptions.SvgImage = CType(resources.GetObject("btnSubGruposRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSubGruposRef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubGruposRef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnSubGruposRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubGruposRef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSubGruposRef.Name = "btnSubGruposRef"
        '
        'btnAlmacenes
        '
        Me.btnAlmacenes.Caption = "Delegaciones Almacenes"
        Me.btnAlmacenes.Id = 25
        Me.btnAlmacenes.ImageOptions.SvgImage = CType(resources.GetObject("btnAlmacenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlmacenes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlmacenes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlmacenes.Name = "btnAlmacenes"
        '
        'btnPresupuestosV
        '
        Me.btnPresupuestosV.Caption = "Presupuestos"
        Me.btnPresupuestosV.Id = 26
        Me.btnPresupuestosV.ImageOptions.SvgImage = CType(resources.GetObject("btnPresupuestosV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPresupuestosV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPresupuestosV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPresupuestosV.Name = "btnPresupuestosV"
        '
        'btnPedidosV
        '
        Me.btnPedidosV.Caption = "Pedidos"
        Me.btnPedidosV.Id = 27
        Me.btnPedidosV.ImageOptions.SvgImage = CType(resources.GetObject("btnPedidosV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPedidosV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPedidosV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPedidosV.Name = "btnPedidosV"
        '
        'btnAlbaranesV
        '
        Me.btnAlbaranesV.Caption = "Albaranes"
        Me.btnAlbaranesV.Id = 28
        Me.btnAlbaranesV.ImageOptions.SvgImage = CType(resources.GetObject("btnAlbaranesV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlbaranesV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlbaranesV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlbaranesV.Name = "btnAlbaranesV"
        '
        'btnFacturasV
        '
        Me.btnFacturasV.Caption = "Facturas"
        Me.btnFacturasV.Id = 29
        Me.btnFacturasV.ImageOptions.SvgImage = CType(resources.GetObject("btnFacturasV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFacturasV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFacturasV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFacturasV.Name = "btnFacturasV"
        '
        'btnOrdenRepar
        '
        Me.btnOrdenRepar.Caption = "S.A.T."
        Me.btnOrdenRepar.Id = 33
        Me.btnOrdenRepar.ImageOptions.SvgImage = CType(resources.GetObject("btnOrdenRepar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOrdenRepar.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrdenRepar.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnOrdenRepar.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrdenRepar.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOrdenRepar.Name = "btnOrdenRepar"
        '
        'btnPresupuestosC
        '
        Me.btnPresupuestosC.Caption = "Presupuestos"
        Me.btnPresupuestosC.Id = 34
        Me.btnPresupuestosC.ImageOptions.SvgImage = CType(resources.GetObject("btnPresupuestosC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPresupuestosC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPresupuestosC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPresupuestosC.Name = "btnPresupuestosC"
        '
        'btnPedidosC
        '
        Me.btnPedidosC.Caption = "Pedidos"
        Me.btnPedidosC.Id = 35
        Me.btnPedidosC.ImageOptions.SvgImage = CType(resources.GetObject("btnPedidosC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPedidosC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPedidosC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPedidosC.Name = "btnPedidosC"
        '
        'btnAlbaranesC
        '
        Me.btnAlbaranesC.Caption = "Albaranes"
        Me.btnAlbaranesC.Id = 36
        Me.btnAlbaranesC.ImageOptions.SvgImage = CType(resources.GetObject("btnAlbaranesC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlbaranesC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlbaranesC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlbaranesC.Name = "btnAlbaranesC"
        '
        'btnFacturasC
        '
        Me.btnFacturasC.Caption = "Facturas"
        Me.btnFacturasC.Id = 37
        Me.btnFacturasC.ImageOptions.SvgImage = CType(resources.GetObject("btnFacturasC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFacturasC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFacturasC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFacturasC.Name = "btnFacturasC"
        '
        'btnTesoreriaCli
        '
        Me.btnTesoreriaCli.Caption = "Tesorería Clientes"
        Me.btnTesoreriaCli.Id = 38
        Me.btnTesoreriaCli.ImageOptions.SvgImage = CType(resources.GetObject("btnTesoreriaCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTesoreriaCli.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaCli.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTesoreriaCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTesoreriaCli.Name = "btnTesoreriaCli"
        '
        'btnTesoreriaPro
        '
        Me.btnTesoreriaPro.Caption = "Tesorería Proveedores"
        Me.btnTesoreriaPro.Id = 39
        Me.btnTesoreriaPro.ImageOptions.SvgImage = CType(resources.GetObject("btnTesoreriaPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTesoreriaPro.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaPro.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTesoreriaPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaPro.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTesoreriaPro.Name = "btnTesoreriaPro"
        '
        'btnRemesaPagare
        '
        Me.btnRemesaPagare.Caption = "Remesas Documentos"
        Me.btnRemesaPagare.Id = 40
        Me.btnRemesaPagare.ImageOptions.SvgImage = CType(resources.GetObject("btnRemesaPagare.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemesaPagare.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesaPagare.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnRemesaPagare.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesaPagare.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRemesaPagare.Name = "btnRemesaPagare"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
