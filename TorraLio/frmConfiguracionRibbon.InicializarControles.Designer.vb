Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionRibbon))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip285 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.chkInformes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTabUtilidades = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTabFicheros = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTabCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTabAlmacen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTabFacturacion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTabContabilidad = New DevExpress.XtraEditors.CheckEdit()
        Me.chkTabCalendarios = New DevExpress.XtraEditors.CheckEdit()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbGuardar = New DevExpress.XtraBars.Navigation.NavButton()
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
        Me.bbFaltasMatPedidos = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdControlHorario = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.btnArticulos = New DevExpress.XtraBars.BarButtonItem()
        Me.bbCopiaSeg = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.cmdTodoMoviDocs = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiOrignenes = New DevExpress.XtraBars.BarButtonItem()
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
        Me.btnFactuSinVtos = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.chkInformes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabUtilidades.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabFicheros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabFacturacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabContabilidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTabCalendarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkInformes
        '
        Me.chkInformes.EditValue = True
        Me.chkInformes.Enabled = False
        Me.chkInformes.EnterMoveNextControl = True
        Me.chkInformes.Location = New System.Drawing.Point(28, 353)
        Me.chkInformes.Name = "chkInformes"
        Me.chkInformes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInformes.Properties.Appearance.Options.UseFont = True
        Me.chkInformes.Properties.AutoWidth = True
        Me.chkInformes.Properties.Caption = "Informes"
        Me.chkInformes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkInformes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkInformes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkInformes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInformes.Size = New System.Drawing.Size(75, 22)
        Me.chkInformes.TabIndex = 1324
        Me.chkInformes.Tag = ""
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(28, 278)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1246, 26)
        Me.LabelControl11.TabIndex = 1321
        Me.LabelControl11.Text = "Seleccione los TABS que se Visualizarán"
        '
        'chkTabUtilidades
        '
        Me.chkTabUtilidades.EditValue = True
        Me.chkTabUtilidades.Enabled = False
        Me.chkTabUtilidades.EnterMoveNextControl = True
        Me.chkTabUtilidades.Location = New System.Drawing.Point(382, 310)
        Me.chkTabUtilidades.Name = "chkTabUtilidades"
        Me.chkTabUtilidades.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabUtilidades.Properties.Appearance.Options.UseFont = True
        Me.chkTabUtilidades.Properties.AutoWidth = True
        Me.chkTabUtilidades.Properties.Caption = "Utilidades  "
        Me.chkTabUtilidades.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabUtilidades.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabUtilidades.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabUtilidades.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabUtilidades.Size = New System.Drawing.Size(86, 22)
        Me.chkTabUtilidades.TabIndex = 1315
        Me.chkTabUtilidades.Tag = ""
        '
        'chkTabFicheros
        '
        Me.chkTabFicheros.EditValue = True
        Me.chkTabFicheros.Enabled = False
        Me.chkTabFicheros.EnterMoveNextControl = True
        Me.chkTabFicheros.Location = New System.Drawing.Point(28, 310)
        Me.chkTabFicheros.Name = "chkTabFicheros"
        Me.chkTabFicheros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabFicheros.Properties.Appearance.Options.UseFont = True
        Me.chkTabFicheros.Properties.AutoWidth = True
        Me.chkTabFicheros.Properties.Caption = "Ficheros  "
        Me.chkTabFicheros.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabFicheros.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabFicheros.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabFicheros.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabFicheros.Size = New System.Drawing.Size(78, 22)
        Me.chkTabFicheros.TabIndex = 1316
        Me.chkTabFicheros.Tag = ""
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(874, 37)
        Me.LabelControl62.TabIndex = 1322
        Me.LabelControl62.Text = "Haga Click sobre un ICONO para:      Activarlo (Texto en Negro)  -  Desactivarlo (T" &
    "exto en Rojo)"
        '
        'chkTabCRM
        '
        Me.chkTabCRM.EditValue = True
        Me.chkTabCRM.Enabled = False
        Me.chkTabCRM.EnterMoveNextControl = True
        Me.chkTabCRM.Location = New System.Drawing.Point(573, 310)
        Me.chkTabCRM.Name = "chkTabCRM"
        Me.chkTabCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabCRM.Properties.Appearance.Options.UseFont = True
        Me.chkTabCRM.Properties.AutoWidth = True
        Me.chkTabCRM.Properties.Caption = "C.R.M.  "
        Me.chkTabCRM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabCRM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabCRM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabCRM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabCRM.Size = New System.Drawing.Size(69, 22)
        Me.chkTabCRM.TabIndex = 1318
        Me.chkTabCRM.Tag = ""
        '
        'chkTabAlmacen
        '
        Me.chkTabAlmacen.EditValue = True
        Me.chkTabAlmacen.Enabled = False
        Me.chkTabAlmacen.EnterMoveNextControl = True
        Me.chkTabAlmacen.Location = New System.Drawing.Point(112, 310)
        Me.chkTabAlmacen.Name = "chkTabAlmacen"
        Me.chkTabAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabAlmacen.Properties.Appearance.Options.UseFont = True
        Me.chkTabAlmacen.Properties.AutoWidth = True
        Me.chkTabAlmacen.Properties.Caption = "Almacen  "
        Me.chkTabAlmacen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabAlmacen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabAlmacen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabAlmacen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabAlmacen.Size = New System.Drawing.Size(81, 22)
        Me.chkTabAlmacen.TabIndex = 1317
        Me.chkTabAlmacen.Tag = ""
        '
        'chkTabFacturacion
        '
        Me.chkTabFacturacion.EditValue = True
        Me.chkTabFacturacion.Enabled = False
        Me.chkTabFacturacion.EnterMoveNextControl = True
        Me.chkTabFacturacion.Location = New System.Drawing.Point(199, 310)
        Me.chkTabFacturacion.Name = "chkTabFacturacion"
        Me.chkTabFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabFacturacion.Properties.Appearance.Options.UseFont = True
        Me.chkTabFacturacion.Properties.AutoWidth = True
        Me.chkTabFacturacion.Properties.Caption = "Facturación  "
        Me.chkTabFacturacion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabFacturacion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabFacturacion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabFacturacion.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabFacturacion.Size = New System.Drawing.Size(96, 22)
        Me.chkTabFacturacion.TabIndex = 1319
        Me.chkTabFacturacion.Tag = ""
        '
        'chkTabContabilidad
        '
        Me.chkTabContabilidad.EditValue = True
        Me.chkTabContabilidad.Enabled = False
        Me.chkTabContabilidad.EnterMoveNextControl = True
        Me.chkTabContabilidad.Location = New System.Drawing.Point(301, 310)
        Me.chkTabContabilidad.Name = "chkTabContabilidad"
        Me.chkTabContabilidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabContabilidad.Properties.Appearance.Options.UseFont = True
        Me.chkTabContabilidad.Properties.AutoWidth = True
        Me.chkTabContabilidad.Properties.Caption = "Tesorería"
        Me.chkTabContabilidad.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabContabilidad.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabContabilidad.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabContabilidad.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabContabilidad.Size = New System.Drawing.Size(76, 22)
        Me.chkTabContabilidad.TabIndex = 1320
        Me.chkTabContabilidad.Tag = ""
        '
        'chkTabCalendarios
        '
        Me.chkTabCalendarios.EditValue = True
        Me.chkTabCalendarios.Enabled = False
        Me.chkTabCalendarios.Location = New System.Drawing.Point(477, 310)
        Me.chkTabCalendarios.Name = "chkTabCalendarios"
        Me.chkTabCalendarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTabCalendarios.Properties.Appearance.Options.UseFont = True
        Me.chkTabCalendarios.Properties.AutoWidth = True
        Me.chkTabCalendarios.Properties.Caption = "Calendarios"
        Me.chkTabCalendarios.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        Me.chkTabCalendarios.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTabCalendarios.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTabCalendarios.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTabCalendarios.Size = New System.Drawing.Size(90, 22)
        Me.chkTabCalendarios.TabIndex = 1323
        Me.chkTabCalendarios.Tag = ""
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.EditValue = ""
        Me.txtClaveAdmin.Location = New System.Drawing.Point(1522, 12)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.Label = "CONTRASEÑA ADMINISTRADOR:"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.Appearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.AutoHeight = False
        Me.txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveAdmin.Size = New System.Drawing.Size(196, 40)
        Me.txtClaveAdmin.TabIndex = 1766
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.nbGuardar)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1568, 12)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(150, 30)
        Me.TileNavPane2.TabIndex = 1768
        Me.TileNavPane2.Text = "1"
        '
        'nbGuardar
        '
        Me.nbGuardar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbGuardar.Caption = "Guardar y Salir"
        Me.nbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardar.Name = "nbGuardar"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.CaptionBarItemLinks.Add(Me.btnCerrarVentanas, True)
        Me.RibbonControl1.CaptionBarItemLinks.Add(Me.cmdIA)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.None
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCerrarVentanas, Me.cmdIA, Me.RibbonControl1.ExpandCollapseItem, Me.BarSubItem1, Me.SkinRibbonGalleryBarItem2, Me.SkinRibbonGalleryBarItem1, Me.SkinPaletteRibbonGalleryBarItem2, Me.btnClientes, Me.btnProveedores, Me.btnTransportistas, Me.btnRepresentantes, Me.btnGrupos, Me.btnCodPostal, Me.btnFormasPago, Me.btnSeriesFac, Me.btnTecnicos, Me.btnClasificacion, Me.btnFamilias, Me.btnSubFamilias, Me.btnPartEstad, Me.btnGruposRef, Me.btnSubGruposRef, Me.btnAlmacenes, Me.btnPresupuestosV, Me.btnPedidosV, Me.btnAlbaranesV, Me.btnFacturasV, Me.btnOrdenRepar, Me.btnPresupuestosC, Me.btnPedidosC, Me.btnAlbaranesC, Me.btnFacturasC, Me.btnTesoreriaCli, Me.btnTesoreriaPro, Me.btnRemesaPagare, Me.btnRemesasClientes, Me.btnGeneradorVtoPro, Me.btnGeneradorVtoCli, Me.btnControlFacturas, Me.btnCtasContables, Me.btnGruposCtasConta, Me.btnTiposIva, Me.btn130, Me.btn303, Me.btn347, Me.btnIntroAsientos, Me.btnDiario, Me.btnGestionCajas, Me.btnHojaCalculo, Me.btnProcesadorTexto, Me.btnControlDepositos, Me.bbiCambioConexion, Me.BarraProgresoMain, Me.btnCambioTarifas, Me.btnTiposClientes, Me.btnBancosCli, Me.btnDomiCli, Me.btnAvisosAlquileres, Me.btnOperarios, Me.btnPDF, Me.btnLotes, Me.btnOrganigramas, Me.btnAlmacenArchivos, Me.btnNominaServAlq, Me.btnResumenDia, Me.btnMailing, Me.btnFacturaXML, Me.btnComprasVentas, Me.btnControlDocumentos, Me.btnCalendarioHR, Me.btnCRM, Me.btnEventos, Me.btnImpresionDocu, Me.BarButtonItem4, Me.btnDevoLaser, Me.btnPedidoLaser, Me.btnIvaCaja, Me.btnCalculoBeneficios, Me.btnCajas, Me.btnTareas, Me.btiTareas, Me.btnEan, Me.btnEstadArti, Me.bbiSalidaManual, Me.bbiEntradaManual, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem5, Me.BarButtonItem6, Me.BarButtonItem7, Me.bbiAvisos, Me.bbiInfoVersion, Me.btnCoef, Me.btnEspacios, Me.cmdAgendPend, Me.btnEventosActivos, Me.btnImportarCRM, Me.btnCalendarioCRM, Me.btnMultiMedia, Me.btnCalhrOper, Me.btnImpreRec, Me.btnDisponibilidad, Me.bbiEliminRegula, Me.btnGoogleCalendar, Me.btnConcepVaca, Me.btnIncidencias, Me.btnTextoBarra, Me.btnInfoDia, Me.RibbonGalleryBarItem1, Me.btnNominaServAlqCRM, Me.BarButtonItem8, Me.btnDevolMasiva, Me.btnEnRevision, Me.btnImprimirAuto, Me.SkinPaletteRibbonGalleryBarItem1, Me.btnComparativaAlq, Me.btnFaltasDispo, Me.btnEventosRef, Me.btnArchivarDoc, Me.btnAvisosEnvioSat, Me.btnControlVehiculos, Me.btnAvisos, Me.btnAlertas, Me.btnImpagados, Me.btnAgrupaciones, Me.btnEtapas, Me.btn111, Me.btnTraspasoAsi, Me.btnVisorMSGOutlook, Me.btnContratos, Me.BarButtonGroup1, Me.btnWeddingPlanner, Me.SkinRibbonGalleryBarItem3, Me.btnResumenGastosEventos, Me.SkinDropDownButtonItem1, Me.btnFactuPorAños, Me.nbReclamacionesAlq, Me.nbFusionarPreCli, Me.btnInventario, Me.btnConfigUsu, Me.btnTraspasoEntreAlm, Me.btnSatClientes, Me.btnBloqueoAlmacen, Me.btnNuestrosBancos, Me.btnConfigGral, Me.BarSubItem2, Me.BarButtonItem10, Me.MenuHisto, Me.cmdHistoCompras, Me.cmdHistoVentas, Me.BarSubItem3, Me.btnCierreGastosMes, Me.btnEstrategiaComercial, Me.btnEventosPOrdiasOper, Me.btnCalenGeral, Me.bbActualizarAhora, Me.bsInformes, Me.bbDiseñadorInformes, Me.bbImportarInf, Me.bbExportarInf, Me.bbEliminarInf, Me.bbSkinBlanco, Me.bbSkinNegro, Me.bbiValoresDefecto, Me.bbiContadores, Me.BarEditItem1, Me.bbFaltasMatPedidos, Me.cmdControlHorario, Me.btnSubItem, Me.btnArticulos, Me.bbBarraMenus, Me.bbCopiaSeg, Me.BarSubItem4, Me.cmdTodoMoviDocs, Me.bbiOrignenes, Me.btnFactuSinVtos})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 58)
        Me.RibbonControl1.MaxItemId = 339
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.rpFicheros, Me.rpAlmacen, Me.rpFacturacion, Me.rpContabilidad, Me.rpUtilidades, Me.rpCalendarios, Me.rpCRM})
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem1, True)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem4)
        Me.RibbonControl1.QuickToolbarItemLinks.Add(Me.BarSubItem2)
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowDisplayOptionsMenuButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowItemCaptionsInQAT = True
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1750, 202)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        '
        'btnCerrarVentanas
        '
        Me.btnCerrarVentanas.Caption = "Cerrar Todas las Ventanas"
        Me.btnCerrarVentanas.Id = 273
        Me.btnCerrarVentanas.ImageOptions.SvgImage = CType(resources.GetObject("btnCerrarVentanas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCerrarVentanas.Name = "btnCerrarVentanas"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem36.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem36.Text = "Cerrar Todas las Ventanas"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem36)
        Me.btnCerrarVentanas.SuperTip = SuperToolTip1
        '
        'cmdIA
        '
        Me.cmdIA.Id = 335
        Me.cmdIA.ImageOptions.Image = CType(resources.GetObject("cmdIA.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdIA.Name = "cmdIA"
        ToolTipItem37.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem37.Text = "Inteligencia Artificial"
        SuperToolTip285.Items.Add(ToolTipItem37)
        Me.cmdIA.SuperTip = SuperToolTip285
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
