Partial Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode9 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode10 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode11 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlMovimientos))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem30 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem31 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAsientosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAsientosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridFacturasBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridFacturasViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.GridAgrupacionesBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridAgrupacionesViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridVtosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridRemesaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridRemesaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridCajaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridCajaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridTalonViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridTalonBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridVtosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdSoloPend = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdIncluirVinculos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpDocProve = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacC = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpDocCliente = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPreV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPedV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAlbV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFacV = New DevExpress.XtraBars.Navigation.NavButton()
        Me.lblCli = New DevExpress.XtraEditors.LabelControl()
        Me.lblPro = New DevExpress.XtraEditors.LabelControl()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.BandedGridView2.DetailHeight = 500
        Me.BandedGridView2.GridControl = Me.GridControl
        Me.BandedGridView2.Name = "BandedGridView2"
        Me.BandedGridView2.OptionsBehavior.Editable = False
        Me.BandedGridView2.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "GridBand2"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        Me.GridBand2.Width = 75
        '
        'GridControl
        '
        Me.GridControl.AccessibleDescription = "NOBLOQUEAR"
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.BandedGridView2
        GridLevelNode2.LevelTemplate = Me.BandedGridView3
        GridLevelNode3.LevelTemplate = Me.BandedGridView4
        GridLevelNode4.LevelTemplate = Me.BandedGridView5
        GridLevelNode4.RelationName = "Level5"
        GridLevelNode3.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode4})
        GridLevelNode3.RelationName = "Level4"
        GridLevelNode2.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode3})
        GridLevelNode2.RelationName = "Level3"
        GridLevelNode5.LevelTemplate = Me.BandedGridView6
        GridLevelNode5.RelationName = "Level6"
        GridLevelNode6.LevelTemplate = Me.BandedGridView7
        GridLevelNode7.LevelTemplate = Me.BandedGridView8
        GridLevelNode7.RelationName = "Level8"
        GridLevelNode6.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode7})
        GridLevelNode6.RelationName = "Level7"
        GridLevelNode1.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2, GridLevelNode5, GridLevelNode6})
        GridLevelNode1.RelationName = "Level2"
        GridLevelNode8.LevelTemplate = Me.BandedGridView9
        GridLevelNode8.RelationName = "Level9"
        GridLevelNode9.LevelTemplate = Me.BandedGridView10
        GridLevelNode10.LevelTemplate = Me.BandedGridView11
        GridLevelNode10.RelationName = "Level11"
        GridLevelNode9.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode10})
        GridLevelNode9.RelationName = "Level10"
        GridLevelNode11.LevelTemplate = Me.BandedGridView12
        GridLevelNode11.RelationName = "Level12"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode8, GridLevelNode9, GridLevelNode11})
        Me.GridControl.Location = New System.Drawing.Point(0, 40)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1820, 385)
        Me.GridControl.TabIndex = 1721
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView9, Me.BandedGridView10, Me.BandedGridView11, Me.BandedGridView12, Me.BandedGridView1, Me.BandedGridView3, Me.BandedGridView4, Me.BandedGridView5, Me.BandedGridView6, Me.BandedGridView7, Me.BandedGridView8, Me.BandedGridView2})
        Me.GridControl.Visible = False
        '
        'BandedGridView9
        '
        Me.BandedGridView9.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.BandedGridView9.DetailHeight = 500
        Me.BandedGridView9.GridControl = Me.GridControl
        Me.BandedGridView9.Name = "BandedGridView9"
        Me.BandedGridView9.OptionsBehavior.Editable = False
        Me.BandedGridView9.OptionsView.ShowGroupPanel = False
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "GridBand9"
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.VisibleIndex = 0
        '
        'BandedGridView10
        '
        Me.BandedGridView10.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand10})
        Me.BandedGridView10.DetailHeight = 500
        Me.BandedGridView10.GridControl = Me.GridControl
        Me.BandedGridView10.Name = "BandedGridView10"
        Me.BandedGridView10.OptionsBehavior.Editable = False
        Me.BandedGridView10.OptionsView.ShowGroupPanel = False
        '
        'GridBand10
        '
        Me.GridBand10.Caption = "GridBand10"
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.VisibleIndex = 0
        '
        'BandedGridView11
        '
        Me.BandedGridView11.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11})
        Me.BandedGridView11.DetailHeight = 500
        Me.BandedGridView11.GridControl = Me.GridControl
        Me.BandedGridView11.Name = "BandedGridView11"
        Me.BandedGridView11.OptionsBehavior.Editable = False
        Me.BandedGridView11.OptionsView.ShowGroupPanel = False
        '
        'GridBand11
        '
        Me.GridBand11.Caption = "GridBand11"
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.VisibleIndex = 0
        '
        'BandedGridView12
        '
        Me.BandedGridView12.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.BandedGridView12.DetailHeight = 500
        Me.BandedGridView12.GridControl = Me.GridControl
        Me.BandedGridView12.Name = "BandedGridView12"
        Me.BandedGridView12.OptionsBehavior.Editable = False
        Me.BandedGridView12.OptionsView.ShowGroupPanel = False
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "GridBand12"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.DetailHeight = 800
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.Advanced
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        Me.BandedGridView1.OptionsView.ShowViewCaption = True
        Me.BandedGridView1.ViewCaption = "..."
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 75
        '
        'BandedGridView3
        '
        Me.BandedGridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.BandedGridView3.DetailHeight = 500
        Me.BandedGridView3.GridControl = Me.GridControl
        Me.BandedGridView3.Name = "BandedGridView3"
        Me.BandedGridView3.OptionsBehavior.Editable = False
        Me.BandedGridView3.OptionsView.ShowGroupPanel = False
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "GridBand5"
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'BandedGridView4
        '
        Me.BandedGridView4.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6})
        Me.BandedGridView4.DetailHeight = 500
        Me.BandedGridView4.GridControl = Me.GridControl
        Me.BandedGridView4.Name = "BandedGridView4"
        Me.BandedGridView4.OptionsBehavior.Editable = False
        Me.BandedGridView4.OptionsView.ShowGroupPanel = False
        '
        'GridBand6
        '
        Me.GridBand6.Caption = "GridBand6"
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 0
        '
        'BandedGridView5
        '
        Me.BandedGridView5.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7})
        Me.BandedGridView5.DetailHeight = 500
        Me.BandedGridView5.GridControl = Me.GridControl
        Me.BandedGridView5.Name = "BandedGridView5"
        Me.BandedGridView5.OptionsBehavior.Editable = False
        Me.BandedGridView5.OptionsView.ShowGroupPanel = False
        '
        'GridBand7
        '
        Me.GridBand7.Caption = "GridBand7"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.VisibleIndex = 0
        '
        'BandedGridView6
        '
        Me.BandedGridView6.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.BandedGridView6.DetailHeight = 500
        Me.BandedGridView6.GridControl = Me.GridControl
        Me.BandedGridView6.Name = "BandedGridView6"
        Me.BandedGridView6.OptionsBehavior.Editable = False
        Me.BandedGridView6.OptionsView.ShowGroupPanel = False
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "GridBand4"
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        '
        'BandedGridView7
        '
        Me.BandedGridView7.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.BandedGridView7.DetailHeight = 500
        Me.BandedGridView7.GridControl = Me.GridControl
        Me.BandedGridView7.Name = "BandedGridView7"
        Me.BandedGridView7.OptionsBehavior.Editable = False
        Me.BandedGridView7.OptionsView.ShowGroupPanel = False
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "GridBand3"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        Me.GridBand3.Width = 150
        '
        'BandedGridView8
        '
        Me.BandedGridView8.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.BandedGridView8.DetailHeight = 500
        Me.BandedGridView8.GridControl = Me.GridControl
        Me.BandedGridView8.Name = "BandedGridView8"
        Me.BandedGridView8.OptionsBehavior.Editable = False
        Me.BandedGridView8.OptionsView.ShowGroupPanel = False
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "GridBand8"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'GridAsientosViewT
        '
        Me.GridAsientosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAsientosBandT})
        Me.GridAsientosViewT.Name = "GridAsientosViewT"
        Me.GridAsientosViewT.OptionsBehavior.Editable = False
        Me.GridAsientosViewT.OptionsView.ShowGroupPanel = False
        '
        'GridAsientosBandT
        '
        Me.GridAsientosBandT.Name = "GridAsientosBandT"
        Me.GridAsientosBandT.VisibleIndex = 0
        '
        'GridFacturasBandT
        '
        Me.GridFacturasBandT.Name = "GridFacturasBandT"
        Me.GridFacturasBandT.VisibleIndex = 0
        Me.GridFacturasBandT.Width = 75
        '
        'GridFacturasViewT
        '
        Me.GridFacturasViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridFacturasBandT})
        Me.GridFacturasViewT.Name = "GridFacturasViewT"
        Me.GridFacturasViewT.OptionsBehavior.Editable = False
        Me.GridFacturasViewT.OptionsView.ShowGroupPanel = False
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'GridAgrupacionesBandT
        '
        Me.GridAgrupacionesBandT.Name = "GridAgrupacionesBandT"
        Me.GridAgrupacionesBandT.VisibleIndex = 0
        '
        'GridAgrupacionesViewT
        '
        Me.GridAgrupacionesViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAgrupacionesBandT})
        Me.GridAgrupacionesViewT.Name = "GridAgrupacionesViewT"
        Me.GridAgrupacionesViewT.OptionsBehavior.Editable = False
        Me.GridAgrupacionesViewT.OptionsView.ShowGroupPanel = False
        '
        'GridVtosBandT
        '
        Me.GridVtosBandT.AppearanceHeader.Options.UseFont = True
        Me.GridVtosBandT.Name = "GridVtosBandT"
        Me.GridVtosBandT.VisibleIndex = 0
        Me.GridVtosBandT.Width = 75
        '
        'GridRemesaViewT
        '
        Me.GridRemesaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridRemesaBandT})
        Me.GridRemesaViewT.Name = "GridRemesaViewT"
        Me.GridRemesaViewT.OptionsBehavior.Editable = False
        Me.GridRemesaViewT.OptionsView.ShowGroupPanel = False
        '
        'GridRemesaBandT
        '
        Me.GridRemesaBandT.Name = "GridRemesaBandT"
        Me.GridRemesaBandT.VisibleIndex = 0
        '
        'GridCajaViewT
        '
        Me.GridCajaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridCajaBandT})
        Me.GridCajaViewT.Name = "GridCajaViewT"
        Me.GridCajaViewT.OptionsBehavior.Editable = False
        Me.GridCajaViewT.OptionsView.ShowGroupPanel = False
        '
        'GridCajaBandT
        '
        Me.GridCajaBandT.Name = "GridCajaBandT"
        Me.GridCajaBandT.VisibleIndex = 0
        '
        'GridTalonViewT
        '
        Me.GridTalonViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridTalonBandT})
        Me.GridTalonViewT.Name = "GridTalonViewT"
        Me.GridTalonViewT.OptionsBehavior.Editable = False
        Me.GridTalonViewT.OptionsView.ShowGroupPanel = False
        '
        'GridTalonBandT
        '
        Me.GridTalonBandT.Name = "GridTalonBandT"
        Me.GridTalonBandT.VisibleIndex = 0
        '
        'GridVtosViewT
        '
        Me.GridVtosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridVtosBandT})
        Me.GridVtosViewT.Name = "GridVtosViewT"
        Me.GridVtosViewT.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsBehavior.Editable = False
        Me.GridVtosViewT.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.AllowExcelFormat = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsClipboard.CopyColumnHeaders = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridVtosViewT.OptionsFind.FindDelay = 100
        Me.GridVtosViewT.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridVtosViewT.OptionsView.ColumnAutoWidth = False
        Me.GridVtosViewT.OptionsView.ShowGroupPanel = False
        '
        'PanelControl10
        '
        Me.PanelControl10.AccessibleName = "COLORSKIN"
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.scBuscar)
        Me.PanelControl10.Controls.Add(Me.TileNavPane1)
        Me.PanelControl10.Controls.Add(Me.tnpDocProve)
        Me.PanelControl10.Controls.Add(Me.tnpDocCliente)
        Me.PanelControl10.Controls.Add(Me.lblCli)
        Me.PanelControl10.Controls.Add(Me.lblPro)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1820, 40)
        Me.PanelControl10.TabIndex = 2285
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Activar Filtros"
        ToolTipItem25.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem25)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip7.Items.Add(ToolTipItem25)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem26.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem26.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem26.Text = "Exportar a Excel"
        ToolTipItem26.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem26)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip8.Items.Add(ToolTipItem26)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Guardar Rejilla"
        ToolTipItem27.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem27)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip9.Items.Add(ToolTipItem27)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem28.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip10.Items.Add(ToolTipTitleItem28)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip10.Items.Add(ToolTipItem28)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem29.Text = "Agrupar Celdas"
        ToolTipItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem29.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem29)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem30)
        SuperToolTip11.Items.Add(ToolTipItem29)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem30.Text = "Quitar Filtros"
        ToolTipItem30.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem30.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem30)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem31)
        SuperToolTip12.Items.Add(ToolTipItem30)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Inplace
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2486
        Me.scBuscar.Visible = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = ""
        Me.TileNavPane1.Buttons.Add(Me.cmdSoloPend)
        Me.TileNavPane1.Buttons.Add(Me.cmdIncluirVinculos)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1226, 15)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(456, 26)
        Me.TileNavPane1.TabIndex = 2475
        Me.TileNavPane1.Text = "1"
        '
        'cmdSoloPend
        '
        Me.cmdSoloPend.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdSoloPend.Caption = "Mostrar Sólo Pendientes"
        Me.cmdSoloPend.ImageOptions.SvgImage = CType(resources.GetObject("cmdSoloPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSoloPend.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSoloPend.Name = "cmdSoloPend"
        Me.cmdSoloPend.Visible = False
        '
        'cmdIncluirVinculos
        '
        Me.cmdIncluirVinculos.Caption = "Incluir Documentos Vinculados"
        Me.cmdIncluirVinculos.ImageOptions.SvgImage = CType(resources.GetObject("cmdIncluirVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIncluirVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIncluirVinculos.Name = "cmdIncluirVinculos"
        Me.cmdIncluirVinculos.Visible = False
        '
        'tnpDocProve
        '
        Me.tnpDocProve.AccessibleName = ""
        Me.tnpDocProve.Buttons.Add(Me.nbPreC)
        Me.tnpDocProve.Buttons.Add(Me.nbPedC)
        Me.tnpDocProve.Buttons.Add(Me.nbAlbC)
        Me.tnpDocProve.Buttons.Add(Me.nbFacC)
        Me.tnpDocProve.DefaultCategory.Name = "TileNavCategory3"
        Me.tnpDocProve.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocProve.Location = New System.Drawing.Point(670, 15)
        Me.tnpDocProve.Name = "tnpDocProve"
        Me.tnpDocProve.Size = New System.Drawing.Size(434, 26)
        Me.tnpDocProve.TabIndex = 1723
        Me.tnpDocProve.Text = "1"
        Me.tnpDocProve.Visible = False
        '
        'nbPreC
        '
        Me.nbPreC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreC.Caption = "Presupuestos"
        Me.nbPreC.ImageOptions.SvgImage = CType(resources.GetObject("nbPreC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPreC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPreC.Name = "nbPreC"
        '
        'nbPedC
        '
        Me.nbPedC.Caption = "Pedidos"
        Me.nbPedC.ImageOptions.SvgImage = CType(resources.GetObject("nbPedC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPedC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPedC.Name = "nbPedC"
        '
        'nbAlbC
        '
        Me.nbAlbC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbC.Caption = "Albaranes"
        Me.nbAlbC.ImageOptions.SvgImage = CType(resources.GetObject("nbAlbC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAlbC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAlbC.Name = "nbAlbC"
        '
        'nbFacC
        '
        Me.nbFacC.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacC.Caption = "Facturas"
        Me.nbFacC.ImageOptions.SvgImage = CType(resources.GetObject("nbFacC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFacC.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFacC.Name = "nbFacC"
        '
        'tnpDocCliente
        '
        Me.tnpDocCliente.AccessibleName = "TRANSPARENTE"
        Me.tnpDocCliente.Buttons.Add(Me.nbPreV)
        Me.tnpDocCliente.Buttons.Add(Me.nbPedV)
        Me.tnpDocCliente.Buttons.Add(Me.nbAlbV)
        Me.tnpDocCliente.Buttons.Add(Me.nbFacV)
        Me.tnpDocCliente.DefaultCategory.Name = "TileNavCategory5"
        Me.tnpDocCliente.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpDocCliente.Location = New System.Drawing.Point(229, 15)
        Me.tnpDocCliente.Name = "tnpDocCliente"
        Me.tnpDocCliente.Size = New System.Drawing.Size(434, 26)
        Me.tnpDocCliente.TabIndex = 1706
        Me.tnpDocCliente.Text = "1"
        Me.tnpDocCliente.Visible = False
        '
        'nbPreV
        '
        Me.nbPreV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPreV.Caption = "Presupuestos"
        Me.nbPreV.ImageOptions.SvgImage = CType(resources.GetObject("nbPreV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPreV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPreV.Name = "nbPreV"
        '
        'nbPedV
        '
        Me.nbPedV.Caption = "Pedidos"
        Me.nbPedV.ImageOptions.SvgImage = CType(resources.GetObject("nbPedV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPedV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPedV.Name = "nbPedV"
        '
        'nbAlbV
        '
        Me.nbAlbV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAlbV.Caption = "Albaranes"
        Me.nbAlbV.ImageOptions.SvgImage = CType(resources.GetObject("nbAlbV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAlbV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAlbV.Name = "nbAlbV"
        '
        'nbFacV
        '
        Me.nbFacV.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbFacV.Caption = "Facturas"
        Me.nbFacV.ImageOptions.SvgImage = CType(resources.GetObject("nbFacV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFacV.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFacV.Name = "nbFacV"
        '
        'lblCli
        '
        Me.lblCli.AccessibleName = "COLORSKIN"
        Me.lblCli.Appearance.Options.UseFont = True
        Me.lblCli.Location = New System.Drawing.Point(241, 1)
        Me.lblCli.Name = "lblCli"
        Me.lblCli.Size = New System.Drawing.Size(47, 13)
        Me.lblCli.TabIndex = 2282
        Me.lblCli.Text = "CLIENTES"
        Me.lblCli.Visible = False
        '
        'lblPro
        '
        Me.lblPro.AccessibleName = "COLORSKIN"
        Me.lblPro.Appearance.Options.UseFont = True
        Me.lblPro.Location = New System.Drawing.Point(683, 1)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(77, 13)
        Me.lblPro.TabIndex = 2282
        Me.lblPro.Text = "PROVEEDORES"
        Me.lblPro.Visible = False
        '
        'ctlMovimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PanelControl10)
        Me.Name = "ctlMovimientos"
        Me.Size = New System.Drawing.Size(1820, 425)
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAsientosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFacturasViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAgrupacionesViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridRemesaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCajaViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridTalonViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridVtosViewT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpDocCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
