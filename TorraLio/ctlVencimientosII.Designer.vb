Partial Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim LevelVtos As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelAsientos As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelAgrupaciones As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelRemesa As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelCaja As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelTalones As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlVencimientosII))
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
        GridFacturasViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridFacturasBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridTesoreria = New DevExpress.XtraGrid.GridControl()
        GridAsientosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridAsientosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridAgrupacionesViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridAgrupacionesBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridRemesaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridRemesaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridCajaViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridCajaBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridTalonViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridTalonBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        GridVtosViewT = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        GridVtosBandT = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        PanelBotones = New DevExpress.XtraEditors.PanelControl()
        chkVinculos = New DevExpress.XtraEditors.CheckEdit()
        scBuscar = New DevExpress.XtraEditors.SearchControl()
        chkAgrupar = New DevExpress.XtraEditors.CheckEdit()
        tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        btnAgruVtosFactura = New DevExpress.XtraBars.Navigation.NavButton()
        btnAgruVtosCliPro = New DevExpress.XtraBars.Navigation.NavButton()
        nbTodos = New DevExpress.XtraBars.Navigation.NavButton()
        nbPendientes = New DevExpress.XtraBars.Navigation.NavButton()
        nbRemesados = New DevExpress.XtraBars.Navigation.NavButton()
        nbAgrupados = New DevExpress.XtraBars.Navigation.NavButton()
        nbDevueltos = New DevExpress.XtraBars.Navigation.NavButton()
        nbCobrosPagos = New DevExpress.XtraBars.Navigation.NavButton()
        nbAgrupaciones = New DevExpress.XtraBars.Navigation.NavButton()
        nbDocumentos = New DevExpress.XtraBars.Navigation.NavButton()
        nbEstado = New DevExpress.XtraBars.Navigation.NavButton()
        CType(GridFacturasViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridTesoreria, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridAsientosViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridAgrupacionesViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridRemesaViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridCajaViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridTalonViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridVtosViewT, ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelBotones, ComponentModel.ISupportInitialize).BeginInit()
        PanelBotones.SuspendLayout()
        CType(chkVinculos.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(scBuscar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(chkAgrupar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(tnpBotonera, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' GridFacturasViewT
        ' 
        GridFacturasViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridFacturasBandT})
        GridFacturasViewT.GridControl = GridTesoreria
        GridFacturasViewT.Name = "GridFacturasViewT"
        GridFacturasViewT.OptionsBehavior.Editable = False
        GridFacturasViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridFacturasBandT
        ' 
        GridFacturasBandT.Name = "GridFacturasBandT"
        GridFacturasBandT.VisibleIndex = 0
        GridFacturasBandT.Width = 75
        ' 
        ' GridTesoreria
        ' 
        GridTesoreria.AccessibleDescription = "NOBLOQUEAR"
        GridTesoreria.Dock = DockStyle.Fill
        LevelVtos.LevelTemplate = GridFacturasViewT
        LevelVtos.RelationName = "Facturas"
        LevelAsientos.LevelTemplate = GridAsientosViewT
        LevelAsientos.RelationName = "Asientos"
        LevelAgrupaciones.LevelTemplate = GridAgrupacionesViewT
        LevelAgrupaciones.RelationName = "Agrupaciones"
        LevelRemesa.LevelTemplate = GridRemesaViewT
        LevelRemesa.RelationName = "Remesa"
        LevelCaja.LevelTemplate = GridCajaViewT
        LevelTalones.LevelTemplate = GridTalonViewT
        LevelTalones.RelationName = "Talones"
        LevelCaja.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelTalones})
        LevelCaja.RelationName = "Caja"
        GridTesoreria.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelVtos, LevelAsientos, LevelAgrupaciones, LevelRemesa, LevelCaja})
        GridTesoreria.Location = New Point(0, 40)
        GridTesoreria.MainView = GridVtosViewT
        GridTesoreria.Name = "GridTesoreria"
        GridTesoreria.Size = New Size(1836, 720)
        GridTesoreria.TabIndex = 1732
        GridTesoreria.UseEmbeddedNavigator = True
        GridTesoreria.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridAsientosViewT, GridAgrupacionesViewT, GridRemesaViewT, GridCajaViewT, GridTalonViewT, GridVtosViewT, GridFacturasViewT})
        GridTesoreria.Visible = False
        ' 
        ' GridAsientosViewT
        ' 
        GridAsientosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridAsientosBandT})
        GridAsientosViewT.GridControl = GridTesoreria
        GridAsientosViewT.Name = "GridAsientosViewT"
        GridAsientosViewT.OptionsBehavior.Editable = False
        GridAsientosViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridAsientosBandT
        ' 
        GridAsientosBandT.Name = "GridAsientosBandT"
        GridAsientosBandT.VisibleIndex = 0
        ' 
        ' GridAgrupacionesViewT
        ' 
        GridAgrupacionesViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridAgrupacionesBandT})
        GridAgrupacionesViewT.GridControl = GridTesoreria
        GridAgrupacionesViewT.Name = "GridAgrupacionesViewT"
        GridAgrupacionesViewT.OptionsBehavior.Editable = False
        GridAgrupacionesViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridAgrupacionesBandT
        ' 
        GridAgrupacionesBandT.Name = "GridAgrupacionesBandT"
        GridAgrupacionesBandT.VisibleIndex = 0
        ' 
        ' GridRemesaViewT
        ' 
        GridRemesaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridRemesaBandT})
        GridRemesaViewT.GridControl = GridTesoreria
        GridRemesaViewT.Name = "GridRemesaViewT"
        GridRemesaViewT.OptionsBehavior.Editable = False
        GridRemesaViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridRemesaBandT
        ' 
        GridRemesaBandT.Name = "GridRemesaBandT"
        GridRemesaBandT.VisibleIndex = 0
        ' 
        ' GridCajaViewT
        ' 
        GridCajaViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridCajaBandT})
        GridCajaViewT.GridControl = GridTesoreria
        GridCajaViewT.Name = "GridCajaViewT"
        GridCajaViewT.OptionsBehavior.Editable = False
        GridCajaViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridCajaBandT
        ' 
        GridCajaBandT.Name = "GridCajaBandT"
        GridCajaBandT.VisibleIndex = 0
        ' 
        ' GridTalonViewT
        ' 
        GridTalonViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridTalonBandT})
        GridTalonViewT.GridControl = GridTesoreria
        GridTalonViewT.Name = "GridTalonViewT"
        GridTalonViewT.OptionsBehavior.Editable = False
        GridTalonViewT.OptionsView.ShowGroupPanel = False
        ' 
        ' GridTalonBandT
        ' 
        GridTalonBandT.Name = "GridTalonBandT"
        GridTalonBandT.VisibleIndex = 0
        ' 
        ' GridVtosViewT
        ' 
        GridVtosViewT.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridVtosBandT})
        GridVtosViewT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridVtosViewT.GridControl = GridTesoreria
        GridVtosViewT.Name = "GridVtosViewT"
        GridVtosViewT.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
        GridVtosViewT.OptionsBehavior.Editable = False
        GridVtosViewT.OptionsClipboard.AllowCopy = DevExpress.Utils.DefaultBoolean.[True]
        GridVtosViewT.OptionsClipboard.AllowExcelFormat = DevExpress.Utils.DefaultBoolean.[True]
        GridVtosViewT.OptionsClipboard.CopyColumnHeaders = DevExpress.Utils.DefaultBoolean.[True]
        GridVtosViewT.OptionsFind.FindDelay = 100
        GridVtosViewT.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridVtosViewT.OptionsView.ColumnAutoWidth = False
        GridVtosViewT.OptionsView.ShowGroupPanel = False
        GridVtosBandT.AppearanceHeader.Options.UseFont = True
        GridVtosBandT.Name = "GridVtosBandT"
        GridVtosBandT.VisibleIndex = 0
        GridVtosBandT.Width = 75
        ' 
        ' PanelBotones
        ' 
        PanelBotones.AccessibleName = "COLORSKIN"
        PanelBotones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelBotones.Controls.Add(chkVinculos)
        PanelBotones.Controls.Add(scBuscar)
        PanelBotones.Controls.Add(chkAgrupar)
        PanelBotones.Controls.Add(tnpBotonera)
        PanelBotones.Dock = DockStyle.Top
        PanelBotones.Location = New Point(0, 0)
        PanelBotones.Name = "PanelBotones"
        PanelBotones.Size = New Size(1836, 40)
        PanelBotones.TabIndex = 1733
        ' 
        ' chkVinculos
        ' 
        chkVinculos.EnterMoveNextControl = True
        chkVinculos.Location = New Point(1534, 9)
        chkVinculos.Name = "chkVinculos"
        chkVinculos.Properties.AccessibleDescription = "NOBLOQUEAR"
        chkVinculos.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkVinculos.Properties.Appearance.Options.UseFont = True
        chkVinculos.Properties.Caption = "Incluir Vínculos"
        chkVinculos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkVinculos.Properties.CheckBoxOptions.SvgColorChecked = Color.MediumSeaGreen
        chkVinculos.Properties.CheckBoxOptions.SvgColorUnchecked = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        chkVinculos.Properties.CheckBoxOptions.SvgImageSize = New Size(25, 25)
        chkVinculos.Size = New Size(128, 22)
        chkVinculos.TabIndex = 2476
        chkVinculos.Tag = ""
        ' 
        ' scBuscar
        ' 
        scBuscar.Client = GridTesoreria
        scBuscar.Location = New Point(0, 15)
        scBuscar.Name = "scBuscar"
        scBuscar.Properties.AutoHeight = False
        scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        scBuscar.Properties.Client = GridTesoreria
        scBuscar.Properties.FindDelay = 100
        scBuscar.Properties.NullValuePrompt = "Buscar..."
        scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        scBuscar.Properties.ShowSearchButton = False
        scBuscar.Size = New Size(200, 24)
        scBuscar.TabIndex = 2475
        scBuscar.Visible = False
        ' 
        ' chkAgrupar
        ' 
        chkAgrupar.EditValue = True
        chkAgrupar.EnterMoveNextControl = True
        chkAgrupar.Location = New Point(308, 9)
        chkAgrupar.Name = "chkAgrupar"
        chkAgrupar.Properties.AccessibleDescription = "NOBLOQUEAR"
        chkAgrupar.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkAgrupar.Properties.Appearance.Options.UseFont = True
        chkAgrupar.Properties.Caption = "Agrupar por Nombre"
        chkAgrupar.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkAgrupar.Properties.CheckBoxOptions.SvgColorChecked = Color.MediumSeaGreen
        chkAgrupar.Properties.CheckBoxOptions.SvgColorUnchecked = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        chkAgrupar.Properties.CheckBoxOptions.SvgImageSize = New Size(25, 25)
        chkAgrupar.Size = New Size(156, 22)
        chkAgrupar.TabIndex = 1706
        chkAgrupar.Tag = ""
        chkAgrupar.Visible = False
        ' 
        ' tnpBotonera
        ' 
        tnpBotonera.AccessibleName = "TRANSPARENTE"
        tnpBotonera.BackColor = Color.Transparent
        tnpBotonera.Buttons.Add(btnAgruVtosFactura)
        tnpBotonera.Buttons.Add(btnAgruVtosCliPro)
        tnpBotonera.Buttons.Add(nbTodos)
        tnpBotonera.Buttons.Add(nbPendientes)
        tnpBotonera.Buttons.Add(nbRemesados)
        tnpBotonera.Buttons.Add(nbAgrupados)
        tnpBotonera.Buttons.Add(nbDevueltos)
        tnpBotonera.Buttons.Add(nbCobrosPagos)
        tnpBotonera.Buttons.Add(nbAgrupaciones)
        tnpBotonera.Buttons.Add(nbDocumentos)
        tnpBotonera.Buttons.Add(nbEstado)
        ' 
        ' 
        ' 
        tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        ' 
        ' 
        ' 
        tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        tnpBotonera.Location = New Point(495, 7)
        tnpBotonera.Name = "tnpBotonera"
        tnpBotonera.Size = New Size(999, 26)
        tnpBotonera.TabIndex = 1706
        tnpBotonera.Text = "1"
        ' 
        ' btnAgruVtosFactura
        ' 
        btnAgruVtosFactura.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        btnAgruVtosFactura.Appearance.BackColor = Color.Transparent
        btnAgruVtosFactura.Appearance.Options.UseBackColor = True
        btnAgruVtosFactura.AppearanceHovered.ForeColor = Color.LimeGreen
        btnAgruVtosFactura.AppearanceHovered.Options.UseForeColor = True
        btnAgruVtosFactura.AppearanceSelected.ForeColor = Color.White
        btnAgruVtosFactura.AppearanceSelected.Options.UseForeColor = True
        btnAgruVtosFactura.Caption = Nothing
        btnAgruVtosFactura.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosFactura.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnAgruVtosFactura.ImageOptions.SvgImageSize = New Size(16, 16)
        btnAgruVtosFactura.Name = "btnAgruVtosFactura"
        btnAgruVtosFactura.Visible = False
        ' 
        ' btnAgruVtosCliPro
        ' 
        btnAgruVtosCliPro.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        btnAgruVtosCliPro.Appearance.BackColor = Color.Transparent
        btnAgruVtosCliPro.Appearance.Options.UseBackColor = True
        btnAgruVtosCliPro.AppearanceHovered.ForeColor = Color.LimeGreen
        btnAgruVtosCliPro.AppearanceHovered.Options.UseForeColor = True
        btnAgruVtosCliPro.AppearanceSelected.ForeColor = Color.White
        btnAgruVtosCliPro.AppearanceSelected.Options.UseForeColor = True
        btnAgruVtosCliPro.Caption = Nothing
        btnAgruVtosCliPro.ImageOptions.SvgImage = CType(resources.GetObject("btnAgruVtosCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnAgruVtosCliPro.ImageOptions.SvgImageSize = New Size(16, 16)
        btnAgruVtosCliPro.Name = "btnAgruVtosCliPro"
        btnAgruVtosCliPro.Visible = False
        ' 
        ' nbTodos
        ' 
        nbTodos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbTodos.Appearance.BackColor = Color.Transparent
        nbTodos.Appearance.Options.UseBackColor = True
        nbTodos.Caption = "Mostrar Todos"
        nbTodos.Name = "nbTodos"
        ' 
        ' nbPendientes
        ' 
        nbPendientes.Appearance.BackColor = Color.Transparent
        nbPendientes.Appearance.Options.UseBackColor = True
        nbPendientes.Caption = "Pendientes"
        nbPendientes.Name = "nbPendientes"
        ' 
        ' nbRemesados
        ' 
        nbRemesados.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbRemesados.Appearance.BackColor = Color.Transparent
        nbRemesados.Appearance.Options.UseBackColor = True
        nbRemesados.Caption = "Remesados"
        nbRemesados.Name = "nbRemesados"
        ' 
        ' nbAgrupados
        ' 
        nbAgrupados.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbAgrupados.Appearance.BackColor = Color.Transparent
        nbAgrupados.Appearance.Options.UseBackColor = True
        nbAgrupados.Caption = "Agrupados"
        nbAgrupados.Name = "nbAgrupados"
        ' 
        ' nbDevueltos
        ' 
        nbDevueltos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbDevueltos.Appearance.BackColor = Color.Transparent
        nbDevueltos.Appearance.Options.UseBackColor = True
        nbDevueltos.Caption = "Devoluciones"
        nbDevueltos.Name = "nbDevueltos"
        ' 
        ' nbCobrosPagos
        ' 
        nbCobrosPagos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbCobrosPagos.Appearance.BackColor = Color.Transparent
        nbCobrosPagos.Appearance.Options.UseBackColor = True
        nbCobrosPagos.Caption = "Cajas"
        nbCobrosPagos.Name = "nbCobrosPagos"
        ' 
        ' nbAgrupaciones
        ' 
        nbAgrupaciones.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbAgrupaciones.Appearance.BackColor = Color.Transparent
        nbAgrupaciones.Appearance.Options.UseBackColor = True
        nbAgrupaciones.Caption = "Agrupaciones"
        nbAgrupaciones.Name = "nbAgrupaciones"
        ' 
        ' nbDocumentos
        ' 
        nbDocumentos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbDocumentos.Appearance.BackColor = Color.Transparent
        nbDocumentos.Appearance.Options.UseBackColor = True
        nbDocumentos.Caption = "Talones"
        nbDocumentos.Name = "nbDocumentos"
        ' 
        ' nbEstado
        ' 
        nbEstado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbEstado.Appearance.BackColor = Color.Transparent
        nbEstado.Appearance.Options.UseBackColor = True
        nbEstado.AppearanceSelected.BackColor2 = Color.Red
        nbEstado.Caption = "Control Fecha Vto."
        nbEstado.Name = "nbEstado"
        ' 
        ' ctlVencimientosII
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(GridTesoreria)
        Controls.Add(PanelBotones)
        Name = "ctlVencimientosII"
        Size = New Size(1836, 760)
        CType(GridFacturasViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridTesoreria, ComponentModel.ISupportInitialize).EndInit()
        CType(GridAsientosViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridAgrupacionesViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridRemesaViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridCajaViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridTalonViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(GridVtosViewT, ComponentModel.ISupportInitialize).EndInit()
        CType(PanelBotones, ComponentModel.ISupportInitialize).EndInit()
        PanelBotones.ResumeLayout(False)
        CType(chkVinculos.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(scBuscar.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(chkAgrupar.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(tnpBotonera, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

End Class
