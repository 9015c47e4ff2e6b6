#Disable Warning disp2006 ' Se han detectado secuencias de expresión de formato no válidas en una cadena de formato
#Disable Warning disp1008 ' MultiSelect should not be set due to bug in GridViewinfo used in renderings.
Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasProve))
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
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdGruposDoc.Appearance.Options.UseFont = True
        Me.cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGruposDoc.Location = New System.Drawing.Point(119, 1)
        Me.cmdGruposDoc.Name = "cmdGruposDoc"
        Me.cmdGruposDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGruposDoc.Size = New System.Drawing.Size(191, 26)
        Me.cmdGruposDoc.TabIndex = 1643
        Me.cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        Me.cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        '
        'lblInfoDtos
        '
        Me.lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblInfoDtos.Appearance.Options.UseFont = True
        Me.lblInfoDtos.Appearance.Options.UseTextOptions = True
        Me.lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoDtos.Location = New System.Drawing.Point(576, 43)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1735
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1722, 158)
        Me.LabelControl10.TabIndex = 2521
        '
        'TabPaneMedio
        '
        Me.TabPaneMedio.Controls.Add(Me.TabDetalles)
        Me.TabPaneMedio.Controls.Add(Me.TabResumenIva)
        Me.TabPaneMedio.Controls.Add(Me.TabVtos)
        Me.TabPaneMedio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPaneMedio.Location = New System.Drawing.Point(0, 272)
        Me.TabPaneMedio.Name = "TabPaneMedio"
        Me.TabPaneMedio.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneMedio.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDetalles, Me.TabResumenIva, Me.TabVtos})
        Me.TabPaneMedio.RegularSize = New System.Drawing.Size(1888, 436)
        Me.TabPaneMedio.SelectedPage = Me.TabDetalles
        Me.TabPaneMedio.Size = New System.Drawing.Size(1888, 436)
        Me.TabPaneMedio.TabIndex = 2606
        Me.TabPaneMedio.Text = "TabPane2"
        '
        'TabDetalles
        '
        Me.TabDetalles.Caption = "Detalles"
        Me.TabDetalles.Controls.Add(Me.gridDetalles)
        Me.TabDetalles.Controls.Add(Me.PanelBuscar)
        Me.TabDetalles.ImageOptions.SvgImage = CType(resources.GetObject("TabDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDetalles.Name = "TabDetalles"
        Me.TabDetalles.Size = New System.Drawing.Size(1888, 395)
        '
        'gridDetalles
        '
        Me.gridDetalles.AllowDrop = True
        Me.gridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetalles.Location = New System.Drawing.Point(0, 25)
        Me.gridDetalles.MainView = Me.gridDetallesView
        Me.gridDetalles.Name = "gridDetalles"
        Me.gridDetalles.Size = New System.Drawing.Size(1888, 370)
        Me.gridDetalles.TabIndex = 1599
        Me.gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridDetallesView})
        '
        'gridDetallesView
        '
        Me.gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridDetallesBand})
        Me.gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridDetallesView.GridControl = Me.gridDetalles
        Me.gridDetallesView.Name = "gridDetallesView"
        Me.gridDetallesView.OptionsSelection.MultiSelect = True
        Me.gridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'gridDetallesBand
        '
        Me.gridDetallesBand.Name = "gridDetallesBand"
        Me.gridDetallesBand.VisibleIndex = 0
        '
        'PanelBuscar
        '
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Controls.Add(Me.aceDetalles)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1888, 25)
        Me.PanelBuscar.TabIndex = 1188
        '
        'scBuscarDetalles
        '
        Me.scBuscarDetalles.Client = Me.gridDetalles
        Me.scBuscarDetalles.Location = New System.Drawing.Point(0, 0)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        Me.scBuscarDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarDetalles.Properties.Client = Me.gridDetalles
        Me.scBuscarDetalles.Properties.FindDelay = 100
        Me.scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        Me.scBuscarDetalles.Properties.ShowSearchButton = False
        Me.scBuscarDetalles.Size = New System.Drawing.Size(182, 24)
        Me.scBuscarDetalles.TabIndex = 2485
        '
        'aceDetalles
        '
        Me.aceDetalles.AccessibleName = "TRANSPARENTE"
        Me.aceDetalles.Buttons.Add(Me.nbDuplicarLineas)
        Me.aceDetalles.Buttons.Add(Me.cmdImportarLineas)
        Me.aceDetalles.DefaultCategory.Name = "TileNavCategory5"
        Me.aceDetalles.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.aceDetalles.Location = New System.Drawing.Point(339, 0)
        Me.aceDetalles.Name = "aceDetalles"
        Me.aceDetalles.Size = New System.Drawing.Size(470, 24)
        Me.aceDetalles.TabIndex = 2484
        Me.aceDetalles.Text = "1"
        Me.aceDetalles.Visible = False
        '
        'nbDuplicarLineas
        '
        Me.nbDuplicarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbDuplicarLineas.Caption = "Duplicar Líneas"
        Me.nbDuplicarLineas.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbDuplicarLineas.Name = "nbDuplicarLineas"
        '
        'cmdImportarLineas
        '
        Me.cmdImportarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdImportarLineas.Caption = "Importar Referencias de otros Documentos"
        Me.cmdImportarLineas.ImageOptions.SvgImage = CType(resources.GetObject("cmdImportarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImportarLineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImportarLineas.Name = "cmdImportarLineas"
        '
        'TabResumenIva
        '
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
        Me.TabResumenIva.Size = New System.Drawing.Size(1893, 395)
        '
        'txtTotalRe
        '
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
        '
        'btnRecalcularIva
        '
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
        '
        'chkMonoIva
        '
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(1016, 37)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMonoIva.Properties.AutoHeight = False
        Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Proveedor para Todos los Artículos del Presupuesto"
        Me.chkMonoIva.Size = New System.Drawing.Size(462, 39)
        Me.chkMonoIva.TabIndex = 1752
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Cliente"
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.Location = New System.Drawing.Point(1016, 0)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Size = New System.Drawing.Size(252, 36)
        Me.slueTipoIva.TabIndex = 1754
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIva
        '
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.EnterMoveNextControl = True
        Me.cboRegiIva.Location = New System.Drawing.Point(1269, 0)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen de IVA:"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
        Me.cboRegiIva.Size = New System.Drawing.Size(122, 36)
        Me.cboRegiIva.TabIndex = 1753
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Régimen de IVA"
        '
        'CtlResumenIva1
        '
        Me.CtlResumenIva1.BaseImponible = ""
        Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlResumenIva1.Location = New System.Drawing.Point(0, 0)
        Me.CtlResumenIva1.Name = "CtlResumenIva1"
        Me.CtlResumenIva1.Portes = ""
        Me.CtlResumenIva1.Size = New System.Drawing.Size(1893, 395)
        Me.CtlResumenIva1.TabIndex = 1751
        Me.CtlResumenIva1.TotalBruto = ""
        Me.CtlResumenIva1.TotalDocumento = ""
        Me.CtlResumenIva1.TotalDto = ""
        Me.CtlResumenIva1.TotalDtoPP = ""
        Me.CtlResumenIva1.TotalGC = ""
        Me.CtlResumenIva1.TotalIva = ""
        Me.CtlResumenIva1.TotalRe = ""
        '
        'TabVtos
        '
        Me.TabVtos.Caption = "Vencimientos"
        Me.TabVtos.Controls.Add(Me.CtlVencimientosII1)
        Me.TabVtos.ImageOptions.SvgImage = CType(resources.GetObject("TabVtos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabVtos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabVtos.Name = "TabVtos"
        Me.TabVtos.Size = New System.Drawing.Size(1893, 395)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1893, 395)
        Me.CtlVencimientosII1.TabIndex = 0
        '
        'PanelPie
        '
        Me.PanelPie.AccessibleName = ""
        Me.PanelPie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPie.Controls.Add(Me.txtPeso)
        Me.PanelPie.Controls.Add(Me.txtBultos)
        Me.PanelPie.Controls.Add(Me.txtTotVatios)
        Me.PanelPie.Controls.Add(Me.LabelControl8)
        Me.PanelPie.Controls.Add(Me.txtImporteTotal)
        Me.PanelPie.Controls.Add(Me.chkDtoPorImp)
        Me.PanelPie.Controls.Add(Me.txtImpBruto)
        Me.PanelPie.Controls.Add(Me.txtTotalIva)
        Me.PanelPie.Controls.Add(Me.txtPortes)
        Me.PanelPie.Controls.Add(Me.txtPorDtoComerial)
        Me.PanelPie.Controls.Add(Me.txtBaseImponible)
        Me.PanelPie.Controls.Add(Me.txtDtoMaterial)
        Me.PanelPie.Controls.Add(Me.txtImpDtoComercial)
        Me.PanelPie.Controls.Add(Me.lblInfoRet)
        Me.PanelPie.Controls.Add(Me.LabelControl21)
        Me.PanelPie.Controls.Add(Me.LabelControl22)
        Me.PanelPie.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelPie.Location = New System.Drawing.Point(0, 708)
        Me.PanelPie.Name = "PanelPie"
        Me.PanelPie.Size = New System.Drawing.Size(1888, 72)
        Me.PanelPie.TabIndex = 2611
        '
        'txtPeso
        '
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
        Me.txtPeso.TabIndex = 2495
        Me.txtPeso.Tag = "numPeso"
        Me.txtPeso.ToolTipTitle = "Bultos"
        '
        'txtBultos
        '
        Me.txtBultos.EditValue = "0"
        Me.txtBultos.Enabled = False
        Me.txtBultos.EnterMoveNextControl = True
        Me.txtBultos.Location = New System.Drawing.Point(84, 19)
        Me.txtBultos.Name = "txtBultos"
        Me.txtBultos.Properties.AccessibleName = "Cantidad"
        Me.txtBultos.Properties.AdvancedModeOptions.Label = "Pallets:"
        Me.txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBultos.Properties.Appearance.Options.UseFont = True
        Me.txtBultos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBultos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBultos.Properties.AutoHeight = False
        Me.txtBultos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBultos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBultos.Properties.NullText = "0"
        Me.txtBultos.Properties.ReadOnly = True
        Me.txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBultos.Size = New System.Drawing.Size(83, 53)
        Me.txtBultos.TabIndex = 2494
        Me.txtBultos.Tag = "numBultos"
        Me.txtBultos.ToolTipTitle = "Pallets"
        '
        'txtTotVatios
        '
        Me.txtTotVatios.EditValue = "0"
        Me.txtTotVatios.Enabled = False
        Me.txtTotVatios.EnterMoveNextControl = True
        Me.txtTotVatios.Location = New System.Drawing.Point(168, 19)
        Me.txtTotVatios.Name = "txtTotVatios"
        Me.txtTotVatios.Properties.AccessibleName = "Entero"
        Me.txtTotVatios.Properties.AdvancedModeOptions.Label = "Vatios:"
        Me.txtTotVatios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotVatios.Properties.Appearance.Options.UseFont = True
        Me.txtTotVatios.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotVatios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotVatios.Properties.AutoHeight = False
        Me.txtTotVatios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotVatios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotVatios.Properties.MaskSettings.Set("mask", "d")
        Me.txtTotVatios.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        Me.txtTotVatios.Properties.NullText = "0"
        Me.txtTotVatios.Properties.ReadOnly = True
        Me.txtTotVatios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotVatios.Size = New System.Drawing.Size(83, 53)
        Me.txtTotVatios.TabIndex = 2496
        Me.txtTotVatios.Tag = "numVatios"
        Me.txtTotVatios.ToolTipTitle = "Total Vatios"
        '
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(252, 19)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(264, 53)
        Me.LabelControl8.TabIndex = 2497
        '
        'txtImporteTotal
        '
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
        '
        'chkDtoPorImp
        '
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
        ToolTipItem7.Text = "Habilita la Casilla ""Importe Descuento Comercial""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para Aplica" &
    "r un Importe Directo de Descuento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El Porcentaje de Descuento s" &
    "e establecerá a Cero."
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.chkDtoPorImp.SuperTip = SuperToolTip7
        Me.chkDtoPorImp.TabIndex = 2301
        Me.chkDtoPorImp.Tag = "bDtoPorImp"
        '
        'txtImpBruto
        '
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
        Me.txtImpBruto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpBruto.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpBruto.Size = New System.Drawing.Size(104, 53)
        Me.txtImpBruto.TabIndex = 472
        Me.txtImpBruto.Tag = "numImpBruto"
        Me.txtImpBruto.ToolTipTitle = "Importe Bruto"
        '
        'txtTotalIva
        '
        Me.txtTotalIva.EditValue = ""
        Me.txtTotalIva.Enabled = False
        Me.txtTotalIva.Location = New System.Drawing.Point(1540, 19)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.AdvancedModeOptions.Label = "Importe IVA:"
    End Sub

End Class
#Enable Warning disp1008 ' MultiSelect should not be set due to bug in GridViewinfo used in renderings.
#Enable Warning disp2006 ' Se han detectado secuencias de expresión de formato no válidas en una cadena de formato
