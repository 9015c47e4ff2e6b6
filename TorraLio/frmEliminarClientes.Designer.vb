<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEliminarClientes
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
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEliminarClientes))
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
        Me.grdPresuVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdPedidoVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPediVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbaVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdFactuVView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdFactuVBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdTicketView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTicketBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdClientesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdClientesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaCView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.nbEliminar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.TileNavCategory3 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory6 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdPresuVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPedidoVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFactuVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTicketView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdClientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaCView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdPresuVView
        '
        Me.grdPresuVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPresuVBand})
        Me.grdPresuVView.GridControl = Me.grdAuxiliar
        Me.grdPresuVView.Name = "grdPresuVView"
        Me.grdPresuVView.OptionsView.ShowGroupPanel = False
        Me.grdPresuVView.Tag = "AlbProveedores"
        '
        'grdPresuVBand
        '
        Me.grdPresuVBand.Name = "grdPresuVBand"
        Me.grdPresuVBand.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdPresuVView
        GridLevelNode1.RelationName = "PresuV"
        GridLevelNode2.LevelTemplate = Me.grdPedidoVView
        GridLevelNode2.RelationName = "PedidoV"
        GridLevelNode3.LevelTemplate = Me.grdAlbaVView
        GridLevelNode3.RelationName = "AlbaV"
        GridLevelNode4.LevelTemplate = Me.grdFactuVView
        GridLevelNode4.RelationName = "FactuV"
        GridLevelNode5.LevelTemplate = Me.grdTicketView
        GridLevelNode5.RelationName = "Ticket"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2, GridLevelNode3, GridLevelNode4, GridLevelNode5})
        Me.grdAuxiliar.Location = New System.Drawing.Point(15, 90)
        Me.grdAuxiliar.MainView = Me.grdClientesView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1663, 618)
        Me.grdAuxiliar.TabIndex = 1610
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPedidoVView, Me.grdAlbaVView, Me.grdFactuVView, Me.grdTicketView, Me.grdClientesView, Me.grdAlbaCView, Me.grdPresuVView})
        Me.grdAuxiliar.Visible = False
        '
        'grdPedidoVView
        '
        Me.grdPedidoVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPediVBand})
        Me.grdPedidoVView.GridControl = Me.grdAuxiliar
        Me.grdPedidoVView.Name = "grdPedidoVView"
        Me.grdPedidoVView.OptionsView.ShowGroupPanel = False
        Me.grdPedidoVView.Tag = "PedProveedores"
        '
        'grdPediVBand
        '
        Me.grdPediVBand.Name = "grdPediVBand"
        Me.grdPediVBand.VisibleIndex = 0
        '
        'grdAlbaVView
        '
        Me.grdAlbaVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlbaVBand})
        Me.grdAlbaVView.GridControl = Me.grdAuxiliar
        Me.grdAlbaVView.Name = "grdAlbaVView"
        Me.grdAlbaVView.OptionsView.ShowGroupPanel = False
        '
        'grdAlbaVBand
        '
        Me.grdAlbaVBand.Name = "grdAlbaVBand"
        Me.grdAlbaVBand.VisibleIndex = 0
        '
        'grdFactuVView
        '
        Me.grdFactuVView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdFactuVBand})
        Me.grdFactuVView.GridControl = Me.grdAuxiliar
        Me.grdFactuVView.Name = "grdFactuVView"
        Me.grdFactuVView.OptionsView.ShowGroupPanel = False
        Me.grdFactuVView.Tag = "AlbClientes"
        '
        'grdFactuVBand
        '
        Me.grdFactuVBand.Name = "grdFactuVBand"
        Me.grdFactuVBand.VisibleIndex = 0
        '
        'grdTicketView
        '
        Me.grdTicketView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTicketBand})
        Me.grdTicketView.GridControl = Me.grdAuxiliar
        Me.grdTicketView.Name = "grdTicketView"
        Me.grdTicketView.OptionsView.ShowGroupPanel = False
        Me.grdTicketView.Tag = "FacClientes"
        '
        'grdTicketBand
        '
        Me.grdTicketBand.Caption = "GridBand11"
        Me.grdTicketBand.Name = "grdTicketBand"
        Me.grdTicketBand.VisibleIndex = 0
        '
        'grdClientesView
        '
        Me.grdClientesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdClientesBand})
        Me.grdClientesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdClientesView.GridControl = Me.grdAuxiliar
        Me.grdClientesView.Name = "grdClientesView"
        Me.grdClientesView.OptionsFind.FindDelay = 100
        Me.grdClientesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdClientesView.OptionsSelection.MultiSelect = True
        Me.grdClientesView.OptionsView.ShowGroupPanel = False
        '
        'grdClientesBand
        '
        Me.grdClientesBand.Name = "grdClientesBand"
        Me.grdClientesBand.VisibleIndex = 0
        Me.grdClientesBand.Width = 75
        '
        'grdAlbaCView
        '
        Me.grdAlbaCView.GridControl = Me.grdAuxiliar
        Me.grdAlbaCView.Name = "grdAlbaCView"
        Me.grdAlbaCView.OptionsView.ShowGroupPanel = False
        Me.grdAlbaCView.Tag = "AlbClientes"
        '
        'nbEliminar
        '
        Me.nbEliminar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbEliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbEliminar.Appearance.Options.UseFont = True
        Me.nbEliminar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceDisabled.Options.UseFont = True
        Me.nbEliminar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceHovered.Options.UseFont = True
        Me.nbEliminar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEliminar.AppearanceSelected.Options.UseFont = True
        Me.nbEliminar.Caption = " Eliminar"
        Me.nbEliminar.ImageOptions.SvgImage = CType(resources.GetObject("nbEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEliminar.Name = "nbEliminar"
        Me.nbEliminar.Visible = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbEliminar)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(296, 16)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(281, 23)
        Me.tnpBarra.TabIndex = 1612
        '
        'TileNavCategory3
        '
        Me.TileNavCategory3.Name = "TileNavCategory3"
        Me.TileNavCategory3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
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
        'TileNavCategory6
        '
        Me.TileNavCategory6.Name = "TileNavCategory6"
        Me.TileNavCategory6.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 723)
        Me.LabelControl5.TabIndex = 1754
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 708)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1663, 15)
        Me.LabelControl4.TabIndex = 1756
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1678, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 723)
        Me.LabelControl6.TabIndex = 1755
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.scBuscar)
        Me.PanelControl3.Controls.Add(Me.LabelControl2)
        Me.PanelControl3.Controls.Add(Me.tnpBarra)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(15, 50)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1663, 40)
        Me.PanelControl3.TabIndex = 1752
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
        Me.scBuscar.TabIndex = 2486
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl2.TabIndex = 1394
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl3)
        Me.PanelControl4.Controls.Add(Me.LabelControl7)
        Me.PanelControl4.Controls.Add(Me.LabelControl8)
        Me.PanelControl4.Controls.Add(Me.LabelControl9)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1663, 50)
        Me.PanelControl4.TabIndex = 1753
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(30, 15)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(156, 21)
        Me.LabelControl3.TabIndex = 1793
        Me.LabelControl3.Text = " ELIMINAR CLIENTES"
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1663, 6)
        Me.LabelControl7.TabIndex = 1789
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1663, 1)
        Me.LabelControl8.TabIndex = 1698
        Me.LabelControl8.Tag = ""
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl9.TabIndex = 1394
        '
        'frmEliminarClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1693, 723)
        Me.Controls.Add(Me.grdAuxiliar)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "frmEliminarClientes"
        Me.Text = " ELIMINAR CLIENTES"
        CType(Me.grdPresuVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPedidoVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFactuVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTicketView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdClientesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaCView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents nbEliminar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPresuVView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPedidoVView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbaVView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbaCView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdFactuVView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTicketView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdClientesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents TileNavCategory6 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents grdPresuVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdPediVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlbaVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFactuVBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdTicketBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdClientesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
End Class
