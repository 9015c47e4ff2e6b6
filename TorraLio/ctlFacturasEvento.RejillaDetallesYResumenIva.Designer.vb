Partial Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlFacturasEvento))
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject65 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject66 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject67 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject68 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip77 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem77 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem77 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem77 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject69 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject70 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject71 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject72 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip78 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem78 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem78 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem78 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject73 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject74 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject75 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject76 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip79 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem79 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem79 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem79 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions25 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip80 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem80 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem80 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem80 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions26 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip81 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem81 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem81 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem81 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions27 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip82 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem82 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem82 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem82 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip84 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem84 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 791)
        Me.LabelControl2.TabIndex = 2566
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(2000, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 791)
        Me.LabelControl1.TabIndex = 2567
        Me.gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.gridDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDGridDetallesView)})
        Me.gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridDetallesView.GridControl = Me.gridDetalles
        Me.gridDetallesView.Name = "gridDetallesView"
        Me.gridDetallesView.OptionsSelection.MultiSelect = True
        Me.gridDetallesView.OptionsView.ShowGroupPanel = False
        Me.gridDetallesBand.Name = "gridDetallesBand"
        Me.gridDetallesBand.VisibleIndex = 0
        Me.gridDetalles.AllowDrop = True
        Me.gridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetalles.Location = New System.Drawing.Point(0, 25)
        Me.gridDetalles.MainView = Me.gridDetallesView
        Me.gridDetalles.Name = "gridDetalles"
        Me.gridDetalles.Size = New System.Drawing.Size(1985, 381)
        Me.gridDetalles.TabIndex = 1599
        Me.gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridDetallesView})
        Me.TabPaneMedio.Controls.Add(Me.TabDetalles)
        Me.TabPaneMedio.Controls.Add(Me.TabResumenIva)
        Me.TabPaneMedio.Controls.Add(Me.TabVtos)
        Me.TabPaneMedio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPaneMedio.Location = New System.Drawing.Point(0, 272)
        Me.TabPaneMedio.Name = "TabPaneMedio"
        Me.TabPaneMedio.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneMedio.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDetalles, Me.TabResumenIva, Me.TabVtos})
        Me.TabPaneMedio.RegularSize = New System.Drawing.Size(1985, 447)
        Me.TabPaneMedio.SelectedPage = Me.TabDetalles
        Me.TabPaneMedio.Size = New System.Drawing.Size(1985, 447)
        Me.TabPaneMedio.TabIndex = 2607
        Me.TabPaneMedio.Text = "TabPane2"
        Me.TabDetalles.Caption = "Detalles"
        Me.TabDetalles.Controls.Add(Me.gridDetalles)
        Me.TabDetalles.Controls.Add(Me.PanelBuscar)
        Me.TabDetalles.ImageOptions.SvgImage = CType(resources.GetObject("TabDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDetalles.Name = "TabDetalles"
        Me.TabDetalles.Size = New System.Drawing.Size(1985, 406)
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Controls.Add(Me.aceDetalles)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1985, 25)
        Me.PanelBuscar.TabIndex = 1188
        Me.scBuscarDetalles.Client = Me.gridDetalles
        Me.scBuscarDetalles.Location = New System.Drawing.Point(0, 0)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        Me.scBuscarDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions22.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions22.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem77.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem77.Text = "Activar Filtros"
        ToolTipItem77.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip77.Items.Add(ToolTipTitleItem77)
        SuperToolTip77.Items.Add(ToolTipSeparatorItem77)
        SuperToolTip77.Items.Add(ToolTipItem77)
        EditorButtonImageOptions23.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions23.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem78.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem78.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem78.Text = "Exportar a Excel"
        ToolTipItem78.Text = "Exporta la Rejilla a Excel"
        SuperToolTip78.Items.Add(ToolTipTitleItem78)
        SuperToolTip78.Items.Add(ToolTipSeparatorItem78)
        SuperToolTip78.Items.Add(ToolTipItem78)
        EditorButtonImageOptions24.ImageUri.Uri = "Save"
        EditorButtonImageOptions24.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions24.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem79.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem79.Text = "Guardar Rejilla"
        ToolTipItem79.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip79.Items.Add(ToolTipTitleItem79)
        SuperToolTip79.Items.Add(ToolTipSeparatorItem79)
        SuperToolTip79.Items.Add(ToolTipItem79)
        EditorButtonImageOptions25.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions25.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem80.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem80.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem80.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip80.Items.Add(ToolTipTitleItem80)
        SuperToolTip80.Items.Add(ToolTipSeparatorItem80)
        SuperToolTip80.Items.Add(ToolTipItem80)
        EditorButtonImageOptions26.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions26.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem81.Text = "Agrupar Celdas"
        ToolTipItem81.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem81.Text = "Combina las Celdas de igual Valor"
        SuperToolTip81.Items.Add(ToolTipTitleItem81)
        SuperToolTip81.Items.Add(ToolTipSeparatorItem81)
        SuperToolTip81.Items.Add(ToolTipItem81)
        EditorButtonImageOptions27.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions27.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem82.Text = "Quitar Filtros"
        ToolTipItem82.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem82.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip82.Items.Add(ToolTipTitleItem82)
        SuperToolTip82.Items.Add(ToolTipSeparatorItem82)
        SuperToolTip82.Items.Add(ToolTipItem82)
        Me.scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject65, SerializableAppearanceObject66, SerializableAppearanceObject67, SerializableAppearanceObject68, "", Nothing, SuperToolTip77, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject69, SerializableAppearanceObject70, SerializableAppearanceObject71, SerializableAppearanceObject72, "", Nothing, SuperToolTip78, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject73, SerializableAppearanceObject74, SerializableAppearanceObject75, SerializableAppearanceObject76, "", Nothing, SuperToolTip79, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions25, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, SuperToolTip80, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions26, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, SuperToolTip81, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions27, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip82, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarDetalles.Properties.Client = Me.gridDetalles
        Me.scBuscarDetalles.Properties.FindDelay = 100
        Me.scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarDetalles.Properties.ShowSearchButton = False
        Me.scBuscarDetalles.Size = New System.Drawing.Size(182, 24)
        Me.scBuscarDetalles.TabIndex = 2485
        Me.aceDetalles.AccessibleName = "TRANSPARENTE"
        Me.aceDetalles.Buttons.Add(Me.cmdCancelOrganizarLin)
        Me.aceDetalles.Buttons.Add(Me.cmdOrganizarlineas)
        Me.aceDetalles.Buttons.Add(Me.nbDuplicarLineas)
        Me.aceDetalles.Buttons.Add(Me.cmdImportarLineas)
        Me.aceDetalles.Buttons.Add(Me.cmdDescuentos)
        Me.aceDetalles.Buttons.Add(Me.acePreciosEspeciales)
        Me.aceDetalles.DefaultCategory.Name = "TileNavCategory5"
        Me.aceDetalles.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.aceDetalles.Location = New System.Drawing.Point(339, 0)
        Me.aceDetalles.Name = "aceDetalles"
        Me.aceDetalles.Size = New System.Drawing.Size(1220, 24)
        Me.aceDetalles.TabIndex = 2484
        Me.aceDetalles.Text = "1"
        Me.aceDetalles.Visible = False
        Me.cmdCancelOrganizarLin.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdCancelOrganizarLin.Caption = "Desactivar Organizar Líneas"
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelOrganizarLin.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelOrganizarLin.Name = "cmdCancelOrganizarLin"
        Me.cmdCancelOrganizarLin.Visible = False
        Me.cmdOrganizarlineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdOrganizarlineas.Caption = "Organizar Líneas"
        Me.cmdOrganizarlineas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOrganizarlineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOrganizarlineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOrganizarlineas.Name = "cmdOrganizarlineas"
        Me.nbDuplicarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbDuplicarLineas.Caption = "Duplicar Líneas"
        Me.nbDuplicarLineas.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDuplicarLineas.Name = "nbDuplicarLineas"
        Me.cmdImportarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdImportarLineas.Caption = "Importar Referencias de otros Documentos"
        Me.cmdImportarLineas.ImageOptions.SvgImage = CType(resources.GetObject("cmdImportarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImportarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImportarLineas.Name = "cmdImportarLineas"
        Me.cmdDescuentos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdDescuentos.Caption = "Aplicar Descuentos"
        Me.cmdDescuentos.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescuentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescuentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDescuentos.Name = "cmdDescuentos"
        Me.acePreciosEspeciales.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.acePreciosEspeciales.Caption = "Precios Especiales"
        Me.acePreciosEspeciales.ImageOptions.SvgImage = CType(resources.GetObject("acePreciosEspeciales.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePreciosEspeciales.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePreciosEspeciales.Name = "acePreciosEspeciales"
        Me.TabResumenIva.Caption = "Resumen IVA"
        Me.TabResumenIva.Controls.Add(Me.txtTotalRe)
        Me.TabResumenIva.Controls.Add(Me.btnRecalcularIva)
        Me.TabResumenIva.Controls.Add(Me.chkMonoIva)
        Me.TabResumenIva.Controls.Add(Me.slueTipoIva)
        Me.TabResumenIva.Controls.Add(Me.cboRegiIva)
        Me.TabResumenIva.Controls.Add(Me.CtlResumenIva1)
        Me.TabResumenIva.ImageOptions.SvgImage = CType(resources.GetObject("TabResumenIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabResumenIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabResumenIva.Name = "TabResumenIva"
        Me.TabResumenIva.Size = New System.Drawing.Size(1985, 406)
        Me.txtTotalRe.EditValue = ""
        Me.txtTotalRe.Enabled = False
        Me.txtTotalRe.Location = New System.Drawing.Point(1016, 77)
        Me.txtTotalRe.Name = "txtTotalRe"
        Me.txtTotalRe.Properties.AccessibleName = "Importe"
        Me.txtTotalRe.Properties.AdvancedModeOptions.Label = "Total Recargo Equivalencia:"
        Me.txtTotalRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalRe.Properties.Appearance.Options.UseFont = True
        Me.txtTotalRe.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalRe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalRe.Properties.AutoHeight = False
        Me.txtTotalRe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalRe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalRe.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalRe.Properties.NullText = "0"
        Me.txtTotalRe.Properties.ReadOnly = True
        Me.txtTotalRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalRe.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalRe.Size = New System.Drawing.Size(189, 44)
        Me.txtTotalRe.TabIndex = 472
        Me.txtTotalRe.Tag = "numTotalRE"
        Me.txtTotalRe.ToolTipTitle = "Total Recargo Equivalencia."
        Me.btnRecalcularIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRecalcularIva.Appearance.Options.UseFont = True
        Me.btnRecalcularIva.Appearance.Options.UseTextOptions = True
        Me.btnRecalcularIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnRecalcularIva.ImageOptions.SvgImage = CType(resources.GetObject("btnRecalcularIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRecalcularIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRecalcularIva.Location = New System.Drawing.Point(1391, 0)
        Me.btnRecalcularIva.Name = "btnRecalcularIva"
        Me.btnRecalcularIva.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnRecalcularIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnRecalcularIva.Size = New System.Drawing.Size(121, 36)
        Me.btnRecalcularIva.TabIndex = 1755
        Me.btnRecalcularIva.Text = "Recalcular IVA"
        Me.btnRecalcularIva.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(1016, 37)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMonoIva.Properties.AutoHeight = False
        Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Cliente para Todos los Artículos del Presupuesto"
        Me.chkMonoIva.Size = New System.Drawing.Size(462, 39)
        Me.chkMonoIva.TabIndex = 1752
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Cliente"
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.Location = New System.Drawing.Point(1016, 0)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(252, 36)
        Me.slueTipoIva.TabIndex = 1754
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.EnterMoveNextControl = True
        Me.cboRegiIva.Location = New System.Drawing.Point(1269, 0)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen de IVA:"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIva.Size = New System.Drawing.Size(122, 36)
        Me.cboRegiIva.TabIndex = 1753
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Régimen de IVA"
        Me.CtlResumenIva1.BaseImponible = ""
        Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlResumenIva1.Location = New System.Drawing.Point(0, 0)
        Me.CtlResumenIva1.Name = "CtlResumenIva1"
        Me.CtlResumenIva1.Portes = ""
        Me.CtlResumenIva1.Size = New System.Drawing.Size(1985, 406)
        Me.CtlResumenIva1.TabIndex = 1751
        Me.CtlResumenIva1.TotalBruto = ""
        Me.CtlResumenIva1.TotalDocumento = ""
        Me.CtlResumenIva1.TotalDto = ""
        Me.CtlResumenIva1.TotalDtoPP = ""
        Me.CtlResumenIva1.TotalGC = ""
        Me.CtlResumenIva1.TotalIva = ""
        Me.CtlResumenIva1.TotalRe = ""
        Me.TabVtos.Caption = "Vencimientos"
        Me.TabVtos.Controls.Add(Me.CtlVencimientosII1)
        Me.TabVtos.ImageOptions.SvgImage = CType(resources.GetObject("TabVtos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabVtos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabVtos.Name = "TabVtos"
        Me.TabVtos.Size = New System.Drawing.Size(1985, 770)
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1985, 770)
        Me.CtlVencimientosII1.TabIndex = 0
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage3)
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage4)
        Me.NavigationFramePie.Controls.Add(Me.NavigationPage17)
        Me.NavigationFramePie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.NavigationFramePie.Location = New System.Drawing.Point(0, 719)
        Me.NavigationFramePie.Name = "NavigationFramePie"
        Me.NavigationFramePie.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage17})
        Me.NavigationFramePie.SelectedPage = Me.NavigationPage3
        Me.NavigationFramePie.Size = New System.Drawing.Size(1985, 72)
        Me.NavigationFramePie.TabIndex = 2612
        Me.NavigationFramePie.Tag = "HOLA"
        Me.NavigationFramePie.Text = "NavigationFrame2"
        Me.NavigationFramePie.TransitionAnimationProperties.FrameCount = 250
        Me.NavigationFramePie.TransitionAnimationProperties.FrameInterval = 2500
        Me.NavigationFramePie.Visible = False
        Me.NavigationPage3.Controls.Add(Me.PanelPie)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1985, 72)
        Me.PanelPie.AccessibleName = ""
        Me.PanelPie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPie.Controls.Add(Me.chkFianzaDev)
        Me.PanelPie.Controls.Add(Me.txtFianza)
        Me.PanelPie.Controls.Add(Me.txtImporteTotal)
        Me.PanelPie.Controls.Add(Me.chkDtoPorImp)
        Me.PanelPie.Controls.Add(Me.txtPeso)
        Me.PanelPie.Controls.Add(Me.txtImpBruto)
        Me.PanelPie.Controls.Add(Me.txtTotalIva)
        Me.PanelPie.Controls.Add(Me.txtPortes)
        Me.PanelPie.Controls.Add(Me.txtBultos)
        Me.PanelPie.Controls.Add(Me.txtPorDtoComerial)
        Me.PanelPie.Controls.Add(Me.txtTotVatios)
        Me.PanelPie.Controls.Add(Me.txtBaseImponible)
        Me.PanelPie.Controls.Add(Me.txtDtoMaterial)
        Me.PanelPie.Controls.Add(Me.txtImpDtoComercial)
        Me.PanelPie.Controls.Add(Me.lblInfoRet)
        Me.PanelPie.Controls.Add(Me.LabelControl8)
        Me.PanelPie.Controls.Add(Me.LabelControl21)
        Me.PanelPie.Controls.Add(Me.LabelControl22)
        Me.PanelPie.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPie.Location = New System.Drawing.Point(0, 0)
        Me.PanelPie.Name = "PanelPie"
        Me.PanelPie.Size = New System.Drawing.Size(1985, 72)
        Me.PanelPie.TabIndex = 2602
        Me.chkFianzaDev.Location = New System.Drawing.Point(1339, 19)
        Me.chkFianzaDev.Name = "chkFianzaDev"
        Me.chkFianzaDev.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFianzaDev.Properties.Appearance.Options.UseFont = True
        Me.chkFianzaDev.Properties.Caption = ""
        Me.chkFianzaDev.Size = New System.Drawing.Size(22, 22)
        Me.chkFianzaDev.TabIndex = 2522
        Me.chkFianzaDev.Tag = ""
        Me.chkFianzaDev.ToolTip = "Fianza Devuelta al Cliente"
        Me.txtFianza.EditValue = ""
        Me.txtFianza.Location = New System.Drawing.Point(1339, 19)
        Me.txtFianza.Name = "txtFianza"
        Me.txtFianza.Properties.AccessibleName = "Importe"
        Me.txtFianza.Properties.AdvancedModeOptions.Label = "Fianza:"
        Me.txtFianza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFianza.Properties.Appearance.Options.UseFont = True
        Me.txtFianza.Properties.Appearance.Options.UseTextOptions = True
        Me.txtFianza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtFianza.Properties.AutoHeight = False
        Me.txtFianza.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFianza.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtFianza.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtFianza.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtFianza.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtFianza.Properties.MaskSettings.Set("mask", "c")
        Me.txtFianza.Properties.NullText = "0"
        Me.txtFianza.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFianza.Properties.UseMaskAsDisplayFormat = True
        Me.txtFianza.Size = New System.Drawing.Size(86, 53)
        Me.txtFianza.TabIndex = 2499
        Me.txtFianza.Tag = ""
        Me.txtFianza.ToolTipTitle = "Portes"
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.Enabled = False
        Me.txtImporteTotal.Location = New System.Drawing.Point(1645, 19)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.Label = "Total Factura:"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal.Properties.AutoHeight = False
        Me.txtImporteTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImporteTotal.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteTotal.Properties.NullText = "0"
        Me.txtImporteTotal.Properties.ReadOnly = True
        Me.txtImporteTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteTotal.Properties.UseMaskAsDisplayFormat = True
        Me.txtImporteTotal.Size = New System.Drawing.Size(194, 56)
        Me.txtImporteTotal.TabIndex = 472
        Me.txtImporteTotal.Tag = "numTotalFactura"
        Me.txtImporteTotal.ToolTipTitle = "Importe Total Factura"
        Me.chkDtoPorImp.Location = New System.Drawing.Point(993, 47)
        Me.chkDtoPorImp.Name = "chkDtoPorImp"
        Me.chkDtoPorImp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkDtoPorImp.Properties.Appearance.Options.UseFont = True
        Me.chkDtoPorImp.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDtoPorImp.Properties.AutoHeight = False
        Me.chkDtoPorImp.Properties.Caption = ""
        Me.chkDtoPorImp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkDtoPorImp.Size = New System.Drawing.Size(20, 20)
        ToolTipItem84.Text = "Habilita la Casilla ""Importe Descuento Comercial""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para Aplicar un Importe Directo de Descuento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El Porcentaje de Descuento se establecerá a Cero."
        SuperToolTip84.Items.Add(ToolTipItem84)
        Me.chkDtoPorImp.SuperTip = SuperToolTip84
        Me.chkDtoPorImp.TabIndex = 2301
        Me.chkDtoPorImp.Tag = "bDtoPorImp"
        Me.txtPeso.EditValue = "0"
        Me.txtPeso.Enabled = False
        Me.txtPeso.EnterMoveNextControl = True
        Me.txtPeso.Location = New System.Drawing.Point(0, 19)
        Me.txtPeso.Name = "txtPeso"
        Me.txtPeso.Properties.AccessibleName = "Cantidad"
        Me.txtPeso.Properties.AdvancedModeOptions.Label = "Kilos:"
        Me.txtPeso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeso.Properties.Appearance.Options.UseFont = True
        Me.txtPeso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPeso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPeso.Properties.AutoHeight = False
        Me.txtPeso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPeso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPeso.Properties.NullText = "0"
        Me.txtPeso.Properties.ReadOnly = True
        Me.txtPeso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPeso.Size = New System.Drawing.Size(83, 53)
        Me.txtPeso.TabIndex = 1202
        Me.txtPeso.Tag = "numPeso"
        Me.txtPeso.ToolTipTitle = "Bultos"
        Me.txtImpBruto.EditValue = ""
        Me.txtImpBruto.Enabled = False
        Me.txtImpBruto.Location = New System.Drawing.Point(517, 19)
        Me.txtImpBruto.Name = "txtImpBruto"
        Me.txtImpBruto.Properties.AccessibleName = "Importe"
        Me.txtImpBruto.Properties.AdvancedModeOptions.Label = "Importe Bruto:"
        Me.txtImpBruto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpBruto.Properties.Appearance.Options.UseFont = True
        Me.txtImpBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpBruto.Properties.AutoHeight = False
        Me.txtImpBruto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpBruto.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpBruto.Properties.NullText = "0"
        Me.txtImpBruto.Properties.ReadOnly = True
    End Sub

End Class
