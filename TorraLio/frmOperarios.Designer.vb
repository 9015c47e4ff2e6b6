Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.slueProfesion2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDietas = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecioHora = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecioDia = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelCliente = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.slueDelegacion = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDelegacion = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtApodo = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.RatingControl1 = New DevExpress.XtraEditors.RatingControl()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.chkCamara = New DevExpress.XtraEditors.CheckEdit()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.chkElectrico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRecursoPreventivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConductor = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.chkTorista = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtApellidos = New DevExpress.XtraEditors.TextEdit()
        Me.chkGrua = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSonido = New DevExpress.XtraEditors.CheckEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.slueProfesion = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueProfesionView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkMaquinista = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAudiovisual = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIluminacion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRigging = New DevExpress.XtraEditors.CheckEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.slueProfesion2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TabOperario = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.panelAppMovil = New DevExpress.XtraEditors.PanelControl()
        Me.chkVtosProveedores = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalOper = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCalEvento = New DevExpress.XtraEditors.CheckEdit()
        Me.chkVtosClientes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDispoMat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEliminarFac = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCrearFac = New DevExpress.XtraEditors.CheckEdit()
        Me.chkModificarFac = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFacturasCli = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtilFacturacion = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtiltesoreria = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConfigApp = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtilComercial = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEtapaInicioCRM = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaInicioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl113 = New DevExpress.XtraEditors.LabelControl()
        Me.chkControlMaterialAlquilado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnviarMaterialAEvento = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl64 = New DevExpress.XtraEditors.LabelControl()
        Me.chkbEnviarAvisosSAT = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdInfoApp = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMatAlquiEventos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDevPendientes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSalidasPendientes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUtilAlmacen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEliminarPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCrearPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkModificarPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPresupuestosCli = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.cboPlataformaApp = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkAdminAppMovil = New DevExpress.XtraEditors.CheckEdit()
        Me.chkModificarCP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCRM = New DevExpress.XtraEditors.CheckEdit()
        Me.chkControlHorario = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.chkControlAsistencia = New DevExpress.XtraEditors.CheckEdit()
        Me.txtClave = New DevExpress.XtraEditors.TextEdit()
        Me.TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabInfo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelDoc = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelInfo = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiasVacacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtHM = New DevExpress.XtraEditors.TextEdit()
        Me.chkActivo = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPrecioKm = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecioHoraExtra = New DevExpress.XtraEditors.TextEdit()
        Me.chkVP = New DevExpress.XtraEditors.CheckEdit()
        Me.txtHT = New DevExpress.XtraEditors.TextEdit()
        Me.txtSalario = New DevExpress.XtraEditors.TextEdit()
        Me.chkCursos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRevisiones = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPC = New DevExpress.XtraEditors.CheckEdit()
        Me.cboEstadoCivil = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkEnPlantilla = New DevExpress.XtraEditors.CheckEdit()
        Me.dtpFechaN = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.txtSS = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecAlta = New DevExpress.XtraEditors.DateEdit()
        Me.txtCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecBaja = New DevExpress.XtraEditors.DateEdit()
        Me.chkFreelance = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAutonomo = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.ctlgrdMuestras = New DevExpress.XtraEditors.SearchControl()
        Me.grdLlamamientos = New DevExpress.XtraGrid.GridControl()
        Me.grdLlamamientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdLlamamientosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl13 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMto = New ctlBarraMtoGestion()
        Me.cmdEliminaArchiRev = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdjuntarPDFRev = New DevExpress.XtraEditors.SimpleButton()
        Me.slueRevisionesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ctlgrdRevMedica = New DevExpress.XtraEditors.SearchControl()
        Me.grdRevMedica = New DevExpress.XtraGrid.GridControl()
        Me.grdRevMedicaView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.slueRevisiones = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdNuevaRevision = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescriRevisiones = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecRevisiones = New DevExpress.XtraEditors.DateEdit()
        Me.cmdOKmedica = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelmedica = New DevExpress.XtraEditors.SimpleButton()
        Me.TabEventos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.GridEventos = New DevExpress.XtraGrid.GridControl()
        Me.GridEventosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridEvventosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlGridEventos = New DevExpress.XtraEditors.SearchControl()
        Me.TabRevisiones = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabHistoLaboral = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdLaboral = New DevExpress.XtraGrid.GridControl()
        Me.grdLaboralView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlgrdLaboral = New DevExpress.XtraEditors.SearchControl()
        Me.txtModelo = New DevExpress.XtraEditors.TextEdit()
        Me.cmdOKLaboral = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancelLaboral = New DevExpress.XtraEditors.SimpleButton()
        Me.cboTipoContrato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDescriTrabajo = New DevExpress.XtraEditors.TextEdit()
        Me.dtpInicio = New DevExpress.XtraEditors.DateEdit()
        Me.txtTipoTrabajo = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFin = New DevExpress.XtraEditors.DateEdit()
        Me.TabCursos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdCursos = New DevExpress.XtraGrid.GridControl()
        Me.grdCursosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCursosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlgrdCursos = New DevExpress.XtraEditors.SearchControl()
        Me.txtAsistentesCurso = New DevExpress.XtraEditors.TextEdit()
        Me.dtpFecHastaLaboral = New DevExpress.XtraEditors.DateEdit()
        Me.dtpFecLaboral = New DevExpress.XtraEditors.DateEdit()
        Me.cmdOKCursos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescriLaboral = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancelarCursos = New DevExpress.XtraEditors.SimpleButton()
        Me.TabCitasCalen = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdCitas = New DevExpress.XtraGrid.GridControl()
        Me.grdCitasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCitasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlgrdCitas = New DevExpress.XtraEditors.SearchControl()
        Me.cmdNuevaCita = New DevExpress.XtraEditors.SimpleButton()
        Me.TabLlamamientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlgrdLlamamientos = New DevExpress.XtraEditors.SearchControl()
        Me.lblInstrucciones = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAdjuntarLlamamiento = New DevExpress.XtraEditors.SimpleButton()
        Me.TabMuestras = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdMuestras = New DevExpress.XtraGrid.GridControl()
        Me.grdMuestrasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMuestrasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.dtFechaMuestra = New DevExpress.XtraEditors.DateEdit()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCantidad = New DevExpress.XtraEditors.TextEdit()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdCancelarMuestra = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAceptarMuestra = New DevExpress.XtraEditors.SimpleButton()
        Me.TabNominas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdNominas = New DevExpress.XtraGrid.GridControl()
        Me.grdNominasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdNominasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlgrdNominas = New DevExpress.XtraEditors.SearchControl()
        Me.TabApp = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.pcClaveAdmi = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory5 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnLlamamientos = New DevExpress.XtraBars.BarButtonItem()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.bbControlHorario = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProfesion2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCliente.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.slueDelegacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDelegacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApodo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCamara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkElectrico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecursoPreventivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConductor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTorista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtApellidos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGrua.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSonido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProfesion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProfesionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMaquinista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAudiovisual.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIluminacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRigging.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProfesion2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabOperario.SuspendLayout()
        CType(Me.panelAppMovil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelAppMovil.SuspendLayout()
        CType(Me.chkVtosProveedores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalOper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCalEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVtosClientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDispoMat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEliminarFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrearFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModificarFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFacturasCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilFacturacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtiltesoreria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConfigApp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaInicioCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaInicioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControlMaterialAlquilado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviarMaterialAEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkbEnviarAvisosSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMatAlquiEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDevPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSalidasPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUtilAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEliminarPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCrearPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModificarPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPresupuestosCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPlataformaApp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdminAppMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModificarCP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControlHorario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkControlAsistencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCabecera.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        CType(Me.PanelDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDoc.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.txtDiasVacacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkActivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioKm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioHoraExtra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSalario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCursos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRevisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstadoCivil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnPlantilla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFechaN.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecBaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecBaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFreelance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutonomo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlgrdMuestras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLlamamientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLlamamientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl13.SuspendLayout()
        CType(Me.slueRevisionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlgrdRevMedica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRevMedica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRevMedicaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRevisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtDescriRevisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecRevisiones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecRevisiones.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEventos.SuspendLayout()
        CType(Me.GridEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ctlGridEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRevisiones.SuspendLayout()
        Me.TabHistoLaboral.SuspendLayout()
        CType(Me.grdLaboral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLaboralView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ctlgrdLaboral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCursos.SuspendLayout()
        CType(Me.grdCursos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCursosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.ctlgrdCursos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAsistentesCurso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecHastaLaboral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecHastaLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecLaboral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriLaboral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCitasCalen.SuspendLayout()
        CType(Me.grdCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCitasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.ctlgrdCitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabLlamamientos.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.ctlgrdLlamamientos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMuestras.SuspendLayout()
        CType(Me.grdMuestras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMuestrasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.dtFechaMuestra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaMuestra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNominas.SuspendLayout()
        CType(Me.grdNominas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNominasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ctlgrdNominas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabApp.SuspendLayout()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClaveAdmi.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'slueProfesion2View
        '
        Me.slueProfesion2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueProfesion2View.Name = "slueProfesion2View"
        Me.slueProfesion2View.OptionsFind.FindDelay = 100
        Me.slueProfesion2View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueProfesion2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueProfesion2View.OptionsView.ShowGroupPanel = False
        '
        'txtDietas
        '
        Me.txtDietas.EditValue = "0"
        Me.txtDietas.Location = New System.Drawing.Point(849, 37)
        Me.txtDietas.Name = "txtDietas"
        Me.txtDietas.Properties.AccessibleName = "Precio"
        Me.txtDietas.Properties.AdvancedModeOptions.Label = "Dietas:"
        Me.txtDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDietas.Properties.Appearance.Options.UseFont = True
        Me.txtDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDietas.Properties.AutoHeight = False
        Me.txtDietas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDietas.Size = New System.Drawing.Size(110, 36)
        Me.txtDietas.TabIndex = 2656
        Me.txtDietas.Tag = "numDietas"
        Me.txtDietas.ToolTipTitle = "Horas Tarde"
        '
        'txtPrecioHora
        '
        Me.txtPrecioHora.EditValue = "0"
        Me.txtPrecioHora.Location = New System.Drawing.Point(849, 74)
        Me.txtPrecioHora.Name = "txtPrecioHora"
        Me.txtPrecioHora.Properties.AccessibleName = "Importe"
        Me.txtPrecioHora.Properties.AdvancedModeOptions.Label = "Precio Hora:"
        Me.txtPrecioHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioHora.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioHora.Properties.AutoHeight = False
        Me.txtPrecioHora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecioHora.Size = New System.Drawing.Size(110, 36)
        Me.txtPrecioHora.TabIndex = 2651
        Me.txtPrecioHora.Tag = "numPrecioHora"
        Me.txtPrecioHora.ToolTipTitle = "Precio Hora"
        '
        'txtPrecioDia
        '
        Me.txtPrecioDia.EditValue = "0"
        Me.txtPrecioDia.Location = New System.Drawing.Point(849, 0)
        Me.txtPrecioDia.Name = "txtPrecioDia"
        Me.txtPrecioDia.Properties.AccessibleName = "Importe"
        Me.txtPrecioDia.Properties.AdvancedModeOptions.Label = "Tarifa Día:"
        Me.txtPrecioDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioDia.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioDia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioDia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioDia.Properties.AutoHeight = False
        Me.txtPrecioDia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecioDia.Size = New System.Drawing.Size(110, 36)
        Me.txtPrecioDia.TabIndex = 2653
        Me.txtPrecioDia.Tag = "numPrecioDia"
        Me.txtPrecioDia.ToolTipTitle = "Precio Día"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelCliente
        '
        Me.PanelCliente.AccessibleName = ""
        Me.PanelCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCliente.Controls.Add(Me.HtmlContentControl6)
        Me.PanelCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCliente.Location = New System.Drawing.Point(0, 0)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(1772, 210)
        Me.PanelCliente.TabIndex = 2508
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) &
            "" & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input " &
            "name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(6, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1756, 210)
        Me.HtmlContentControl6.TabIndex = 2586
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.slueDelegacion)
        Me.PanelReferencia.Controls.Add(Me.LabelControl3)
        Me.PanelReferencia.Controls.Add(Me.slueUsuario)
        Me.PanelReferencia.Controls.Add(Me.txtApodo)
        Me.PanelReferencia.Controls.Add(Me.txtInfoBanco)
        Me.PanelReferencia.Controls.Add(Me.slueIdBanco)
        Me.PanelReferencia.Controls.Add(Me.LabelControl42)
        Me.PanelReferencia.Controls.Add(Me.RatingControl1)
        Me.PanelReferencia.Controls.Add(Me.picFoto)
        Me.PanelReferencia.Controls.Add(Me.chkCamara)
        Me.PanelReferencia.Controls.Add(Me.memNotas)
        Me.PanelReferencia.Controls.Add(Me.txtMovil)
        Me.PanelReferencia.Controls.Add(Me.chkElectrico)
        Me.PanelReferencia.Controls.Add(Me.chkRecursoPreventivo)
        Me.PanelReferencia.Controls.Add(Me.chkConductor)
        Me.PanelReferencia.Controls.Add(Me.txtNombre)
        Me.PanelReferencia.Controls.Add(Me.txtEmail)
        Me.PanelReferencia.Controls.Add(Me.chkTorista)
        Me.PanelReferencia.Controls.Add(Me.txtDomicilio)
        Me.PanelReferencia.Controls.Add(Me.txtCodigo)
        Me.PanelReferencia.Controls.Add(Me.txtTel)
        Me.PanelReferencia.Controls.Add(Me.txtDietas)
        Me.PanelReferencia.Controls.Add(Me.txtPoblacion)
        Me.PanelReferencia.Controls.Add(Me.txtApellidos)
        Me.PanelReferencia.Controls.Add(Me.chkGrua)
        Me.PanelReferencia.Controls.Add(Me.chkSonido)
        Me.PanelReferencia.Controls.Add(Me.txtProvincia)
        Me.PanelReferencia.Controls.Add(Me.slueProfesion)
        Me.PanelReferencia.Controls.Add(Me.chkMaquinista)
        Me.PanelReferencia.Controls.Add(Me.txtPrecioHora)
        Me.PanelReferencia.Controls.Add(Me.chkAudiovisual)
        Me.PanelReferencia.Controls.Add(Me.chkIluminacion)
        Me.PanelReferencia.Controls.Add(Me.chkRigging)
        Me.PanelReferencia.Controls.Add(Me.txtCodPos)
        Me.PanelReferencia.Controls.Add(Me.slueProfesion2)
        Me.PanelReferencia.Controls.Add(Me.txtFax)
        Me.PanelReferencia.Controls.Add(Me.txtPrecioDia)
        Me.PanelReferencia.Controls.Add(Me.txtPais)
        Me.PanelReferencia.Controls.Add(Me.LabelControl2)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1734, 184)
        Me.PanelReferencia.TabIndex = 2472
        '
        'slueDelegacion
        '
        Me.slueDelegacion.EditValue = ""
        Me.slueDelegacion.EnterMoveNextControl = True
        Me.slueDelegacion.Location = New System.Drawing.Point(1126, 111)
        Me.slueDelegacion.Name = "slueDelegacion"
        Me.slueDelegacion.Properties.AdvancedModeOptions.Label = "Delegación:"
        Me.slueDelegacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueDelegacion.Properties.Appearance.Options.UseFont = True
        Me.slueDelegacion.Properties.AutoHeight = False
        Me.slueDelegacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDelegacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueDelegacion.Properties.NullText = ""
        Me.slueDelegacion.Properties.PopupView = Me.slueViewDelegacion
        Me.slueDelegacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDelegacion.Size = New System.Drawing.Size(161, 36)
        Me.slueDelegacion.TabIndex = 2672
        Me.slueDelegacion.Tag = "numCdAlmacen"
        '
        'slueViewDelegacion
        '
        Me.slueViewDelegacion.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDelegacion.Name = "slueViewDelegacion"
        Me.slueViewDelegacion.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDelegacion.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDelegacion.OptionsView.ShowGroupPanel = False
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(849, 148)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(110, 36)
        Me.LabelControl3.TabIndex = 2671
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(960, 111)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Usuario Vinculado:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(165, 36)
        Me.slueUsuario.TabIndex = 1954
        Me.slueUsuario.Tag = "numCdUsuario"
        Me.slueUsuario.ToolTipTitle = "Usuario Vinculado a Documentos"
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'txtApodo
        '
        Me.txtApodo.EditValue = ""
        Me.txtApodo.EnterMoveNextControl = True
        Me.txtApodo.Location = New System.Drawing.Point(849, 111)
        Me.txtApodo.Name = "txtApodo"
        Me.txtApodo.Properties.AdvancedModeOptions.Label = "Apodo:"
        Me.txtApodo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApodo.Properties.Appearance.Options.UseFont = True
        Me.txtApodo.Properties.AutoHeight = False
        Me.txtApodo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtApodo.Size = New System.Drawing.Size(110, 36)
        Me.txtApodo.TabIndex = 2659
        Me.txtApodo.Tag = "strApodo"
        Me.txtApodo.ToolTipTitle = "Apodo"
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(470, 148)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Operario:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(347, 36)
        Me.txtInfoBanco.TabIndex = 2662
        Me.txtInfoBanco.Tag = ""
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(470, 148)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True

        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
    End Sub

End Class
