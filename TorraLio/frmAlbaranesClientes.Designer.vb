Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.gridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.gridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.DDGridDetallesView = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory8 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbInfo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFirma = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCrm = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton11 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDevolucionAlq = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbLaser = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbVerOrdenCarga = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdFacturarDoc = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory9 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.cmdFicha = New DevExpress.XtraBars.BarButtonItem()
        Me.nbCambioEmpresa = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarSerie = New DevExpress.XtraBars.BarButtonItem()
        Me.nbDuplicarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.nbActuNomCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAnularPendientes = New DevExpress.XtraBars.BarButtonItem()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.nbVinculos = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdActuCondiciones = New DevExpress.XtraBars.BarButtonItem()
        Me.bbDocDeDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.TileNavCategory11 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDocumento = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.btnActuFechas = New DevExpress.XtraEditors.SimpleButton()
        Me.lblColorTipoEvento = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.tnpAlquiler = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblAlquiler = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkAsistenciaTecnica = New DevExpress.XtraEditors.CheckEdit()
        Me.deFRecogida = New DevExpress.XtraEditors.DateEdit()
        Me.picVerFirma = New DevExpress.XtraEditors.PictureEdit()
        Me.dtFechaDesmontaje = New DevExpress.XtraEditors.DateEdit()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.chkImpreso = New DevExpress.XtraEditors.CheckEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memNotasInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaMontaje = New DevExpress.XtraEditors.DateEdit()
        Me.chkEnviado = New DevExpress.XtraEditors.CheckEdit()
        Me.nbInfoPendientes = New DevExpress.XtraEditors.SimpleButton()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.deFDevolucion = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaAux = New DevExpress.XtraEditors.DateEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TabDatos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelDoc = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.txtComiRepre = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkGastosGenerales = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSuDocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtRecogida = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHoraPrep = New DevExpress.XtraEditors.TextEdit()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.sluePreparadoPor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePreparadoPorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportistaRec = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportistaRec = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumeroAux = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnvio = New DevExpress.XtraEditors.MemoEdit()
        Me.cboGrupoDoc = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkAlquiler = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.TabArticulos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelAltaRef = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.seTarifa = New DevExpress.XtraEditors.SpinEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelAlta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPaneInfo = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDispo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlDisponibilidad1 = New ctlDisponibilidad()
        Me.lblStock = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoNoControlDisp = New DevExpress.XtraEditors.LabelControl()
        Me.TabPrecios = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridHisto = New DevExpress.XtraGrid.GridControl()
        Me.GridHistoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridHistoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdF7Ref = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAddPack = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbTecnicos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAddTransporte = New DevExpress.XtraBars.Navigation.NavButton()
        Me.GrupoDiasAlq = New DevExpress.XtraEditors.PanelControl()
        Me.chkAplicarCoef = New DevExpress.XtraEditors.CheckEdit()
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.txtDiasAlq = New DevExpress.XtraEditors.TextEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.slueCoeficientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCoeficientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelGrupos = New DevExpress.XtraEditors.PanelControl()
        Me.txtGrupoRef = New DevExpress.XtraEditors.TextEdit()
        Me.chkMantener = New DevExpress.XtraEditors.CheckEdit()
        Me.txtSubGrupoRef = New DevExpress.XtraEditors.TextEdit()
        Me.slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdGruposDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfoDtos = New DevExpress.XtraEditors.LabelControl()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMtoGestion1 = New ctlBarraMtoGestion()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPaneMedio = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDetalles = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdComprobarDispo = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarDetalles = New DevExpress.XtraEditors.SearchControl()
        Me.aceDetalles = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdCancelOrganizarLin = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdOrganizarlineas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDuplicarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdImportarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdDescuentos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.acePreciosEspeciales = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TabResumenIva = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.txtTotalRe = New DevExpress.XtraEditors.TextEdit()
        Me.btnRecalcularIva = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CtlResumenIva1 = New ctlResumenIva()
        Me.NavigationFramePie = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelPie = New DevExpress.XtraEditors.PanelControl()
        Me.txtPeso = New DevExpress.XtraEditors.TextEdit()
        Me.txtBultos = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVatios = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        Me.chkDtoPorImp = New DevExpress.XtraEditors.CheckEdit()
        Me.txtImpBruto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorDtoComerial = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoMaterial = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.txtIVAesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtREesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtBIesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoTRANSesp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoPEResp = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpoMATesp = New DevExpress.XtraEditors.TextEdit()
        Me.chkUtilPREesp = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl63 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImpTotalesp = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage17 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.chkNegrita = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorFondo = New DevExpress.XtraEditors.ColorEdit()
        Me.cmdGuardarFuente = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorFuente = New DevExpress.XtraEditors.ColorEdit()
        Me.feFuenteLinea = New DevExpress.XtraEditors.FontEdit()
        Me.seTamaño = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.chkTachado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubrayado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkItalica = New DevExpress.XtraEditors.CheckEdit()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedasDoc1 = New ctlBusquedasDoc()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCabecera.SuspendLayout()
        Me.TabDocumento.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpAlquiler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAsistenciaTecnica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picVerFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesmontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesmontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAux.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatos.SuspendLayout()
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDoc.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraPrep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePreparadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePreparadoPorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGrupoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabArticulos.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelAltaRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltaRef.SuspendLayout()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneInfo.SuspendLayout()
        Me.TabDispo.SuspendLayout()
        Me.TabPrecios.SuspendLayout()
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrupoDiasAlq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoDiasAlq.SuspendLayout()
        CType(Me.chkAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrupos.SuspendLayout()
        CType(Me.txtGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMantener.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TabPaneMedio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneMedio.SuspendLayout()
        Me.TabDetalles.SuspendLayout()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscarDetalles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aceDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabResumenIva.SuspendLayout()
        CType(Me.txtTotalRe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFramePie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFramePie.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.PanelPie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPie.SuspendLayout()
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotVatios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDtoComerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseImponible.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpDtoComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage4.SuspendLayout()
        CType(Me.txtIVAesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtREesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBIesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpTotalesp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage17.SuspendLayout()
        CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        CType(Me.TileNavCategory2.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'gridDetallesView
        '
        Me.gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.gridDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDGridDetallesView)})
        Me.gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridDetallesView.GridControl = Me.gridDetalles
        Me.gridDetallesView.Name = "gridDetallesView"
        Me.gridDetallesView.OptionsSelection.MultiSelect = True
        Me.gridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'gridDetallesBand
        '
        Me.gridDetallesBand.Name = "gridDetallesBand"
        Me.gridDetallesBand.VisibleIndex = 0
        '
        'gridDetalles
        '
        Me.gridDetalles.AllowDrop = True
        Me.gridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetalles.Location = New System.Drawing.Point(0, 25)
        Me.gridDetalles.MainView = Me.gridDetallesView
        Me.gridDetalles.Name = "gridDetalles"
        Me.gridDetalles.Size = New System.Drawing.Size(1898, 357)
        Me.gridDetalles.TabIndex = 1599
        Me.gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridDetallesView})
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        CType(Me.TileNavCategory4.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory8
        '
        Me.TileNavCategory8.Name = "TileNavCategory8"
        CType(Me.TileNavCategory8.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.nbInfo)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory6"
        CType(Me.TileNavPane2.DefaultCategory.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1440, 10)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(435, 36)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegAnterior.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.Appearance.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        Me.cmdRegAnterior.Caption = Nothing
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        '
        'nbInfo
        '
        Me.nbInfo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbInfo.Appearance.Options.UseFont = True
        Me.nbInfo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceDisabled.Options.UseFont = True
        Me.nbInfo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceHovered.Options.UseFont = True
        Me.nbInfo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceSelected.Options.UseFont = True
        Me.nbInfo.Caption = "ALBARANES CLIENTES"
        Me.nbInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInfo.Name = "nbInfo"
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        Me.cmdRegSiguiente.Caption = Nothing
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.NavButton3)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbFirma)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbCrm)
        Me.tnpBotonera.Buttons.Add(Me.NavButton11)
        Me.tnpBotonera.Buttons.Add(Me.nbDevolucionAlq)
        Me.tnpBotonera.Buttons.Add(Me.nbLaser)
        Me.tnpBotonera.Buttons.Add(Me.nbVerOrdenCarga)
        Me.tnpBotonera.Buttons.Add(Me.cmdFacturarDoc)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory3"
        CType(Me.tnpBotonera.DefaultCategory.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 10)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1434, 36)
        Me.tnpBotonera.TabIndex = 1702
        Me.tnpBotonera.Text = "1"
        '
        'aceBuscar
        '
        Me.aceBuscar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceDisabled.Options.UseFont = True
        Me.aceBuscar.Caption = "BUSCAR"
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'NavButton3
        '
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(48, -1, -1, -1)
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbFirma
        '
        Me.nbFirma.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbFirma.AppearanceDisabled.Options.UseFont = True
        Me.nbFirma.Caption = "Firma Digital"
        Me.nbFirma.ImageOptions.SvgImage = CType(resources.GetObject("nbFirma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFirma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFirma.Name = "nbFirma"
        Me.nbFirma.Padding = New System.Windows.Forms.Padding(9)
        Me.nbFirma.Visible = False
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceDisabled.Options.UseFont = True
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbCrm
        '
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCrm.Caption = "CRM"
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        '
        'NavButton11
        '
        Me.NavButton11.Caption = Nothing
        Me.NavButton11.Name = "NavButton11"
        Me.NavButton11.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'nbDevolucionAlq
        '
        Me.nbDevolucionAlq.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbDevolucionAlq.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbDevolucionAlq.AppearanceDisabled.Options.UseFont = True
        Me.nbDevolucionAlq.Caption = "Devolución de Material"
        Me.nbDevolucionAlq.ImageOptions.SvgImage = CType(resources.GetObject("nbDevolucionAlq.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDevolucionAlq.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDevolucionAlq.Name = "nbDevolucionAlq"
        Me.nbDevolucionAlq.Visible = False
        '
        'nbLaser
        '
        Me.nbLaser.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbLaser.AppearanceDisabled.Options.UseFont = True
        Me.nbLaser.Caption = "Entrada de Material"
        Me.nbLaser.ImageOptions.SvgImage = CType(resources.GetObject("nbLaser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbLaser.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbLaser.Name = "nbLaser"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Realizar Salida de Material"
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.nbLaser.SuperTip = SuperToolTip5
        Me.nbLaser.Visible = False
        '
        'nbVerOrdenCarga
        '
        Me.nbVerOrdenCarga.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVerOrdenCarga.AppearanceDisabled.Options.UseFont = True
        Me.nbVerOrdenCarga.Caption = "Orden Carga"
        Me.nbVerOrdenCarga.ImageOptions.SvgImage = CType(resources.GetObject("nbVerOrdenCarga.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVerOrdenCarga.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVerOrdenCarga.Name = "nbVerOrdenCarga"
        Me.nbVerOrdenCarga.Visible = False
        '
        'cmdFacturarDoc
        '
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdFacturarDoc.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFacturarDoc.AppearanceDisabled.Options.UseFont = True
        Me.cmdFacturarDoc.Caption = "Albarán"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        '
        'TileNavCategory9
        '
        Me.TileNavCategory9.Name = "TileNavCategory9"
        CType(Me.TileNavCategory9.Tile, DevExpress.XtraBars.Navigation.TileNavElement).DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub

End Class
