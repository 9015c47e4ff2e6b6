Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPresupuestosProve))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()

        TabPaneMedio.Size = New Size(1898, 421)
        TabPaneMedio.TabIndex = 2603
        TabPaneMedio.Text = "TabPane2"
        '
        'TabDetalles
        '
        TabDetalles.Caption = "Detalles"
        TabDetalles.Controls.Add(gridDetalles)
        TabDetalles.Controls.Add(PanelBuscar)
        TabDetalles.ImageOptions.SvgImage = CType(resources.GetObject("TabDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabDetalles.ImageOptions.SvgImageSize = New Size(16, 16)
        TabDetalles.Name = "TabDetalles"
        TabDetalles.Size = New Size(1898, 380)
        '
        'PanelBuscar
        '
        PanelBuscar.AccessibleName = "COLORSKIN"
        PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelBuscar.Controls.Add(scBuscarDetalles)
        PanelBuscar.Controls.Add(aceDetalles)
        PanelBuscar.Dock = DockStyle.Top
        PanelBuscar.Location = New Point(0, 0)
        PanelBuscar.Name = "PanelBuscar"
        PanelBuscar.Size = New Size(1898, 25)
        PanelBuscar.TabIndex = 1188
        '
        'scBuscarDetalles
        '
        scBuscarDetalles.Client = gridDetalles
        scBuscarDetalles.Location = New Point(0, 0)
        scBuscarDetalles.Name = "scBuscarDetalles"
        scBuscarDetalles.Properties.AutoHeight = False
        scBuscarDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Activar Filtros"
        ToolTipItem5.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip3.Items.Add(ToolTipItem5)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem6.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Exportar a Excel"
        ToolTipItem6.Text = "Exporta la Rejilla a Excel"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip4.Items.Add(ToolTipItem6)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem7.Text = "Guardar Rejilla"
        ToolTipItem7.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip5.Items.Add(ToolTipItem7)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem8.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem8.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip6.Items.Add(ToolTipItem8)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem9.Text = "Agrupar Celdas"
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.Text = "Combina las Celdas de igual Valor"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip7.Items.Add(ToolTipItem9)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New Size(16, 16)
        ToolTipTitleItem10.Text = "Quitar Filtros"
        ToolTipItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem10.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip8.Items.Add(ToolTipItem10)
        scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default)})
        scBuscarDetalles.Properties.Client = gridDetalles
        scBuscarDetalles.Properties.FindDelay = 100
        scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
        scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        scBuscarDetalles.Properties.ShowSearchButton = False
        scBuscarDetalles.Size = New Size(182, 24)
        scBuscarDetalles.TabIndex = 2485
        '
        'aceDetalles
        '
        aceDetalles.AccessibleName = "TRANSPARENTE"
        aceDetalles.Buttons.Add(nbDuplicarLineas)
        aceDetalles.Buttons.Add(cmdImportarLineas)
        aceDetalles.Buttons.Add(cmdDescuentos)
        aceDetalles.DefaultCategory.Name = "TileNavCategory5"
        aceDetalles.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        aceDetalles.Location = New Point(339, 0)
        aceDetalles.Name = "aceDetalles"
        aceDetalles.Size = New Size(1220, 24)
        aceDetalles.TabIndex = 2484
        aceDetalles.Text = "1"
        aceDetalles.Visible = False
        '
        'nbDuplicarLineas
        '
        nbDuplicarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbDuplicarLineas.Caption = "Duplicar Líneas"
        nbDuplicarLineas.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbDuplicarLineas.ImageOptions.SvgImageSize = New Size(16, 16)
        nbDuplicarLineas.Name = "nbDuplicarLineas"
        '
        'cmdImportarLineas
        '
        cmdImportarLineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdImportarLineas.Caption = "Importar Referencias de otros Documentos"
        cmdImportarLineas.ImageOptions.SvgImage = CType(resources.GetObject("cmdImportarLineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdImportarLineas.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdImportarLineas.Name = "cmdImportarLineas"
        '
        'cmdDescuentos
        '
        cmdDescuentos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        cmdDescuentos.Caption = "Aplicar Descuentos"
        cmdDescuentos.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescuentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdDescuentos.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdDescuentos.Name = "cmdDescuentos"
        '
        'TabResumenIva
        '
        TabResumenIva.Caption = "Resumen IVA"
        TabResumenIva.Controls.Add(txtTotalRe)
        TabResumenIva.Controls.Add(btnRecalcularIva)
        TabResumenIva.Controls.Add(chkMonoIva)
        TabResumenIva.Controls.Add(slueTipoIva)
        TabResumenIva.Controls.Add(cboRegiIva)
        TabResumenIva.Controls.Add(CtlResumenIva1)
        TabResumenIva.ImageOptions.SvgImage = CType(resources.GetObject("TabResumenIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabResumenIva.ImageOptions.SvgImageSize = New Size(16, 16)
        TabResumenIva.Name = "TabResumenIva"
        TabResumenIva.Size = New Size(1898, 515)
        '
        'txtTotalRe
        '
        txtTotalRe.EditValue = ""
        txtTotalRe.Enabled = False
        txtTotalRe.Location = New Point(1016, 77)
        txtTotalRe.Name = "txtTotalRe"
        txtTotalRe.Properties.AccessibleName = "Importe"
        txtTotalRe.Properties.AdvancedModeOptions.Label = "Total Recargo Equivalencia:"
        txtTotalRe.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtTotalRe.Properties.Appearance.Options.UseFont = True
        txtTotalRe.Properties.Appearance.Options.UseTextOptions = True
        txtTotalRe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalRe.Properties.AutoHeight = False
        txtTotalRe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalRe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalRe.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotalRe.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotalRe.Properties.MaskSettings.Set("mask", "c")
        txtTotalRe.Properties.NullText = "0"
        txtTotalRe.Properties.ReadOnly = True
        txtTotalRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTotalRe.Properties.UseMaskAsDisplayFormat = True
        txtTotalRe.Size = New Size(189, 44)
        txtTotalRe.TabIndex = 472
        txtTotalRe.Tag = "numTotalRE"
        txtTotalRe.ToolTipTitle = "Total Recargo Equivalencia."
        '
        'btnRecalcularIva
        '
        btnRecalcularIva.Appearance.Font = New Font("Segoe UI", 9F)
        btnRecalcularIva.Appearance.Options.UseFont = True
        btnRecalcularIva.Appearance.Options.UseTextOptions = True
        btnRecalcularIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnRecalcularIva.ImageOptions.SvgImage = CType(resources.GetObject("btnRecalcularIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnRecalcularIva.ImageOptions.SvgImageSize = New Size(16, 16)
        btnRecalcularIva.Location = New Point(1391, 0)
        btnRecalcularIva.Name = "btnRecalcularIva"
        btnRecalcularIva.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnRecalcularIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        btnRecalcularIva.Size = New Size(121, 36)
        btnRecalcularIva.TabIndex = 1755
        btnRecalcularIva.Text = "Recalcular IVA"
        btnRecalcularIva.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
        '
        'chkMonoIva
        '
        chkMonoIva.EnterMoveNextControl = True
        chkMonoIva.Location = New Point(1016, 37)
        chkMonoIva.Name = "chkMonoIva"
        chkMonoIva.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkMonoIva.Properties.Appearance.Options.UseFont = True
        chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkMonoIva.Properties.AutoHeight = False
        chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Proveedor para Todos los Artículos del Presupuesto"
        chkMonoIva.Size = New Size(462, 39)
        chkMonoIva.TabIndex = 1752
        chkMonoIva.Tag = "bolMonoIva"
        chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Cliente"
        '
        'slueTipoIva
        '
        slueTipoIva.EditValue = ""
        slueTipoIva.Location = New Point(1016, 0)
        slueTipoIva.Name = "slueTipoIva"
        slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        slueTipoIva.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        slueTipoIva.Properties.Appearance.Options.UseFont = True
        slueTipoIva.Properties.AutoHeight = False
        slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueTipoIva.Properties.NullText = ""
        slueTipoIva.Properties.PopupView = slueViewTipoIva
        slueTipoIva.Size = New Size(252, 36)
        slueTipoIva.TabIndex = 1754
        slueTipoIva.Tag = "numTipoIva"
        slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
        '
        'slueViewTipoIva
        '
        slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        slueViewTipoIva.Name = "slueViewTipoIva"
        slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIva
        '
        cboRegiIva.EditValue = ""
        cboRegiIva.EnterMoveNextControl = True
        cboRegiIva.Location = New Point(1269, 0)
        cboRegiIva.Name = "cboRegiIva"
        cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen de IVA:"
        cboRegiIva.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        cboRegiIva.Properties.Appearance.Options.UseFont = True
        cboRegiIva.Properties.AutoHeight = False
        cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboRegiIva.Size = New Size(122, 36)
        cboRegiIva.TabIndex = 1753
        cboRegiIva.Tag = "strRegiIva"
        cboRegiIva.ToolTipTitle = "Régimen de IVA"
        '
        'CtlResumenIva1
        '
        CtlResumenIva1.BaseImponible = ""
        CtlResumenIva1.Dock = DockStyle.Fill
        CtlResumenIva1.Location = New Point(0, 0)
        CtlResumenIva1.Name = "CtlResumenIva1"
        CtlResumenIva1.Portes = ""
        CtlResumenIva1.Size = New Size(1898, 515)
        CtlResumenIva1.TabIndex = 1751
        CtlResumenIva1.TotalBruto = ""
        CtlResumenIva1.TotalDocumento = ""
        CtlResumenIva1.TotalDto = ""
        CtlResumenIva1.TotalDtoPP = ""
        CtlResumenIva1.TotalGC = ""
        CtlResumenIva1.TotalIva = ""
        CtlResumenIva1.TotalRe = ""
        '
        'TabContrato
        '
        TabContrato.Caption = "Contrato"
        TabContrato.Controls.Add(memRepreLegal)
        TabContrato.Controls.Add(dtFContratoFirmado)
        TabContrato.Controls.Add(memGenerales)
        TabContrato.Controls.Add(memEspeciales)
        TabContrato.Controls.Add(memAdicionales)
        TabContrato.Controls.Add(lblEstadoContrato)
        TabContrato.Controls.Add(memExtraordiarias)
        TabContrato.Controls.Add(cboEstadoContrato)
        TabContrato.ImageOptions.SvgImage = CType(resources.GetObject("TabContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabContrato.ImageOptions.SvgImageSize = New Size(16, 16)
        TabContrato.Name = "TabContrato"
        TabContrato.Size = New Size(1898, 380)
        '
        'memRepreLegal
        '
        memRepreLegal.EditValue = ""
        memRepreLegal.Location = New Point(301, 0)
        memRepreLegal.Name = "memRepreLegal"
        memRepreLegal.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memRepreLegal.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memRepreLegal.Properties.AdvancedModeOptions.Label = "Representante Legal:"
        memRepreLegal.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        memRepreLegal.Properties.Appearance.Options.UseFont = True
        memRepreLegal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memRepreLegal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memRepreLegal.Size = New Size(573, 36)
        memRepreLegal.TabIndex = 1841
        memRepreLegal.Tag = "memRepreLegal"
        memRepreLegal.ToolTipTitle = "Notas del Documento"
        '
        'dtFContratoFirmado
        '
        dtFContratoFirmado.EditValue = ""
        dtFContratoFirmado.EnterMoveNextControl = True
        dtFContratoFirmado.Location = New Point(162, 0)
        dtFContratoFirmado.Name = "dtFContratoFirmado"
        dtFContratoFirmado.Properties.AdvancedModeOptions.Label = "Firmado:"
        dtFContratoFirmado.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        dtFContratoFirmado.Properties.Appearance.Options.UseFont = True
        dtFContratoFirmado.Properties.AutoHeight = False
        dtFContratoFirmado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFContratoFirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFContratoFirmado.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFContratoFirmado.Properties.DisplayFormat.FormatString = ""
        dtFContratoFirmado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFContratoFirmado.Properties.EditFormat.FormatString = ""
        dtFContratoFirmado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFContratoFirmado.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFContratoFirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        dtFContratoFirmado.Properties.UseReadOnlyAppearance = False
        dtFContratoFirmado.Size = New Size(138, 36)
        dtFContratoFirmado.TabIndex = 1840
        dtFContratoFirmado.Tag = "FContratoFirmado"
        dtFContratoFirmado.ToolTipTitle = "Fecha Contrato Firmado"
        '
        'memGenerales
        '
        memGenerales.EditValue = ""
        memGenerales.Location = New Point(875, 37)
        memGenerales.Name = "memGenerales"
        memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
        memGenerales.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memGenerales.Properties.Appearance.Options.UseFont = True
        memGenerales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memGenerales.Size = New Size(1028, 483)
        memGenerales.TabIndex = 1831
        memGenerales.Tag = "memGenerales"
        '
        'memEspeciales
        '
        memEspeciales.EditValue = ""
        memEspeciales.Location = New Point(0, 187)
        memEspeciales.Name = "memEspeciales"
        memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
        memEspeciales.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memEspeciales.Properties.Appearance.Options.UseFont = True
        memEspeciales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memEspeciales.Size = New Size(874, 140)
        memEspeciales.TabIndex = 1832
        memEspeciales.Tag = "memEspeciales"
        '
        'memAdicionales
        '
        memAdicionales.EditValue = ""
        memAdicionales.Location = New Point(0, 328)
        memAdicionales.Name = "memAdicionales"
        memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
        memAdicionales.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memAdicionales.Properties.Appearance.Options.UseFont = True
        memAdicionales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memAdicionales.Size = New Size(874, 192)
        memAdicionales.TabIndex = 1835
        memAdicionales.Tag = "memAdicionales"
        '
        'lblEstadoContrato
        '
        lblEstadoContrato.Appearance.Font = New Font("Segoe UI", 9F)
        lblEstadoContrato.Appearance.Options.UseFont = True
        lblEstadoContrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblEstadoContrato.Location = New Point(0, 33)
        lblEstadoContrato.Name = "lblEstadoContrato"
        lblEstadoContrato.Size = New Size(161, 3)
        lblEstadoContrato.TabIndex = 1838
        '
        'memExtraordiarias
        '
        memExtraordiarias.EditValue = ""
        memExtraordiarias.Location = New Point(0, 37)
        memExtraordiarias.Name = "memExtraordiarias"
        memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
        memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
        memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
        memExtraordiarias.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        memExtraordiarias.Properties.Appearance.Options.UseFont = True
        memExtraordiarias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        memExtraordiarias.Size = New Size(874, 149)
        memExtraordiarias.TabIndex = 1833
        memExtraordiarias.Tag = "memExtraordiarias"
        '
        'cboEstadoContrato
        '
        cboEstadoContrato.EditValue = ""
        cboEstadoContrato.Location = New Point(0, 0)
        cboEstadoContrato.Name = "cboEstadoContrato"
        cboEstadoContrato.Properties.AdvancedModeOptions.Label = "Contrato:"
        cboEstadoContrato.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        cboEstadoContrato.Properties.Appearance.Options.UseFont = True
        cboEstadoContrato.Properties.AutoHeight = False
        cboEstadoContrato.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboEstadoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up, "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        cboEstadoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cboEstadoContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        cboEstadoContrato.Properties.UseReadOnlyAppearance = False
        cboEstadoContrato.Size = New Size(161, 36)
        cboEstadoContrato.TabIndex = 1837
        cboEstadoContrato.Tag = "strEstadoContrato"
        cboEstadoContrato.ToolTipTitle = "Estado del Contrato"
        '
        'PanelPie
        '
        PanelPie.AccessibleName = ""
        PanelPie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelPie.Controls.Add(txtPeso)
        PanelPie.Controls.Add(txtBultos)
        PanelPie.Controls.Add(txtTotVatios)
        PanelPie.Controls.Add(LabelControl8)
        PanelPie.Controls.Add(txtImporteTotal)
        PanelPie.Controls.Add(chkDtoPorImp)
        PanelPie.Controls.Add(txtImpBruto)
        PanelPie.Controls.Add(txtTotalIva)
        PanelPie.Controls.Add(txtPortes)
        PanelPie.Controls.Add(txtPorDtoComerial)
        PanelPie.Controls.Add(txtBaseImponible)
        PanelPie.Controls.Add(txtDtoMaterial)
        PanelPie.Controls.Add(txtImpDtoComercial)
        PanelPie.Controls.Add(LabelControl4)
        PanelPie.Controls.Add(LabelControl21)
        PanelPie.Controls.Add(LabelControl22)
        PanelPie.Dock = DockStyle.Bottom
        PanelPie.Location = New Point(0, 693)
        PanelPie.Name = "PanelPie"
        PanelPie.Size = New Size(1898, 72)
        PanelPie.TabIndex = 2614
        '
        'txtPeso
        '
        txtPeso.EditValue = "0"
        txtPeso.Enabled = False
        txtPeso.EnterMoveNextControl = True
        txtPeso.Location = New Point(0, 19)
        txtPeso.Name = "txtPeso"
        txtPeso.Properties.AccessibleName = "Cantidad"
        txtPeso.Properties.AdvancedModeOptions.Label = "Kilos:"
        txtPeso.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtPeso.Properties.Appearance.Options.UseFont = True
        txtPeso.Properties.Appearance.Options.UseTextOptions = True
        txtPeso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPeso.Properties.AutoHeight = False
        txtPeso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPeso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPeso.Properties.NullText = "0"
        txtPeso.Properties.ReadOnly = True
        txtPeso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPeso.Size = New Size(83, 53)
        txtPeso.TabIndex = 2495
        txtPeso.Tag = "numPeso"
        txtPeso.ToolTipTitle = "Bultos"
        '
        'txtBultos
        '
        txtBultos.EditValue = "0"
        txtBultos.Enabled = False
        txtBultos.EnterMoveNextControl = True
        txtBultos.Location = New Point(84, 19)
        txtBultos.Name = "txtBultos"
        txtBultos.Properties.AccessibleName = "Cantidad"
        txtBultos.Properties.AdvancedModeOptions.Label = "Pallets:"
        txtBultos.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtBultos.Properties.Appearance.Options.UseFont = True
        txtBultos.Properties.Appearance.Options.UseTextOptions = True
        txtBultos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBultos.Properties.AutoHeight = False
        txtBultos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBultos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBultos.Properties.NullText = "0"
        txtBultos.Properties.ReadOnly = True
        txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtBultos.Size = New Size(83, 53)
        txtBultos.TabIndex = 2494
        txtBultos.Tag = "numBultos"
        txtBultos.ToolTipTitle = "Pallets"
        '
        'txtTotVatios
        '
        txtTotVatios.EditValue = "0"
        txtTotVatios.Enabled = False
        txtTotVatios.EnterMoveNextControl = True
        txtTotVatios.Location = New Point(168, 19)
        txtTotVatios.Name = "txtTotVatios"
        txtTotVatios.Properties.AccessibleName = "Entero"
        txtTotVatios.Properties.AdvancedModeOptions.Label = "Vatios:"
        txtTotVatios.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtTotVatios.Properties.Appearance.Options.UseFont = True
        txtTotVatios.Properties.Appearance.Options.UseTextOptions = True
        txtTotVatios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotVatios.Properties.AutoHeight = False
        txtTotVatios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotVatios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotVatios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotVatios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotVatios.Properties.MaskSettings.Set("mask", "d")
        txtTotVatios.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
        txtTotVatios.Properties.NullText = "0"
        txtTotVatios.Properties.ReadOnly = True
        txtTotVatios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTotVatios.Size = New Size(83, 53)
        txtTotVatios.TabIndex = 2496
        txtTotVatios.Tag = "numVatios"
        txtTotVatios.ToolTipTitle = "Total Vatios"
    End Sub

End Class
