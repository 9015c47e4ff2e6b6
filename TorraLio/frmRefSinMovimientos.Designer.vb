Partial Class frmRefSinMovimientos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode9 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode10 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode11 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode12 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRefSinMovimientos))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdPresuVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridAlbaranCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdPresuCView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridAlbaranVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedidoVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridPedidoCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdPedidoCView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridPedidoVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridDepositosRBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaCView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridDepositosCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFactuVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridAlquiladosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFactuCView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridFacturaCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdTicketView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridFacturaVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdRegularizacionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridRegularizacionesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdArticulosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdArticulosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewTickets = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridTicketsBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewAlquiladosPro = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewAlmacenes = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewRegSali = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.BandedGridRegSaliBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewAlbaranC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewAlbaranV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewPedidoC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewPedidoV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewDepositosR = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewDepositosC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewAlquilados = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewFacturaC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewFacturaV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridViewRegularizaciones = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdActualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.cmdActuFechaMovi = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEliminar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbOpciones = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.chkLotes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRegula = New DevExpress.XtraEditors.CheckEdit()
        Me.chkFacP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAlbP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedP = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreP = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.chkFacV = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAlbV = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPedV = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPreV = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelFiltrosDirectos = New DevExpress.XtraEditors.PanelControl()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.grdPresuVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPresuCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPedidoVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPedidoCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFactuVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFactuCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTicketView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRegularizacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewTickets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAlquiladosPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAlmacenes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewRegSali, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAlbaranC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAlbaranV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewPedidoC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewPedidoV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewDepositosR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewDepositosC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewAlquilados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewFacturaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewFacturaV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridViewRegularizaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.chkLotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRegula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFacP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFacV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAlbV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPreV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFiltrosDirectos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFiltrosDirectos.SuspendLayout()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPresuVView
        '
        Me.grdPresuVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlbaranCBand})
        Me.grdPresuVView.GridControl = Me.grdAuxiliar
        Me.grdPresuVView.Name = "grdPresuVView"
        Me.grdPresuVView.OptionsView.ShowGroupPanel = False
        Me.grdPresuVView.Tag = "AlbProveedores"
        '
        'BandedGridAlbaranCBand
        '
        Me.BandedGridAlbaranCBand.Caption = "GridBand1"
        Me.BandedGridAlbaranCBand.Name = "BandedGridAlbaranCBand"
        Me.BandedGridAlbaranCBand.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode3.LevelTemplate = Me.grdPresuVView
        GridLevelNode3.RelationName = "PresuV"
        GridLevelNode4.LevelTemplate = Me.grdPresuCView
        GridLevelNode4.RelationName = "PresuC"
        GridLevelNode5.LevelTemplate = Me.grdPedidoVView
        GridLevelNode5.RelationName = "PedidoV"
        GridLevelNode6.LevelTemplate = Me.grdPedidoCView
        GridLevelNode6.RelationName = "PedidoC"
        GridLevelNode7.LevelTemplate = Me.grdAlbaVView
        GridLevelNode7.RelationName = "AlbaV"
        GridLevelNode8.LevelTemplate = Me.grdAlbaCView
        GridLevelNode8.RelationName = "AlbaC"
        GridLevelNode9.LevelTemplate = Me.grdFactuVView
        GridLevelNode9.RelationName = "FactuV"
        GridLevelNode10.LevelTemplate = Me.grdFactuCView
        GridLevelNode10.RelationName = "FactuC"
        GridLevelNode11.LevelTemplate = Me.grdTicketView
        GridLevelNode11.RelationName = "Ticket"
        GridLevelNode12.LevelTemplate = Me.grdRegularizacionesView
        GridLevelNode12.RelationName = "Regularizaciones"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3, GridLevelNode4, GridLevelNode5, GridLevelNode6, GridLevelNode7, GridLevelNode8, GridLevelNode9, GridLevelNode10, GridLevelNode11, GridLevelNode12})
        Me.grdAuxiliar.Location = New System.Drawing.Point(15, 206)
        Me.grdAuxiliar.MainView = Me.grdArticulosView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1754, 460)
        Me.grdAuxiliar.TabIndex = 1602
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPresuCView, Me.grdPedidoVView, Me.grdPedidoCView, Me.grdAlbaVView, Me.grdAlbaCView, Me.grdFactuVView, Me.grdFactuCView, Me.grdTicketView, Me.grdRegularizacionesView, Me.grdArticulosView, Me.BandedGridViewTickets, Me.BandedGridViewAlquiladosPro, Me.BandedGridViewAlmacenes, Me.BandedGridViewRegSali, Me.BandedGridView1, Me.BandedGridView2, Me.BandedGridViewAlbaranC, Me.BandedGridViewAlbaranV, Me.BandedGridViewPedidoC, Me.BandedGridViewPedidoV, Me.BandedGridViewDepositosR, Me.BandedGridViewDepositosC, Me.BandedGridViewAlquilados, Me.BandedGridViewFacturaC, Me.BandedGridViewFacturaV, Me.BandedGridView3, Me.BandedGridViewRegularizaciones, Me.BandedGridView4, Me.grdPresuVView})
        Me.grdAuxiliar.Visible = False
        '
        'grdPresuCView
        '
        Me.grdPresuCView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlbaranVBand})
        Me.grdPresuCView.GridControl = Me.grdAuxiliar
        Me.grdPresuCView.Name = "grdPresuCView"
        Me.grdPresuCView.OptionsView.ShowGroupPanel = False
        Me.grdPresuCView.Tag = "AlbClientes"
        '
        'BandedGridAlbaranVBand
        '
        Me.BandedGridAlbaranVBand.Caption = "GridBand2"
        Me.BandedGridAlbaranVBand.Name = "BandedGridAlbaranVBand"
        Me.BandedGridAlbaranVBand.VisibleIndex = 0
        '
        'grdPedidoVView
        '
        Me.grdPedidoVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridPedidoCBand})
        Me.grdPedidoVView.GridControl = Me.grdAuxiliar
        Me.grdPedidoVView.Name = "grdPedidoVView"
        Me.grdPedidoVView.OptionsView.ShowGroupPanel = False
        Me.grdPedidoVView.Tag = "PedProveedores"
        '
        'BandedGridPedidoCBand
        '
        Me.BandedGridPedidoCBand.Caption = "GridBand3"
        Me.BandedGridPedidoCBand.Name = "BandedGridPedidoCBand"
        Me.BandedGridPedidoCBand.VisibleIndex = 0
        '
        'grdPedidoCView
        '
        Me.grdPedidoCView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridPedidoVBand})
        Me.grdPedidoCView.GridControl = Me.grdAuxiliar
        Me.grdPedidoCView.Name = "grdPedidoCView"
        Me.grdPedidoCView.OptionsView.ShowGroupPanel = False
        Me.grdPedidoCView.Tag = "PedClientes"
        '
        'BandedGridPedidoVBand
        '
        Me.BandedGridPedidoVBand.Caption = "GridBand4"
        Me.BandedGridPedidoVBand.Name = "BandedGridPedidoVBand"
        Me.BandedGridPedidoVBand.VisibleIndex = 0
        '
        'grdAlbaVView
        '
        Me.grdAlbaVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridDepositosRBand})
        Me.grdAlbaVView.GridControl = Me.grdAuxiliar
        Me.grdAlbaVView.Name = "grdAlbaVView"
        Me.grdAlbaVView.OptionsView.ShowGroupPanel = False
        '
        'BandedGridDepositosRBand
        '
        Me.BandedGridDepositosRBand.Caption = "GridBand5"
        Me.BandedGridDepositosRBand.Name = "BandedGridDepositosRBand"
        Me.BandedGridDepositosRBand.VisibleIndex = 0
        '
        'grdAlbaCView
        '
        Me.grdAlbaCView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridDepositosCBand})
        Me.grdAlbaCView.GridControl = Me.grdAuxiliar
        Me.grdAlbaCView.Name = "grdAlbaCView"
        Me.grdAlbaCView.OptionsView.ShowGroupPanel = False
        Me.grdAlbaCView.Tag = "AlbClientes"
        '
        'BandedGridDepositosCBand
        '
        Me.BandedGridDepositosCBand.Caption = "GridBand6"
        Me.BandedGridDepositosCBand.Name = "BandedGridDepositosCBand"
        Me.BandedGridDepositosCBand.VisibleIndex = 0
        '
        'grdFactuVView
        '
        Me.grdFactuVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlquiladosBand})
        Me.grdFactuVView.GridControl = Me.grdAuxiliar
        Me.grdFactuVView.Name = "grdFactuVView"
        Me.grdFactuVView.OptionsView.ShowGroupPanel = False
        Me.grdFactuVView.Tag = "AlbClientes"
        '
        'BandedGridAlquiladosBand
        '
        Me.BandedGridAlquiladosBand.Caption = "GridBand8"
        Me.BandedGridAlquiladosBand.Name = "BandedGridAlquiladosBand"
        Me.BandedGridAlquiladosBand.VisibleIndex = 0
        '
        'grdFactuCView
        '
        Me.grdFactuCView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridFacturaCBand})
        Me.grdFactuCView.GridControl = Me.grdAuxiliar
        Me.grdFactuCView.Name = "grdFactuCView"
        Me.grdFactuCView.OptionsView.ShowGroupPanel = False
        Me.grdFactuCView.Tag = "FacProveedores"
        '
        'BandedGridFacturaCBand
        '
        Me.BandedGridFacturaCBand.Caption = "GridBand10"
        Me.BandedGridFacturaCBand.Name = "BandedGridFacturaCBand"
        Me.BandedGridFacturaCBand.VisibleIndex = 0
        '
        'grdTicketView
        '
        Me.grdTicketView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridFacturaVBand})
        Me.grdTicketView.GridControl = Me.grdAuxiliar
        Me.grdTicketView.Name = "grdTicketView"
        Me.grdTicketView.OptionsView.ShowGroupPanel = False
        Me.grdTicketView.Tag = "FacClientes"
        '
        'BandedGridFacturaVBand
        '
        Me.BandedGridFacturaVBand.Caption = "GridBand11"
        Me.BandedGridFacturaVBand.Name = "BandedGridFacturaVBand"
        Me.BandedGridFacturaVBand.VisibleIndex = 0
        '
        'grdRegularizacionesView
        '
        Me.grdRegularizacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridRegularizacionesBand})
        Me.grdRegularizacionesView.GridControl = Me.grdAuxiliar
        Me.grdRegularizacionesView.Name = "grdRegularizacionesView"
        Me.grdRegularizacionesView.OptionsView.ShowGroupPanel = False
        '
        'BandedGridRegularizacionesBand
        '
        Me.BandedGridRegularizacionesBand.Caption = "GridBand1"
        Me.BandedGridRegularizacionesBand.Name = "BandedGridRegularizacionesBand"
        Me.BandedGridRegularizacionesBand.VisibleIndex = 0
        '
        'grdArticulosView
        '
        Me.grdArticulosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdArticulosBand})
        Me.grdArticulosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdArticulosView.GridControl = Me.grdAuxiliar
        Me.grdArticulosView.Name = "grdArticulosView"
        Me.grdArticulosView.OptionsFind.FindDelay = 100
        Me.grdArticulosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdArticulosView.OptionsSelection.MultiSelect = True
        Me.grdArticulosView.OptionsView.ShowGroupPanel = False
        '
        'grdArticulosBand
        '
        Me.grdArticulosBand.Name = "grdArticulosBand"
        Me.grdArticulosBand.VisibleIndex = 0
        Me.grdArticulosBand.Width = 75
        '
        'BandedGridViewTickets
        '
        Me.BandedGridViewTickets.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridTicketsBand})
        Me.BandedGridViewTickets.GridControl = Me.grdAuxiliar
        Me.BandedGridViewTickets.Name = "BandedGridViewTickets"
        Me.BandedGridViewTickets.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewTickets.Tag = "TPV"
        '
        'BandedGridTicketsBand
        '
        Me.BandedGridTicketsBand.Caption = "GridBand12"
        Me.BandedGridTicketsBand.Name = "BandedGridTicketsBand"
        Me.BandedGridTicketsBand.VisibleIndex = 0
        '
        'BandedGridViewAlquiladosPro
        '
        Me.BandedGridViewAlquiladosPro.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridViewAlquiladosPro.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlquiladosPro.Name = "BandedGridViewAlquiladosPro"
        Me.BandedGridViewAlquiladosPro.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlquiladosPro.Tag = "AlbProveedores"
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'BandedGridViewAlmacenes
        '
        Me.BandedGridViewAlmacenes.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7})
        Me.BandedGridViewAlmacenes.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlmacenes.Name = "BandedGridViewAlmacenes"
        '
        'GridBand7
        '
        Me.GridBand7.Caption = "GridBand7"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.VisibleIndex = 0
        '
        'BandedGridViewRegSali
        '
        Me.BandedGridViewRegSali.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridRegSaliBand})
        Me.BandedGridViewRegSali.GridControl = Me.grdAuxiliar
        Me.BandedGridViewRegSali.Name = "BandedGridViewRegSali"
        '
        'BandedGridRegSaliBand
        '
        Me.BandedGridRegSaliBand.Caption = "GridBand2"
        Me.BandedGridRegSaliBand.Name = "BandedGridRegSaliBand"
        Me.BandedGridRegSaliBand.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.BandedGridView1.GridControl = Me.grdAuxiliar
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "GridBand7"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.BandedGridView2.GridControl = Me.grdAuxiliar
        Me.BandedGridView2.Name = "BandedGridView2"
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "GridBand2"
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        '
        'BandedGridViewAlbaranC
        '
        Me.BandedGridViewAlbaranC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6})
        Me.BandedGridViewAlbaranC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlbaranC.Name = "BandedGridViewAlbaranC"
        Me.BandedGridViewAlbaranC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlbaranC.Tag = "AlbProveedores"
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "GridBand1"
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 0
        '
        'BandedGridViewAlbaranV
        '
        Me.BandedGridViewAlbaranV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.BandedGridViewAlbaranV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlbaranV.Name = "BandedGridViewAlbaranV"
        Me.BandedGridViewAlbaranV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlbaranV.Tag = "AlbClientes"
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "GridBand2"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'BandedGridViewPedidoC
        '
        Me.BandedGridViewPedidoC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.BandedGridViewPedidoC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewPedidoC.Name = "BandedGridViewPedidoC"
        Me.BandedGridViewPedidoC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewPedidoC.Tag = "PedProveedores"
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "GridBand3"
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.VisibleIndex = 0
        '
        'BandedGridViewPedidoV
        '
        Me.BandedGridViewPedidoV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand10})
        Me.BandedGridViewPedidoV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewPedidoV.Name = "BandedGridViewPedidoV"
        Me.BandedGridViewPedidoV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewPedidoV.Tag = "PedClientes"
        '
        'GridBand10
        '
        Me.GridBand10.Caption = "GridBand4"
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.VisibleIndex = 0
        '
        'BandedGridViewDepositosR
        '
        Me.BandedGridViewDepositosR.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11})
        Me.BandedGridViewDepositosR.GridControl = Me.grdAuxiliar
        Me.BandedGridViewDepositosR.Name = "BandedGridViewDepositosR"
        Me.BandedGridViewDepositosR.OptionsView.ShowGroupPanel = False
        '
        'GridBand11
        '
        Me.GridBand11.Caption = "GridBand5"
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.VisibleIndex = 0
        '
        'BandedGridViewDepositosC
        '
        Me.BandedGridViewDepositosC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.BandedGridViewDepositosC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewDepositosC.Name = "BandedGridViewDepositosC"
        Me.BandedGridViewDepositosC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewDepositosC.Tag = "AlbClientes"
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "GridBand6"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'BandedGridViewAlquilados
        '
        Me.BandedGridViewAlquilados.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13})
        Me.BandedGridViewAlquilados.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlquilados.Name = "BandedGridViewAlquilados"
        Me.BandedGridViewAlquilados.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlquilados.Tag = "AlbClientes"
        '
        'GridBand13
        '
        Me.GridBand13.Caption = "GridBand8"
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.VisibleIndex = 0
        '
        'BandedGridViewFacturaC
        '
        Me.BandedGridViewFacturaC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand14})
        Me.BandedGridViewFacturaC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewFacturaC.Name = "BandedGridViewFacturaC"
        Me.BandedGridViewFacturaC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewFacturaC.Tag = "FacProveedores"
        '
        'GridBand14
        '
        Me.GridBand14.Caption = "GridBand10"
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.VisibleIndex = 0
        '
        'BandedGridViewFacturaV
        '
        Me.BandedGridViewFacturaV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand15})
        Me.BandedGridViewFacturaV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewFacturaV.Name = "BandedGridViewFacturaV"
        Me.BandedGridViewFacturaV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewFacturaV.Tag = "FacClientes"
        '
        'GridBand15
        '
        Me.GridBand15.Caption = "GridBand11"
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.VisibleIndex = 0
        '
        'BandedGridView3
        '
        Me.BandedGridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand16})
        Me.BandedGridView3.GridControl = Me.grdAuxiliar
        Me.BandedGridView3.Name = "BandedGridView3"
        Me.BandedGridView3.OptionsView.ShowGroupPanel = False
        Me.BandedGridView3.Tag = "TPV"
        '
        'GridBand16
        '
        Me.GridBand16.Caption = "GridBand12"
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.VisibleIndex = 0
        '
        'BandedGridViewRegularizaciones
        '
        Me.BandedGridViewRegularizaciones.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand17})
        Me.BandedGridViewRegularizaciones.GridControl = Me.grdAuxiliar
        Me.BandedGridViewRegularizaciones.Name = "BandedGridViewRegularizaciones"
        Me.BandedGridViewRegularizaciones.OptionsView.ShowGroupPanel = False
        '
        'GridBand17
        '
        Me.GridBand17.Caption = "GridBand1"
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.VisibleIndex = 0
        '
        'BandedGridView4
        '
        Me.BandedGridView4.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.BandedGridView4.GridControl = Me.grdAuxiliar
        Me.BandedGridView4.Name = "BandedGridView4"
        Me.BandedGridView4.OptionsView.ShowGroupPanel = False
        Me.BandedGridView4.Tag = "AlbProveedores"
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "GridBand1"
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.cmdActualizar)
        Me.PanelBuscar.Controls.Add(Me.dtFechaAlta)
        Me.PanelBuscar.Controls.Add(Me.cmdActuFechaMovi)
        Me.PanelBuscar.Controls.Add(Me.dtFecha)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(15, 90)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1754, 36)
        Me.PanelBuscar.TabIndex = 1606
        '
        'cmdActualizar
        '
        Me.cmdActualizar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActualizar.Appearance.Options.UseFont = True
        Me.cmdActualizar.ImageOptions.SvgImage = CType(resources.GetObject("cmdActualizar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActualizar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActualizar.Location = New System.Drawing.Point(679, 0)
        Me.cmdActualizar.Name = "cmdActualizar"
        Me.cmdActualizar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActualizar.Size = New System.Drawing.Size(24, 36)
        Me.cmdActualizar.TabIndex = 1612
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.EnterMoveNextControl = True
        Me.dtFechaAlta.Location = New System.Drawing.Point(392, 0)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.AdvancedModeOptions.Label = " Ocultar Referencias con Fecha de Alta Menor a:"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAlta.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAlta.Size = New System.Drawing.Size(284, 36)
        Me.dtFechaAlta.TabIndex = 1611
        Me.dtFechaAlta.Tag = "fecFecha"
        Me.dtFechaAlta.ToolTipTitle = "Fecha Documento"
        '
        'cmdActuFechaMovi
        '
        Me.cmdActuFechaMovi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuFechaMovi.Appearance.Options.UseFont = True
        Me.cmdActuFechaMovi.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuFechaMovi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuFechaMovi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuFechaMovi.Location = New System.Drawing.Point(270, 0)
        Me.cmdActuFechaMovi.Name = "cmdActuFechaMovi"
        Me.cmdActuFechaMovi.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuFechaMovi.Size = New System.Drawing.Size(24, 36)
        Me.cmdActuFechaMovi.TabIndex = 1613
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(0, 0)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Referencias SIN Movimientos a partir del :"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(265, 36)
        Me.dtFecha.TabIndex = 1609
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.EnterMoveNextControl = True
        Me.slueRef.Location = New System.Drawing.Point(437, 2)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.NullText = ""
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRef.Size = New System.Drawing.Size(172, 36)
        Me.slueRef.TabIndex = 1614
        Me.slueRef.Tag = ""
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbEliminar)
        Me.tnpBarra.Buttons.Add(Me.nbOpciones)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(530, 7)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(798, 36)
        Me.tnpBarra.TabIndex = 1607
        '
        'nbEliminar
        '
        Me.nbEliminar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbEliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.Appearance.Options.UseFont = True
        Me.nbEliminar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceDisabled.Options.UseFont = True
        Me.nbEliminar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceHovered.Options.UseFont = True
        Me.nbEliminar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceSelected.Options.UseFont = True
        Me.nbEliminar.Caption = "Eliminar Referencias "
        Me.nbEliminar.ImageOptions.SvgImage = CType(resources.GetObject("nbEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEliminar.Name = "nbEliminar"
        Me.nbEliminar.Visible = False
        '
        'nbOpciones
        '
        Me.nbOpciones.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbOpciones.Appearance.Options.UseFont = True
        Me.nbOpciones.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbOpciones.AppearanceDisabled.Options.UseFont = True
        Me.nbOpciones.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbOpciones.AppearanceHovered.Options.UseFont = True
        Me.nbOpciones.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbOpciones.AppearanceSelected.Options.UseFont = True
        Me.nbOpciones.Caption = "SELECCIÓN DIRECTA SIN COMPROBAR MOVIMIENTOS:"
        Me.nbOpciones.ImageOptions.SvgImage = CType(resources.GetObject("nbOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbOpciones.Name = "nbOpciones"
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkLotes)
        Me.PanelControl1.Controls.Add(Me.chkRegula)
        Me.PanelControl1.Controls.Add(Me.chkFacP)
        Me.PanelControl1.Controls.Add(Me.chkAlbP)
        Me.PanelControl1.Controls.Add(Me.chkPedP)
        Me.PanelControl1.Controls.Add(Me.chkPreP)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.chkFacV)
        Me.PanelControl1.Controls.Add(Me.chkAlbV)
        Me.PanelControl1.Controls.Add(Me.chkPedV)
        Me.PanelControl1.Controls.Add(Me.chkPreV)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1754, 40)
        Me.PanelControl1.TabIndex = 1608
        '
        'chkLotes
        '
        Me.chkLotes.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkLotes.EditValue = True
        Me.chkLotes.EnterMoveNextControl = True
        Me.chkLotes.Location = New System.Drawing.Point(1102, 0)
        Me.chkLotes.Name = "chkLotes"
        Me.chkLotes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLotes.Properties.Appearance.Options.UseFont = True
        Me.chkLotes.Properties.Caption = "Lotes"
        Me.chkLotes.Size = New System.Drawing.Size(63, 40)
        Me.chkLotes.TabIndex = 1620
        Me.chkLotes.Tag = ""
        '
        'chkRegula
        '
        Me.chkRegula.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkRegula.EditValue = True
        Me.chkRegula.EnterMoveNextControl = True
        Me.chkRegula.Location = New System.Drawing.Point(1545, 0)
        Me.chkRegula.Name = "chkRegula"
        Me.chkRegula.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRegula.Properties.Appearance.Options.UseFont = True
        Me.chkRegula.Properties.Caption = "Movimientos de Regularización"
        Me.chkRegula.Size = New System.Drawing.Size(209, 40)
        Me.chkRegula.TabIndex = 1619
        Me.chkRegula.Tag = ""
        '
        'chkFacP
        '
        Me.chkFacP.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFacP.EditValue = True
        Me.chkFacP.EnterMoveNextControl = True
        Me.chkFacP.Location = New System.Drawing.Point(1023, 0)
        Me.chkFacP.Name = "chkFacP"
        Me.chkFacP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFacP.Properties.Appearance.Options.UseFont = True
        Me.chkFacP.Properties.Caption = "Facturas"
        Me.chkFacP.Size = New System.Drawing.Size(79, 40)
        Me.chkFacP.TabIndex = 1618
        Me.chkFacP.Tag = ""
        '
        'chkAlbP
        '
        Me.chkAlbP.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkAlbP.EditValue = True
        Me.chkAlbP.EnterMoveNextControl = True
        Me.chkAlbP.Location = New System.Drawing.Point(935, 0)
        Me.chkAlbP.Name = "chkAlbP"
        Me.chkAlbP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbP.Properties.Appearance.Options.UseFont = True
        Me.chkAlbP.Properties.Caption = "Albaranes"
        Me.chkAlbP.Size = New System.Drawing.Size(88, 40)
        Me.chkAlbP.TabIndex = 1617
        Me.chkAlbP.Tag = ""
        '
        'chkPedP
        '
        Me.chkPedP.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPedP.EditValue = True
        Me.chkPedP.EnterMoveNextControl = True
        Me.chkPedP.Location = New System.Drawing.Point(858, 0)
        Me.chkPedP.Name = "chkPedP"
        Me.chkPedP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedP.Properties.Appearance.Options.UseFont = True
        Me.chkPedP.Properties.Caption = "Pedidos"
        Me.chkPedP.Size = New System.Drawing.Size(77, 40)
        Me.chkPedP.TabIndex = 1616
        Me.chkPedP.Tag = ""
        '
        'chkPreP
        '
        Me.chkPreP.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPreP.EditValue = True
        Me.chkPreP.EnterMoveNextControl = True
        Me.chkPreP.Location = New System.Drawing.Point(753, 0)
        Me.chkPreP.Name = "chkPreP"
        Me.chkPreP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreP.Properties.Appearance.Options.UseFont = True
        Me.chkPreP.Properties.Caption = "Presupuestos"
        Me.chkPreP.Size = New System.Drawing.Size(105, 40)
        Me.chkPreP.TabIndex = 1615
        Me.chkPreP.Tag = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(539, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(214, 40)
        Me.LabelControl3.TabIndex = 1614
        Me.LabelControl3.Text = "Buscar en Documentos de Proveedores:"
        '
        'chkFacV
        '
        Me.chkFacV.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFacV.EditValue = True
        Me.chkFacV.EnterMoveNextControl = True
        Me.chkFacV.Location = New System.Drawing.Point(456, 0)
        Me.chkFacV.Name = "chkFacV"
        Me.chkFacV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFacV.Properties.Appearance.Options.UseFont = True
        Me.chkFacV.Properties.Caption = "Facturas"
        Me.chkFacV.Size = New System.Drawing.Size(83, 40)
        Me.chkFacV.TabIndex = 1612
        Me.chkFacV.Tag = ""
        '
        'chkAlbV
        '
        Me.chkAlbV.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkAlbV.EditValue = True
        Me.chkAlbV.EnterMoveNextControl = True
        Me.chkAlbV.Location = New System.Drawing.Point(370, 0)
        Me.chkAlbV.Name = "chkAlbV"
        Me.chkAlbV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlbV.Properties.Appearance.Options.UseFont = True
        Me.chkAlbV.Properties.Caption = "Albaranes"
        Me.chkAlbV.Size = New System.Drawing.Size(86, 40)
        Me.chkAlbV.TabIndex = 1611
        Me.chkAlbV.Tag = ""
        '
        'chkPedV
        '
        Me.chkPedV.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPedV.EditValue = True
        Me.chkPedV.EnterMoveNextControl = True
        Me.chkPedV.Location = New System.Drawing.Point(294, 0)
        Me.chkPedV.Name = "chkPedV"
        Me.chkPedV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedV.Properties.Appearance.Options.UseFont = True
        Me.chkPedV.Properties.Caption = "Pedidos"
        Me.chkPedV.Size = New System.Drawing.Size(76, 40)
        Me.chkPedV.TabIndex = 1610
        Me.chkPedV.Tag = ""
        '
        'chkPreV
        '
        Me.chkPreV.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkPreV.EditValue = True
        Me.chkPreV.EnterMoveNextControl = True
        Me.chkPreV.Location = New System.Drawing.Point(191, 0)
        Me.chkPreV.Name = "chkPreV"
        Me.chkPreV.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreV.Properties.Appearance.Options.UseFont = True
        Me.chkPreV.Properties.Caption = "Presupuestos"
        Me.chkPreV.Size = New System.Drawing.Size(103, 40)
        Me.chkPreV.TabIndex = 1609
        Me.chkPreV.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(191, 40)
        Me.LabelControl4.TabIndex = 1608
        Me.LabelControl4.Text = "Buscar en Documentos de Clientes:"
        '
        'PanelFiltrosDirectos
        '
        Me.PanelFiltrosDirectos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFiltrosDirectos.Controls.Add(Me.slueSubFamilias)
        Me.PanelFiltrosDirectos.Controls.Add(Me.slueFamilias)
        Me.PanelFiltrosDirectos.Controls.Add(Me.slueRef)
        Me.PanelFiltrosDirectos.Controls.Add(Me.LabelControl8)
        Me.PanelFiltrosDirectos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFiltrosDirectos.Location = New System.Drawing.Point(15, 126)
        Me.PanelFiltrosDirectos.Name = "PanelFiltrosDirectos"
        Me.PanelFiltrosDirectos.Size = New System.Drawing.Size(1754, 40)
        Me.PanelFiltrosDirectos.TabIndex = 1609
        Me.PanelFiltrosDirectos.Visible = False
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(783, 2)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueSubFamilias.Properties.AdvancedModeOptions.Label = "SubFamilia:"
        Me.slueSubFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSubFamilias.Size = New System.Drawing.Size(167, 36)
        Me.slueSubFamilias.TabIndex = 1611
        Me.slueSubFamilias.Tag = "strCodSubFamilia"
        Me.slueSubFamilias.ToolTipTitle = "Código Sub Familia"
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(610, 2)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AccessibleName = "TEXTO"
        Me.slueFamilias.Properties.AdvancedModeOptions.Label = "Familia:"
        Me.slueFamilias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFamilias.Properties.Appearance.Options.UseFont = True
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFamilias.Size = New System.Drawing.Size(172, 36)
        Me.slueFamilias.TabIndex = 1610
        Me.slueFamilias.Tag = "strCodFamilia"
        Me.slueFamilias.ToolTipTitle = "Código Familia"
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(2, 11)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(353, 20)
        Me.LabelControl8.TabIndex = 1619
        Me.LabelControl8.Text = "SELECCIÓN DIRECTA SIN COMPROBAR MOVIMIENTOS:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(15, 666)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1754, 15)
        Me.LabelControl9.TabIndex = 1752
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl10.Appearance.Options.UseBackColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 50)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(15, 631)
        Me.LabelControl10.TabIndex = 1750
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl11.Location = New System.Drawing.Point(1769, 50)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(15, 631)
        Me.LabelControl11.TabIndex = 1751
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl17)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Controls.Add(Me.tnpBarra)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1784, 50)
        Me.PanelControl2.TabIndex = 1749
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(36, 7)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(232, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "ELIMINAR REFERENCIAS"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1784, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(1784, 1)
        Me.LabelControl12.TabIndex = 1698
        Me.LabelControl12.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(15, 166)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1754, 40)
        Me.PanelControl3.TabIndex = 1753
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAuxiliar
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdAuxiliar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(185, 24)
        Me.scBuscar.TabIndex = 2487
        '
        'frmRefSinMovimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1784, 681)
        Me.Controls.Add(Me.grdAuxiliar)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelFiltrosDirectos)
        Me.Controls.Add(Me.PanelBuscar)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.PanelControl2)
        Me.Name = "frmRefSinMovimientos"
        Me.Text = "ELIMINAR REFERENCIAS"
        CType(Me.grdPresuVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPresuCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPedidoVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPedidoCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFactuVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFactuCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTicketView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRegularizacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewTickets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAlquiladosPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAlmacenes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewRegSali, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAlbaranC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAlbaranV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewPedidoC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewPedidoV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewDepositosR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewDepositosC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewAlquilados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewFacturaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewFacturaV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridViewRegularizaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.chkLotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAlbV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPreV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFiltrosDirectos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFiltrosDirectos.ResumeLayout(False)
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
