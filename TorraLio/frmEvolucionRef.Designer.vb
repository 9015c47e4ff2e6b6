<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvolucionRef
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode9 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode11 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode12 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvolucionRef))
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
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        BandedGridViewAlbaranC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridAlbaranCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        BandedGridViewAlbaranV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridAlbaranVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewPedidoC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridPedidoCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewPedidoV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridPedidoVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewAlquilados = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridAlquiladosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewFacturaC = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridFacturaCBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewFacturaV = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        BandedGridFacturaVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        BandedGridViewAlquiladosPro = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdAuxiliarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdAuxiliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        grdEvolucionView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        grdEvolucionBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        grdEvolucion = New DevExpress.XtraGrid.GridControl()
        VtosGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        DocusGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        AlbaGridView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        CtlRentabilidad1 = New ctlRentabilidad()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        txtReferencia = New DevExpress.XtraEditors.TextEdit()
        TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        TabRejilla = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        scBuscar = New DevExpress.XtraEditors.SearchControl()
        TabDocumentos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelDoc = New DevExpress.XtraEditors.PanelControl()
        PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        ctlBuscar1 = New DevExpress.XtraEditors.SearchControl()
        TabGrafico = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        CType(BandedGridViewAlbaranC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewAlbaranV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewPedidoC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewPedidoV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewAlquilados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewFacturaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewFacturaV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BandedGridViewAlquiladosPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdAuxiliarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdEvolucionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(grdEvolucion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(VtosGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DocusGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(AlbaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl3.SuspendLayout()
        CType(HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        HtmlContentControl6.SuspendLayout()
        CType(PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelReferencia.SuspendLayout()
        CType(txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        TabMAIN.SuspendLayout()
        TabRejilla.SuspendLayout()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl2.SuspendLayout()
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl6.SuspendLayout()
        CType(scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        TabDocumentos.SuspendLayout()
        CType(PanelDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelDoc.SuspendLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl1.SuspendLayout()
        CType(ctlBuscar1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        TabGrafico.SuspendLayout()
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl4.SuspendLayout()
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        PanelControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'BandedGridViewAlbaranC
        '
        Me.BandedGridViewAlbaranC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlbaranCBand})
        Me.BandedGridViewAlbaranC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlbaranC.Name = "BandedGridViewAlbaranC"
        Me.BandedGridViewAlbaranC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlbaranC.Tag = "AlbProveedores"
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
        GridLevelNode1.LevelTemplate = Me.BandedGridViewAlbaranC
        GridLevelNode1.RelationName = "AlbaranC"
        GridLevelNode2.LevelTemplate = Me.BandedGridViewAlbaranV
        GridLevelNode2.RelationName = "AlbaranV"
        GridLevelNode4.LevelTemplate = Me.BandedGridViewPedidoC
        GridLevelNode4.RelationName = "PedidoC"
        GridLevelNode5.LevelTemplate = Me.BandedGridViewPedidoV
        GridLevelNode5.RelationName = "PedidoV"
        GridLevelNode8.LevelTemplate = Me.BandedGridViewAlquilados
        GridLevelNode8.RelationName = "Alquilados"
        GridLevelNode9.LevelTemplate = Me.BandedGridViewFacturaC
        GridLevelNode9.RelationName = "FacturaC"
        GridLevelNode11.LevelTemplate = Me.BandedGridViewFacturaV
        GridLevelNode11.RelationName = "FacturaV"
        GridLevelNode12.LevelTemplate = Me.BandedGridViewAlquiladosPro
        GridLevelNode12.RelationName = "AlquiladosPro"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode4, GridLevelNode5, GridLevelNode8, GridLevelNode9, GridLevelNode11, GridLevelNode12})
        Me.grdAuxiliar.Location = New System.Drawing.Point(0, 40)
        Me.grdAuxiliar.MainView = Me.grdAuxiliarView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1908, 474)
        Me.grdAuxiliar.TabIndex = 1602
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridViewAlbaranV, Me.BandedGridViewPedidoC, Me.BandedGridViewPedidoV, Me.BandedGridViewAlquilados, Me.BandedGridViewFacturaC, Me.BandedGridViewFacturaV, Me.BandedGridViewAlquiladosPro, Me.grdAuxiliarView, Me.BandedGridViewAlbaranC})
        '
        'BandedGridViewAlbaranV
        '
        Me.BandedGridViewAlbaranV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlbaranVBand})
        Me.BandedGridViewAlbaranV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlbaranV.Name = "BandedGridViewAlbaranV"
        Me.BandedGridViewAlbaranV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlbaranV.Tag = "AlbClientes"
        '
        'BandedGridAlbaranVBand
        '
        Me.BandedGridAlbaranVBand.Caption = "GridBand2"
        Me.BandedGridAlbaranVBand.Name = "BandedGridAlbaranVBand"
        Me.BandedGridAlbaranVBand.VisibleIndex = 0
        '
        'BandedGridViewPedidoC
        '
        Me.BandedGridViewPedidoC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridPedidoCBand})
        Me.BandedGridViewPedidoC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewPedidoC.Name = "BandedGridViewPedidoC"
        Me.BandedGridViewPedidoC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewPedidoC.Tag = "PedProveedores"
        '
        'BandedGridPedidoCBand
        '
        Me.BandedGridPedidoCBand.Caption = "GridBand3"
        Me.BandedGridPedidoCBand.Name = "BandedGridPedidoCBand"
        Me.BandedGridPedidoCBand.VisibleIndex = 0
        '
        'BandedGridViewPedidoV
        '
        Me.BandedGridViewPedidoV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridPedidoVBand})
        Me.BandedGridViewPedidoV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewPedidoV.Name = "BandedGridViewPedidoV"
        Me.BandedGridViewPedidoV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewPedidoV.Tag = "PedClientes"
        '
        'BandedGridPedidoVBand
        '
        Me.BandedGridPedidoVBand.Caption = "GridBand4"
        Me.BandedGridPedidoVBand.Name = "BandedGridPedidoVBand"
        Me.BandedGridPedidoVBand.VisibleIndex = 0
        '
        'BandedGridViewAlquilados
        '
        Me.BandedGridViewAlquilados.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridAlquiladosBand})
        Me.BandedGridViewAlquilados.GridControl = Me.grdAuxiliar
        Me.BandedGridViewAlquilados.Name = "BandedGridViewAlquilados"
        Me.BandedGridViewAlquilados.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewAlquilados.Tag = "AlbClientes"
        '
        'BandedGridAlquiladosBand
        '
        Me.BandedGridAlquiladosBand.Caption = "GridBand8"
        Me.BandedGridAlquiladosBand.Name = "BandedGridAlquiladosBand"
        Me.BandedGridAlquiladosBand.VisibleIndex = 0
        '
        'BandedGridViewFacturaC
        '
        Me.BandedGridViewFacturaC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridFacturaCBand})
        Me.BandedGridViewFacturaC.GridControl = Me.grdAuxiliar
        Me.BandedGridViewFacturaC.Name = "BandedGridViewFacturaC"
        Me.BandedGridViewFacturaC.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewFacturaC.Tag = "FacProveedores"
        '
        'BandedGridFacturaCBand
        '
        Me.BandedGridFacturaCBand.Caption = "GridBand10"
        Me.BandedGridFacturaCBand.Name = "BandedGridFacturaCBand"
        Me.BandedGridFacturaCBand.VisibleIndex = 0
        '
        'BandedGridViewFacturaV
        '
        Me.BandedGridViewFacturaV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.BandedGridFacturaVBand})
        Me.BandedGridViewFacturaV.GridControl = Me.grdAuxiliar
        Me.BandedGridViewFacturaV.Name = "BandedGridViewFacturaV"
        Me.BandedGridViewFacturaV.OptionsView.ShowGroupPanel = False
        Me.BandedGridViewFacturaV.Tag = "FacClientes"
        '
        'BandedGridFacturaVBand
        '
        Me.BandedGridFacturaVBand.Caption = "GridBand11"
        Me.BandedGridFacturaVBand.Name = "BandedGridFacturaVBand"
        Me.BandedGridFacturaVBand.VisibleIndex = 0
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
        'grdAuxiliarView
        '
        Me.grdAuxiliarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxiliarBand})
        Me.grdAuxiliarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAuxiliarView.GridControl = Me.grdAuxiliar
        Me.grdAuxiliarView.Name = "grdAuxiliarView"
        Me.grdAuxiliarView.OptionsFind.FindDelay = 100
        Me.grdAuxiliarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAuxiliarView.OptionsSelection.MultiSelect = True
        Me.grdAuxiliarView.OptionsView.ShowGroupPanel = False
        '
        'grdAuxiliarBand
        '
        Me.grdAuxiliarBand.Name = "grdAuxiliarBand"
        Me.grdAuxiliarBand.VisibleIndex = 0
        Me.grdAuxiliarBand.Width = 75
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(0, 0)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(139, 36)
        Me.slueAlmacen.TabIndex = 1309
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Enabled = False
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(275, 0)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(1608, 36)
        Me.txtDescripcion.TabIndex = 1306
        Me.txtDescripcion.Tag = ""
        '
        'grdEvolucionView
        '
        Me.grdEvolucionView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEvolucionBand})
        Me.grdEvolucionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdEvolucionView.GridControl = Me.grdEvolucion
        Me.grdEvolucionView.Name = "grdEvolucionView"
        Me.grdEvolucionView.OptionsBehavior.Editable = False
        Me.grdEvolucionView.OptionsFind.FindDelay = 100
        Me.grdEvolucionView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdEvolucionView.OptionsSelection.MultiSelect = True
        Me.grdEvolucionView.OptionsView.ShowGroupPanel = False
        '
        'grdEvolucionBand
        '
        Me.grdEvolucionBand.Name = "grdEvolucionBand"
        Me.grdEvolucionBand.VisibleIndex = 0
        Me.grdEvolucionBand.Width = 75
        '
        'grdEvolucion
        '
        Me.grdEvolucion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEvolucion.Location = New System.Drawing.Point(0, 40)
        Me.grdEvolucion.MainView = Me.grdEvolucionView
        Me.grdEvolucion.Name = "grdEvolucion"
        Me.grdEvolucion.Size = New System.Drawing.Size(1908, 474)
        Me.grdEvolucion.TabIndex = 1332
        Me.grdEvolucion.UseEmbeddedNavigator = True
        Me.grdEvolucion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEvolucionView, Me.VtosGridView, Me.DocusGridView, Me.AlbaGridView})
        Me.grdEvolucion.Visible = False
        '
        'VtosGridView
        '
        Me.VtosGridView.GridControl = Me.grdEvolucion
        Me.VtosGridView.Name = "VtosGridView"
        Me.VtosGridView.OptionsView.ShowGroupPanel = False
        '
        'DocusGridView
        '
        Me.DocusGridView.GridControl = Me.grdEvolucion
        Me.DocusGridView.Name = "DocusGridView"
        Me.DocusGridView.OptionsView.ShowGroupPanel = False
        '
        'AlbaGridView
        '
        Me.AlbaGridView.GridControl = Me.grdEvolucion
        Me.AlbaGridView.Name = "AlbaGridView"
        Me.AlbaGridView.OptionsView.ShowGroupPanel = False
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1908, 514)
        Me.CtlRentabilidad1.TabIndex = 1338
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 666)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1908, 15)
        Me.LabelControl4.TabIndex = 1747
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 681)
        Me.LabelControl5.TabIndex = 1745
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1923, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 681)
        Me.LabelControl6.TabIndex = 1746
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl10)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.LabelControl12)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1908, 50)
        Me.PanelControl3.TabIndex = 2525
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(206, 21)
        Me.LabelControl10.TabIndex = 1793
        Me.LabelControl10.Text = "EVOLUCION DEL ARTICULO"
        '
        'LabelControl11
        '
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1908, 6)
        Me.LabelControl11.TabIndex = 1789
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(1908, 1)
        Me.LabelControl12.TabIndex = 1698
        Me.LabelControl12.Tag = ""
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl13.TabIndex = 1394
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1908, 61)
        Me.HtmlContentControl6.TabIndex = 2588
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "TRANSPARENTE"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.slueAlmacen)
        Me.PanelReferencia.Controls.Add(Me.txtDescripcion)
        Me.PanelReferencia.Controls.Add(Me.txtReferencia)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1886, 36)
        Me.PanelReferencia.TabIndex = 2472
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Enabled = False
        Me.txtReferencia.EnterMoveNextControl = True
        Me.txtReferencia.Location = New System.Drawing.Point(140, 0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReferencia.Size = New System.Drawing.Size(134, 36)
        Me.txtReferencia.TabIndex = 1724
        Me.txtReferencia.Tag = ""
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabRejilla)
        Me.TabMAIN.Controls.Add(Me.TabDocumentos)
        Me.TabMAIN.Controls.Add(Me.TabGrafico)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(15, 111)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDocumentos, Me.TabGrafico, Me.TabRejilla})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1908, 555)
        Me.TabMAIN.SelectedPage = Me.TabDocumentos
        Me.TabMAIN.Size = New System.Drawing.Size(1908, 555)
        Me.TabMAIN.TabIndex = 2589
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabRejilla
        '
        Me.TabRejilla.Caption = "Rejilla"
        Me.TabRejilla.Controls.Add(Me.PanelControl2)
        Me.TabRejilla.ImageOptions.SvgImage = CType(resources.GetObject("TabRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRejilla.Name = "TabRejilla"
        Me.TabRejilla.Size = New System.Drawing.Size(1908, 514)
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.grdEvolucion)
        Me.PanelControl2.Controls.Add(Me.PanelControl6)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1908, 514)
        Me.PanelControl2.TabIndex = 0
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.scBuscar)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl6.TabIndex = 2247
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdEvolucion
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
        Me.scBuscar.Properties.Client = Me.grdEvolucion
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AppearInFocused
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2477
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Caption = "Documentos"
        Me.TabDocumentos.Controls.Add(Me.PanelDoc)
        Me.TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(1908, 514)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.grdAuxiliar)
        Me.PanelDoc.Controls.Add(Me.PanelControl1)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1908, 514)
        Me.PanelDoc.TabIndex = 2508
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.ctlBuscar1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl1.TabIndex = 2247
        '
        'ctlBuscar1
        '
        Me.ctlBuscar1.Client = Me.grdAuxiliar
        Me.ctlBuscar1.Location = New System.Drawing.Point(0, 15)
        Me.ctlBuscar1.Name = "ctlBuscar1"
        Me.ctlBuscar1.Properties.AutoHeight = False
        Me.ctlBuscar1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Activar Filtros"
        ToolTipItem7.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions8.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Exportar a Excel"
        ToolTipItem8.Text = "Exporta la Rejilla a Excel"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        EditorButtonImageOptions9.ImageUri.Uri = "Save"
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Guardar Rejilla"
        ToolTipItem9.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem10.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.Text = "Agrupar Celdas"
        ToolTipItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem11.Text = "Combina las Celdas de igual Valor"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        EditorButtonImageOptions12.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.Text = "Quitar Filtros"
        ToolTipItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem12.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.ctlBuscar1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar1.Properties.Client = Me.grdAuxiliar
        Me.ctlBuscar1.Properties.FindDelay = 100
        Me.ctlBuscar1.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar1.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AppearInFocused
        Me.ctlBuscar1.Properties.ShowSearchButton = False
        Me.ctlBuscar1.Size = New System.Drawing.Size(200, 24)
        Me.ctlBuscar1.TabIndex = 2477
        '
        'TabGrafico
        '
        Me.TabGrafico.Caption = "Gráfico"
        Me.TabGrafico.Controls.Add(Me.PanelControl4)
        Me.TabGrafico.ImageOptions.SvgImage = CType(resources.GetObject("TabGrafico.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabGrafico.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabGrafico.Name = "TabGrafico"
        Me.TabGrafico.Size = New System.Drawing.Size(1908, 514)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.CtlRentabilidad1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1908, 514)
        Me.PanelControl4.TabIndex = 1731
        '
        'PanelControl5
        '
        Me.PanelControl5.AccessibleName = ""
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1908, 61)
        Me.PanelControl5.TabIndex = 2590
        '
        'frmEvolucionRef
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 681)
        Me.Controls.Add(Me.TabMAIN)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "frmEvolucionRef"
        Me.Text = "EVOLUCION ARTICULO"
        CType(BandedGridViewAlbaranC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewAlbaranV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewPedidoC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewPedidoV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewAlquilados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewFacturaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewFacturaV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BandedGridViewAlquiladosPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdAuxiliarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdEvolucionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grdEvolucion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(VtosGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DocusGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AlbaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        PanelControl3.PerformLayout()
        CType(HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        HtmlContentControl6.ResumeLayout(False)
        CType(PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        PanelReferencia.ResumeLayout(False)
        CType(txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        TabMAIN.ResumeLayout(False)
        TabRejilla.ResumeLayout(False)
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl2.ResumeLayout(False)
        CType(PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl6.ResumeLayout(False)
        CType(scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TabDocumentos.ResumeLayout(False)
        CType(PanelDoc, System.ComponentModel.ISupportInitialize).EndInit()
        PanelDoc.ResumeLayout(False)
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(ctlBuscar1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        TabGrafico.ResumeLayout(False)
        CType(PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl4.ResumeLayout(False)
        CType(PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        PanelControl5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdEvolucionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdEvolucion As DevExpress.XtraGrid.GridControl
    Friend WithEvents VtosGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DocusGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents AlbaGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents CtlRentabilidad1 As ctlRentabilidad
    Friend WithEvents grdEvolucionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridViewAlbaranC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlbaranCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlbaranV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlbaranVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewPedidoC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridPedidoCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewPedidoV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridPedidoVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlquilados As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridAlquiladosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewFacturaC As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridFacturaCBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewFacturaV As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridFacturaVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridViewAlquiladosPro As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAuxiliarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAuxiliarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabRejilla As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabDocumentos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents PanelDoc As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabGrafico As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents ctlBuscar1 As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
End Class
