Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesProve))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBarraMtoGestion1 = New ctlBarraMtoGestion()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdFacturarDoc = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbInfo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCrm = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton11 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbDevolucionAlq = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.nbCambioEmpresa = New DevExpress.XtraBars.BarButtonItem()
        Me.nbDuplicarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCambiarSerie = New DevExpress.XtraBars.BarButtonItem()
        Me.nbActuNomCliente = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdAnularPendientes = New DevExpress.XtraBars.BarButtonItem()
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
        Me.TileNavCategory11 = New DevExpress.XtraBars.Navigation.TileNavCategory()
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
        Me.TileNavCategory9 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.DDGridDetallesView = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory8 = New DevExpress.XtraBars.Navigation.TileNavCategory()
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
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedasDoc1 = New ctlBusquedasDoc()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1905, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 757)
        Me.LabelControl1.TabIndex = 2557
        '
        'CtlBarraMtoGestion1
        '
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(144, 224)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(0, 48)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(144, 224)
        Me.PanelControl6.TabIndex = 2518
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
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1890, 48)
        Me.PanelControl5.TabIndex = 2514
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Maroon
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1890, 4)
        Me.LabelControl25.TabIndex = 2523
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.nbInfo)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory6"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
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
        Me.nbInfo.Caption = "ALBARANES PROVEEDORES"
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
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbCrm)
        Me.tnpBotonera.Buttons.Add(Me.NavButton11)
        Me.tnpBotonera.Buttons.Add(Me.nbDevolucionAlq)
        Me.tnpBotonera.Buttons.Add(Me.cmdFacturarDoc)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory3"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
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
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(Me.nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAnularPendientes), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(Me.bbDocDeDoc)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'nbCambioEmpresa
        '
        Me.nbCambioEmpresa.Caption = "Cambiar de Cliente este Albarán"
        Me.nbCambioEmpresa.Id = 25
        Me.nbCambioEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCambioEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbCambioEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        '
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = "Duplicar este Albarán"
        Me.nbDuplicarDoc.Id = 23
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = "Cambiar la Serie del Albarán"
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
        Me.cmdAnularPendientes.Caption = "Anular Artículos Pendientes de Realizar Factura"
        Me.cmdAnularPendientes.Id = 32
        Me.cmdAnularPendientes.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdAnularPendientes.Name = "cmdAnularPendientes"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = "Abrir Ficha del Cliente"
        Me.cmdFicha.Id = 24
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdFicha.Name = "cmdFicha"
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Albaranes"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        '
        'nbVinculos
        '
        Me.nbVinculos.Caption = "Documentos Vinculados a este Albarán"
        Me.nbVinculos.Id = 30
        Me.nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        Me.nbVinculos.Name = "nbVinculos"
        '
        'cmdActuCondiciones
        '
        Me.cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        Me.cmdActuCondiciones.Id = 31
        Me.cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuCondiciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdActuCondiciones.Name = "cmdActuCondiciones"
        '
        'bbDocDeDoc
        '
        Me.bbDocDeDoc.Caption = "Incluir Pedidos"
        Me.bbDocDeDoc.Id = 33
        Me.bbDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("bbDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbDocDeDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbDocDeDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.bbDocDeDoc.Name = "bbDocDeDoc"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCambiarSerie, Me.nbDuplicarDoc, Me.cmdFicha, Me.nbCambioEmpresa, Me.nbActuNomCliente, Me.nbInformes, Me.nbVinculos, Me.cmdActuCondiciones, Me.cmdAnularPendientes, Me.bbDocDeDoc})
        Me.BarManager1.MaxItemId = 34
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1920, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 757)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1920, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()

    End Sub

End Class
