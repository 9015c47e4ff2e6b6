Partial Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlHojaRutaConResumen))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GridViewPedV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBandPedV = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDocumentos = New DevExpress.XtraGrid.GridControl()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdDocumentosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.txtIncidencias = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRefProxima = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCdCliente = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtObservacionesEvento = New DevExpress.XtraEditors.MemoEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtVehiculos = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumHojaRuta = New DevExpress.XtraEditors.TextEdit()
        Me.PanelAltas = New DevExpress.XtraEditors.PanelControl()
        Me.txtImporteDia = New DevExpress.XtraEditors.TextEdit()
        Me.cmdEnCalidad = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDietas = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cboTurnos = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtHoraFin = New DevExpress.XtraEditors.TimeEdit()
        Me.txtHoraInicio = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtOperario = New DevExpress.XtraEditors.TextEdit()
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTecnicos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTecnicos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptarOper = New DevExpress.XtraEditors.SimpleButton()
        Me.txtObservaciones = New DevExpress.XtraEditors.TextEdit()
        Me.aceInformes = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceEmail = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.GridTecnicosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.chkDiaTrabajo = New DevExpress.XtraEditors.CheckEdit()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceContenedor = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelDias = New DevExpress.XtraEditors.PanelControl()
        Me.dtFechaTrabajo = New DevExpress.XtraEditors.DateEdit()
        Me.cmdSelecTodosdias = New DevExpress.XtraEditors.SimpleButton()
        Me.lstDiaEvento = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.aceEtapa = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceOpciones = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceImprimirEvento = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.acePedidos = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.GridTecnicos = New DevExpress.XtraGrid.GridControl()
        Me.GridTecnicoslView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationFrameHorarios = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.cmdMasInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMasHorarios = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfoHR = New DevExpress.XtraEditors.LabelControl()
        Me.lblConfi6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblConfi5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInicioEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtCargaAlmacen = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfi4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLlegadaLugar = New DevExpress.XtraEditors.TextEdit()
        Me.txtTomaCorriente = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfi3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel1 = New DevExpress.XtraEditors.TextEdit()
        Me.lblConfi2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPruebaSonido = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTel2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.lblConfi1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtFinEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtDuracion = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage6 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.memLogistica = New DevExpress.XtraEditors.MemoEdit()
        Me.memProducContactos = New DevExpress.XtraEditors.MemoEdit()
        Me.memDireccion = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSalir = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavPane7 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEliminarHR = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbGuardarHR = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbImprimirHR = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntosHR = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversacionesHR = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPaquetes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.txtNotas = New DevExpress.XtraEditors.TextEdit()
        Me.rgEntRec = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteVehiculo = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.teHoraFinEntrega = New DevExpress.XtraEditors.TimeEdit()
        Me.teHoraIniEntrega = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.slueVehiculo = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueVehiculoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAceptaVehiculo = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVehiculos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCaleTransporte = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblInfoPersonal = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDescriEvento = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEvento = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl65 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdMostrarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOcultarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.GridViewPedV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIncidencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProxima.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservacionesEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVehiculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumHojaRuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAltas.SuspendLayout()
        CType(Me.txtImporteDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTurnos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOperario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionControl1.SuspendLayout()
        Me.aceContenedor.SuspendLayout()
        CType(Me.PanelDias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDias.SuspendLayout()
        CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstDiaEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTecnicoslView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.NavigationFrameHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrameHorarios.SuspendLayout()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.txtInicioEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCargaAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLlegadaLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTomaCorriente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPruebaSonido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFinEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDuracion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage6.SuspendLayout()
        CType(Me.memLogistica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memProducContactos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDireccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TileNavPane7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgEntRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteVehiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teHoraFinEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teHoraIniEntrega.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueVehiculo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueVehiculoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewPedV
        '
        Me.GridViewPedV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBandPedV})
        Me.GridViewPedV.GridControl = Me.grdDocumentos
        Me.GridViewPedV.Name = "GridViewPedV"
        Me.GridViewPedV.OptionsFind.FindDelay = 100
        Me.GridViewPedV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewPedV.OptionsSelection.MultiSelect = True
        Me.GridViewPedV.OptionsView.ShowGroupPanel = False
        '
        'GridBandPedV
        '
        Me.GridBandPedV.Name = "GridBandPedV"
        Me.GridBandPedV.VisibleIndex = 0
        '
        'grdDocumentos
        '
        Me.grdDocumentos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.GridViewPedV
        GridLevelNode1.RelationName = "PedidoV"
        Me.grdDocumentos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdDocumentos.Location = New System.Drawing.Point(0, 0)
        Me.grdDocumentos.MainView = Me.grdDocumentosView
        Me.grdDocumentos.Name = "grdDocumentos"
        Me.grdDocumentos.Size = New System.Drawing.Size(1758, 255)
        Me.grdDocumentos.TabIndex = 1686
        Me.grdDocumentos.UseEmbeddedNavigator = True
        Me.grdDocumentos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDocumentosView, Me.GridViewPedV})
        Me.grdDocumentos.Visible = False
        '
        'grdDocumentosView
        '
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDocumentosBand})
        Me.grdDocumentosView.GridControl = Me.grdDocumentos
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsFind.FindDelay = 100
        Me.grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDocumentosView.OptionsSelection.MultiSelect = True
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        '
        'grdDocumentosBand
        '
        Me.grdDocumentosBand.Name = "grdDocumentosBand"
        Me.grdDocumentosBand.VisibleIndex = 0
        Me.grdDocumentosBand.Width = 75
        '
        'txtIncidencias
        '
        Me.txtIncidencias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIncidencias.Location = New System.Drawing.Point(0, 0)
        Me.txtIncidencias.Name = "txtIncidencias"
        Me.txtIncidencias.Properties.AdvancedModeOptions.Label = "Incidencias:"
        Me.txtIncidencias.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncidencias.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtIncidencias.Size = New System.Drawing.Size(502, 202)
        Me.txtIncidencias.TabIndex = 7
        Me.txtIncidencias.ToolTipTitle = "Incidencias"
        '
        'txtRefProxima
        '
        Me.txtRefProxima.EditValue = ""
        Me.txtRefProxima.EnterMoveNextControl = True
        Me.txtRefProxima.Location = New System.Drawing.Point(235, 166)
        Me.txtRefProxima.Name = "txtRefProxima"
        Me.txtRefProxima.Properties.AdvancedModeOptions.Label = "Referencia Próxima al Lugar:"
        Me.txtRefProxima.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProxima.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtRefProxima.Size = New System.Drawing.Size(389, 44)
        Me.txtRefProxima.TabIndex = 23
        Me.txtRefProxima.Tag = ""
        '
        'txtCdCliente
        '
        Me.txtCdCliente.EditValue = ""
        Me.txtCdCliente.Enabled = False
        Me.txtCdCliente.EnterMoveNextControl = True
        Me.txtCdCliente.Location = New System.Drawing.Point(46, 115)
        Me.txtCdCliente.Name = "txtCdCliente"
        Me.txtCdCliente.Properties.AccessibleName = "Entero"
        Me.txtCdCliente.Properties.AutoHeight = False
        Me.txtCdCliente.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdCliente.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdCliente.Properties.ReadOnly = True
        Me.txtCdCliente.Size = New System.Drawing.Size(64, 23)
        Me.txtCdCliente.TabIndex = 1702
        Me.txtCdCliente.Tag = ""
        Me.txtCdCliente.Visible = False
        '
        'txtIdEvento
        '
        Me.txtIdEvento.EditValue = ""
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(468, 33)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.Properties.AccessibleName = "Entero"
        Me.txtIdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdEvento.Properties.Appearance.Options.UseFont = True
        Me.txtIdEvento.Properties.AutoHeight = False
        Me.txtIdEvento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.ReadOnly = True
        Me.txtIdEvento.Size = New System.Drawing.Size(60, 23)
        Me.txtIdEvento.TabIndex = 1624
        Me.txtIdEvento.Tag = ""
        Me.txtIdEvento.Visible = False
        '
        'txtObservacionesEvento
        '
        Me.txtObservacionesEvento.Location = New System.Drawing.Point(271, 58)
        Me.txtObservacionesEvento.Name = "txtObservacionesEvento"
        Me.txtObservacionesEvento.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtObservacionesEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtObservacionesEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacionesEvento.Properties.Appearance.Options.UseFont = True
        Me.txtObservacionesEvento.Size = New System.Drawing.Size(257, 139)
        Me.txtObservacionesEvento.TabIndex = 6
        Me.txtObservacionesEvento.ToolTipTitle = "Observaciones"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(328, 34)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Size = New System.Drawing.Size(296, 22)
        Me.txtNombre.TabIndex = 15
        Me.txtNombre.Tag = ""
        '
        'txtVehiculos
        '
        Me.txtVehiculos.EnterMoveNextControl = True
        Me.txtVehiculos.Location = New System.Drawing.Point(125, 188)
        Me.txtVehiculos.Name = "txtVehiculos"
        Me.txtVehiculos.Size = New System.Drawing.Size(91, 22)
        Me.txtVehiculos.TabIndex = 14
        Me.txtVehiculos.ToolTipTitle = "Vehículos"
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(235, 39)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl18.TabIndex = 1323
        Me.LabelControl18.Text = "Nombre"
        '
        'txtNumHojaRuta
        '
        Me.txtNumHojaRuta.EditValue = ""
        Me.txtNumHojaRuta.Location = New System.Drawing.Point(81, 8)
        Me.txtNumHojaRuta.Name = "txtNumHojaRuta"
        Me.txtNumHojaRuta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumHojaRuta.Properties.Appearance.Options.UseFont = True
        Me.txtNumHojaRuta.Properties.AutoHeight = False
        Me.txtNumHojaRuta.Properties.ReadOnly = True
        Me.txtNumHojaRuta.Size = New System.Drawing.Size(86, 23)
        Me.txtNumHojaRuta.TabIndex = 1
        Me.txtNumHojaRuta.Tag = ""
        '
        'PanelAltas
        '
        Me.PanelAltas.Controls.Add(Me.txtImporteDia)
        Me.PanelAltas.Controls.Add(Me.cmdEnCalidad)
        Me.PanelAltas.Controls.Add(Me.cmdTodos)
        Me.PanelAltas.Controls.Add(Me.LabelControl23)
        Me.PanelAltas.Controls.Add(Me.txtDietas)
        Me.PanelAltas.Controls.Add(Me.LabelControl16)
        Me.PanelAltas.Controls.Add(Me.cboTurnos)
        Me.PanelAltas.Controls.Add(Me.txtHoraFin)
        Me.PanelAltas.Controls.Add(Me.txtHoraInicio)
        Me.PanelAltas.Controls.Add(Me.LabelControl2)
        Me.PanelAltas.Controls.Add(Me.LabelControl26)
        Me.PanelAltas.Controls.Add(Me.txtOperario)
        Me.PanelAltas.Controls.Add(Me.slueOperarios)
        Me.PanelAltas.Controls.Add(Me.slueTecnicos)
        Me.PanelAltas.Controls.Add(Me.LabelControl12)
        Me.PanelAltas.Controls.Add(Me.LabelControl14)
        Me.PanelAltas.Controls.Add(Me.cmdAceptarOper)
        Me.PanelAltas.Controls.Add(Me.txtObservaciones)
        Me.PanelAltas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAltas.Location = New System.Drawing.Point(207, 254)
        Me.PanelAltas.Name = "PanelAltas"
        Me.PanelAltas.Size = New System.Drawing.Size(1758, 53)
        Me.PanelAltas.TabIndex = 1591
        '
        'txtImporteDia
        '
        Me.txtImporteDia.EditValue = 0
        Me.txtImporteDia.EnterMoveNextControl = True
        Me.txtImporteDia.Location = New System.Drawing.Point(643, 24)
        Me.txtImporteDia.Name = "txtImporteDia"
        Me.txtImporteDia.Properties.AccessibleName = "Precio"
        Me.txtImporteDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporteDia.Properties.Appearance.Options.UseFont = True
        Me.txtImporteDia.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteDia.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteDia.Properties.AutoHeight = False
        Me.txtImporteDia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteDia.Properties.NullText = "0"
        Me.txtImporteDia.Size = New System.Drawing.Size(57, 23)
        Me.txtImporteDia.TabIndex = 100
        Me.txtImporteDia.Tag = ""
        '
        'cmdEnCalidad
        '
        Me.cmdEnCalidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnCalidad.Appearance.Options.UseFont = True
        Me.cmdEnCalidad.ImageOptions.Image = CType(resources.GetObject("cmdEnCalidad.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdEnCalidad.Location = New System.Drawing.Point(7, 0)
        Me.cmdEnCalidad.Name = "cmdEnCalidad"
        Me.cmdEnCalidad.Size = New System.Drawing.Size(123, 23)
        Me.cmdEnCalidad.TabIndex = 1711
        Me.cmdEnCalidad.Text = "En Calidad de..."
        '
        'cmdTodos
        '
        Me.cmdTodos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodos.Appearance.Options.UseFont = True
        Me.cmdTodos.ImageOptions.Image = CType(resources.GetObject("cmdTodos.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTodos.Location = New System.Drawing.Point(297, 0)
        Me.cmdTodos.Name = "cmdTodos"
        Me.cmdTodos.Size = New System.Drawing.Size(84, 23)
        Me.cmdTodos.TabIndex = 1710
        Me.cmdTodos.Text = "Operario"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(709, 5)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl23.TabIndex = 1708
        Me.LabelControl23.Text = "Dietas"
        '
        'txtDietas
        '
        Me.txtDietas.EditValue = "0"
        Me.txtDietas.EnterMoveNextControl = True
        Me.txtDietas.Location = New System.Drawing.Point(706, 24)
        Me.txtDietas.Name = "txtDietas"
        Me.txtDietas.Properties.AccessibleName = "Precio"
        Me.txtDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDietas.Properties.Appearance.Options.UseFont = True
        Me.txtDietas.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDietas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDietas.Properties.AutoHeight = False
        Me.txtDietas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDietas.Properties.NullText = "0"
        Me.txtDietas.Size = New System.Drawing.Size(60, 23)
        Me.txtDietas.TabIndex = 101
        Me.txtDietas.Tag = ""
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(941, 5)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl16.TabIndex = 1706
        Me.LabelControl16.Text = "Turno"
        '
        'cboTurnos
        '
        Me.cboTurnos.EditValue = ""
        Me.cboTurnos.EnterMoveNextControl = True
        Me.cboTurnos.Location = New System.Drawing.Point(941, 24)
        Me.cboTurnos.Name = "cboTurnos"
        Me.cboTurnos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTurnos.Properties.Appearance.Options.UseFont = True
        Me.cboTurnos.Properties.AutoHeight = False
        Me.cboTurnos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTurnos.Size = New System.Drawing.Size(77, 23)
        Me.cboTurnos.TabIndex = 1705
        Me.cboTurnos.Tag = ""
        '
        'txtHoraFin
        '
        Me.txtHoraFin.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraFin.Location = New System.Drawing.Point(864, 24)
        Me.txtHoraFin.Name = "txtHoraFin"
        Me.txtHoraFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraFin.Properties.Appearance.Options.UseFont = True
        Me.txtHoraFin.Properties.AutoHeight = False
        Me.txtHoraFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraFin.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraFin.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraFin.Size = New System.Drawing.Size(71, 23)
        Me.txtHoraFin.TabIndex = 1702
        '
        'txtHoraInicio
        '
        Me.txtHoraInicio.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraInicio.Location = New System.Drawing.Point(787, 24)
        Me.txtHoraInicio.Name = "txtHoraInicio"
        Me.txtHoraInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoraInicio.Properties.Appearance.Options.UseFont = True
        Me.txtHoraInicio.Properties.AutoHeight = False
        Me.txtHoraInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHoraInicio.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraInicio.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraInicio.Size = New System.Drawing.Size(71, 23)
        Me.txtHoraInicio.TabIndex = 1701
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(787, 5)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl2.TabIndex = 1703
        Me.LabelControl2.Text = "Hora Inicio"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(864, 5)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl26.TabIndex = 1704
        Me.LabelControl26.Text = "Hora Fin"
        '
        'txtOperario
        '
        Me.txtOperario.EditValue = ""
        Me.txtOperario.Enabled = False
        Me.txtOperario.Location = New System.Drawing.Point(318, 24)
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperario.Properties.Appearance.Options.UseFont = True
        Me.txtOperario.Properties.AutoHeight = False
        Me.txtOperario.Properties.ReadOnly = True
        Me.txtOperario.Size = New System.Drawing.Size(319, 23)
        Me.txtOperario.TabIndex = 1361
        Me.txtOperario.Tag = ""
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(297, 24)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueOperarios.Properties.Appearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Size = New System.Drawing.Size(20, 23)
        Me.slueOperarios.TabIndex = 24
        Me.slueOperarios.Tag = ""
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'slueTecnicos
        '
        Me.slueTecnicos.EditValue = ""
        Me.slueTecnicos.EnterMoveNextControl = True
        Me.slueTecnicos.Location = New System.Drawing.Point(7, 24)
        Me.slueTecnicos.Name = "slueTecnicos"
        Me.slueTecnicos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTecnicos.Properties.Appearance.Options.UseFont = True
        Me.slueTecnicos.Properties.AutoHeight = False
        Me.slueTecnicos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTecnicos.Properties.NullText = ""
        Me.slueTecnicos.Properties.PopupView = Me.slueViewTecnicos
        Me.slueTecnicos.Size = New System.Drawing.Size(284, 23)
        Me.slueTecnicos.TabIndex = 25
        Me.slueTecnicos.Tag = ""
        '
        'slueViewTecnicos
        '
        Me.slueViewTecnicos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTecnicos.Name = "slueViewTecnicos"
        Me.slueViewTecnicos.OptionsFind.FindDelay = 100
        Me.slueViewTecnicos.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTecnicos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTecnicos.OptionsView.ShowGroupPanel = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(643, 5)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl12.TabIndex = 1357
        Me.LabelControl12.Text = "Tarifa Día"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(1024, 5)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(77, 15)
        Me.LabelControl14.TabIndex = 1359
        Me.LabelControl14.Text = "Observaciones"
        '
        'cmdAceptarOper
        '
        Me.cmdAceptarOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarOper.Appearance.Options.UseFont = True
        Me.cmdAceptarOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarOper.Location = New System.Drawing.Point(1550, 24)
        Me.cmdAceptarOper.Name = "cmdAceptarOper"
        Me.cmdAceptarOper.Size = New System.Drawing.Size(74, 23)
        Me.cmdAceptarOper.TabIndex = 102
        Me.cmdAceptarOper.Text = "Aceptar"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.EditValue = ""
        Me.txtObservaciones.EnterMoveNextControl = True
        Me.txtObservaciones.Location = New System.Drawing.Point(1024, 24)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Properties.Appearance.Options.UseFont = True
        Me.txtObservaciones.Properties.AutoHeight = False
        Me.txtObservaciones.Size = New System.Drawing.Size(520, 23)
        Me.txtObservaciones.TabIndex = 29
        Me.txtObservaciones.Tag = ""
        Me.txtObservaciones.ToolTipTitle = "Domicilio"
        '
        'aceInformes
        '
        Me.aceInformes.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceInformes.Appearance.Normal.Options.UseFont = True
        Me.aceInformes.ImageOptions.SvgImage = CType(resources.GetObject("aceInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceInformes.Name = "aceInformes"
        Me.aceInformes.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceInformes.Text = "Informes"
        '
        'aceEmail
        '
        Me.aceEmail.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceEmail.Appearance.Normal.Options.UseFont = True
        Me.aceEmail.ImageOptions.SvgImage = CType(resources.GetObject("aceEmail.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceEmail.Name = "aceEmail"
        Me.aceEmail.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEmail.Text = "Enviar Emaiil a Todos"
        '
        'GridTecnicosBand
        '
        Me.GridTecnicosBand.Name = "GridTecnicosBand"
        Me.GridTecnicosBand.VisibleIndex = 0
        Me.GridTecnicosBand.Width = 75
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(328, 56)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Size = New System.Drawing.Size(296, 22)
        Me.txtDomicilio.TabIndex = 16
        Me.txtDomicilio.Tag = ""
        '
        'chkDiaTrabajo
        '
        Me.chkDiaTrabajo.EnterMoveNextControl = True
        Me.chkDiaTrabajo.Location = New System.Drawing.Point(4, 239)
        Me.chkDiaTrabajo.Name = "chkDiaTrabajo"
        Me.chkDiaTrabajo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDiaTrabajo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDiaTrabajo.Properties.AutoHeight = False
        Me.chkDiaTrabajo.Properties.Caption = " Incluír Día Trabajo Independiente de Fechas del Evento"
        Me.chkDiaTrabajo.Size = New System.Drawing.Size(132, 53)
        Me.chkDiaTrabajo.TabIndex = 1639
        Me.chkDiaTrabajo.Tag = ""
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Controls.Add(Me.aceContenedor)
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceEtapa, Me.aceOpciones, Me.acePedidos})
        Me.AccordionControl1.Location = New System.Drawing.Point(2, 2)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = CType(0, DevExpress.XtraBars.Navigation.ScrollBarMode)
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(185, 790)
        Me.AccordionControl1.TabIndex = 1682
        '
        'aceContenedor
        '
        Me.aceContenedor.Controls.Add(Me.Label2)
        Me.aceContenedor.Controls.Add(Me.PanelDias)
        Me.aceContenedor.Controls.Add(Me.slueFormatos)
        Me.aceContenedor.Name = "aceContenedor"
        Me.aceContenedor.Size = New System.Drawing.Size(136, 451)
        Me.aceContenedor.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(1, 377)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 13)
        Me.Label2.TabIndex = 2292
        Me.Label2.Text = "Seleccione un Formato:"
        Me.Label2.UseWaitCursor = True
        '
        'PanelDias
        '
        Me.PanelDias.Controls.Add(Me.dtFechaTrabajo)
        Me.PanelDias.Controls.Add(Me.chkDiaTrabajo)
        Me.PanelDias.Controls.Add(Me.cmdSelecTodosdias)
        Me.PanelDias.Controls.Add(Me.txtCdCliente)
        Me.PanelDias.Controls.Add(Me.lstDiaEvento)
        Me.PanelDias.Location = New System.Drawing.Point(0, 0)
        Me.PanelDias.Name = "PanelDias"
        Me.PanelDias.Size = New System.Drawing.Size(136, 352)
        Me.PanelDias.TabIndex = 1635
        '
        'dtFechaTrabajo
        '
        Me.dtFechaTrabajo.EditValue = ""
        Me.dtFechaTrabajo.EnterMoveNextControl = True
        Me.dtFechaTrabajo.Location = New System.Drawing.Point(14, 298)
        Me.dtFechaTrabajo.Name = "dtFechaTrabajo"
        Me.dtFechaTrabajo.Properties.AutoHeight = False
        Me.dtFechaTrabajo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaTrabajo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaTrabajo.Properties.EditFormat.FormatString = ""
        Me.dtFechaTrabajo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaTrabajo.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaTrabajo.Properties.UseReadOnlyAppearance = False
        Me.dtFechaTrabajo.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaTrabajo.TabIndex = 1640
        Me.dtFechaTrabajo.Tag = ""
        Me.dtFechaTrabajo.Visible = False
        '
        'cmdSelecTodosdias
        '
        Me.cmdSelecTodosdias.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmdSelecTodosdias.ImageOptions.SvgImage = CType(resources.GetObject("cmdSelecTodosdias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSelecTodosdias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSelecTodosdias.Location = New System.Drawing.Point(2, 221)
        Me.cmdSelecTodosdias.Name = "cmdSelecTodosdias"
        Me.cmdSelecTodosdias.Size = New System.Drawing.Size(132, 20)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Selecciona ó Deselecciona Todos los días"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdSelecTodosdias.SuperTip = SuperToolTip1
        Me.cmdSelecTodosdias.TabIndex = 1710
        '
        'lstDiaEvento
        '
        Me.lstDiaEvento.CheckOnClick = True
        Me.lstDiaEvento.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDiaEvento.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstDiaEvento.HotTrackSelectMode = CType(1, DevExpress.XtraEditors.HotTrackSelectMode)
        Me.lstDiaEvento.Location = New System.Drawing.Point(2, 2)
        Me.lstDiaEvento.Name = "lstDiaEvento"
        Me.lstDiaEvento.Size = New System.Drawing.Size(132, 219)
        Me.lstDiaEvento.TabIndex = 1636
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(0, 393)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatos.Size = New System.Drawing.Size(124, 23)
        Me.slueFormatos.TabIndex = 2291
        Me.slueFormatos.Tag = "strFormatoFactu"
        Me.slueFormatos.ToolTipTitle = "Formato Factura"
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'aceEtapa
        '
        Me.aceEtapa.ContentContainer = Me.aceContenedor
        Me.aceEtapa.Expanded = True
        Me.aceEtapa.Name = "aceEtapa"
        Me.aceEtapa.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEtapa.Text = "DIAS EVENTO"
        '
        'aceOpciones
        '
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceInformes, Me.aceEmail, Me.aceImprimirEvento})
        Me.aceOpciones.Expanded = True
        Me.aceOpciones.Name = "aceOpciones"
        Me.aceOpciones.Text = "OPCIONES"
        Me.aceOpciones.Visible = False
        '
        'aceImprimirEvento
        '
        Me.aceImprimirEvento.ImageOptions.SvgImage = CType(resources.GetObject("aceImprimirEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceImprimirEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceImprimirEvento.Name = "aceImprimirEvento"
        Me.aceImprimirEvento.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceImprimirEvento.Text = "Imprimir Evento"
        '
        'acePedidos
        '
        Me.acePedidos.Expanded = True
        Me.acePedidos.Name = "acePedidos"
        Me.acePedidos.Text = "SELECCIONAR PEDIDOS"
        '
        'GridTecnicos
        '
        Me.GridTecnicos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridTecnicos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridTecnicos.Location = New System.Drawing.Point(0, 0)
        Me.GridTecnicos.MainView = Me.GridTecnicoslView
        Me.GridTecnicos.Name = "GridTecnicos"
        Me.GridTecnicos.Size = New System.Drawing.Size(1758, 198)
        Me.GridTecnicos.TabIndex = 1346
        Me.GridTecnicos.UseEmbeddedNavigator = True
        Me.GridTecnicos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridTecnicoslView})
        '
        'GridTecnicoslView
        '
        Me.GridTecnicoslView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridTecnicosBand})
        Me.GridTecnicoslView.GridControl = Me.GridTecnicos
        Me.GridTecnicoslView.Name = "GridTecnicoslView"
        Me.GridTecnicoslView.OptionsBehavior.Editable = False
        Me.GridTecnicoslView.OptionsFind.FindDelay = 100
        Me.GridTecnicoslView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridTecnicoslView.OptionsView.ShowGroupPanel = False
        '
        'PanelDatos
        '
        Me.PanelDatos.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelDatos.Appearance.Options.UseBackColor = True
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.NavigationFrameHorarios)
        Me.PanelDatos.Controls.Add(Me.TileNavPane7)
        Me.PanelDatos.Controls.Add(Me.NavigationFrame1)
        Me.PanelDatos.Controls.Add(Me.slueUsuario)
        Me.PanelDatos.Controls.Add(Me.LabelControl25)
        Me.PanelDatos.Controls.Add(Me.txtNumHojaRuta)
        Me.PanelDatos.Controls.Add(Me.TileNavPane5)
        Me.PanelDatos.Controls.Add(Me.lblInfoPersonal)
        Me.PanelDatos.Controls.Add(Me.txtIdEvento)
        Me.PanelDatos.Controls.Add(Me.txtObservacionesEvento)
        Me.PanelDatos.Controls.Add(Me.LabelControl1)
        Me.PanelDatos.Controls.Add(Me.LabelControl3)
        Me.PanelDatos.Controls.Add(Me.txtDescriEvento)
        Me.PanelDatos.Controls.Add(Me.txtEvento)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDatos.Location = New System.Drawing.Point(207, 20)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1758, 234)
        Me.PanelDatos.TabIndex = 1622
        '
        'NavigationFrameHorarios
        '
        Me.NavigationFrameHorarios.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrameHorarios.Controls.Add(Me.NavigationPage4)
        Me.NavigationFrameHorarios.Controls.Add(Me.NavigationPage6)
        Me.NavigationFrameHorarios.Location = New System.Drawing.Point(543, 3)
        Me.NavigationFrameHorarios.Name = "NavigationFrameHorarios"
        Me.NavigationFrameHorarios.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage6})
        Me.NavigationFrameHorarios.SelectedPage = Me.NavigationPage3
        Me.NavigationFrameHorarios.Size = New System.Drawing.Size(631, 227)
        Me.NavigationFrameHorarios.TabIndex = 1348
        Me.NavigationFrameHorarios.Text = "NavigationFrame2"
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Controls.Add(Me.cmdMasInfo)
        Me.NavigationPage3.Controls.Add(Me.cmdMasHorarios)
        Me.NavigationPage3.Controls.Add(Me.lblInfoHR)
        Me.NavigationPage3.Controls.Add(Me.lblConfi6)
        Me.NavigationPage3.Controls.Add(Me.lblConfi5)
        Me.NavigationPage3.Controls.Add(Me.LabelControl28)
        Me.NavigationPage3.Controls.Add(Me.txtInicioEvento)
        Me.NavigationPage3.Controls.Add(Me.txtCargaAlmacen)
        Me.NavigationPage3.Controls.Add(Me.lblConfi4)
        Me.NavigationPage3.Controls.Add(Me.txtLlegadaLugar)
        Me.NavigationPage3.Controls.Add(Me.txtTomaCorriente)
        Me.NavigationPage3.Controls.Add(Me.lblConfi3)
        Me.NavigationPage3.Controls.Add(Me.LabelControl24)
        Me.NavigationPage3.Controls.Add(Me.LabelControl8)
        Me.NavigationPage3.Controls.Add(Me.txtTel1)
        Me.NavigationPage3.Controls.Add(Me.lblConfi2)
        Me.NavigationPage3.Controls.Add(Me.txtPruebaSonido)
        Me.NavigationPage3.Controls.Add(Me.txtContacto2)
        Me.NavigationPage3.Controls.Add(Me.LabelControl6)
        Me.NavigationPage3.Controls.Add(Me.txtTel2)
        Me.NavigationPage3.Controls.Add(Me.txtContacto1)
        Me.NavigationPage3.Controls.Add(Me.LabelControl21)
        Me.NavigationPage3.Controls.Add(Me.lblConfi1)
        Me.NavigationPage3.Controls.Add(Me.txtRefProxima)
        Me.NavigationPage3.Controls.Add(Me.LabelControl9)
        Me.NavigationPage3.Controls.Add(Me.txtProvincia)
        Me.NavigationPage3.Controls.Add(Me.txtFinEvento)
        Me.NavigationPage3.Controls.Add(Me.txtNombre)
        Me.NavigationPage3.Controls.Add(Me.txtPoblacion)
        Me.NavigationPage3.Controls.Add(Me.txtVehiculos)
        Me.NavigationPage3.Controls.Add(Me.LabelControl10)
        Me.NavigationPage3.Controls.Add(Me.LabelControl18)
        Me.NavigationPage3.Controls.Add(Me.txtCodPos)
        Me.NavigationPage3.Controls.Add(Me.txtDomicilio)
        Me.NavigationPage3.Controls.Add(Me.txtDuracion)
        Me.NavigationPage3.Controls.Add(Me.LabelControl29)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(631, 227)
        '
        'cmdMasInfo
        '
        Me.cmdMasInfo.ImageOptions.SvgImage = CType(resources.GetObject("cmdMasInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMasInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMasInfo.Location = New System.Drawing.Point(147, 5)
        Me.cmdMasInfo.Name = "cmdMasInfo"
        Me.cmdMasInfo.Size = New System.Drawing.Size(20, 20)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Mas Información del Evento"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdMasInfo.SuperTip = SuperToolTip2
        Me.cmdMasInfo.TabIndex = 1767
        '
        'cmdMasHorarios
        '
        Me.cmdMasHorarios.ImageOptions.SvgImage = CType(resources.GetObject("cmdMasHorarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMasHorarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMasHorarios.Location = New System.Drawing.Point(125, 5)
        Me.cmdMasHorarios.Name = "cmdMasHorarios"
        Me.cmdMasHorarios.Size = New System.Drawing.Size(20, 20)
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Ampliación de Horarios"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdMasHorarios.SuperTip = SuperToolTip3
        Me.cmdMasHorarios.TabIndex = 1766
        '
        'lblInfoHR
        '
        Me.lblInfoHR.AccessibleName = "NOCAMBIAR"
        Me.lblInfoHR.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.lblInfoHR.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoHR.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoHR.Appearance.Options.UseBackColor = True
        Me.lblInfoHR.Appearance.Options.UseFont = True
        Me.lblInfoHR.Appearance.Options.UseForeColor = True
        Me.lblInfoHR.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoHR.Location = New System.Drawing.Point(1, 5)
        Me.lblInfoHR.Name = "lblInfoHR"
        Me.lblInfoHR.Size = New System.Drawing.Size(98, 20)
        Me.lblInfoHR.TabIndex = 1714
        Me.lblInfoHR.Text = " HOJA DE RUTA"
        '
        'lblConfi6
        '
        Me.lblConfi6.Location = New System.Drawing.Point(1, 149)
        Me.lblConfi6.Name = "lblConfi6"
        Me.lblConfi6.Size = New System.Drawing.Size(104, 13)
        Me.lblConfi6.TabIndex = 327
        Me.lblConfi6.Text = "Duración del Evento"
        '
        'lblConfi5
        '
        Me.lblConfi5.Location = New System.Drawing.Point(1, 127)
        Me.lblConfi5.Name = "lblConfi5"
        Me.lblConfi5.Size = New System.Drawing.Size(121, 13)
        Me.lblConfi5.TabIndex = 326
        Me.lblConfi5.Text = "Finallización del Evento"
        '
        'LabelControl28
        '
        Me.LabelControl28.AccessibleName = "NOCAMBIAR"
        Me.LabelControl28.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl28.Appearance.Options.UseBackColor = True
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Appearance.Options.UseForeColor = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Location = New System.Drawing.Point(235, 5)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(63, 20)
        Me.LabelControl28.TabIndex = 1715
        Me.LabelControl28.Text = " EVENTO"
        '
        'txtInicioEvento
        '
        Me.txtInicioEvento.EnterMoveNextControl = True
        Me.txtInicioEvento.Location = New System.Drawing.Point(125, 100)
        Me.txtInicioEvento.Name = "txtInicioEvento"
        Me.txtInicioEvento.Properties.AutoHeight = False
        Me.txtInicioEvento.Size = New System.Drawing.Size(91, 22)
        Me.txtInicioEvento.TabIndex = 11
        '
        'txtCargaAlmacen
        '
        Me.txtCargaAlmacen.EnterMoveNextControl = True
        Me.txtCargaAlmacen.Location = New System.Drawing.Point(125, 34)
        Me.txtCargaAlmacen.Name = "txtCargaAlmacen"
        Me.txtCargaAlmacen.Properties.AutoHeight = False
        Me.txtCargaAlmacen.Size = New System.Drawing.Size(91, 22)
        Me.txtCargaAlmacen.TabIndex = 8
        '
        'lblConfi4
        '
        Me.lblConfi4.Location = New System.Drawing.Point(1, 105)
        Me.lblConfi4.Name = "lblConfi4"
        Me.lblConfi4.Size = New System.Drawing.Size(108, 13)
        Me.lblConfi4.TabIndex = 325
        Me.lblConfi4.Text = "Comienzo del Evento"
        '
        'txtLlegadaLugar
        '
        Me.txtLlegadaLugar.EnterMoveNextControl = True
        Me.txtLlegadaLugar.Location = New System.Drawing.Point(125, 56)
        Me.txtLlegadaLugar.Name = "txtLlegadaLugar"
        Me.txtLlegadaLugar.Properties.AutoHeight = False
        Me.txtLlegadaLugar.Size = New System.Drawing.Size(91, 22)
        Me.txtLlegadaLugar.TabIndex = 9
        '
        'txtTomaCorriente
        '
        Me.txtTomaCorriente.EnterMoveNextControl = True
        Me.txtTomaCorriente.Location = New System.Drawing.Point(125, 166)
        Me.txtTomaCorriente.Name = "txtTomaCorriente"
        Me.txtTomaCorriente.Properties.AutoHeight = False
        Me.txtTomaCorriente.Size = New System.Drawing.Size(91, 22)
        Me.txtTomaCorriente.TabIndex = 1710
        '
        'lblConfi3
        '
        Me.lblConfi3.Location = New System.Drawing.Point(1, 83)
        Me.lblConfi3.Name = "lblConfi3"
        Me.lblConfi3.Size = New System.Drawing.Size(92, 13)
        Me.lblConfi3.TabIndex = 324
        Me.lblConfi3.Text = "Prueba de Sonido"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(1, 171)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(95, 13)
        Me.LabelControl24.TabIndex = 1711
        Me.LabelControl24.Text = "Toma de Corriente"
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(235, 61)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl8.TabIndex = 364
        Me.LabelControl8.Text = "Domicilio"
        '
        'txtTel1
        '
        Me.txtTel1.EditValue = ""
        Me.txtTel1.EnterMoveNextControl = True
        Me.txtTel1.Location = New System.Drawing.Point(544, 122)
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Properties.AutoHeight = False
        Me.txtTel1.Size = New System.Drawing.Size(80, 22)
        Me.txtTel1.TabIndex = 21
        Me.txtTel1.Tag = ""
        '
        'lblConfi2
        '
        Me.lblConfi2.Location = New System.Drawing.Point(1, 61)
        Me.lblConfi2.Name = "lblConfi2"
        Me.lblConfi2.Size = New System.Drawing.Size(84, 13)
        Me.lblConfi2.TabIndex = 323
        Me.lblConfi2.Text = "Llegada al Lugar"
        '
        'txtPruebaSonido
        '
        Me.txtPruebaSonido.EnterMoveNextControl = True
        Me.txtPruebaSonido.Location = New System.Drawing.Point(125, 78)
        Me.txtPruebaSonido.Name = "txtPruebaSonido"
        Me.txtPruebaSonido.Properties.AutoHeight = False
        Me.txtPruebaSonido.Size = New System.Drawing.Size(91, 22)
        Me.txtPruebaSonido.TabIndex = 10
        '
        'txtContacto2
        '
        Me.txtContacto2.EditValue = ""
        Me.txtContacto2.EnterMoveNextControl = True
        Me.txtContacto2.Location = New System.Drawing.Point(328, 144)
        Me.txtContacto2.Name = "txtContacto2"
        Me.txtContacto2.Properties.AutoHeight = False
        Me.txtContacto2.Size = New System.Drawing.Size(217, 22)
        Me.txtContacto2.TabIndex = 1705
        Me.txtContacto2.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(235, 127)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl6.TabIndex = 1304
        Me.LabelControl6.Text = "Contacto / Tel."
        '
        'txtTel2
        '
        Me.txtTel2.EditValue = ""
        Me.txtTel2.EnterMoveNextControl = True
        Me.txtTel2.Location = New System.Drawing.Point(544, 144)
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Properties.AutoHeight = False
        Me.txtTel2.Size = New System.Drawing.Size(80, 22)
        Me.txtTel2.TabIndex = 1703
        Me.txtTel2.Tag = ""
        '
        'txtContacto1
        '
        Me.txtContacto1.EditValue = ""
        Me.txtContacto1.EnterMoveNextControl = True
        Me.txtContacto1.Location = New System.Drawing.Point(328, 122)
        Me.txtContacto1.Name = "txtContacto1"
        Me.txtContacto1.Properties.AutoHeight = False
        Me.txtContacto1.Size = New System.Drawing.Size(217, 22)
        Me.txtContacto1.TabIndex = 20
        Me.txtContacto1.Tag = ""
        '
        'LabelControl21
        '
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl21.Location = New System.Drawing.Point(235, 149)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl21.TabIndex = 1704
        Me.LabelControl21.Text = "Contacto / Tel."
        '
        'lblConfi1
        '
        Me.lblConfi1.Location = New System.Drawing.Point(1, 39)
        Me.lblConfi1.Name = "lblConfi1"
        Me.lblConfi1.Size = New System.Drawing.Size(92, 13)
        Me.lblConfi1.TabIndex = 322
        Me.lblConfi1.Text = "Carga en Almacén"
        '
        'LabelControl9
        '
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(235, 83)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl9.TabIndex = 366
        Me.LabelControl9.Text = "C.P.  -  Población"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(328, 100)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(296, 22)
        Me.txtProvincia.TabIndex = 19
        Me.txtProvincia.Tag = ""
        '
        'txtFinEvento
        '
        Me.txtFinEvento.EnterMoveNextControl = True
        Me.txtFinEvento.Location = New System.Drawing.Point(125, 122)
        Me.txtFinEvento.Name = "txtFinEvento"
        Me.txtFinEvento.Properties.AutoHeight = False
        Me.txtFinEvento.Size = New System.Drawing.Size(91, 22)
        Me.txtFinEvento.TabIndex = 12
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(391, 78)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(233, 22)
        Me.txtPoblacion.TabIndex = 18
        Me.txtPoblacion.Tag = ""
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(235, 105)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl10.TabIndex = 368
        Me.LabelControl10.Text = "Provincia"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(328, 78)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(64, 22)
        Me.txtCodPos.TabIndex = 17
        Me.txtCodPos.Tag = ""
        '
        'txtDuracion
        '
        Me.txtDuracion.EnterMoveNextControl = True
        Me.txtDuracion.Location = New System.Drawing.Point(125, 144)
        Me.txtDuracion.Name = "txtDuracion"
        Me.txtDuracion.Properties.AutoHeight = False
        Me.txtDuracion.Size = New System.Drawing.Size(91, 22)
        Me.txtDuracion.TabIndex = 13
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(1, 193)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl29.TabIndex = 334
        Me.LabelControl29.Text = "Acceso Vehículos"
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(631, 227)
        '
        'NavigationPage6
        '
        Me.NavigationPage6.Controls.Add(Me.memLogistica)
        Me.NavigationPage6.Controls.Add(Me.memProducContactos)
        Me.NavigationPage6.Controls.Add(Me.memDireccion)
        Me.NavigationPage6.Controls.Add(Me.PanelControl1)
        Me.NavigationPage6.Name = "NavigationPage6"
        Me.NavigationPage6.Size = New System.Drawing.Size(631, 227)
        '
        'memLogistica
        '
        Me.memLogistica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memLogistica.Location = New System.Drawing.Point(0, 145)
        Me.memLogistica.Name = "memLogistica"
        Me.memLogistica.Properties.AdvancedModeOptions.Label = "Logística:"
        Me.memLogistica.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memLogistica.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memLogistica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memLogistica.Properties.Appearance.Options.UseFont = True
        Me.memLogistica.Size = New System.Drawing.Size(631, 82)
        Me.memLogistica.TabIndex = 9
        Me.memLogistica.ToolTipTitle = "Observaciones"
        '
        'memProducContactos
        '
        Me.memProducContactos.Dock = System.Windows.Forms.DockStyle.Top
        Me.memProducContactos.Location = New System.Drawing.Point(0, 79)
        Me.memProducContactos.Name = "memProducContactos"
        Me.memProducContactos.Properties.AdvancedModeOptions.Label = "Producción - Contactos:"
        Me.memProducContactos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memProducContactos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memProducContactos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memProducContactos.Properties.Appearance.Options.UseFont = True
        Me.memProducContactos.Size = New System.Drawing.Size(631, 66)
        Me.memProducContactos.TabIndex = 8
        Me.memProducContactos.ToolTipTitle = "Observaciones"
        '
        'memDireccion
        '
        Me.memDireccion.Dock = System.Windows.Forms.DockStyle.Top
        Me.memDireccion.Location = New System.Drawing.Point(0, 21)
        Me.memDireccion.Name = "memDireccion"
        Me.memDireccion.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.memDireccion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memDireccion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memDireccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memDireccion.Properties.Appearance.Options.UseFont = True
        Me.memDireccion.Size = New System.Drawing.Size(631, 58)
        Me.memDireccion.TabIndex = 7
        Me.memDireccion.ToolTipTitle = "Observaciones"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdSalir)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(631, 21)
        Me.PanelControl1.TabIndex = 1592
        '
        'cmdSalir
        '
        Me.cmdSalir.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalir.Location = New System.Drawing.Point(572, 0)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(59, 20)
        Me.cmdSalir.TabIndex = 1768
        Me.cmdSalir.Text = "Volver"
        '
        'TileNavPane7
        '
        Me.TileNavPane7.Buttons.Add(Me.nbEliminarHR)
        Me.TileNavPane7.Buttons.Add(Me.nbGuardarHR)
        Me.TileNavPane7.Buttons.Add(Me.nbImprimirHR)
        Me.TileNavPane7.Buttons.Add(Me.nbAdjuntosHR)
        Me.TileNavPane7.Buttons.Add(Me.nbConversacionesHR)
        Me.TileNavPane7.Buttons.Add(Me.nbPaquetes)
        Me.TileNavPane7.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane7.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane7.Location = New System.Drawing.Point(8, 32)
        Me.TileNavPane7.Name = "TileNavPane7"
        Me.TileNavPane7.Size = New System.Drawing.Size(257, 25)
        Me.TileNavPane7.TabIndex = 1765
        Me.TileNavPane7.Text = "1"
        '
        'nbEliminarHR
        '
        Me.nbEliminarHR.Caption = Nothing
        Me.nbEliminarHR.ImageOptions.SvgImage = CType(resources.GetObject("nbEliminarHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEliminarHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEliminarHR.Name = "nbEliminarHR"
        Me.nbEliminarHR.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem4.Text = "Acción:"
        ToolTipItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Eliminar Hoja de Ruta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTA:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se Eliminarán También las" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Co" &
    "nversaciones y Datos Adjuntos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de esta Hoja de Ruta"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.nbEliminarHR.SuperTip = SuperToolTip4
        '
        'nbGuardarHR
        '
        Me.nbGuardarHR.Caption = Nothing
        Me.nbGuardarHR.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardarHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardarHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardarHR.Name = "nbGuardarHR"
        Me.nbGuardarHR.Padding = New System.Windows.Forms.Padding(3)
        ToolTipTitleItem5.Text = "Acción:"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Guardar Cambios en " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la Hoja de Ruta Seleccionada"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.nbGuardarHR.SuperTip = SuperToolTip5
        '
        'nbImprimirHR
        '
        Me.nbImprimirHR.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbImprimirHR.Caption = Nothing
        Me.nbImprimirHR.ImageOptions.SvgImage = CType(resources.GetObject("nbImprimirHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImprimirHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImprimirHR.Name = "nbImprimirHR"
        ToolTipTitleItem6.Text = "Acción:"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Imprimir Hoja de Ruta Seleccionada"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.nbImprimirHR.SuperTip = SuperToolTip6
        '
        'nbAdjuntosHR
        '
        Me.nbAdjuntosHR.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAdjuntosHR.Caption = "(0)"
        Me.nbAdjuntosHR.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntosHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntosHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntosHR.Name = "nbAdjuntosHR"
        Me.nbAdjuntosHR.Padding = New System.Windows.Forms.Padding(9)
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Documentos Adjuntos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de la Hoja de Ruta Seleccionada"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.nbAdjuntosHR.SuperTip = SuperToolTip7
        '
        'nbConversacionesHR
        '
        Me.nbConversacionesHR.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversacionesHR.Caption = "(0)"
        Me.nbConversacionesHR.ImageOptions.SvgImage = CType(resources.GetObject("nbConversacionesHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversacionesHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversacionesHR.Name = "nbConversacionesHR"
        Me.nbConversacionesHR.Padding = New System.Windows.Forms.Padding(9)
        ToolTipItem8.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ToolTipItem8.Appearance.Options.UseFont = True
        ToolTipItem8.Text = "Acción:"
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.Text = "Seguimientos de la" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hoja de Ruta Seleccionada"
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip8.Items.Add(ToolTipItem9)
        Me.nbConversacionesHR.SuperTip = SuperToolTip8
        '
        'nbPaquetes
        '
        Me.nbPaquetes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbPaquetes.Caption = Nothing
        Me.nbPaquetes.ImageOptions.SvgImage = CType(resources.GetObject("nbPaquetes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPaquetes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPaquetes.Name = "nbPaquetes"
        ToolTipTitleItem8.Text = "Acción:"
        ToolTipItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem10.Text = "Añadir Paquete de Productos"
        SuperToolTip9.Items.Add(ToolTipTitleItem8)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip9.Items.Add(ToolTipItem10)
        Me.nbPaquetes.SuperTip = SuperToolTip9
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage5)
        Me.NavigationFrame1.Location = New System.Drawing.Point(1189, 28)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage5})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage2
        Me.NavigationFrame1.Size = New System.Drawing.Size(502, 202)
        Me.NavigationFrame1.TabIndex = 1707
        Me.NavigationFrame1.Text = "NavigationFrame1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.txtIncidencias)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(502, 202)
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.txtNotas)
        Me.NavigationPage2.Controls.Add(Me.rgEntRec)
        Me.NavigationPage2.Controls.Add(Me.LabelControl4)
        Me.NavigationPage2.Controls.Add(Me.txtImporteVehiculo)
        Me.NavigationPage2.Controls.Add(Me.LabelControl22)
        Me.NavigationPage2.Controls.Add(Me.LabelControl20)
        Me.NavigationPage2.Controls.Add(Me.teHoraFinEntrega)
        Me.NavigationPage2.Controls.Add(Me.teHoraIniEntrega)
        Me.NavigationPage2.Controls.Add(Me.LabelControl19)
        Me.NavigationPage2.Controls.Add(Me.LabelControl11)
        Me.NavigationPage2.Controls.Add(Me.slueVehiculo)
        Me.NavigationPage2.Controls.Add(Me.cmdAceptaVehiculo)
        Me.NavigationPage2.Controls.Add(Me.GridControl1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(502, 202)
        '
        'txtNotas
        '
        Me.txtNotas.EditValue = ""
        Me.txtNotas.EnterMoveNextControl = True
        Me.txtNotas.Location = New System.Drawing.Point(99, 50)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.AutoHeight = False
        Me.txtNotas.Size = New System.Drawing.Size(340, 23)
        Me.txtNotas.TabIndex = 1712
        Me.txtNotas.Tag = ""
        '
        'rgEntRec
        '
        Me.rgEntRec.EditValue = True
        Me.rgEntRec.Location = New System.Drawing.Point(99, 21)
        Me.rgEntRec.Name = "rgEntRec"
        Me.rgEntRec.Properties.AllowFocused = False
        Me.rgEntRec.Properties.AllowMouseWheel = False
        Me.rgEntRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgEntRec.Properties.Appearance.Options.UseFont = True
        Me.rgEntRec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgEntRec.Properties.ColumnIndent = 2
        Me.rgEntRec.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Entrega"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Recogida")})
        Me.rgEntRec.Size = New System.Drawing.Size(156, 25)
        Me.rgEntRec.TabIndex = 1347
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(3, 55)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(80, 15)
        Me.LabelControl4.TabIndex = 1711
        Me.LabelControl4.Text = "Observaciones:"
        '
        'txtImporteVehiculo
        '
        Me.txtImporteVehiculo.EditValue = 0
        Me.txtImporteVehiculo.EnterMoveNextControl = True
        Me.txtImporteVehiculo.Location = New System.Drawing.Point(404, 23)
        Me.txtImporteVehiculo.Name = "txtImporteVehiculo"
        Me.txtImporteVehiculo.Properties.AccessibleName = "Precio"
        Me.txtImporteVehiculo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseFont = True
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteVehiculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteVehiculo.Properties.AutoHeight = False
        Me.txtImporteVehiculo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteVehiculo.Properties.NullText = "0"
        Me.txtImporteVehiculo.Size = New System.Drawing.Size(63, 23)
        Me.txtImporteVehiculo.TabIndex = 1614
        Me.txtImporteVehiculo.Tag = ""
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(413, 7)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl22.TabIndex = 1710
        Me.LabelControl22.Text = "Importe"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Location = New System.Drawing.Point(332, 7)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(16, 15)
        Me.LabelControl20.TabIndex = 1709
        Me.LabelControl20.Text = "Fin"
        '
        'teHoraFinEntrega
        '
        Me.teHoraFinEntrega.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.teHoraFinEntrega.Location = New System.Drawing.Point(332, 23)
        Me.teHoraFinEntrega.Name = "teHoraFinEntrega"
        Me.teHoraFinEntrega.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teHoraFinEntrega.Properties.Appearance.Options.UseFont = True
        Me.teHoraFinEntrega.Properties.AutoHeight = False
        Me.teHoraFinEntrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.teHoraFinEntrega.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.teHoraFinEntrega.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.teHoraFinEntrega.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.teHoraFinEntrega.Size = New System.Drawing.Size(66, 23)
        Me.teHoraFinEntrega.TabIndex = 1706
        '
        'teHoraIniEntrega
        '
        Me.teHoraIniEntrega.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.teHoraIniEntrega.Location = New System.Drawing.Point(260, 23)
        Me.teHoraIniEntrega.Name = "teHoraIniEntrega"
        Me.teHoraIniEntrega.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teHoraIniEntrega.Properties.Appearance.Options.UseFont = True
        Me.teHoraIniEntrega.Properties.AutoHeight = False
        Me.teHoraIniEntrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.teHoraIniEntrega.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.teHoraIniEntrega.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.teHoraIniEntrega.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.teHoraIniEntrega.Size = New System.Drawing.Size(66, 23)
        Me.teHoraIniEntrega.TabIndex = 1705
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(260, 7)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl19.TabIndex = 1704
        Me.LabelControl19.Text = "Inicio"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl11.TabIndex = 1351
        Me.LabelControl11.Text = "Vehículo:"
        '
        'slueVehiculo
        '
        Me.slueVehiculo.EditValue = " "
        Me.slueVehiculo.Location = New System.Drawing.Point(3, 23)
        Me.slueVehiculo.Name = "slueVehiculo"
        Me.slueVehiculo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueVehiculo.Properties.Appearance.Options.UseFont = True
        Me.slueVehiculo.Properties.AutoHeight = False
        Me.slueVehiculo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueVehiculo.Properties.NullText = ""
        Me.slueVehiculo.Properties.PopupView = Me.slueVehiculoView
        Me.slueVehiculo.Size = New System.Drawing.Size(90, 23)
        Me.slueVehiculo.TabIndex = 1350
        '
        'slueVehiculoView
        '
        Me.slueVehiculoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueVehiculoView.Name = "slueVehiculoView"
        Me.slueVehiculoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueVehiculoView.OptionsView.ShowGroupPanel = False
        '
        'cmdAceptaVehiculo
        '
        Me.cmdAceptaVehiculo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaVehiculo.Appearance.Options.UseFont = True
        Me.cmdAceptaVehiculo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaVehiculo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaVehiculo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaVehiculo.Location = New System.Drawing.Point(445, 50)
        Me.cmdAceptaVehiculo.Name = "cmdAceptaVehiculo"
        Me.cmdAceptaVehiculo.Size = New System.Drawing.Size(22, 23)
        Me.cmdAceptaVehiculo.TabIndex = 1348
        '
        'GridControl1
        '
        Me.GridControl1.Location = New System.Drawing.Point(0, 78)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(502, 124)
        Me.GridControl1.TabIndex = 1347
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.BandedGridView1.OptionsSelection.MultiSelect = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 75
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Controls.Add(Me.GridControl)
        Me.NavigationPage5.Controls.Add(Me.LabelControl17)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(502, 202)
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.EmbeddedNavigator.TextStringFormat = ""
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.BandedGridView2
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(502, 189)
        Me.GridControl.TabIndex = 1610
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView2})
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.GridControl = Me.GridControl
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsBehavior.Editable = False
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 75
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(0, 189)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(502, 13)
        Me.LabelControl17.TabIndex = 1611
        Me.LabelControl17.Text = "Haga doble click sobre un Registro para Visualizar el Documento"
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(271, 33)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Size = New System.Drawing.Size(173, 23)
        Me.slueUsuario.TabIndex = 1713
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Location = New System.Drawing.Point(271, 14)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(99, 15)
        Me.LabelControl25.TabIndex = 1712
        Me.LabelControl25.Text = "Usuario Encargado"
        '
        'TileNavPane5
        '
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.nbVehiculos)
        Me.TileNavPane5.Buttons.Add(Me.nbIncidencias)
        Me.TileNavPane5.Buttons.Add(Me.nbAdjuntos)
        Me.TileNavPane5.Buttons.Add(Me.nbCaleTransporte)
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(1189, 5)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(502, 23)
        Me.TileNavPane5.TabIndex = 1708
        Me.TileNavPane5.Text = "1"
        '
        'nbVehiculos
        '
        Me.nbVehiculos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbVehiculos.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.nbVehiculos.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbVehiculos.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbVehiculos.Appearance.Options.UseBackColor = True
        Me.nbVehiculos.Appearance.Options.UseFont = True
        Me.nbVehiculos.Appearance.Options.UseForeColor = True
        Me.nbVehiculos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbVehiculos.AppearanceDisabled.Options.UseFont = True
        Me.nbVehiculos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbVehiculos.AppearanceHovered.Options.UseFont = True
        Me.nbVehiculos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbVehiculos.AppearanceSelected.Options.UseFont = True
        Me.nbVehiculos.Caption = "Vehículos"
        Me.nbVehiculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVehiculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVehiculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVehiculos.Name = "nbVehiculos"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbIncidencias.Appearance.Options.UseFont = True
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceHovered.Options.UseFont = True
        Me.nbIncidencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceSelected.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAdjuntos.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.Appearance.Options.UseFont = True
        Me.nbAdjuntos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        Me.nbAdjuntos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceHovered.Options.UseFont = True
        Me.nbAdjuntos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceSelected.Options.UseFont = True
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbCaleTransporte
        '
        Me.nbCaleTransporte.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCaleTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCaleTransporte.Appearance.Options.UseFont = True
        Me.nbCaleTransporte.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCaleTransporte.AppearanceDisabled.Options.UseFont = True
        Me.nbCaleTransporte.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCaleTransporte.AppearanceHovered.Options.UseFont = True
        Me.nbCaleTransporte.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbCaleTransporte.AppearanceSelected.Options.UseFont = True
        Me.nbCaleTransporte.Caption = "Transporte"
        Me.nbCaleTransporte.ImageOptions.SvgImage = CType(resources.GetObject("nbCaleTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCaleTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCaleTransporte.Name = "nbCaleTransporte"
        '
        'lblInfoPersonal
        '
        Me.lblInfoPersonal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoPersonal.Location = New System.Drawing.Point(8, 201)
        Me.lblInfoPersonal.Name = "lblInfoPersonal"
        Me.lblInfoPersonal.Size = New System.Drawing.Size(520, 10)
        Me.lblInfoPersonal.TabIndex = 1706
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(472, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl1.TabIndex = 1352
        Me.LabelControl1.Text = "Nº Evento"
        Me.LabelControl1.Visible = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(8, 14)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl3.TabIndex = 1232
        Me.LabelControl3.Text = "Nº Hoja Ruta"
        '
        'txtDescriEvento
        '
        Me.txtDescriEvento.EditValue = ""
        Me.txtDescriEvento.Location = New System.Drawing.Point(8, 114)
        Me.txtDescriEvento.Name = "txtDescriEvento"
        Me.txtDescriEvento.Properties.AdvancedModeOptions.Label = "Descripción del Evento:"
        Me.txtDescriEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtDescriEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriEvento.Properties.Appearance.Options.UseFont = True
        Me.txtDescriEvento.Size = New System.Drawing.Size(257, 83)
        Me.txtDescriEvento.TabIndex = 5
        Me.txtDescriEvento.Tag = ""
        '
        'txtEvento
        '
        Me.txtEvento.EditValue = ""
        Me.txtEvento.Location = New System.Drawing.Point(8, 58)
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.txtEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Properties.Appearance.Options.UseFont = True
        Me.txtEvento.Size = New System.Drawing.Size(257, 49)
        Me.txtEvento.TabIndex = 4
        Me.txtEvento.Tag = ""
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.SplitContainerControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl5)
        Me.PanelControl3.Controls.Add(Me.PanelAltas)
        Me.PanelControl3.Controls.Add(Me.PanelDatos)
        Me.PanelControl3.Controls.Add(Me.PanelControl7)
        Me.PanelControl3.Controls.Add(Me.LabelControl7)
        Me.PanelControl3.Controls.Add(Me.AccordionControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl15)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1987, 794)
        Me.PanelControl3.TabIndex = 1685
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(207, 307)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.GridTecnicos)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdDocumentos)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1758, 465)
        Me.SplitContainerControl1.SplitterPosition = 198
        Me.SplitContainerControl1.TabIndex = 1687
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(207, 772)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1758, 20)
        Me.LabelControl5.TabIndex = 1746
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.LabelControl65)
        Me.PanelControl7.Controls.Add(Me.cmdMostrarPanelAltas)
        Me.PanelControl7.Controls.Add(Me.cmdOcultarPanelAltas)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(207, 2)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1758, 18)
        Me.PanelControl7.TabIndex = 1685
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl65.Appearance.Options.UseBackColor = True
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl65.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl65.TabIndex = 1394
        '
        'cmdMostrarPanelAltas
        '
        Me.cmdMostrarPanelAltas.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMostrarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMostrarPanelAltas.Location = New System.Drawing.Point(8, 0)
        Me.cmdMostrarPanelAltas.Name = "cmdMostrarPanelAltas"
        Me.cmdMostrarPanelAltas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMostrarPanelAltas.Size = New System.Drawing.Size(22, 16)
        Me.cmdMostrarPanelAltas.TabIndex = 1712
        Me.cmdMostrarPanelAltas.Text = "web"
        Me.cmdMostrarPanelAltas.Visible = False
        '
        'cmdOcultarPanelAltas
        '
        Me.cmdOcultarPanelAltas.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOcultarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOcultarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOcultarPanelAltas.Location = New System.Drawing.Point(8, 0)
        Me.cmdOcultarPanelAltas.Name = "cmdOcultarPanelAltas"
        Me.cmdOcultarPanelAltas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOcultarPanelAltas.Size = New System.Drawing.Size(22, 16)
        Me.cmdOcultarPanelAltas.TabIndex = 1713
        Me.cmdOcultarPanelAltas.Text = "web"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(187, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(20, 790)
        Me.LabelControl7.TabIndex = 1744
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl15.Location = New System.Drawing.Point(1965, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(20, 790)
        Me.LabelControl15.TabIndex = 1747
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Imprimir Hoja de Ruta"
        Me.BarButtonItem1.Id = 0
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Añadir Gastos al Operario"
        Me.BarButtonItem2.Id = 3
        Me.BarButtonItem2.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem1, Me.BarButtonItem2})
        Me.BarManager1.MaxItemId = 4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1987, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 794)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1987, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 794)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1987, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 794)
        '
        'ctlHojaRutaConResumen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ctlHojaRutaConResumen"
        Me.Size = New System.Drawing.Size(1987, 794)
        CType(Me.GridViewPedV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDocumentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIncidencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProxima.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservacionesEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVehiculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumHojaRuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelAltas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAltas.ResumeLayout(False)
        Me.PanelAltas.PerformLayout()
        CType(Me.txtImporteDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTurnos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOperario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionControl1.ResumeLayout(False)
        Me.aceContenedor.ResumeLayout(False)
        Me.aceContenedor.PerformLayout()
        CType(Me.PanelDias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDias.ResumeLayout(False)
        CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstDiaEvento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTecnicoslView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        CType(Me.NavigationFrameHorarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameHorarios.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        Me.NavigationPage3.PerformLayout()
        CType(Me.txtInicioEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCargaAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLlegadaLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTomaCorriente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPruebaSonido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFinEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDuracion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage6.ResumeLayout(False)
        CType(Me.memLogistica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memProducContactos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDireccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TileNavPane7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        Me.NavigationPage2.PerformLayout()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgEntRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteVehiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teHoraFinEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teHoraIniEntrega.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueVehiculo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueVehiculoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
