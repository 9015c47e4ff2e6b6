Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbInfo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDuplicarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarSerie = New DevExpress.XtraBars.BarButtonItem()
        Me.nbActuNomCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAnularPendientes = New DevExpress.XtraBars.BarButtonItem()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDocumento = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.btnActuFechas = New DevExpress.XtraEditors.SimpleButton()
        Me.lblColorTipoEvento = New DevExpress.XtraEditors.LabelControl()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.tnpAlquiler = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblAlquiler = New DevExpress.XtraBars.Navigation.NavButton()
        Me.deFRecogida = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDesmontaje = New DevExpress.XtraEditors.DateEdit()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memNotasInfo = New DevExpress.XtraEditors.MemoEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaMontaje = New DevExpress.XtraEditors.DateEdit()
        Me.nbInfoPendientes = New DevExpress.XtraEditors.SimpleButton()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.deFDevolucion = New DevExpress.XtraEditors.DateEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.chkImpreso = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnviado = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.nbCambioEmpresa = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdFicha = New DevExpress.XtraBars.BarButtonItem()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.nbVinculos = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdActuCondiciones = New DevExpress.XtraBars.BarButtonItem()
        Me.bbDocDeDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TabDatos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelDoc = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtSuDocumento = New DevExpress.XtraEditors.TextEdit()
        Me.txtRecogida = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.slueTransportistaRec = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportistaRec = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumeroAux = New DevExpress.XtraEditors.TextEdit()
        Me.txtEnvio = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkAlquiler = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.TabArticulos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelAltaRef = New DevExpress.XtraEditors.PanelControl()
        Me.TabPaneInfo = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDispo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlDisponibilidad1 = New ctlDisponibilidad()
        Me.lblStock = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfoNoControlDisp = New DevExpress.XtraEditors.LabelControl()
        Me.TabPrecios = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridHisto = New DevExpress.XtraGrid.GridControl()
        Me.GridHistoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridHistoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCancelAlta = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdF7Ref = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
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
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMtoGestion1 = New ctlBarraMtoGestion()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCrm = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton11 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdFacturarDoc = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory6 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory7 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory8 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.DDGridDetallesView = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory9 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory10 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory11 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TabPaneMedio = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabDetalles = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.gridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.gridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdComprobarDispo = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscarDetalles = New DevExpress.XtraEditors.SearchControl()
        Me.aceDetalles = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbDuplicarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdImportarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdDescuentos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TabResumenIva = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.txtTotalRe = New DevExpress.XtraEditors.TextEdit()
        Me.btnRecalcularIva = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CtlResumenIva1 = New ctlResumenIva()
        Me.PanelPie = New DevExpress.XtraEditors.PanelControl()
        Me.txtPeso = New DevExpress.XtraEditors.TextEdit()
        Me.txtBultos = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotVatios = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        Me.chkDtoPorImp = New DevExpress.XtraEditors.CheckEdit()
        Me.txtImpBruto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        Me.txtPortes = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorDtoComerial = New DevExpress.XtraEditors.TextEdit()
        Me.txtBaseImponible = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoMaterial = New DevExpress.XtraEditors.TextEdit()
        Me.txtImpDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBusquedasDoc1 = New ctlBusquedasDoc()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpAlquiler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFRecogida.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesmontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDesmontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMontaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMontaje.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deFDevolucion.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImpreso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatos.SuspendLayout()
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDoc.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneInfo.SuspendLayout()
        Me.TabDispo.SuspendLayout()
        Me.TabPrecios.SuspendLayout()
        CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPaneMedio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneMedio.SuspendLayout()
        Me.TabDetalles.SuspendLayout()
        CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.nbInfo)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        '
        '
        '
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        '
        '
        '
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1230, 10)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(645, 36)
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
        Me.nbInfo.Caption = "PEDIDOS PROVEEDORES"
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
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = "Duplicar este Pedido"
        Me.nbDuplicarDoc.Id = 23
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = "Cambiar la Serie del Pedido"
        Me.btnCambiarSerie.Id = 21
        Me.btnCambiarSerie.ImageOptions.SvgImage = CType(resources.GetObject("btnCambiarSerie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCambiarSerie.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnCambiarSerie.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        '
        'nbActuNomCliente
        '
        Me.nbActuNomCliente.Caption = "Unificar Nombre del Cliente"
        Me.nbActuNomCliente.Id = 28
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbActuNomCliente.ItemAppearance.Normal.Options.UseFont = True
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        '
        'cmdAnularPendientes
        '
        Me.cmdAnularPendientes.Caption = "Anular Artículos Pendientes de Realizar Albarán"
        Me.cmdAnularPendientes.Id = 32
        Me.cmdAnularPendientes.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdAnularPendientes.Name = "cmdAnularPendientes"
        '
        'PanelCabecera
        '
        Me.PanelCabecera.AccessibleName = "COLORSKIN"
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.TabCabecera)
        Me.PanelCabecera.Controls.Add(Me.PanelControl6)
        Me.PanelCabecera.Controls.Add(Me.PanelControl5)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1901, 272)
        Me.PanelCabecera.TabIndex = 2546
        '
        'TabCabecera
        '
        Me.TabCabecera.Controls.Add(Me.TabDocumento)
        Me.TabCabecera.Controls.Add(Me.TabDatos)
        Me.TabCabecera.Controls.Add(Me.TabArticulos)
        Me.TabCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCabecera.Location = New System.Drawing.Point(144, 48)
        Me.TabCabecera.Name = "TabCabecera"
        Me.TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabCabecera.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDocumento, Me.TabDatos, Me.TabArticulos})
        Me.TabCabecera.RegularSize = New System.Drawing.Size(1757, 224)
        Me.TabCabecera.SelectedPage = Me.TabDocumento
        Me.TabCabecera.Size = New System.Drawing.Size(1757, 224)
        Me.TabCabecera.TabIndex = 2517
        Me.TabCabecera.Text = "TabPane2"
        '
        'TabDocumento
        '
        Me.TabDocumento.Caption = "Pedido"
        Me.TabDocumento.Controls.Add(Me.PanelControl2)
        Me.TabDocumento.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumento.Name = "TabDocumento"
        Me.TabDocumento.Size = New System.Drawing.Size(1757, 183)
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1757, 183)
        Me.PanelControl2.TabIndex = 0
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content" &
    """>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1757, 183)
        Me.HtmlContentControl6.TabIndex = 2587
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "TRANSPARENTE"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.LabelControl6)
        Me.PanelReferencia.Controls.Add(Me.LabelControl5)
        Me.PanelReferencia.Controls.Add(Me.btnActuFechas)
        Me.PanelReferencia.Controls.Add(Me.lblColorTipoEvento)
        Me.PanelReferencia.Controls.Add(Me.slueNombre)
        Me.PanelReferencia.Controls.Add(Me.dtFechaInicio)
        Me.PanelReferencia.Controls.Add(Me.txtNumero)
        Me.PanelReferencia.Controls.Add(Me.tnpAlquiler)
        Me.PanelReferencia.Controls.Add(Me.deFRecogida)
        Me.PanelReferencia.Controls.Add(Me.dtFechaDesmontaje)
        Me.PanelReferencia.Controls.Add(Me.txtAño)
        Me.PanelReferencia.Controls.Add(Me.slueSerie)
        Me.PanelReferencia.Controls.Add(Me.memNotasInfo)
        Me.PanelReferencia.Controls.Add(Me.dtFechaDevol)
        Me.PanelReferencia.Controls.Add(Me.dtFechaMontaje)
        Me.PanelReferencia.Controls.Add(Me.nbInfoPendientes)
        Me.PanelReferencia.Controls.Add(Me.slueEvento)
        Me.PanelReferencia.Controls.Add(Me.dtFecha)
        Me.PanelReferencia.Controls.Add(Me.memNotas)
        Me.PanelReferencia.Controls.Add(Me.deFDevolucion)
        Me.PanelReferencia.Controls.Add(Me.txtIdEvento)
        Me.PanelReferencia.Controls.Add(Me.memObservaciones)
        Me.PanelReferencia.Controls.Add(Me.LabelControl13)
        Me.PanelReferencia.Controls.Add(Me.chkImpreso)
        Me.PanelReferencia.Controls.Add(Me.chkEnviado)
        Me.PanelReferencia.Controls.Add(Me.LabelControl14)
        Me.PanelReferencia.Controls.Add(Me.ddOpciones)
        Me.PanelReferencia.Controls.Add(Me.LabelControl3)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1735, 160)
        Me.PanelReferencia.TabIndex = 2472
        '
        'LabelControl6
        '
        Me.LabelControl6.AccessibleName = "COLORSKIN"
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(701, 51)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(107, 36)
        Me.LabelControl6.TabIndex = 2492
        '
        'LabelControl5
        '
        Me.LabelControl5.AccessibleName = "COLORSKIN"
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(0, 125)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(455, 36)
        Me.LabelControl5.TabIndex = 2491
        '
        'btnActuFechas
        '
        Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActuFechas.Appearance.Options.UseFont = True
        Me.btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnActuFechas.Location = New System.Drawing.Point(428, 51)
        Me.btnActuFechas.Name = "btnActuFechas"
        Me.btnActuFechas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnActuFechas.Size = New System.Drawing.Size(27, 36)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Línea" &
    "s de detalle"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnActuFechas.SuperTip = SuperToolTip1
        Me.btnActuFechas.TabIndex = 1826
        '
        'lblColorTipoEvento
        '
        Me.lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorTipoEvento.Appearance.Options.UseFont = True
        Me.lblColorTipoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorTipoEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblColorTipoEvento.Location = New System.Drawing.Point(1, 85)
        Me.lblColorTipoEvento.Name = "lblColorTipoEvento"
        Me.lblColorTipoEvento.Size = New System.Drawing.Size(183, 1)
        Me.lblColorTipoEvento.TabIndex = 2479
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(456, -2)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Proveedor:"
        Me.slueNombre.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(352, 52)
        Me.slueNombre.TabIndex = 1791
        Me.slueNombre.Tag = "strNomProve"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(186, 51)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 1816
        Me.dtFechaInicio.Tag = ""
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(560, 51)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
