Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem25 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem26 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject114 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem27 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject116 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject113 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject109 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem28 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject122 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject121 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject110 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject111 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem29 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject123 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject124 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject115 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject112 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem30 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject117 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject118 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject119 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject120 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem31 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject125 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject126 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject127 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject128 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem32 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject129 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject130 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject131 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject132 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem33 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject133 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject134 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject135 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject136 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem34 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject137 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject138 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject139 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject140 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem35 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject141 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject142 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject143 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject144 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem36 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem25.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem25.Text = "Activar Filtros"
        ToolTipItem25.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip26.Items.Add(ToolTipTitleItem25)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem25)
        SuperToolTip26.Items.Add(ToolTipItem25)
        EditorButtonImageOptions3.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem26.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem26.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem26.Text = "Exportar a Excel"
        ToolTipItem26.Text = "Exporta la Rejilla a Excel"
        SuperToolTip27.Items.Add(ToolTipTitleItem26)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem26)
        SuperToolTip27.Items.Add(ToolTipItem26)
        EditorButtonImageOptions4.ImageUri.Uri = "Save"
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Guardar Rejilla"
        ToolTipItem27.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip28.Items.Add(ToolTipTitleItem27)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem27)
        SuperToolTip28.Items.Add(ToolTipItem27)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem28.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip29.Items.Add(ToolTipTitleItem28)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem28)
        SuperToolTip29.Items.Add(ToolTipItem28)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem29.Text = "Agrupar Celdas"
        ToolTipItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem29.Text = "Combina las Celdas de igual Valor"
        SuperToolTip30.Items.Add(ToolTipTitleItem29)
        SuperToolTip30.Items.Add(ToolTipSeparatorItem29)
        SuperToolTip30.Items.Add(ToolTipItem29)
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem30.Text = "Quitar Filtros"
        ToolTipItem30.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem30.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip31.Items.Add(ToolTipTitleItem30)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem30)
        SuperToolTip31.Items.Add(ToolTipItem30)
        Me.ctlgrdMuestras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject100, SerializableAppearanceObject104, SerializableAppearanceObject99, SerializableAppearanceObject97, "", Nothing, SuperToolTip26, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject103, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject102, "", Nothing, SuperToolTip27, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject114, SerializableAppearanceObject105, SerializableAppearanceObject101, SerializableAppearanceObject98, "", Nothing, SuperToolTip28, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject116, SerializableAppearanceObject113, SerializableAppearanceObject108, SerializableAppearanceObject109, "", Nothing, SuperToolTip29, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject122, SerializableAppearanceObject121, SerializableAppearanceObject110, SerializableAppearanceObject111, "", Nothing, SuperToolTip30, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject123, SerializableAppearanceObject124, SerializableAppearanceObject115, SerializableAppearanceObject112, "", Nothing, SuperToolTip31, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlgrdMuestras.Properties.Client = Me.grdLlamamientos
        Me.ctlgrdMuestras.Properties.FindDelay = 100
        Me.ctlgrdMuestras.Properties.NullValuePrompt = "Buscar..."
        Me.ctlgrdMuestras.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlgrdMuestras.Properties.ShowSearchButton = False
        Me.ctlgrdMuestras.Size = New System.Drawing.Size(200, 24)
        Me.ctlgrdMuestras.TabIndex = 2480
        '
        'grdLlamamientos
        '
        Me.grdLlamamientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLlamamientos.Location = New System.Drawing.Point(0, 40)
        Me.grdLlamamientos.MainView = Me.grdLlamamientosView
        Me.grdLlamamientos.Name = "grdLlamamientos"
        Me.grdLlamamientos.Size = New System.Drawing.Size(1908, 540)
        Me.grdLlamamientos.TabIndex = 2253
        Me.grdLlamamientos.UseEmbeddedNavigator = True
        Me.grdLlamamientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdLlamamientosView})
        '
        'grdLlamamientosView
        '
        Me.grdLlamamientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdLlamamientosBand})
        Me.grdLlamamientosView.GridControl = Me.grdLlamamientos
        Me.grdLlamamientosView.Name = "grdLlamamientosView"
        Me.grdLlamamientosView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdLlamamientosView.OptionsFind.FindDelay = 100
        Me.grdLlamamientosView.OptionsView.ShowGroupPanel = False
        '
        'grdLlamamientosBand
        '
        Me.grdLlamamientosBand.Name = "grdLlamamientosBand"
        Me.grdLlamamientosBand.VisibleIndex = 0
        '
        'PanelControl13
        '
        Me.PanelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl13.Controls.Add(Me.TabCabecera)
        Me.PanelControl13.Controls.Add(Me.CtlBarraMto)
        Me.PanelControl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl13.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl13.Name = "PanelControl13"
        Me.PanelControl13.Size = New System.Drawing.Size(1908, 249)
        Me.PanelControl13.TabIndex = 2595
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.BotonImprimir = False
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 46)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(139, 129)
        Me.CtlBarraMto.TabIndex = 2586
        '
        'cmdEliminaArchiRev
        '
        Me.cmdEliminaArchiRev.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEliminaArchiRev.Appearance.Options.UseFont = True
        Me.cmdEliminaArchiRev.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdEliminaArchiRev.ImageOptions.SvgImage = CType(resources.GetObject("cmdEliminaArchiRev.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEliminaArchiRev.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEliminaArchiRev.Location = New System.Drawing.Point(1502, 5)
        Me.cmdEliminaArchiRev.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdEliminaArchiRev.Name = "cmdEliminaArchiRev"
        Me.cmdEliminaArchiRev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdEliminaArchiRev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdEliminaArchiRev.Size = New System.Drawing.Size(121, 36)
        Me.cmdEliminaArchiRev.TabIndex = 2247
        Me.cmdEliminaArchiRev.Text = "Eliminar Archivo"
        Me.cmdEliminaArchiRev.Visible = False
        '
        'cmdAdjuntarPDFRev
        '
        Me.cmdAdjuntarPDFRev.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarPDFRev.Appearance.Options.UseFont = True
        Me.cmdAdjuntarPDFRev.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarPDFRev.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntarPDFRev.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntarPDFRev.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdjuntarPDFRev.Location = New System.Drawing.Point(1376, 5)
        Me.cmdAdjuntarPDFRev.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAdjuntarPDFRev.Name = "cmdAdjuntarPDFRev"
        Me.cmdAdjuntarPDFRev.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAdjuntarPDFRev.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarPDFRev.Size = New System.Drawing.Size(122, 36)
        Me.cmdAdjuntarPDFRev.TabIndex = 2245
        Me.cmdAdjuntarPDFRev.Text = "Adjuntar Archivo"
        Me.cmdAdjuntarPDFRev.Visible = False
        '
        'slueRevisionesView
        '
        Me.slueRevisionesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRevisionesView.Name = "slueRevisionesView"
        Me.slueRevisionesView.OptionsFind.FindDelay = 100
        Me.slueRevisionesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRevisionesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRevisionesView.OptionsView.ShowGroupPanel = False
        '
        'ctlgrdRevMedica
        '
        Me.ctlgrdRevMedica.Client = Me.grdRevMedica
        Me.ctlgrdRevMedica.Location = New System.Drawing.Point(0, 15)
        Me.ctlgrdRevMedica.Name = "ctlgrdRevMedica"
        Me.ctlgrdRevMedica.Properties.AutoHeight = False
        Me.ctlgrdRevMedica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Activar Filtros"
        ToolTipItem31.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip32.Items.Add(ToolTipTitleItem31)
        SuperToolTip32.Items.Add(ToolTipSeparatorItem31)
        SuperToolTip32.Items.Add(ToolTipItem31)
        EditorButtonImageOptions9.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem32.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem32.Text = "Exportar a Excel"
        ToolTipItem32.Text = "Exporta la Rejilla a Excel"
        SuperToolTip33.Items.Add(ToolTipTitleItem32)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem32)
        SuperToolTip33.Items.Add(ToolTipItem32)
        EditorButtonImageOptions10.ImageUri.Uri = "Save"
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem33.Text = "Guardar Rejilla"
        ToolTipItem33.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip34.Items.Add(ToolTipTitleItem33)
        SuperToolTip34.Items.Add(ToolTipSeparatorItem33)
        SuperToolTip34.Items.Add(ToolTipItem33)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem34.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem34.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem34.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip35.Items.Add(ToolTipTitleItem34)
        SuperToolTip35.Items.Add(ToolTipSeparatorItem34)
        SuperToolTip35.Items.Add(ToolTipItem34)
        EditorButtonImageOptions12.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem35.Text = "Agrupar Celdas"
        ToolTipItem35.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem35.Text = "Combina las Celdas de igual Valor"
        SuperToolTip36.Items.Add(ToolTipTitleItem35)
        SuperToolTip36.Items.Add(ToolTipSeparatorItem35)
        SuperToolTip36.Items.Add(ToolTipItem35)
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem36.Text = "Quitar Filtros"
        ToolTipItem36.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem36.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip37.Items.Add(ToolTipTitleItem36)
        SuperToolTip37.Items.Add(ToolTipSeparatorItem36)
        SuperToolTip37.Items.Add(ToolTipItem36)
        Me.ctlgrdRevMedica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject117, SerializableAppearanceObject118, SerializableAppearanceObject119, SerializableAppearanceObject120, "", Nothing, SuperToolTip32, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject125, SerializableAppearanceObject126, SerializableAppearanceObject127, SerializableAppearanceObject128, "", Nothing, SuperToolTip33, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject129, SerializableAppearanceObject130, SerializableAppearanceObject131, SerializableAppearanceObject132, "", Nothing, SuperToolTip34, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject133, SerializableAppearanceObject134, SerializableAppearanceObject135, SerializableAppearanceObject136, "", Nothing, SuperToolTip35, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject137, SerializableAppearanceObject138, SerializableAppearanceObject139, SerializableAppearanceObject140, "", Nothing, SuperToolTip36, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject141, SerializableAppearanceObject142, SerializableAppearanceObject143, SerializableAppearanceObject144, "", Nothing, SuperToolTip37, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlgrdRevMedica.Properties.Client = Me.grdRevMedica
        Me.ctlgrdRevMedica.Properties.FindDelay = 100
        Me.ctlgrdRevMedica.Properties.NullValuePrompt = "Buscar..."
        Me.ctlgrdRevMedica.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.ctlgrdRevMedica.Properties.ShowSearchButton = False
        Me.ctlgrdRevMedica.Size = New System.Drawing.Size(200, 24)
        Me.ctlgrdRevMedica.TabIndex = 2478
        '
        'grdRevMedica
        '
        Me.grdRevMedica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRevMedica.Location = New System.Drawing.Point(0, 40)
        Me.grdRevMedica.MainView = Me.grdRevMedicaView
        Me.grdRevMedica.Name = "grdRevMedica"
        Me.grdRevMedica.Size = New System.Drawing.Size(1908, 540)
        Me.grdRevMedica.TabIndex = 2250
        Me.grdRevMedica.UseEmbeddedNavigator = True
        Me.grdRevMedica.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRevMedicaView})
        '
        'grdRevMedicaView
        '
        Me.grdRevMedicaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.grdRevMedicaView.GridControl = Me.grdRevMedica
        Me.grdRevMedicaView.Name = "grdRevMedicaView"
        Me.grdRevMedicaView.OptionsView.ShowGroupPanel = False
        '
        'GridBand5
        '
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'slueRevisiones
        '
        Me.slueRevisiones.EditValue = ""
        Me.slueRevisiones.EnterMoveNextControl = True
        Me.slueRevisiones.Location = New System.Drawing.Point(1072, 5)
        Me.slueRevisiones.Name = "slueRevisiones"
        Me.slueRevisiones.Properties.AdvancedModeOptions.Label = "Revisiones:"
        Me.slueRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRevisiones.Properties.Appearance.Options.UseFont = True
        Me.slueRevisiones.Properties.AutoHeight = False
        Me.slueRevisiones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRevisiones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRevisiones.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRevisiones.Properties.NullText = ""
        Me.slueRevisiones.Properties.PopupView = Me.slueRevisionesView
        Me.slueRevisiones.Size = New System.Drawing.Size(186, 36)
        Me.slueRevisiones.TabIndex = 2248
        Me.slueRevisiones.Tag = ""
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.ctlgrdRevMedica)
        Me.PanelControl2.Controls.Add(Me.slueRevisiones)
        Me.PanelControl2.Controls.Add(Me.cmdEliminaArchiRev)
        Me.PanelControl2.Controls.Add(Me.cmdNuevaRevision)
        Me.PanelControl2.Controls.Add(Me.cmdAdjuntarPDFRev)
        Me.PanelControl2.Controls.Add(Me.txtDescriRevisiones)
        Me.PanelControl2.Controls.Add(Me.dtpFecRevisiones)
        Me.PanelControl2.Controls.Add(Me.cmdOKmedica)
        Me.PanelControl2.Controls.Add(Me.cmdCancelmedica)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl2.TabIndex = 2251
        '
        'cmdNuevaRevision
        '
        Me.cmdNuevaRevision.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaRevision.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevaRevision.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevaRevision.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevaRevision.Location = New System.Drawing.Point(362, 5)
        Me.cmdNuevaRevision.Name = "cmdNuevaRevision"
        Me.cmdNuevaRevision.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdNuevaRevision.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaRevision.Size = New System.Drawing.Size(22, 36)
        Me.cmdNuevaRevision.TabIndex = 2246
        '
        'txtDescriRevisiones
        '
        Me.txtDescriRevisiones.Location = New System.Drawing.Point(476, 5)
        Me.txtDescriRevisiones.Name = "txtDescriRevisiones"
        Me.txtDescriRevisiones.Properties.AdvancedModeOptions.Label = "Revisión / Documento:"
        Me.txtDescriRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriRevisiones.Properties.Appearance.Options.UseFont = True
        Me.txtDescriRevisiones.Properties.AutoHeight = False
        Me.txtDescriRevisiones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescriRevisiones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescriRevisiones.Size = New System.Drawing.Size(595, 36)
        Me.txtDescriRevisiones.TabIndex = 1559
        '
        'dtpFecRevisiones
        '
        Me.dtpFecRevisiones.EditValue = Nothing
        Me.dtpFecRevisiones.Location = New System.Drawing.Point(390, 5)
        Me.dtpFecRevisiones.Name = "dtpFecRevisiones"
        Me.dtpFecRevisiones.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtpFecRevisiones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFecRevisiones.Properties.Appearance.Options.UseFont = True
        Me.dtpFecRevisiones.Properties.AutoHeight = False
        Me.dtpFecRevisiones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtpFecRevisiones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevisiones.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpFecRevisiones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpFecRevisiones.Size = New System.Drawing.Size(85, 36)
        Me.dtpFecRevisiones.TabIndex = 1558
        '
        'cmdOKmedica
        '
        Me.cmdOKmedica.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKmedica.Appearance.Options.UseFont = True
        Me.cmdOKmedica.ImageOptions.SvgImage = CType(resources.GetObject("cmdOKmedica.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOKmedica.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOKmedica.Location = New System.Drawing.Point(1264, 5)
        Me.cmdOKmedica.Name = "cmdOKmedica"
        Me.cmdOKmedica.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdOKmedica.Size = New System.Drawing.Size(22, 36)
        Me.cmdOKmedica.TabIndex = 1546
        Me.cmdOKmedica.TabStop = False
        '
        'cmdCancelmedica
        '
        Me.cmdCancelmedica.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelmedica.Appearance.Options.UseFont = True
        Me.cmdCancelmedica.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelmedica.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelmedica.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelmedica.Location = New System.Drawing.Point(1292, 5)
        Me.cmdCancelmedica.Name = "cmdCancelmedica"
        Me.cmdCancelmedica.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelmedica.Size = New System.Drawing.Size(22, 36)
        Me.cmdCancelmedica.TabIndex = 1547
        Me.cmdCancelmedica.TabStop = False
        '
        'TabEventos
        '
        Me.TabEventos.Caption = "Eventos"
        Me.TabEventos.Controls.Add(Me.GridEventos)
        Me.TabEventos.Controls.Add(Me.PanelControl3)
        Me.TabEventos.ImageOptions.SvgImage = CType(resources.GetObject("TabEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEventos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEventos.Name = "TabEventos"
        Me.TabEventos.Size = New System.Drawing.Size(1908, 539)
        '
        'GridEventos
        '
        Me.GridEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEventos.Location = New System.Drawing.Point(0, 40)
        Me.GridEventos.MainView = Me.GridEventosView
        Me.GridEventos.Name = "GridEventos"
        Me.GridEventos.Size = New System.Drawing.Size(1908, 499)
        Me.GridEventos.TabIndex = 2244
        Me.GridEventos.UseEmbeddedNavigator = True
        Me.GridEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridEventosView})
        '
        'GridEventosView
        '
        Me.GridEventosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridEvventosBand})
        Me.GridEventosView.GridControl = Me.GridEventos
        Me.GridEventosView.Name = "GridEventosView"
        Me.GridEventosView.OptionsBehavior.Editable = False
        Me.GridEventosView.OptionsFind.FindDelay = 100
        Me.GridEventosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridEventosView.OptionsSelection.MultiSelect = True
        Me.GridEventosView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways
        Me.GridEventosView.OptionsView.ShowGroupPanel = False
        '
        'GridEvventosBand
        '
        Me.GridEvventosBand.Name = "GridEvventosBand"
        Me.GridEvventosBand.VisibleIndex = 0
        Me.GridEvventosBand.Width = 75
        '
        'PanelControl3
        '
        Me.PanelControl3.AccessibleName = "COLORSKIN"
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.ctlGridEventos)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl3.TabIndex = 2246
        '
        'ctlGridEventos
        '
        Me.ctlGridEventos.Client = Me.GridEventos
        Me.ctlGridEventos.Location = New System.Drawing.Point(0, 15)
        Me.ctlGridEventos.Name = "ctlGridEventos"
        Me.ctlGridEventos.Properties.AutoHeight = False
        Me.ctlGridEventos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub

End Class
