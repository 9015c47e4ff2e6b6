Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPortes.Properties.MaskSettings.Set("mask", "c")
        txtPortes.Properties.NullText = "0"
        txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPortes.Properties.UseMaskAsDisplayFormat = True
        txtPortes.Size = New System.Drawing.Size(81, 53)
        txtPortes.TabIndex = 472
        txtPortes.Tag = "numPortes"
        txtPortes.ToolTipTitle = "Portes"
        txtPorDtoComerial.EditValue = ""
        txtPorDtoComerial.Location = New System.Drawing.Point(834, 19)
        txtPorDtoComerial.Name = "txtPorDtoComerial"
        txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDtoComerial.Properties.AutoHeight = False
        txtPorDtoComerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtPorDtoComerial.Properties.NullText = "0"
        txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        txtPorDtoComerial.Size = New System.Drawing.Size(150, 53)
        txtPorDtoComerial.TabIndex = 472
        txtPorDtoComerial.Tag = "numPorDtoPP"
        txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        txtBaseImponible.EditValue = ""
        txtBaseImponible.Enabled = False
        txtBaseImponible.Location = New System.Drawing.Point(1426, 19)
        txtBaseImponible.Name = "txtBaseImponible"
        txtBaseImponible.Properties.AccessibleName = "Importe"
        txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBaseImponible.Properties.Appearance.Options.UseFont = True
        txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible.Properties.AutoHeight = False
        txtBaseImponible.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        txtBaseImponible.Properties.NullText = "0"
        txtBaseImponible.Properties.ReadOnly = True
        txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        txtBaseImponible.Size = New System.Drawing.Size(113, 53)
        txtBaseImponible.TabIndex = 472
        txtBaseImponible.Tag = "numTotalImporte"
        txtBaseImponible.ToolTipTitle = "Base Imponible"
        txtDtoMaterial.EditValue = ""
        txtDtoMaterial.Enabled = False
        txtDtoMaterial.Location = New System.Drawing.Point(704, 19)
        txtDtoMaterial.Name = "txtDtoMaterial"
        txtDtoMaterial.Properties.AccessibleName = "Importe"
        txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Descuento Artículos:"
        txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtDtoMaterial.Properties.AutoHeight = False
        txtDtoMaterial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        txtDtoMaterial.Properties.NullText = "0"
        txtDtoMaterial.Properties.ReadOnly = True
        txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        txtDtoMaterial.Size = New System.Drawing.Size(129, 53)
        txtDtoMaterial.TabIndex = 472
        txtDtoMaterial.Tag = "numDtoTotal"
        txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        txtImpDtoComercial.EditValue = ""
        txtImpDtoComercial.Enabled = False
        txtImpDtoComercial.Location = New System.Drawing.Point(985, 19)
        txtImpDtoComercial.Name = "txtImpDtoComercial"
        txtImpDtoComercial.Properties.AccessibleName = "Importe"
        txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Descuento Comercial:"
        txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpDtoComercial.Properties.AutoHeight = False
        txtImpDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        txtImpDtoComercial.Properties.NullText = "0"
        txtImpDtoComercial.Properties.ReadOnly = True
        txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        txtImpDtoComercial.Size = New System.Drawing.Size(186, 53)
        txtImpDtoComercial.TabIndex = 474
        txtImpDtoComercial.Tag = "numDescuentoPP"
        txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        LabelControl5.AccessibleName = "COLORSKIN"
        LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseForeColor = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Location = New System.Drawing.Point(1172, 19)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(253, 53)
        LabelControl5.TabIndex = 2488
        LabelControl21.AccessibleName = "COLORSKIN"
        LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl21.Appearance.Options.UseFont = True
        LabelControl21.Appearance.Options.UseForeColor = True
        LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl21.Location = New System.Drawing.Point(1821, 19)
        LabelControl21.Name = "LabelControl21"
        LabelControl21.Size = New System.Drawing.Size(133, 53)
        LabelControl21.TabIndex = 2492
        LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl22.Appearance.Options.UseFont = True
        LabelControl22.Appearance.Options.UseTextOptions = True
        LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl22.Location = New System.Drawing.Point(0, 0)
        LabelControl22.Name = "LabelControl22"
        LabelControl22.Size = New System.Drawing.Size(1898, 16)
        LabelControl22.TabIndex = 2493
        LabelControl22.Text = "TOTALES"
        NavigationPage4.Caption = "NavigationPage4"
        NavigationPage4.Controls.Add(Me.txtIVAesp)
        NavigationPage4.Controls.Add(Me.txtREesp)
        NavigationPage4.Controls.Add(Me.txtBIesp)
        NavigationPage4.Controls.Add(Me.txtImpoTRANSesp)
        NavigationPage4.Controls.Add(Me.txtImpoPEResp)
        NavigationPage4.Controls.Add(Me.txtImpoMATesp)
        NavigationPage4.Controls.Add(Me.chkUtilPREesp)
        NavigationPage4.Controls.Add(Me.LabelControl63)
        NavigationPage4.Controls.Add(Me.LabelControl19)
        NavigationPage4.Controls.Add(Me.txtImpTotalesp)
        NavigationPage4.Controls.Add(Me.LabelControl8)
        NavigationPage4.Name = "NavigationPage4"
        NavigationPage4.Size = New System.Drawing.Size(1898, 72)
        txtIVAesp.EditValue = ""
        txtIVAesp.Enabled = False
        txtIVAesp.Location = New System.Drawing.Point(1540, 20)
        txtIVAesp.Name = "txtIVAesp"
        txtIVAesp.Properties.AccessibleName = "Importe"
        txtIVAesp.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        txtIVAesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtIVAesp.Properties.Appearance.Options.UseFont = True
        txtIVAesp.Properties.Appearance.Options.UseTextOptions = True
        txtIVAesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtIVAesp.Properties.AutoHeight = False
        txtIVAesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIVAesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIVAesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtIVAesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtIVAesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtIVAesp.Properties.MaskSettings.Set("mask", "c")
        txtIVAesp.Properties.NullText = "0"
        txtIVAesp.Properties.ReadOnly = True
        txtIVAesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtIVAesp.Properties.UseMaskAsDisplayFormat = True
        txtIVAesp.Size = New System.Drawing.Size(104, 53)
        txtIVAesp.TabIndex = 472
        txtIVAesp.Tag = "numIVAesp"
        txtIVAesp.ToolTipTitle = "Total IVA (Precios Especiales)"
        txtREesp.EditValue = ""
        txtREesp.Enabled = False
        txtREesp.Location = New System.Drawing.Point(597, 22)
        txtREesp.Name = "txtREesp"
        txtREesp.Properties.AccessibleName = "Importe"
        txtREesp.Properties.AdvancedModeOptions.Label = "Importe RE:"
        txtREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtREesp.Properties.Appearance.Options.UseFont = True
        txtREesp.Properties.Appearance.Options.UseTextOptions = True
        txtREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtREesp.Properties.AutoHeight = False
        txtREesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtREesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtREesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtREesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtREesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtREesp.Properties.MaskSettings.Set("mask", "c")
        txtREesp.Properties.NullText = "0"
        txtREesp.Properties.ReadOnly = True
        txtREesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtREesp.Properties.UseMaskAsDisplayFormat = True
        txtREesp.Size = New System.Drawing.Size(64, 23)
        txtREesp.TabIndex = 472
        txtREesp.Tag = "numREesp"
        txtREesp.ToolTipTitle = "Total RE (Precios Especiales)"
        txtREesp.Visible = False
        txtBIesp.EditValue = ""
        txtBIesp.Enabled = False
        txtBIesp.Location = New System.Drawing.Point(1430, 20)
        txtBIesp.Name = "txtBIesp"
        txtBIesp.Properties.AccessibleName = "Importe"
        txtBIesp.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        txtBIesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtBIesp.Properties.Appearance.Options.UseFont = True
        txtBIesp.Properties.Appearance.Options.UseTextOptions = True
        txtBIesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBIesp.Properties.AutoHeight = False
        txtBIesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBIesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBIesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBIesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtBIesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtBIesp.Properties.MaskSettings.Set("mask", "c")
        txtBIesp.Properties.NullText = "0"
        txtBIesp.Properties.ReadOnly = True
        txtBIesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtBIesp.Properties.UseMaskAsDisplayFormat = True
        txtBIesp.Size = New System.Drawing.Size(109, 53)
        txtBIesp.TabIndex = 472
        txtBIesp.Tag = "numBIesp"
        txtBIesp.ToolTipTitle = "Base Imponible (Precios Especiales)"
        txtImpoTRANSesp.EditValue = ""
        txtImpoTRANSesp.Location = New System.Drawing.Point(1344, 20)
        txtImpoTRANSesp.Name = "txtImpoTRANSesp"
        txtImpoTRANSesp.Properties.AccessibleName = "Importe"
        txtImpoTRANSesp.Properties.AdvancedModeOptions.Label = "Transporte:"
        txtImpoTRANSesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpoTRANSesp.Properties.Appearance.Options.UseFont = True
        txtImpoTRANSesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoTRANSesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoTRANSesp.Properties.AutoHeight = False
        txtImpoTRANSesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpoTRANSesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoTRANSesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoTRANSesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoTRANSesp.Properties.MaskSettings.Set("mask", "c")
        txtImpoTRANSesp.Properties.NullText = "0"
        txtImpoTRANSesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoTRANSesp.Properties.UseMaskAsDisplayFormat = True
        txtImpoTRANSesp.Size = New System.Drawing.Size(85, 53)
        txtImpoTRANSesp.TabIndex = 472
        txtImpoTRANSesp.Tag = "numImpoTRANSesp"
        txtImpoTRANSesp.ToolTipTitle = "Importe Transporte (Precios Especiales)"
        txtImpoPEResp.EditValue = ""
        txtImpoPEResp.Location = New System.Drawing.Point(1258, 20)
        txtImpoPEResp.Name = "txtImpoPEResp"
        txtImpoPEResp.Properties.AccessibleName = "Importe"
        txtImpoPEResp.Properties.AdvancedModeOptions.Label = "Personal:"
        txtImpoPEResp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpoPEResp.Properties.Appearance.Options.UseFont = True
        txtImpoPEResp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoPEResp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoPEResp.Properties.AutoHeight = False
        txtImpoPEResp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpoPEResp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoPEResp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoPEResp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoPEResp.Properties.MaskSettings.Set("mask", "c")
        txtImpoPEResp.Properties.NullText = "0"
        txtImpoPEResp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoPEResp.Properties.UseMaskAsDisplayFormat = True
        txtImpoPEResp.Size = New System.Drawing.Size(85, 53)
        txtImpoPEResp.TabIndex = 472
        txtImpoPEResp.Tag = "numImpoPEResp"
        txtImpoPEResp.ToolTipTitle = "Importe Personal (Precios Especiales)"
        txtImpoMATesp.EditValue = ""
        txtImpoMATesp.Location = New System.Drawing.Point(1172, 20)
        txtImpoMATesp.Name = "txtImpoMATesp"
        txtImpoMATesp.Properties.AccessibleName = "Importe"
        txtImpoMATesp.Properties.AdvancedModeOptions.Label = "Materiales:"
        txtImpoMATesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpoMATesp.Properties.Appearance.Options.UseFont = True
        txtImpoMATesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpoMATesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpoMATesp.Properties.AutoHeight = False
        txtImpoMATesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpoMATesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpoMATesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpoMATesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpoMATesp.Properties.MaskSettings.Set("mask", "c")
        txtImpoMATesp.Properties.NullText = "0"
        txtImpoMATesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpoMATesp.Properties.UseMaskAsDisplayFormat = True
        txtImpoMATesp.Size = New System.Drawing.Size(85, 53)
        txtImpoMATesp.TabIndex = 472
        txtImpoMATesp.Tag = "numImpoMATesp"
        txtImpoMATesp.ToolTipTitle = "Importe Material (Precios Especiales)"
        chkUtilPREesp.Location = New System.Drawing.Point(853, 31)
        chkUtilPREesp.Name = "chkUtilPREesp"
        chkUtilPREesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUtilPREesp.Properties.Appearance.Options.UseFont = True
        chkUtilPREesp.Properties.Appearance.Options.UseTextOptions = True
        chkUtilPREesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkUtilPREesp.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkUtilPREesp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkUtilPREesp.Properties.AutoHeight = False
        chkUtilPREesp.Properties.Caption = "Utilizar Precios Especiales"
        chkUtilPREesp.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgColorful1
        chkUtilPREesp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkUtilPREesp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkUtilPREesp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkUtilPREesp.Size = New System.Drawing.Size(171, 31)
        chkUtilPREesp.TabIndex = 2283
        chkUtilPREesp.Tag = "bolUtilPREesp"
        chkUtilPREesp.ToolTipTitle = "Utilizar Precios Especiales"
        LabelControl63.AccessibleName = "COLORSKIN"
        LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl63.Appearance.Options.UseFont = True
        LabelControl63.Appearance.Options.UseTextOptions = True
        LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl63.Location = New System.Drawing.Point(0, 20)
        LabelControl63.Name = "LabelControl63"
        LabelControl63.Size = New System.Drawing.Size(1171, 53)
        LabelControl63.TabIndex = 1173
        LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Appearance.Options.UseTextOptions = True
        LabelControl19.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl19.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl19.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl19.Location = New System.Drawing.Point(0, 0)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(1898, 16)
        LabelControl19.TabIndex = 2494
        LabelControl19.Text = "PRECIOS ESPECIALES"
        txtImpTotalesp.EditValue = ""
        txtImpTotalesp.Enabled = False
        txtImpTotalesp.Location = New System.Drawing.Point(1645, 20)
        txtImpTotalesp.Name = "txtImpTotalesp"
        txtImpTotalesp.Properties.AccessibleName = "Importe"
        txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Albarán:"
        txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpTotalesp.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtImpTotalesp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtImpTotalesp.Properties.Appearance.Options.UseFont = True
        txtImpTotalesp.Properties.Appearance.Options.UseTextOptions = True
        txtImpTotalesp.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpTotalesp.Properties.AutoHeight = False
        txtImpTotalesp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpTotalesp.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpTotalesp.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtImpTotalesp.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtImpTotalesp.Properties.MaskSettings.Set("mask", "c")
        txtImpTotalesp.Properties.NullText = "0"
        txtImpTotalesp.Properties.ReadOnly = True
        txtImpTotalesp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImpTotalesp.Properties.UseMaskAsDisplayFormat = True
        txtImpTotalesp.Size = New System.Drawing.Size(194, 56)
        txtImpTotalesp.TabIndex = 2496
        txtImpTotalesp.Tag = "numIMPTOTALesp"
        txtImpTotalesp.ToolTipTitle = "Importe Total Albarán (Precios Especiales)"
        LabelControl8.AccessibleName = "COLORSKIN"
        LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Appearance.Options.UseForeColor = True
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl8.Location = New System.Drawing.Point(1769, 20)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(201, 53)
        LabelControl8.TabIndex = 2495
        NavigationPage17.Caption = "NavigationPage17"
        NavigationPage17.Controls.Add(Me.LabelControl14)
        NavigationPage17.Controls.Add(Me.chkNegrita)
        NavigationPage17.Controls.Add(Me.ColorFondo)
        NavigationPage17.Controls.Add(Me.cmdGuardarFuente)
        NavigationPage17.Controls.Add(Me.ColorFuente)
        NavigationPage17.Controls.Add(Me.feFuenteLinea)
        NavigationPage17.Controls.Add(Me.seTamaño)
        NavigationPage17.Controls.Add(Me.LabelControl17)
        NavigationPage17.Controls.Add(Me.LabelControl20)
        NavigationPage17.Controls.Add(Me.chkTachado)
        NavigationPage17.Controls.Add(Me.chkSubrayado)
        NavigationPage17.Controls.Add(Me.chkItalica)
        NavigationPage17.Name = "NavigationPage17"
        NavigationPage17.Size = New System.Drawing.Size(1898, 72)
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.Appearance.Options.UseTextOptions = True
        LabelControl14.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        LabelControl14.Dock = System.Windows.Forms.DockStyle.Top
        LabelControl14.Location = New System.Drawing.Point(0, 0)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(1898, 16)
        LabelControl14.TabIndex = 2494
        LabelControl14.Text = "FORMATO CELDA DE LA COLUMNA DESCRIPCION"
        chkNegrita.Location = New System.Drawing.Point(395, 19)
        chkNegrita.Name = "chkNegrita"
        chkNegrita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkNegrita.Properties.Appearance.Options.UseFont = True
        chkNegrita.Properties.Appearance.Options.UseTextOptions = True
        chkNegrita.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkNegrita.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkNegrita.Properties.AutoHeight = False
        chkNegrita.Properties.Caption = "Negrita"
        chkNegrita.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgColorful1
        chkNegrita.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkNegrita.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkNegrita.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        chkNegrita.Size = New System.Drawing.Size(96, 53)
        chkNegrita.TabIndex = 2284
        chkNegrita.Tag = ""
        ColorFondo.EditValue = System.Drawing.Color.White
        ColorFondo.Location = New System.Drawing.Point(1015, 19)
        ColorFondo.Name = "ColorFondo"
        ColorFondo.Properties.AdvancedModeOptions.Label = "Color Fondo:"
        ColorFondo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ColorFondo.Properties.Appearance.Options.UseFont = True
        ColorFondo.Properties.AutoHeight = False
        ColorFondo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ColorFondo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFondo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFondo.Size = New System.Drawing.Size(134, 53)
        ColorFondo.TabIndex = 1701
        cmdGuardarFuente.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdGuardarFuente.Appearance.Options.UseFont = True
        cmdGuardarFuente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        cmdGuardarFuente.AppearanceHovered.Options.UseFont = True
        cmdGuardarFuente.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        cmdGuardarFuente.AppearancePressed.Options.UseFont = True
        cmdGuardarFuente.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarFuente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGuardarFuente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdGuardarFuente.Location = New System.Drawing.Point(1150, 19)
        cmdGuardarFuente.Name = "cmdGuardarFuente"
        cmdGuardarFuente.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdGuardarFuente.Size = New System.Drawing.Size(74, 53)
        cmdGuardarFuente.TabIndex = 1142
        cmdGuardarFuente.Text = "Aceptar"
        ColorFuente.EditValue = System.Drawing.Color.Black
        ColorFuente.Location = New System.Drawing.Point(875, 19)
        ColorFuente.Name = "ColorFuente"
        ColorFuente.Properties.AdvancedModeOptions.Label = "Color Fuente:"
        ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ColorFuente.Properties.Appearance.Options.UseFont = True
        ColorFuente.Properties.AutoHeight = False
        ColorFuente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        ColorFuente.Size = New System.Drawing.Size(139, 53)
        ColorFuente.TabIndex = 1144
        feFuenteLinea.Location = New System.Drawing.Point(175, 19)
        feFuenteLinea.Name = "feFuenteLinea"
        feFuenteLinea.Properties.AdvancedModeOptions.Label = "Tipo Fuente:"
        feFuenteLinea.Properties.AutoHeight = False
        feFuenteLinea.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        feFuenteLinea.Size = New System.Drawing.Size(220, 53)
        feFuenteLinea.TabIndex = 83
        seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        seTamaño.Location = New System.Drawing.Point(788, 19)
        seTamaño.Name = "seTamaño"
        seTamaño.Properties.AccessibleName = "Entero"
        seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        seTamaño.Properties.Appearance.Options.UseFont = True
        seTamaño.Properties.AutoHeight = False
        seTamaño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTamaño.Size = New System.Drawing.Size(86, 53)
        seTamaño.TabIndex = 84
        LabelControl17.AccessibleName = "COLORSKIN"
        LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Appearance.Options.UseForeColor = True
        LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl17.Location = New System.Drawing.Point(1204, 19)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(880, 53)
        LabelControl17.TabIndex = 2496
    End Sub
End Class
