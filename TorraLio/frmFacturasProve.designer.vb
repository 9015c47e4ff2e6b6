Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasProve))
        PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        CtlBarraMtoGestion1 = New ctlBarraMtoGestion()
        barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        BarManager1 = New DevExpress.XtraBars.BarManager(components)
        BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        btnCambiarSerie = New DevExpress.XtraBars.BarButtonItem()
        nbDuplicarDoc = New DevExpress.XtraBars.BarButtonItem()
        cmdFicha = New DevExpress.XtraBars.BarButtonItem()
        nbCambioEmpresa = New DevExpress.XtraBars.BarButtonItem()
        nbActuNomCliente = New DevExpress.XtraBars.BarButtonItem()
        nbInformes = New DevExpress.XtraBars.BarButtonItem()
        nbVinculos = New DevExpress.XtraBars.BarButtonItem()
        cmdActuCondiciones = New DevExpress.XtraBars.BarButtonItem()
        bbDocDeDoc = New DevExpress.XtraBars.BarButtonItem()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        PopupMenu1 = New DevExpress.XtraBars.PopupMenu(components)
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        nbInfo = New DevExpress.XtraBars.Navigation.NavButton()
        cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        nbCrm = New DevExpress.XtraBars.Navigation.NavButton()
        PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        TabDocumento = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        chkContabilizada = New DevExpress.XtraEditors.CheckEdit()
        txtSuDocumento = New DevExpress.XtraEditors.TextEdit()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        btnActuFechas = New DevExpress.XtraEditors.SimpleButton()
        lblColorTipoEvento = New DevExpress.XtraEditors.LabelControl()
        slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        txtNumero = New DevExpress.XtraEditors.TextEdit()
        tnpAlquiler = New DevExpress.XtraBars.Navigation.TileNavPane()
        lblAlquiler = New DevExpress.XtraBars.Navigation.NavButton()
        deFRecogida = New DevExpress.XtraEditors.DateEdit()
        dtFechaDesmontaje = New DevExpress.XtraEditors.DateEdit()
        txtAño = New DevExpress.XtraEditors.TextEdit()
        slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        memNotasInfo = New DevExpress.XtraEditors.MemoEdit()
        dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        dtFechaMontaje = New DevExpress.XtraEditors.DateEdit()
        nbInfoPendientes = New DevExpress.XtraEditors.SimpleButton()
        slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        dtFecha = New DevExpress.XtraEditors.DateEdit()
        memNotas = New DevExpress.XtraEditors.MemoEdit()
        deFDevolucion = New DevExpress.XtraEditors.DateEdit()
        txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        chkImpreso = New DevExpress.XtraEditors.CheckEdit()
        chkEnviado = New DevExpress.XtraEditors.CheckEdit()
        LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        TabDatos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelDoc = New DevExpress.XtraEditors.PanelControl()
        HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        PanelDatos = New DevExpress.XtraEditors.PanelControl()
        txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtRecogida = New DevExpress.XtraEditors.MemoEdit()
        txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        slueTransportistaRec = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTransportistaRec = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtNumeroAux = New DevExpress.XtraEditors.TextEdit()
        txtEnvio = New DevExpress.XtraEditors.MemoEdit()
        txtHora = New DevExpress.XtraEditors.TextEdit()
        txtCif = New DevExpress.XtraEditors.TextEdit()
        slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        chkAlquiler = New DevExpress.XtraEditors.CheckEdit()
        txtCodigo = New DevExpress.XtraEditors.TextEdit()
        txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        TabArticulos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        PanelAltaRef = New DevExpress.XtraEditors.PanelControl()
        TabPaneInfo = New DevExpress.XtraBars.Navigation.TabPane()
        TabDispo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        CtlDisponibilidad1 = New ctlDisponibilidad()
        lblStock = New DevExpress.XtraEditors.LabelControl()
        lblInfoNoControlDisp = New DevExpress.XtraEditors.LabelControl()
        TabPrecios = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        GridHisto = New DevExpress.XtraGrid.GridControl()
        GridHistoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridHistoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        picImage = New DevExpress.XtraEditors.PictureEdit()
        PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtPorDto = New DevExpress.XtraEditors.TextEdit()
        txtImporte = New DevExpress.XtraEditors.TextEdit()
        chkLote = New DevExpress.XtraEditors.CheckEdit()
        txtReferencia = New DevExpress.XtraEditors.TextEdit()
        txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        txtCantidad = New DevExpress.XtraEditors.TextEdit()
        txtPrecio = New DevExpress.XtraEditors.TextEdit()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        cmdCancelAlta = New DevExpress.XtraEditors.SimpleButton()
        btnOK = New DevExpress.XtraEditors.SimpleButton()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        tnpAñadir = New DevExpress.XtraBars.Navigation.TileNavPane()
        cmdF7Ref = New DevExpress.XtraBars.Navigation.NavButton()
        cmdAnotacion = New DevExpress.XtraBars.Navigation.NavButton()
        GrupoDiasAlq = New DevExpress.XtraEditors.PanelControl()
        chkAplicarCoef = New DevExpress.XtraEditors.CheckEdit()
        dtInicio = New DevExpress.XtraEditors.DateEdit()
        txtDiasAlq = New DevExpress.XtraEditors.TextEdit()
        dtFin = New DevExpress.XtraEditors.DateEdit()
        slueCoeficientes = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueCoeficientesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        PanelGrupos = New DevExpress.XtraEditors.PanelControl()
        txtGrupoRef = New DevExpress.XtraEditors.TextEdit()
        chkMantener = New DevExpress.XtraEditors.CheckEdit()
        txtSubGrupoRef = New DevExpress.XtraEditors.TextEdit()
        slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        cmdGruposDoc = New DevExpress.XtraEditors.SimpleButton()
        lblInfoDtos = New DevExpress.XtraEditors.LabelControl()
        LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        TabPaneMedio = New DevExpress.XtraBars.Navigation.TabPane()
        TabDetalles = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        gridDetalles = New DevExpress.XtraGrid.GridControl()
        gridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        gridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        scBuscarDetalles = New DevExpress.XtraEditors.SearchControl()
        aceDetalles = New DevExpress.XtraBars.Navigation.TileNavPane()
        nbDuplicarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        cmdImportarLineas = New DevExpress.XtraBars.Navigation.NavButton()
        TabResumenIva = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        txtTotalRe = New DevExpress.XtraEditors.TextEdit()
        btnRecalcularIva = New DevExpress.XtraEditors.SimpleButton()
        chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        CtlResumenIva1 = New ctlResumenIva()
        TabVtos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        CtlVencimientosII1 = New ctlVencimientosII()
        PanelPie = New DevExpress.XtraEditors.PanelControl()
        txtPeso = New DevExpress.XtraEditors.TextEdit()
        txtBultos = New DevExpress.XtraEditors.TextEdit()
        txtTotVatios = New DevExpress.XtraEditors.TextEdit()
        LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        chkDtoPorImp = New DevExpress.XtraEditors.CheckEdit()
        txtImpBruto = New DevExpress.XtraEditors.TextEdit()
        txtTotalIva = New DevExpress.XtraEditors.TextEdit()
        txtPortes = New DevExpress.XtraEditors.TextEdit()
        txtPorDtoComerial = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponible = New DevExpress.XtraEditors.TextEdit()
        txtDtoMaterial = New DevExpress.XtraEditors.TextEdit()
        txtImpDtoComercial = New DevExpress.XtraEditors.TextEdit()
        lblInfoRet = New DevExpress.XtraEditors.LabelControl()
        LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CtlBusquedasDoc1 = New ctlBusquedasDoc()
        NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(PanelControl6, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl6.SuspendLayout()
        CType(BarManager1, ComponentModel.ISupportInitialize).BeginInit()
        CType(PopupMenu1, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboMesNcobro.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDiasCobro2.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDiasCobro1.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl5, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl5.SuspendLayout()
        CType(TileNavPane2, ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpBotonera, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelCabecera, ComponentModel.ISupportInitialize).BeginInit()
        PanelCabecera.SuspendLayout()
        CType(TabCabecera, ComponentModel.ISupportInitialize).BeginInit()
        TabCabecera.SuspendLayout()
        TabDocumento.SuspendLayout()
        CType(PanelControl2, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(HtmlContentControl6, ComponentModel.ISupportInitialize).BeginInit()
        HtmlContentControl6.SuspendLayout()
        CType(PanelReferencia, ComponentModel.ISupportInitialize).BeginInit()
        PanelReferencia.SuspendLayout()
        CType(chkContabilizada.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtSuDocumento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueNombre.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewNombre, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaInicio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaInicio.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNumero.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpAlquiler, ComponentModel.ISupportInitialize).BeginInit()
        CType(deFRecogida.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(deFRecogida.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaDesmontaje.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaDesmontaje.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtAño.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSerie.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSerie, ComponentModel.ISupportInitialize).BeginInit()
        CType(memNotasInfo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaDevol.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaDevol.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaMontaje.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFechaMontaje.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueEvento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueEventoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFecha.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memNotas.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(deFDevolucion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(deFDevolucion.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtIdEvento.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(memObservaciones.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkImpreso.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkEnviado.Properties, ComponentModel.ISupportInitialize).BeginInit()
        TabDatos.SuspendLayout()
        CType(PanelDoc, ComponentModel.ISupportInitialize).BeginInit()
        PanelDoc.SuspendLayout()
        CType(HtmlContentControl1, ComponentModel.ISupportInitialize).BeginInit()
        HtmlContentControl1.SuspendLayout()
        CType(PanelDatos, ComponentModel.ISupportInitialize).BeginInit()
        PanelDatos.SuspendLayout()
        CType(txtInfoBanco.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueFormaPago.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewFormaPago, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtRecogida.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtRealizadoPor.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTransportistaRec.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTransportistaRec, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtNumeroAux.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtEnvio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtHora.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCif.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueBancoCobro.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueBancoCobroView, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTransportista.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTransportista, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkAlquiler.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCodigo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtInfoDomicilio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueDomiEnvio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewDomicilio, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueIdBanco.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewIdBanco, ComponentModel.ISupportInitialize).BeginInit()
        TabArticulos.SuspendLayout()
        CType(PanelControl4, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(HtmlContentControl2, ComponentModel.ISupportInitialize).BeginInit()
        HtmlContentControl2.SuspendLayout()
        CType(PanelAltaRef, ComponentModel.ISupportInitialize).BeginInit()
        PanelAltaRef.SuspendLayout()
        CType(TabPaneInfo, ComponentModel.ISupportInitialize).BeginInit()
        TabPaneInfo.SuspendLayout()
        TabDispo.SuspendLayout()
        TabPrecios.SuspendLayout()
        CType(GridHisto, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridHistoView, ComponentModel.ISupportInitialize).BeginInit()
        CType(picImage.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl8, ComponentModel.ISupportInitialize).BeginInit()
        PanelControl8.SuspendLayout()
        CType(slueAlmacen.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewAlmacen, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorDto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImporte.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkLote.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtReferencia.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescripcion.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCantidad.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPrecio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpAñadir, ComponentModel.ISupportInitialize).BeginInit()
        CType(GrupoDiasAlq, ComponentModel.ISupportInitialize).BeginInit()
        GrupoDiasAlq.SuspendLayout()
        CType(chkAplicarCoef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtInicio.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtInicio.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDiasAlq.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFin.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(dtFin.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueCoeficientes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueCoeficientesView, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelGrupos, ComponentModel.ISupportInitialize).BeginInit()
        PanelGrupos.SuspendLayout()
        CType(txtGrupoRef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkMantener.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtSubGrupoRef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueGrupoRef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewGrupoRef, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueSubGrupoRef.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewSubGrupoRef, ComponentModel.ISupportInitialize).BeginInit()
        CType(TabPaneMedio, ComponentModel.ISupportInitialize).BeginInit()
        TabPaneMedio.SuspendLayout()
        TabDetalles.SuspendLayout()
        CType(gridDetalles, ComponentModel.ISupportInitialize).BeginInit()
        CType(gridDetallesView, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelBuscar, ComponentModel.ISupportInitialize).BeginInit()
        PanelBuscar.SuspendLayout()
        CType(scBuscarDetalles.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(aceDetalles, ComponentModel.ISupportInitialize).BeginInit()
        TabResumenIva.SuspendLayout()
        CType(txtTotalRe.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkMonoIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueTipoIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewTipoIva, ComponentModel.ISupportInitialize).BeginInit()
        CType(cboRegiIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        TabVtos.SuspendLayout()
        CType(PanelPie, ComponentModel.ISupportInitialize).BeginInit()
        PanelPie.SuspendLayout()
        CType(txtPeso.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtBultos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTotVatios.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImporteTotal.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkDtoPorImp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImpBruto.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtTotalIva.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPortes.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtPorDtoComerial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtBaseImponible.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDtoMaterial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(txtImpDtoComercial.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(NavigationMAIN, ComponentModel.ISupportInitialize).BeginInit()
        NavigationMAIN.SuspendLayout()
        NavigationPage1.SuspendLayout()
        NavigationPage2.SuspendLayout()
        SuspendLayout()
        ' 
        ' PanelControl6
        ' 
        PanelControl6.AccessibleName = "COLORSKIN"
        PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl6.Controls.Add(CtlBarraMtoGestion1)
        PanelControl6.Dock = DockStyle.Left
        PanelControl6.Location = New Point(0, 48)
        PanelControl6.Name = "PanelControl6"
        PanelControl6.Size = New Size(144, 224)
        PanelControl6.TabIndex = 2520
        ' 
        ' CtlBarraMtoGestion1
        ' 
        CtlBarraMtoGestion1.Appearance.BackColor = Color.White
        CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        CtlBarraMtoGestion1.BotonImprimir = False
        CtlBarraMtoGestion1.Dock = DockStyle.Fill
        CtlBarraMtoGestion1.Location = New Point(0, 0)
        CtlBarraMtoGestion1.ModoBarra = Nothing
        CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        CtlBarraMtoGestion1.Size = New Size(144, 224)
        CtlBarraMtoGestion1.TabIndex = 1721
        ' 
        ' barDockControlLeft
        ' 
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = DockStyle.Left
        barDockControlLeft.Location = New Point(0, 0)
        barDockControlLeft.Manager = BarManager1
        barDockControlLeft.Size = New Size(0, 780)
        ' 
        ' BarManager1
        ' 
        BarManager1.DockControls.Add(BarDockControl1)
        BarManager1.DockControls.Add(barDockControlBottom)
        BarManager1.DockControls.Add(barDockControlLeft)
        BarManager1.DockControls.Add(barDockControlRight)
        BarManager1.Form = Me
        BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnCambiarSerie, nbDuplicarDoc, cmdFicha, nbCambioEmpresa, nbActuNomCliente, nbInformes, nbVinculos, cmdActuCondiciones, bbDocDeDoc})
        BarManager1.MaxItemId = 34
        ' 
        ' BarDockControl1
        ' 
        BarDockControl1.CausesValidation = False
        BarDockControl1.Dock = DockStyle.Top
        BarDockControl1.Location = New Point(0, 0)
        BarDockControl1.Manager = BarManager1
        BarDockControl1.Size = New Size(1918, 0)
        ' 
        ' barDockControlBottom
        ' 
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = DockStyle.Bottom
        barDockControlBottom.Location = New Point(0, 780)
        barDockControlBottom.Manager = BarManager1
        barDockControlBottom.Size = New Size(1918, 0)
        ' 
        ' barDockControlRight
        ' 
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = DockStyle.Right
        barDockControlRight.Location = New Point(1918, 0)
        barDockControlRight.Manager = BarManager1
        barDockControlRight.Size = New Size(0, 780)
        ' 
        ' btnCambiarSerie
        ' 
        btnCambiarSerie.Caption = "Cambiar la Serie de la Factura"
        btnCambiarSerie.Id = 21
        btnCambiarSerie.ImageOptions.SvgImage = CType(resources.GetObject("btnCambiarSerie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnCambiarSerie.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        btnCambiarSerie.ItemAppearance.Normal.Options.UseFont = True
        btnCambiarSerie.Name = "btnCambiarSerie"
        ' 
        ' nbDuplicarDoc
        ' 
        nbDuplicarDoc.Caption = "Duplicar esta Factura"
        nbDuplicarDoc.Id = 23
        nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbDuplicarDoc.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        nbDuplicarDoc.Name = "nbDuplicarDoc"
        ' 
        ' cmdFicha
        ' 
        cmdFicha.Caption = "Abrir Ficha del Cliente"
        cmdFicha.Id = 24
        cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdFicha.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        cmdFicha.Name = "cmdFicha"
        ' 
        ' nbCambioEmpresa
        ' 
        nbCambioEmpresa.Caption = "Cambiar de Cliente esta Factura"
        nbCambioEmpresa.Id = 25
        nbCambioEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbCambioEmpresa.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        nbCambioEmpresa.ItemAppearance.Normal.Options.UseFont = True
        nbCambioEmpresa.Name = "nbCambioEmpresa"
        ' 
        ' nbActuNomCliente
        ' 
        nbActuNomCliente.Caption = "Unificar Nombre del Cliente"
        nbActuNomCliente.Id = 28
        nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbActuNomCliente.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        nbActuNomCliente.ItemAppearance.Normal.Options.UseFont = True
        nbActuNomCliente.Name = "nbActuNomCliente"
        ' 
        ' nbInformes
        ' 
        nbInformes.Caption = "Informes y Listados de Facturas"
        nbInformes.Id = 29
        nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbInformes.ImageOptions.SvgImageSize = New Size(16, 16)
        nbInformes.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        nbInformes.ItemAppearance.Normal.Options.UseFont = True
        nbInformes.Name = "nbInformes"
        ' 
        ' nbVinculos
        ' 
        nbVinculos.Caption = "Documentos Vinculados a esta Factura"
        nbVinculos.Id = 30
        nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbVinculos.ImageOptions.SvgImageSize = New Size(16, 16)
        nbVinculos.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        nbVinculos.Name = "nbVinculos"
        ' 
        ' cmdActuCondiciones
        ' 
        cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        cmdActuCondiciones.Id = 31
        cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdActuCondiciones.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdActuCondiciones.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        cmdActuCondiciones.Name = "cmdActuCondiciones"
        ' 
        ' bbDocDeDoc
        ' 
        bbDocDeDoc.Caption = "Incluir Albaranes"
        bbDocDeDoc.Id = 33
        bbDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("bbDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbDocDeDoc.ItemAppearance.Normal.Font = New Font("Segoe UI", 9.75F)
        bbDocDeDoc.ItemAppearance.Normal.Options.UseFont = True
        bbDocDeDoc.Name = "bbDocDeDoc"
        ' 
        ' LabelControl2
        ' 
        LabelControl2.Appearance.BackColor = Color.White
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Dock = DockStyle.Left
        LabelControl2.Location = New Point(0, 0)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(15, 780)
        LabelControl2.TabIndex = 2572
        ' 
        ' PopupMenu1
        ' 
        PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(nbInformes), New DevExpress.XtraBars.LinkPersistInfo(nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(bbDocDeDoc)})
        PopupMenu1.Manager = BarManager1
        PopupMenu1.Name = "PopupMenu1"
        ' 
        ' LabelControl1
        ' 
        LabelControl1.Appearance.BackColor = Color.White
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Dock = DockStyle.Right
        LabelControl1.Location = New Point(1903, 0)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(15, 780)
        LabelControl1.TabIndex = 2573
        ' 
        ' cboMesNcobro
        ' 
        cboMesNcobro.EditValue = ""
        cboMesNcobro.EnterMoveNextControl = True
        cboMesNcobro.Location = New Point(846, 0)
        cboMesNcobro.Name = "cboMesNcobro"
        cboMesNcobro.Properties.AdvancedModeOptions.Label = "Mes de NO Pago:"
        cboMesNcobro.Properties.Appearance.BorderColor = Color.WhiteSmoke
        cboMesNcobro.Properties.Appearance.Options.UseBorderColor = True
        cboMesNcobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboMesNcobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        cboMesNcobro.Size = New Size(126, 42)
        cboMesNcobro.TabIndex = 1865
        cboMesNcobro.Tag = ""
        cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        ' 
        ' txtDiasCobro2
        ' 
        txtDiasCobro2.EditValue = ""
        txtDiasCobro2.EnterMoveNextControl = True
        txtDiasCobro2.Location = New Point(1048, 0)
        txtDiasCobro2.Name = "txtDiasCobro2"
        txtDiasCobro2.Properties.AdvancedModeOptions.Label = "Día Pago 2:"
        txtDiasCobro2.Properties.Appearance.BorderColor = Color.WhiteSmoke
        txtDiasCobro2.Properties.Appearance.Options.UseBorderColor = True
        txtDiasCobro2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasCobro2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDiasCobro2.Size = New Size(74, 42)
        txtDiasCobro2.TabIndex = 1864
        txtDiasCobro2.Tag = ""
        txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        ' 
        ' txtDiasCobro1
        ' 
        txtDiasCobro1.EditValue = ""
        txtDiasCobro1.EnterMoveNextControl = True
        txtDiasCobro1.Location = New Point(973, 0)
        txtDiasCobro1.Name = "txtDiasCobro1"
        txtDiasCobro1.Properties.AdvancedModeOptions.Label = "Día Pago 1:"
        txtDiasCobro1.Properties.Appearance.BorderColor = Color.WhiteSmoke
        txtDiasCobro1.Properties.Appearance.Options.UseBorderColor = True
        txtDiasCobro1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasCobro1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDiasCobro1.Size = New Size(74, 42)
        txtDiasCobro1.TabIndex = 1863
        txtDiasCobro1.Tag = ""
        txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        ' 
        ' LabelControl25
        ' 
        LabelControl25.AccessibleName = "NOCAMBIAR"
        LabelControl25.Appearance.BackColor = Color.RoyalBlue
        LabelControl25.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl25.Appearance.Options.UseBackColor = True
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl25.Dock = DockStyle.Top
        LabelControl25.Location = New Point(0, 0)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New Size(1888, 4)
        LabelControl25.TabIndex = 2523
        ' 
        ' PanelControl5
        ' 
        PanelControl5.Appearance.BackColor = Color.White
        PanelControl5.Appearance.Options.UseBackColor = True
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(LabelControl25)
        PanelControl5.Controls.Add(TileNavPane2)
        PanelControl5.Controls.Add(tnpBotonera)
        PanelControl5.Dock = DockStyle.Top
        PanelControl5.Location = New Point(0, 0)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New Size(1888, 48)
        PanelControl5.TabIndex = 2568
        ' 
        ' TileNavPane2
        ' 
        TileNavPane2.AccessibleName = "TRANSPARENTE"
        TileNavPane2.BackColor = Color.Transparent
        TileNavPane2.Buttons.Add(cmdRegAnterior)
        TileNavPane2.Buttons.Add(nbInfo)
        TileNavPane2.Buttons.Add(cmdRegSiguiente)
        TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        TileNavPane2.Location = New Point(1230, 10)
        TileNavPane2.Name = "TileNavPane2"
        TileNavPane2.Size = New Size(645, 36)
        TileNavPane2.TabIndex = 1703
        TileNavPane2.Text = "1"
        ' 
        ' cmdRegAnterior
        ' 
        cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        cmdRegAnterior.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdRegAnterior.Appearance.Options.UseFont = True
        cmdRegAnterior.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        cmdRegAnterior.AppearanceHovered.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        cmdRegAnterior.AppearanceSelected.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        cmdRegAnterior.Caption = Nothing
        cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegAnterior.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegAnterior.Name = "cmdRegAnterior"
        ' 
        ' nbInfo
        ' 
        nbInfo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbInfo.Appearance.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        nbInfo.Appearance.Options.UseFont = True
        nbInfo.AppearanceDisabled.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        nbInfo.AppearanceDisabled.Options.UseFont = True
        nbInfo.AppearanceHovered.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        nbInfo.AppearanceHovered.Options.UseFont = True
        nbInfo.AppearanceSelected.Font = New Font("Segoe UI", 12F, FontStyle.Bold)
        nbInfo.AppearanceSelected.Options.UseFont = True
        nbInfo.Caption = "FACTURAS PROVEEDORES"
        nbInfo.ImageOptions.SvgImageSize = New Size(16, 16)
        nbInfo.Name = "nbInfo"
        ' 
        ' cmdRegSiguiente
        ' 
        cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        cmdRegSiguiente.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdRegSiguiente.Appearance.Options.UseFont = True
        cmdRegSiguiente.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        cmdRegSiguiente.AppearanceHovered.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        cmdRegSiguiente.AppearanceSelected.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        cmdRegSiguiente.Caption = Nothing
        cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegSiguiente.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegSiguiente.Name = "cmdRegSiguiente"
        ' 
        ' tnpBotonera
        ' 
        tnpBotonera.AccessibleName = "TRANSPARENTE"
        tnpBotonera.BackColor = Color.Transparent
        tnpBotonera.Buttons.Add(aceBuscar)
        tnpBotonera.Buttons.Add(NavButton3)
        tnpBotonera.Buttons.Add(nbModoBarra)
        tnpBotonera.Buttons.Add(nbAdjuntos)
        tnpBotonera.Buttons.Add(nbConversa)
        tnpBotonera.Buttons.Add(nbIncidencias)
        tnpBotonera.Buttons.Add(nbCrm)
        tnpBotonera.DefaultCategory.Name = "TileNavCategory2"
        tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        tnpBotonera.Location = New Point(0, 10)
        tnpBotonera.Name = "tnpBotonera"
        tnpBotonera.Size = New Size(1231, 36)
        tnpBotonera.TabIndex = 1702
        tnpBotonera.Text = "1"
        ' 
        ' aceBuscar
        ' 
        aceBuscar.AppearanceDisabled.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        aceBuscar.AppearanceDisabled.Options.UseFont = True
        aceBuscar.Caption = "BUSCAR"
        aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        aceBuscar.ImageOptions.SvgImageSize = New Size(16, 16)
        aceBuscar.Name = "aceBuscar"
        ' 
        ' NavButton3
        ' 
        NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        NavButton3.Caption = Nothing
        NavButton3.Enabled = False
        NavButton3.Name = "NavButton3"
        NavButton3.Padding = New Padding(48, -1, -1, -1)
        ' 
        ' nbModoBarra
        ' 
        nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbModoBarra.Appearance.BackColor = Color.Gold
        nbModoBarra.Appearance.ForeColor = Color.Black
        nbModoBarra.Appearance.Options.UseBackColor = True
        nbModoBarra.Appearance.Options.UseForeColor = True
        nbModoBarra.AppearanceDisabled.Font = New Font("Segoe UI", 8.25F, FontStyle.Bold)
        nbModoBarra.AppearanceDisabled.Options.UseFont = True
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Name = "nbModoBarra"
        ' 
        ' nbAdjuntos
        ' 
        nbAdjuntos.AppearanceDisabled.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        nbAdjuntos.Caption = "Adjuntos"
        nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbAdjuntos.ImageOptions.SvgImageSize = New Size(16, 16)
        nbAdjuntos.Name = "nbAdjuntos"
        ' 
        ' nbConversa
        ' 
        nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbConversa.AppearanceDisabled.Font = New Font("Segoe UI", 9F, FontStyle.Bold)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
