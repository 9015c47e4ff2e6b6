Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()


        Me.Panelcomision.Size = New System.Drawing.Size(232, 81)
        Me.Panelcomision.TabIndex = 2514
        '
        'txtPorComision
        '
        Me.txtPorComision.EditValue = ""
        Me.txtPorComision.Location = New System.Drawing.Point(153, 1)
        Me.txtPorComision.Name = "txtPorComision"
        Me.txtPorComision.Properties.AccessibleName = "Porcentaje"
        Me.txtPorComision.Properties.AdvancedModeOptions.Label = "% Comisión:"
        Me.txtPorComision.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorComision.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPorComision.Properties.AutoHeight = False
        Me.txtPorComision.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorComision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorComision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorComision.Properties.Mask.BeepOnError = True
        Me.txtPorComision.Properties.MaskSettings.Set("mask", "d")
        Me.txtPorComision.Properties.NullText = "0"
        Me.txtPorComision.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorComision.Properties.ValidateOnEnterKey = True
        Me.txtPorComision.Size = New System.Drawing.Size(79, 44)
        Me.txtPorComision.TabIndex = 1714
        '
        'cmdCalcuComi
        '
        Me.cmdCalcuComi.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCalcuComi.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalcuComi.Appearance.Options.UseBackColor = True
        Me.cmdCalcuComi.Appearance.Options.UseFont = True
        Me.cmdCalcuComi.Appearance.Options.UseTextOptions = True
        Me.cmdCalcuComi.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCalcuComi.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdCalcuComi.AppearanceHovered.Options.UseBackColor = True
        Me.cmdCalcuComi.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdCalcuComi.AppearancePressed.Options.UseBackColor = True
        Me.cmdCalcuComi.ImageOptions.SvgImage = CType(resources.GetObject("cmdCalcuComi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCalcuComi.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCalcuComi.Location = New System.Drawing.Point(153, 46)
        Me.cmdCalcuComi.Name = "cmdCalcuComi"
        Me.cmdCalcuComi.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCalcuComi.Size = New System.Drawing.Size(79, 36)
        Me.cmdCalcuComi.TabIndex = 1712
        Me.cmdCalcuComi.Text = "Calcular"
        '
        'lblComision
        '
        Me.lblComision.EditValue = ""
        Me.lblComision.Location = New System.Drawing.Point(0, 0)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Properties.AccessibleName = "Importe"
        Me.lblComision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblComision.Properties.Appearance.Options.UseFont = True
        Me.lblComision.Properties.AutoHeight = False
        Me.lblComision.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblComision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblComision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblComision.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblComision.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblComision.Properties.MaskSettings.Set("mask", "c")
        Me.lblComision.Properties.NullText = "0"
        Me.lblComision.Properties.ReadOnly = True
        Me.lblComision.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblComision.Properties.UseMaskAsDisplayFormat = True
        Me.lblComision.Size = New System.Drawing.Size(232, 81)
        Me.lblComision.TabIndex = 1732
        Me.lblComision.Tag = ""
        '
        'HtmlContentControl24
        '
        Me.HtmlContentControl24.Controls.Add(Me.PanelIrpf)
        Me.HtmlContentControl24.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl24.HtmlTemplate.Styles = resources.GetString("HtmlContentControl24.HtmlTemplate.Styles")
        Me.HtmlContentControl24.HtmlTemplate.Template = resources.GetString("HtmlContentControl24.HtmlTemplate.Template")
        Me.HtmlContentControl24.Location = New System.Drawing.Point(329, 42)
        Me.HtmlContentControl24.Name = "HtmlContentControl24"
        Me.HtmlContentControl24.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl24.TabIndex = 2495
        '
        'PanelIrpf
        '
        Me.PanelIrpf.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelIrpf.Controls.Add(Me.cmdIrpfTc1)
        Me.PanelIrpf.Controls.Add(Me.lblResumenGastosIrpfTc1)
        Me.PanelIrpf.Location = New System.Drawing.Point(11, 30)
        Me.PanelIrpf.Name = "PanelIrpf"
        Me.PanelIrpf.Size = New System.Drawing.Size(232, 81)
        Me.PanelIrpf.TabIndex = 0
        '
        'cmdIrpfTc1
        '
        Me.cmdIrpfTc1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdIrpfTc1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIrpfTc1.Appearance.Options.UseBackColor = True
        Me.cmdIrpfTc1.Appearance.Options.UseFont = True
        Me.cmdIrpfTc1.Appearance.Options.UseTextOptions = True
        Me.cmdIrpfTc1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdIrpfTc1.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdIrpfTc1.AppearanceHovered.Options.UseBackColor = True
        Me.cmdIrpfTc1.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdIrpfTc1.AppearancePressed.Options.UseBackColor = True
        Me.cmdIrpfTc1.ImageOptions.SvgImage = CType(resources.GetObject("cmdIrpfTc1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIrpfTc1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIrpfTc1.Location = New System.Drawing.Point(153, 0)
        Me.cmdIrpfTc1.Name = "cmdIrpfTc1"
        Me.cmdIrpfTc1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdIrpfTc1.Size = New System.Drawing.Size(78, 81)
        Me.cmdIrpfTc1.TabIndex = 1729
        Me.cmdIrpfTc1.Text = "Editar"
        '
        'lblResumenGastosIrpfTc1
        '
        Me.lblResumenGastosIrpfTc1.EditValue = ""
        Me.lblResumenGastosIrpfTc1.Location = New System.Drawing.Point(0, 0)
        Me.lblResumenGastosIrpfTc1.Name = "lblResumenGastosIrpfTc1"
        Me.lblResumenGastosIrpfTc1.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosIrpfTc1.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosIrpfTc1.Properties.AutoHeight = False
        Me.lblResumenGastosIrpfTc1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosIrpfTc1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosIrpfTc1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosIrpfTc1.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosIrpfTc1.Properties.NullText = "0"
        Me.lblResumenGastosIrpfTc1.Properties.ReadOnly = True
        Me.lblResumenGastosIrpfTc1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosIrpfTc1.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosIrpfTc1.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosIrpfTc1.TabIndex = 1725
        Me.lblResumenGastosIrpfTc1.Tag = ""
        '
        'HtmlContentControl12
        '
        Me.HtmlContentControl12.Controls.Add(Me.lblResumenGastosCompras)
        Me.HtmlContentControl12.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl12.HtmlTemplate.Styles = resources.GetString("HtmlContentControl12.HtmlTemplate.Styles")
        Me.HtmlContentControl12.HtmlTemplate.Template = resources.GetString("HtmlContentControl12.HtmlTemplate.Template")
        Me.HtmlContentControl12.Location = New System.Drawing.Point(329, 174)
        Me.HtmlContentControl12.Name = "HtmlContentControl12"
        Me.HtmlContentControl12.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl12.TabIndex = 2494
        '
        'lblResumenGastosCompras
        '
        Me.lblResumenGastosCompras.EditValue = ""
        Me.lblResumenGastosCompras.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosCompras.Name = "lblResumenGastosCompras"
        Me.lblResumenGastosCompras.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosCompras.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosCompras.Properties.AutoHeight = False
        Me.lblResumenGastosCompras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosCompras.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosCompras.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosCompras.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosCompras.Properties.NullText = "0"
        Me.lblResumenGastosCompras.Properties.ReadOnly = True
        Me.lblResumenGastosCompras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosCompras.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosCompras.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosCompras.TabIndex = 1721
        Me.lblResumenGastosCompras.Tag = ""
        '
        'HtmlContentControl7
        '
        Me.HtmlContentControl7.Controls.Add(Me.lblResumenGastosVarios)
        Me.HtmlContentControl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl7.HtmlTemplate.Styles = resources.GetString("HtmlContentControl7.HtmlTemplate.Styles")
        Me.HtmlContentControl7.HtmlTemplate.Template = resources.GetString("HtmlContentControl7.HtmlTemplate.Template")
        Me.HtmlContentControl7.Location = New System.Drawing.Point(329, 306)
        Me.HtmlContentControl7.Name = "HtmlContentControl7"
        Me.HtmlContentControl7.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl7.TabIndex = 2493
        '
        'lblResumenGastosVarios
        '
        Me.lblResumenGastosVarios.EditValue = ""
        Me.lblResumenGastosVarios.Enabled = False
        Me.lblResumenGastosVarios.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosVarios.Name = "lblResumenGastosVarios"
        Me.lblResumenGastosVarios.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosVarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResumenGastosVarios.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosVarios.Properties.AutoHeight = False
        Me.lblResumenGastosVarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosVarios.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosVarios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosVarios.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosVarios.Properties.NullText = "0"
        Me.lblResumenGastosVarios.Properties.ReadOnly = True
        Me.lblResumenGastosVarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosVarios.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosVarios.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosVarios.TabIndex = 2473
        Me.lblResumenGastosVarios.Tag = ""
        '
        'TabGastosDirectos
        '
        Me.TabGastosDirectos.Caption = "Gastos Directos"
        Me.TabGastosDirectos.Controls.Add(Me.PanelGastos)
        Me.TabGastosDirectos.ImageOptions.SvgImage = CType(resources.GetObject("TabGastosDirectos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabGastosDirectos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabGastosDirectos.Name = "TabGastosDirectos"
        Me.TabGastosDirectos.Size = New System.Drawing.Size(1932, 793)
        '
        'PanelGastos
        '
        Me.PanelGastos.AccessibleName = "COLORSKIN"
        Me.PanelGastos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGastos.Controls.Add(Me.PanelControl9)
        Me.PanelGastos.Controls.Add(Me.GridGastos)
        Me.PanelGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGastos.Location = New System.Drawing.Point(0, 0)
        Me.PanelGastos.Name = "PanelGastos"
        Me.PanelGastos.Size = New System.Drawing.Size(1932, 793)
        Me.PanelGastos.TabIndex = 2472
        '
        'PanelControl9
        '
        Me.PanelControl9.AccessibleName = "COLORSKIN"
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.lblInfoBeneficio)
        Me.PanelControl9.Controls.Add(Me.scBuscarPersonal)
        Me.PanelControl9.Controls.Add(Me.cmdAceptaGasto)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1932, 40)
        Me.PanelControl9.TabIndex = 2476
        '
        'lblInfoBeneficio
        '
        Me.lblInfoBeneficio.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfoBeneficio.Appearance.Options.UseBackColor = True
        Me.lblInfoBeneficio.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblInfoBeneficio.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoBeneficio.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoBeneficio.Name = "lblInfoBeneficio"
        Me.lblInfoBeneficio.Size = New System.Drawing.Size(1932, 2)
        Me.lblInfoBeneficio.TabIndex = 2515
        '
        'scBuscarPersonal
        '
        Me.scBuscarPersonal.Client = Me.GridGastos
        Me.scBuscarPersonal.Location = New System.Drawing.Point(0, 15)
        Me.scBuscarPersonal.Name = "scBuscarPersonal"
        Me.scBuscarPersonal.Properties.AutoHeight = False
        Me.scBuscarPersonal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions6.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem6.Text = "Exportar a Excel"
        ToolTipItem6.Text = "Exporta la Rejilla a Excel"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscarPersonal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarPersonal.Properties.Client = Me.GridGastos
        Me.scBuscarPersonal.Properties.FindDelay = 100
        Me.scBuscarPersonal.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarPersonal.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarPersonal.Properties.ShowSearchButton = False
        Me.scBuscarPersonal.Size = New System.Drawing.Size(187, 24)
        Me.scBuscarPersonal.TabIndex = 2364
        '
        'GridGastos
        '
        Me.GridGastos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridGastos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridGastos.EmbeddedNavigator.TextStringFormat = ""
        Me.GridGastos.Location = New System.Drawing.Point(0, 40)
        Me.GridGastos.MainView = Me.GridGastosView
        Me.GridGastos.Name = "GridGastos"
        Me.GridGastos.Size = New System.Drawing.Size(1233, 683)
        Me.GridGastos.TabIndex = 1435
        Me.GridGastos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridGastosView})
        '
        'GridGastosView
        '
        Me.GridGastosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridGastosBand})
        Me.GridGastosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridGastosView.GridControl = Me.GridGastos
        Me.GridGastosView.Name = "GridGastosView"
        Me.GridGastosView.OptionsBehavior.Editable = False
        Me.GridGastosView.OptionsView.ShowGroupPanel = False
        '
        'GridGastosBand
        '
        Me.GridGastosBand.Name = "GridGastosBand"
        Me.GridGastosBand.VisibleIndex = 0
        Me.GridGastosBand.Width = 75
        '
        'cmdAceptaGasto
        '
        Me.cmdAceptaGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.Appearance.Options.UseFont = True
        Me.cmdAceptaGasto.Appearance.Options.UseTextOptions = True
        Me.cmdAceptaGasto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAceptaGasto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAceptaGasto.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.AppearanceHovered.Options.UseFont = True
        Me.cmdAceptaGasto.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaGasto.AppearancePressed.Options.UseFont = True
        Me.cmdAceptaGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaGasto.Location = New System.Drawing.Point(1130, 7)
        Me.cmdAceptaGasto.Name = "cmdAceptaGasto"
        Me.cmdAceptaGasto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptaGasto.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAceptaGasto.Size = New System.Drawing.Size(103, 27)
        Me.cmdAceptaGasto.TabIndex = 1614
        Me.cmdAceptaGasto.Text = "Añadir Gasto"
        '
        'TabCronograma
        '
        Me.TabCronograma.Caption = "Cronograma"
        Me.TabCronograma.Controls.Add(Me.CtlSelectorEventos1)
        Me.TabCronograma.ImageOptions.SvgImage = CType(resources.GetObject("TabCronograma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCronograma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCronograma.Name = "TabCronograma"
        Me.TabCronograma.Size = New System.Drawing.Size(1928, 777)
        '
        'CtlSelectorEventos1
        '
        Me.CtlSelectorEventos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSelectorEventos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSelectorEventos1.Name = "CtlSelectorEventos1"
        Me.CtlSelectorEventos1.Size = New System.Drawing.Size(1928, 777)
        Me.CtlSelectorEventos1.TabIndex = 1715
        '
        'TabSubAlquiler
        '
        Me.TabSubAlquiler.Caption = "SubAlquilar Material"
        Me.TabSubAlquiler.Controls.Add(Me.CtlSubAlquilar1)
        Me.TabSubAlquiler.ImageOptions.SvgImage = CType(resources.GetObject("TabSubAlquiler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabSubAlquiler.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabSubAlquiler.Name = "TabSubAlquiler"
        Me.TabSubAlquiler.Size = New System.Drawing.Size(1928, 777)
        '
        'CtlSubAlquilar1
        '
        Me.CtlSubAlquilar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSubAlquilar1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSubAlquilar1.Name = "CtlSubAlquilar1"
        Me.CtlSubAlquilar1.Size = New System.Drawing.Size(1928, 777)
        Me.CtlSubAlquilar1.TabIndex = 0
        '
        'TabPageFotos
        '
        Me.TabPageFotos.Caption = "Fotos Evento"
        Me.TabPageFotos.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.TabPageFotos.ImageOptions.SvgImage = CType(resources.GetObject("TabPageFotos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPageFotos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPageFotos.Name = "TabPageFotos"
        Me.TabPageFotos.Size = New System.Drawing.Size(1928, 777)
        '
        'CtlGaleriaImagenes1
        '
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1928, 777)
        Me.CtlGaleriaImagenes1.TabIndex = 1656
        '
        'TabOperarios
        '
        Me.TabOperarios.Caption = "Operarios"
        Me.TabOperarios.Controls.Add(Me.CtlGastosOperarios1)
        Me.TabOperarios.ImageOptions.SvgImage = CType(resources.GetObject("TabOperarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOperarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOperarios.Name = "TabOperarios"
        Me.TabOperarios.Size = New System.Drawing.Size(1928, 777)
        '
        'CtlGastosOperarios1
        '
        Me.CtlGastosOperarios1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGastosOperarios1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGastosOperarios1.Name = "CtlGastosOperarios1"
        Me.CtlGastosOperarios1.Size = New System.Drawing.Size(1928, 777)
        Me.CtlGastosOperarios1.TabIndex = 0
        '
        'TabCobrosACuenta
        '
        Me.TabCobrosACuenta.Caption = "Cobros a Cuenta"
        Me.TabCobrosACuenta.Controls.Add(Me.HtmlContentControl10)
        Me.TabCobrosACuenta.Controls.Add(Me.PanelControl10)
        Me.TabCobrosACuenta.Controls.Add(Me.GridPagos)
        Me.TabCobrosACuenta.ImageOptions.SvgImage = CType(resources.GetObject("TabCobrosACuenta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCobrosACuenta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCobrosACuenta.Name = "TabCobrosACuenta"
        Me.TabCobrosACuenta.Size = New System.Drawing.Size(1928, 777)
        '
        'HtmlContentControl10
        '
        Me.HtmlContentControl10.Controls.Add(Me.GaugePendPago)
        Me.HtmlContentControl10.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl10.HtmlTemplate.Styles = resources.GetString("HtmlContentControl10.HtmlTemplate.Styles")
        Me.HtmlContentControl10.HtmlTemplate.Template = resources.GetString("HtmlContentControl10.HtmlTemplate.Template")
        Me.HtmlContentControl10.Location = New System.Drawing.Point(1239, 500)
        Me.HtmlContentControl10.Name = "HtmlContentControl10"
        Me.HtmlContentControl10.Size = New System.Drawing.Size(531, 223)
        Me.HtmlContentControl10.TabIndex = 2513
        '
        'GaugePendPago
        '
        Me.GaugePendPago.AutoLayout = False
        Me.GaugePendPago.BackColor = System.Drawing.Color.Transparent
        Me.GaugePendPago.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugePendPago.ColorScheme.Color = System.Drawing.Color.Red
        Me.GaugePendPago.ColorScheme.TargetElements = CType(7, DevExpress.XtraGauges.Core.Base.TargetElement)
        Me.GaugePendPago.Controls.Add(Me.txtPendPago)
        Me.GaugePendPago.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.GaugeCircularPendPago})
        Me.GaugePendPago.Location = New System.Drawing.Point(11, 39)
        Me.GaugePendPago.Name = "GaugePendPago"
        Me.GaugePendPago.Size = New System.Drawing.Size(509, 172)
        Me.GaugePendPago.TabIndex = 2484
        '
        'txtPendPago
        '
        Me.txtPendPago.EditValue = ""
        Me.txtPendPago.Location = New System.Drawing.Point(229, 81)
        Me.txtPendPago.Name = "txtPendPago"
        Me.txtPendPago.Properties.AccessibleName = "Importe"
        Me.txtPendPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPendPago.Properties.Appearance.Options.UseFont = True
        Me.txtPendPago.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPendPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPendPago.Properties.AutoHeight = False
        Me.txtPendPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPendPago.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPendPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPendPago.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPendPago.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPendPago.Properties.MaskSettings.Set("mask", "c")
        Me.txtPendPago.Properties.NullText = "0"
        Me.txtPendPago.Properties.ReadOnly = True
        Me.txtPendPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtPendPago.Properties.UseMaskAsDisplayFormat = True
        Me.txtPendPago.Size = New System.Drawing.Size(232, 48)
        Me.txtPendPago.TabIndex = 1730
        Me.txtPendPago.Tag = ""
        '
        'GaugeCircularPendPago
        '
        Me.GaugeCircularPendPago.AutoSize = DevExpress.Utils.DefaultBoolean.[True]
        Me.GaugeCircularPendPago.Bounds = New System.Drawing.Rectangle(6, 5, 208, 160)
        Me.GaugeCircularPendPago.Name = "GaugeCircularPendPago"
        Me.GaugeCircularPendPago.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.GaugeArcoPendPago})
        Me.GaugeCircularPendPago.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.GaugeEsferaPendPago})
        '
        'GaugeArcoPendPago
        '
        Me.GaugeArcoPendPago.ArcScale = Me.GaugeEsferaPendPago
        Me.GaugeArcoPendPago.Name = "circularGauge3_RangeBar2"
        Me.GaugeArcoPendPago.RoundedCaps = True
        Me.GaugeArcoPendPago.ShowBackground = True
        Me.GaugeArcoPendPago.StartOffset = 79.0!
        Me.GaugeArcoPendPago.Value = 0.0!
        Me.GaugeArcoPendPago.ZOrder = -10
        '
        'GaugeEsferaPendPago
        '
        Me.GaugeEsferaPendPago.AppearanceMajorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaPendPago.AppearanceMajorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaPendPago.AppearanceMinorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaPendPago.AppearanceMinorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaPendPago.AppearanceTickmarkText.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.5!)
        Me.GaugeEsferaPendPago.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#484E5A")
        Me.GaugeEsferaPendPago.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeEsferaPendPago.EndAngle = 0.0!
        Me.GaugeEsferaPendPago.MajorTickCount = 0
        Me.GaugeEsferaPendPago.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeEsferaPendPago.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeEsferaPendPago.MajorTickmark.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.GaugeEsferaPendPago.MajorTickmark.TextOrientation = CType(3, DevExpress.XtraGauges.Core.Model.LabelOrientation)
        Me.GaugeEsferaPendPago.MaxValue = 100.0!
        Me.GaugeEsferaPendPago.MinorTickCount = 0
        Me.GaugeEsferaPendPago.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeEsferaPendPago.MinorTickmark.ShapeType = CType(68, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.GaugeEsferaPendPago.Name = "scale1"
        Me.GaugeEsferaPendPago.StartAngle = 270.0!
        Me.GaugeEsferaPendPago.Value = 50.0!
        '
        'PanelControl10
        '
        Me.PanelControl10.AccessibleName = "COLORSKIN"
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.SearchControl1)
        Me.PanelControl10.Controls.Add(Me.cmdAñadirPago)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1928, 40)
        Me.PanelControl10.TabIndex = 2485
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.GridPagos
        Me.SearchControl1.Location = New System.Drawing.Point(0, 15)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions7.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem7.Text = "Exportar a Excel"
        ToolTipItem7.Text = "Exporta la Rejilla a Excel"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.SearchControl1.Properties.Client = Me.GridPagos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.SearchControl1.Properties.ShowSearchButton = False
        Me.SearchControl1.Size = New System.Drawing.Size(187, 24)
        Me.SearchControl1.TabIndex = 2364
        '
        'GridPagos
        '
        Me.GridPagos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridPagos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridPagos.EmbeddedNavigator.TextStringFormat = ""
        Me.GridPagos.Location = New System.Drawing.Point(0, 40)
        Me.GridPagos.MainView = Me.GridPagosView
        Me.GridPagos.Name = "GridPagos"
        Me.GridPagos.Size = New System.Drawing.Size(1233, 683)
        Me.GridPagos.TabIndex = 1612
        Me.GridPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridPagosView})
        '
        'GridPagosView
        '
        Me.GridPagosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPagosBand})
        Me.GridPagosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridPagosView.GridControl = Me.GridPagos
        Me.GridPagosView.Name = "GridPagosView"
        Me.GridPagosView.OptionsBehavior.Editable = False
        Me.GridPagosView.OptionsFind.FindDelay = 100
        Me.GridPagosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridPagosView.OptionsSelection.MultiSelect = True
        Me.GridPagosView.OptionsView.ShowGroupPanel = False
        '
        'GridPagosBand
        '
        Me.GridPagosBand.Name = "GridPagosBand"
        Me.GridPagosBand.VisibleIndex = 0
        Me.GridPagosBand.Width = 75
        '
        'cmdAñadirPago
        '
        Me.cmdAñadirPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.Appearance.Options.UseFont = True
        Me.cmdAñadirPago.Appearance.Options.UseTextOptions = True
        Me.cmdAñadirPago.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAñadirPago.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAñadirPago.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.AppearanceHovered.Options.UseFont = True
        Me.cmdAñadirPago.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAñadirPago.AppearancePressed.Options.UseFont = True
        Me.cmdAñadirPago.ImageOptions.SvgImage = CType(resources.GetObject("cmdAñadirPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAñadirPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAñadirPago.Location = New System.Drawing.Point(1125, 7)
        Me.cmdAñadirPago.Name = "cmdAñadirPago"
        Me.cmdAñadirPago.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAñadirPago.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAñadirPago.Size = New System.Drawing.Size(108, 27)
        Me.cmdAñadirPago.TabIndex = 1613
        Me.cmdAñadirPago.Text = "Añadir Cobro"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl11)
        Me.PanelControl2.Controls.Add(Me.LabelControl12)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(10, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1928, 43)
        Me.PanelControl2.TabIndex = 2598
        '
        'HtmlContentControl11
        '
        Me.HtmlContentControl11.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl11.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl11.Dock = System.Windows.Forms.DockStyle.Top

    End Sub

End Class
