Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem23 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        Me.cmdAnotacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceHovered.Options.UseFont = True
        Me.cmdAnotacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceSelected.Options.UseFont = True
        Me.cmdAnotacion.Caption = "Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'cmdAddPack
        '
        Me.cmdAddPack.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdAddPack.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.Appearance.Options.UseFont = True
        Me.cmdAddPack.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.AppearanceDisabled.Options.UseFont = True
        Me.cmdAddPack.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceHovered.Options.UseFont = True
        Me.cmdAddPack.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceSelected.Options.UseFont = True
        Me.cmdAddPack.Caption = "Pack"
        Me.cmdAddPack.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddPack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddPack.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddPack.Name = "cmdAddPack"
        '
        'nbTecnicos
        '
        Me.nbTecnicos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbTecnicos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.Appearance.Options.UseFont = True
        Me.nbTecnicos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceDisabled.Options.UseFont = True
        Me.nbTecnicos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceHovered.Options.UseFont = True
        Me.nbTecnicos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceSelected.Options.UseFont = True
        Me.nbTecnicos.Caption = "Técnico"
        Me.nbTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("nbTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTecnicos.Name = "nbTecnicos"
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1771, 158)
        Me.LabelControl10.TabIndex = 2522
        '
        'chkCalculoAvanzado
        '
        Me.chkCalculoAvanzado.Location = New System.Drawing.Point(1371, 67)
        Me.chkCalculoAvanzado.Name = "chkCalculoAvanzado"
        Me.chkCalculoAvanzado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkCalculoAvanzado.Properties.Appearance.Options.UseFont = True
        Me.chkCalculoAvanzado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkCalculoAvanzado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkCalculoAvanzado.Properties.AutoHeight = False
        Me.chkCalculoAvanzado.Properties.Caption = "Coste + Beneficio"
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalculoAvanzado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkCalculoAvanzado.Size = New System.Drawing.Size(125, 22)
        Me.chkCalculoAvanzado.TabIndex = 1596
        Me.chkCalculoAvanzado.Tag = "bCalculoAvanzado"
        Me.chkCalculoAvanzado.ToolTipTitle = "Cálculo Avanzado"
        Me.chkCalculoAvanzado.Visible = False
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Controls.Add(Me.txtIVAesp)
        Me.NavigationPage4.Controls.Add(Me.txtREesp)
        Me.NavigationPage4.Controls.Add(Me.txtBIesp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoTRANSesp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoPEResp)
        Me.NavigationPage4.Controls.Add(Me.txtImpoMATesp)
        Me.NavigationPage4.Controls.Add(Me.chkUtilPREesp)
        Me.NavigationPage4.Controls.Add(Me.LabelControl63)
        Me.NavigationPage4.Controls.Add(Me.LabelControl19)
        Me.NavigationPage4.Controls.Add(Me.txtImpTotalesp)
        Me.NavigationPage4.Controls.Add(Me.LabelControl5)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1937, 72)
        '
        'txtIVAesp
        '
        Me.txtIVAesp.EditValue = ""
        Me.txtIVAesp.Enabled = False
        Me.txtIVAesp.Location = New System.Drawing.Point(1540, 20)
        Me.txtIVAesp.Name = "txtIVAesp"
        Me.txtIVAesp.Properties.AccessibleName = "Importe"
        Me.txtIVAesp.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtIVAesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVAesp.Properties.Appearance.Options.UseFont = True
        Me.txtIVAesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIVAesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtIVAesp.Properties.AutoHeight = False
        Me.txtIVAesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIVAesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIVAesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtIVAesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIVAesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtIVAesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtIVAesp.Properties.NullText = "0"
        Me.txtIVAesp.Properties.ReadOnly = True
        Me.txtIVAesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIVAesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtIVAesp.Size = New System.Drawing.Size(104, 53)
        Me.txtIVAesp.TabIndex = 472
        Me.txtIVAesp.Tag = "numIVAesp"
        Me.txtIVAesp.ToolTipTitle = "Total IVA (Precios Especiales)"
        '
        'txtREesp
        '
        Me.txtREesp.EditValue = ""
        Me.txtREesp.Enabled = False
        Me.txtREesp.Location = New System.Drawing.Point(597, 22)
        Me.txtREesp.Name = "txtREesp"
        Me.txtREesp.Properties.AccessibleName = "Importe"
        Me.txtREesp.Properties.AdvancedModeOptions.Label = "Importe RE:"
        Me.txtREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREesp.Properties.Appearance.Options.UseFont = True
        Me.txtREesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtREesp.Properties.AutoHeight = False
        Me.txtREesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtREesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtREesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtREesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtREesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtREesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtREesp.Properties.NullText = "0"
        Me.txtREesp.Properties.ReadOnly = True
        Me.txtREesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtREesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtREesp.Size = New System.Drawing.Size(64, 23)
        Me.txtREesp.TabIndex = 472
        Me.txtREesp.Tag = "numREesp"
        Me.txtREesp.ToolTipTitle = "Total RE (Precios Especiales)"
        Me.txtREesp.Visible = False
        '
        'txtBIesp
        '
        Me.txtBIesp.EditValue = ""
        Me.txtBIesp.Enabled = False
        Me.txtBIesp.Location = New System.Drawing.Point(1430, 20)
        Me.txtBIesp.Name = "txtBIesp"
        Me.txtBIesp.Properties.AccessibleName = "Importe"
        Me.txtBIesp.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBIesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBIesp.Properties.Appearance.Options.UseFont = True
        Me.txtBIesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBIesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBIesp.Properties.AutoHeight = False
        Me.txtBIesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBIesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBIesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBIesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBIesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBIesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtBIesp.Properties.NullText = "0"
        Me.txtBIesp.Properties.ReadOnly = True
        Me.txtBIesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBIesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtBIesp.Size = New System.Drawing.Size(109, 53)
        Me.txtBIesp.TabIndex = 472
        Me.txtBIesp.Tag = "numBIesp"
        Me.txtBIesp.ToolTipTitle = "Base Imponible (Precios Especiales)"
        '
        'txtImpoTRANSesp
        '
        Me.txtImpoTRANSesp.EditValue = ""
        Me.txtImpoTRANSesp.Location = New System.Drawing.Point(1344, 20)
        Me.txtImpoTRANSesp.Name = "txtImpoTRANSesp"
        Me.txtImpoTRANSesp.Properties.AccessibleName = "Importe"
        Me.txtImpoTRANSesp.Properties.AdvancedModeOptions.Label = "Transporte:"
        Me.txtImpoTRANSesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoTRANSesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoTRANSesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoTRANSesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoTRANSesp.Properties.AutoHeight = False
        Me.txtImpoTRANSesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpoTRANSesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoTRANSesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoTRANSesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoTRANSesp.Properties.NullText = "0"
        Me.txtImpoTRANSesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoTRANSesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoTRANSesp.Size = New System.Drawing.Size(85, 53)
        Me.txtImpoTRANSesp.TabIndex = 472
        Me.txtImpoTRANSesp.Tag = "numImpoTRANSesp"
        Me.txtImpoTRANSesp.ToolTipTitle = "Importe Transporte (Precios Especiales)"
        '
        'txtImpoPEResp
        '
        Me.txtImpoPEResp.EditValue = ""
        Me.txtImpoPEResp.Location = New System.Drawing.Point(1258, 20)
        Me.txtImpoPEResp.Name = "txtImpoPEResp"
        Me.txtImpoPEResp.Properties.AccessibleName = "Importe"
        Me.txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        Me.txtImpoPEResp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoPEResp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoPEResp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoPEResp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoPEResp.Properties.AutoHeight = False
        Me.txtImpoPEResp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpoPEResp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoPEResp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoPEResp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoPEResp.Properties.NullText = "0"
        Me.txtImpoPEResp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoPEResp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoPEResp.Size = New System.Drawing.Size(85, 53)
        Me.txtImpoPEResp.TabIndex = 472
        Me.txtImpoPEResp.Tag = "numImpoPEResp"
        Me.txtImpoPEResp.ToolTipTitle = "Importe Personal (Precios Especiales)"
        '
        'txtImpoMATesp
        '
        Me.txtImpoMATesp.EditValue = ""
        Me.txtImpoMATesp.Location = New System.Drawing.Point(1172, 20)
        Me.txtImpoMATesp.Name = "txtImpoMATesp"
        Me.txtImpoMATesp.Properties.AccessibleName = "Importe"
        Me.txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        Me.txtImpoMATesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpoMATesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpoMATesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpoMATesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpoMATesp.Properties.AutoHeight = False
        Me.txtImpoMATesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpoMATesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpoMATesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpoMATesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpoMATesp.Properties.NullText = "0"
        Me.txtImpoMATesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpoMATesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpoMATesp.Size = New System.Drawing.Size(85, 53)
        Me.txtImpoMATesp.TabIndex = 472
        Me.txtImpoMATesp.Tag = "numImpoMATesp"
        Me.txtImpoMATesp.ToolTipTitle = "Importe Material (Precios Especiales)"
        '
        'chkUtilPREesp
        '
        Me.chkUtilPREesp.Location = New System.Drawing.Point(853, 31)
        Me.chkUtilPREesp.Name = "chkUtilPREesp"
        Me.chkUtilPREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilPREesp.Properties.Appearance.Options.UseFont = True
        Me.chkUtilPREesp.Properties.Appearance.Options.UseTextOptions = True
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkUtilPREesp.Properties.AutoHeight = False
        Me.chkUtilPREesp.Properties.Caption = "Utilizar Precios Especiales"
        Me.chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtilPREesp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkUtilPREesp.Size = New System.Drawing.Size(171, 31)
        Me.chkUtilPREesp.TabIndex = 2283
        Me.chkUtilPREesp.Tag = "bolUtilPREesp"
        Me.chkUtilPREesp.ToolTipTitle = "Utilizar Precios Especiales"
        '
        'LabelControl63
        '
        Me.LabelControl63.AccessibleName = "COLORSKIN"
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Appearance.Options.UseTextOptions = True
        Me.LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl63.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(1171, 53)
        Me.LabelControl63.TabIndex = 1173
        Me.LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl19.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(1937, 16)
        Me.LabelControl19.TabIndex = 2494
        Me.LabelControl19.Text = "PRECIOS ESPECIALES"
        '
        'txtImpTotalesp
        '
        Me.txtImpTotalesp.EditValue = ""
        Me.txtImpTotalesp.Enabled = False
        Me.txtImpTotalesp.Location = New System.Drawing.Point(1645, 20)
        Me.txtImpTotalesp.Name = "txtImpTotalesp"
        Me.txtImpTotalesp.Properties.AccessibleName = "Importe"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Presupuesto:"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpTotalesp.Properties.Appearance.Options.UseFont = True
        Me.txtImpTotalesp.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpTotalesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpTotalesp.Properties.AutoHeight = False
        Me.txtImpTotalesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpTotalesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpTotalesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpTotalesp.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpTotalesp.Properties.NullText = "0"
        Me.txtImpTotalesp.Properties.ReadOnly = True
        Me.txtImpTotalesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpTotalesp.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpTotalesp.Size = New System.Drawing.Size(194, 56)
        Me.txtImpTotalesp.TabIndex = 2496
        Me.txtImpTotalesp.Tag = "numIMPTOTALesp"
        Me.txtImpTotalesp.ToolTipTitle = "Importe Total Presupuesto (Precios Especiales)"
        '
        'LabelControl5
        '
        Me.LabelControl5.AccessibleName = "COLORSKIN"
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(1769, 20)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(201, 53)
        Me.LabelControl5.TabIndex = 2495
        '
        'cmdBaseImpDto
        '
        Me.cmdBaseImpDto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBaseImpDto.Appearance.Options.UseFont = True
        Me.cmdBaseImpDto.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdBaseImpDto.ImageOptions.SvgImage = CType(resources.GetObject("cmdBaseImpDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBaseImpDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBaseImpDto.Location = New System.Drawing.Point(1396, 19)
        Me.cmdBaseImpDto.Name = "cmdBaseImpDto"
        Me.cmdBaseImpDto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdBaseImpDto.Size = New System.Drawing.Size(29, 53)
        ToolTipTitleItem43.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem43.Text = "Acción:"
        ToolTipItem43.Text = "Reemplaza la Base Imponible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "por una Nueva Base Imponible" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aplicando la Diferencia " &
    "en Porcentaje " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Descuento a cada Artículo"
        SuperToolTip42.Items.Add(ToolTipTitleItem43)
        SuperToolTip42.Items.Add(ToolTipSeparatorItem23)
        SuperToolTip42.Items.Add(ToolTipItem43)
        Me.cmdBaseImpDto.SuperTip = SuperToolTip42
        Me.cmdBaseImpDto.TabIndex = 2284
        Me.cmdBaseImpDto.Visible = False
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
        Me.chkDtoPorImp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkDtoPorImp.Properties.AutoHeight = False
        Me.chkDtoPorImp.Properties.Caption = ""
        Me.chkDtoPorImp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoPorImp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkDtoPorImp.Size = New System.Drawing.Size(20, 20)
        ToolTipItem44.Text = "Habilita la Casilla ""Importe Descuento Comercial""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para Aplicar un Importe Directo de Descuento." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "El Porcentaje de Descuento" &
    " se establecerá a Cero."
        SuperToolTip43.Items.Add(ToolTipItem44)
        Me.chkDtoPorImp.SuperTip = SuperToolTip43
        Me.chkDtoPorImp.TabIndex = 2301
        Me.chkDtoPorImp.Tag = "bDtoPorImp"
        '
        'PanelBeneficio
        '
        Me.PanelBeneficio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBeneficio.Controls.Add(Me.txtTotalCosteCA)
        Me.PanelBeneficio.Controls.Add(Me.txtTotalBeneCA)
        Me.PanelBeneficio.Controls.Add(Me.cmdVerResumen)
        Me.PanelBeneficio.Location = New System.Drawing.Point(280, 19)
        Me.PanelBeneficio.Name = "PanelBeneficio"
        Me.PanelBeneficio.Size = New System.Drawing.Size(224, 53)
        Me.PanelBeneficio.TabIndex = 2296
        Me.PanelBeneficio.Visible = False
        '
        'txtTotalCosteCA
        '
        Me.txtTotalCosteCA.EditValue = ""
        Me.txtTotalCosteCA.Enabled = False
        Me.txtTotalCosteCA.Location = New System.Drawing.Point(0, 0)
        Me.txtTotalCosteCA.Name = "txtTotalCosteCA"
        Me.txtTotalCosteCA.Properties.AccessibleName = "Importe"
        Me.txtTotalCosteCA.Properties.AdvancedModeOptions.Label = "Total Coste:"
        Me.txtTotalCosteCA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCosteCA.Properties.Appearance.Options.UseFont = True
        Me.txtTotalCosteCA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalCosteCA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalCosteCA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTotalCosteCA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotalCosteCA.Properties.AutoHeight = False
        Me.txtTotalCosteCA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalCosteCA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalCosteCA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalCosteCA.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalCosteCA.Properties.NullText = "0"
        Me.txtTotalCosteCA.Properties.ReadOnly = True
        Me.txtTotalCosteCA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalCosteCA.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalCosteCA.Size = New System.Drawing.Size(95, 53)
        Me.txtTotalCosteCA.TabIndex = 475
        Me.txtTotalCosteCA.Tag = ""
        Me.txtTotalCosteCA.ToolTipTitle = "Importe Total Coste"
        '
        'txtTotalBeneCA
        '
        Me.txtTotalBeneCA.EditValue = ""
        Me.txtTotalBeneCA.Enabled = False
        Me.txtTotalBeneCA.Location = New System.Drawing.Point(96, 0)
        Me.txtTotalBeneCA.Name = "txtTotalBeneCA"
        Me.txtTotalBeneCA.Properties.AccessibleName = "Importe"
        Me.txtTotalBeneCA.Properties.AdvancedModeOptions.Label = "Total Beneficio:"
        Me.txtTotalBeneCA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalBeneCA.Properties.Appearance.Options.UseFont = True
        Me.txtTotalBeneCA.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalBeneCA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalBeneCA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtTotalBeneCA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtTotalBeneCA.Properties.AutoHeight = False
        Me.txtTotalBeneCA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalBeneCA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalBeneCA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalBeneCA.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalBeneCA.Properties.NullText = "0"
        Me.txtTotalBeneCA.Properties.ReadOnly = True
        Me.txtTotalBeneCA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalBeneCA.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalBeneCA.Size = New System.Drawing.Size(105, 53)
        Me.txtTotalBeneCA.TabIndex = 474
        Me.txtTotalBeneCA.Tag = ""
        Me.txtTotalBeneCA.ToolTipTitle = "Importe Total Beneficio"
        '
        'cmdVerResumen
        '
        Me.cmdVerResumen.Appearance.Options.UseTextOptions = True
        Me.cmdVerResumen.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVerResumen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdVerResumen.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerResumen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVerResumen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVerResumen.Location = New System.Drawing.Point(202, 0)
        Me.cmdVerResumen.Name = "cmdVerResumen"
        Me.cmdVerResumen.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdVerResumen.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVerResumen.Size = New System.Drawing.Size(22, 53)
        ToolTipTitleItem44.Text = "Acción:"
        ToolTipItem45.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem45.LeftIndent = 6
        ToolTipItem45.Text = "Resumen Costes y Beneficios"
        ToolTipTitleItem45.LeftIndent = 6
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipItem45)
        SuperToolTip44.Items.Add(ToolTipTitleItem45)
        Me.cmdVerResumen.SuperTip = SuperToolTip44
        Me.cmdVerResumen.TabIndex = 2300
        '
        'NavigationPage17
        '
        Me.NavigationPage17.Controls.Add(Me.LabelControl6)
        Me.NavigationPage17.Controls.Add(Me.chkNegrita)
        Me.NavigationPage17.Controls.Add(Me.ColorFondo)
        Me.NavigationPage17.Controls.Add(Me.cmdGuardarFuente)
        Me.NavigationPage17.Controls.Add(Me.ColorFuente)
        Me.NavigationPage17.Controls.Add(Me.feFuenteLinea)
        Me.NavigationPage17.Controls.Add(Me.seTamaño)
        Me.NavigationPage17.Controls.Add(Me.LabelControl17)
        Me.NavigationPage17.Controls.Add(Me.LabelControl8)
        Me.NavigationPage17.Controls.Add(Me.chkTachado)
        Me.NavigationPage17.Controls.Add(Me.chkSubrayado)
        Me.NavigationPage17.Controls.Add(Me.chkItalica)
        Me.NavigationPage17.Name = "NavigationPage17"
        Me.NavigationPage17.Size = New System.Drawing.Size(1937, 72)
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(1937, 16)
        Me.LabelControl6.TabIndex = 2494
        Me.LabelControl6.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCION"
        '
        'chkNegrita
        '
        Me.chkNegrita.Location = New System.Drawing.Point(395, 19)
        Me.chkNegrita.Name = "chkNegrita"
        Me.chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegrita.Properties.Appearance.Options.UseFont = True
        Me.chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkNegrita.Properties.AutoHeight = False
        Me.chkNegrita.Properties.Caption = "Negrita"
        Me.chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkNegrita.Size = New System.Drawing.Size(96, 53)
        Me.chkNegrita.TabIndex = 2284
        Me.chkNegrita.Tag = ""
        '
        'ColorFondo
        '
        Me.ColorFondo.EditValue = System.Drawing.Color.White
        Me.ColorFondo.Location = New System.Drawing.Point(1015, 19)
        Me.ColorFondo.Name = "ColorFondo"
        Me.ColorFondo.Properties.AdvancedModeOptions.Label = "Color Fondo:"
        Me.ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFondo.Properties.Appearance.Options.UseFont = True
        Me.ColorFondo.Properties.AutoHeight = False
        Me.ColorFondo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFondo.Size = New System.Drawing.Size(134, 53)
        Me.ColorFondo.TabIndex = 1701
        '
        'cmdGuardarFuente
        '
        Me.cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardarFuente.Appearance.Options.UseFont = True
        Me.cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        Me.cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        Me.cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarFuente.Location = New System.Drawing.Point(1150, 19)

    End Sub
End Class
