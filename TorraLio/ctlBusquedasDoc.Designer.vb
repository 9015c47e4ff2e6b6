<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBusquedasDoc
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim NivelGridNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlBusquedasDoc))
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
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblColorDoc = New DevExpress.XtraEditors.LabelControl()
        Me.nbInformes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkArchivados = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPendientes = New DevExpress.XtraEditors.CheckEdit()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.chkVariosItems = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.tnpOpciones = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbActualizar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelMain = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.tnpOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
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
        NivelGridNode2.LevelTemplate = Me.BandedGridView2
        NivelGridNode2.RelationName = "Level2"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {NivelGridNode2})
        Me.GridControl.Location = New System.Drawing.Point(6, 101)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1829, 639)
        Me.GridControl.TabIndex = 2310
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.BandedGridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.DetailHeight = 800
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.AllowSortAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsFind.FindNullPrompt = "Buscar..."
        Me.BandedGridView1.OptionsFind.ParserKind = DevExpress.Data.Filtering.FindPanelParserKind.[And]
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
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(0, 740)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(1846, 15)
        Me.LabelControl3.TabIndex = 2313
        '
        'lblColorDoc
        '
        Me.lblColorDoc.AccessibleName = "NOCAMBIAR"
        Me.lblColorDoc.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblColorDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorDoc.Appearance.Options.UseBackColor = True
        Me.lblColorDoc.Appearance.Options.UseFont = True
        Me.lblColorDoc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorDoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblColorDoc.Location = New System.Drawing.Point(0, 0)
        Me.lblColorDoc.Name = "lblColorDoc"
        Me.lblColorDoc.Size = New System.Drawing.Size(1846, 2)
        Me.lblColorDoc.TabIndex = 2315
        '
        'nbInformes
        '
        Me.nbInformes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbInformes.Caption = "Informes"
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.Name = "nbInformes"
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Me.cmdEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        '
        'chkArchivados
        '
        Me.chkArchivados.Location = New System.Drawing.Point(520, 0)
        Me.chkArchivados.Name = "chkArchivados"
        Me.chkArchivados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkArchivados.Properties.Appearance.Options.UseFont = True
        Me.chkArchivados.Properties.Appearance.Options.UseTextOptions = True
        Me.chkArchivados.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkArchivados.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkArchivados.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkArchivados.Properties.AutoHeight = False
        Me.chkArchivados.Properties.AutoWidth = True
        Me.chkArchivados.Properties.Caption = "Documentos Archivados"
        Me.chkArchivados.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkArchivados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkArchivados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkArchivados.Size = New System.Drawing.Size(163, 24)
        Me.chkArchivados.TabIndex = 2285
        Me.chkArchivados.Tag = ""
        '
        'chkPendientes
        '
        Me.chkPendientes.Location = New System.Drawing.Point(689, 0)
        Me.chkPendientes.Name = "chkPendientes"
        Me.chkPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPendientes.Properties.Appearance.Options.UseFont = True
        Me.chkPendientes.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPendientes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPendientes.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkPendientes.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkPendientes.Properties.AutoHeight = False
        Me.chkPendientes.Properties.AutoWidth = True
        Me.chkPendientes.Properties.Caption = "Pendientes de Realizar Pedido"
        Me.chkPendientes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPendientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPendientes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkPendientes.Size = New System.Drawing.Size(188, 24)
        Me.chkPendientes.TabIndex = 2287
        Me.chkPendientes.Tag = ""
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(0, 0)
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
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origin" &
    "al"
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
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2476
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbNuevo.Appearance.Options.UseFont = True
        Me.nbNuevo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceDisabled.Options.UseFont = True
        Me.nbNuevo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceHovered.Options.UseFont = True
        Me.nbNuevo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.AppearanceSelected.Options.UseFont = True
        Me.nbNuevo.Caption = Nothing
        Me.nbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("nbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbNuevo.Name = "nbNuevo"
        Me.nbNuevo.Padding = New System.Windows.Forms.Padding(3)
        '
        'chkVariosItems
        '
        Me.chkVariosItems.Location = New System.Drawing.Point(221, 0)
        Me.chkVariosItems.Name = "chkVariosItems"
        Me.chkVariosItems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVariosItems.Properties.Appearance.Options.UseFont = True
        Me.chkVariosItems.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVariosItems.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkVariosItems.Properties.AutoHeight = False
        Me.chkVariosItems.Properties.AutoWidth = True
        Me.chkVariosItems.Properties.Caption = "Multi-Items"
        Me.chkVariosItems.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkVariosItems.Size = New System.Drawing.Size(94, 24)
        Me.chkVariosItems.TabIndex = 2288
        Me.chkVariosItems.Tag = ""
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1846, 13)
        Me.LabelControl6.TabIndex = 2314
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.tnpOpciones)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1820, 34)
        Me.PanelReferencia.TabIndex = 2472
        '
        'tnpOpciones
        '
        Me.tnpOpciones.AccessibleName = "TRANSPARENTE"
        Me.tnpOpciones.Appearance.Options.UseFont = True
        Me.tnpOpciones.Buttons.Add(Me.nbNuevo)
        Me.tnpOpciones.Buttons.Add(Me.nbActualizar)
        Me.tnpOpciones.Buttons.Add(Me.cmdEditarRejilla)
        Me.tnpOpciones.Buttons.Add(Me.nbInformes)
        Me.tnpOpciones.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpOpciones.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpOpciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.tnpOpciones.Location = New System.Drawing.Point(0, 0)
        Me.tnpOpciones.Name = "tnpOpciones"
        Me.tnpOpciones.Size = New System.Drawing.Size(1820, 34)
        Me.tnpOpciones.TabIndex = 2282
        Me.tnpOpciones.Text = "1"
        '
        'nbActualizar
        '
        Me.nbActualizar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbActualizar.Caption = "Actualizar Rejilla"
        Me.nbActualizar.ImageOptions.SvgImage = CType(resources.GetObject("nbActualizar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActualizar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbActualizar.Name = "nbActualizar"
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(2, 2)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1842, 58)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.HtmlContentControl6)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMain.Location = New System.Drawing.Point(0, 15)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1846, 62)
        Me.PanelMain.TabIndex = 2309
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl2.Location = New System.Drawing.Point(1841, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(5, 663)
        Me.LabelControl2.TabIndex = 2312
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 77)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(6, 663)
        Me.LabelControl5.TabIndex = 2316
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1835, 77)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(6, 663)
        Me.LabelControl1.TabIndex = 2317
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.chkArchivados)
        Me.PanelControl1.Controls.Add(Me.scBuscar)
        Me.PanelControl1.Controls.Add(Me.chkPendientes)
        Me.PanelControl1.Controls.Add(Me.chkVariosItems)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(6, 77)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1829, 24)
        Me.PanelControl1.TabIndex = 2318
        '
        'ctlBusquedasDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.lblColorDoc)
        Me.Name = "ctlBusquedasDoc"
        Me.Size = New System.Drawing.Size(1846, 755)
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkArchivados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.tnpOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblColorDoc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents nbInformes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents chkArchivados As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkPendientes As DevExpress.XtraEditors.CheckEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents chkVariosItems As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpOpciones As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nbActualizar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
