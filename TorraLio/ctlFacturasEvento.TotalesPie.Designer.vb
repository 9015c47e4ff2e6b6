Partial Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'txtImpBruto
        '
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
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalIva.Properties.AutoHeight = False
        Me.txtTotalIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalIva.Properties.NullText = "0"
        Me.txtTotalIva.Properties.ReadOnly = True
        Me.txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalIva.Size = New System.Drawing.Size(104, 53)
        Me.txtTotalIva.TabIndex = 472
        Me.txtTotalIva.Tag = "numTotalIva"
        Me.txtTotalIva.ToolTipTitle = "Total IVA"
        '
        'txtPortes
        '
        Me.txtPortes.EditValue = ""
        Me.txtPortes.Location = New System.Drawing.Point(622, 19)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.NullText = "0"
        Me.txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPortes.Properties.UseMaskAsDisplayFormat = True
        Me.txtPortes.Size = New System.Drawing.Size(81, 53)
        Me.txtPortes.TabIndex = 472
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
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
        Me.txtBultos.TabIndex = 1201
        Me.txtBultos.Tag = "numBultos"
        Me.txtBultos.ToolTipTitle = "Pallets"
        '
        'txtPorDtoComerial
        '
        Me.txtPorDtoComerial.EditValue = ""
        Me.txtPorDtoComerial.Location = New System.Drawing.Point(834, 19)
        Me.txtPorDtoComerial.Name = "txtPorDtoComerial"
        Me.txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        Me.txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDtoComerial.Properties.AutoHeight = False
        Me.txtPorDtoComerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorDtoComerial.Properties.NullText = "0"
        Me.txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        Me.txtPorDtoComerial.Size = New System.Drawing.Size(150, 53)
        Me.txtPorDtoComerial.TabIndex = 472
        Me.txtPorDtoComerial.Tag = "numPorDtoPP"
        Me.txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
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
        Me.txtTotVatios.TabIndex = 1210
        Me.txtTotVatios.Tag = "numVatios"
        Me.txtTotVatios.ToolTipTitle = "Total Vatios"
        '
        'txtBaseImponible
        '
        Me.txtBaseImponible.EditValue = ""
        Me.txtBaseImponible.Enabled = False
        Me.txtBaseImponible.Location = New System.Drawing.Point(1426, 19)
        Me.txtBaseImponible.Name = "txtBaseImponible"
        Me.txtBaseImponible.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImponible.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible.Properties.AutoHeight = False
        Me.txtBaseImponible.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        Me.txtBaseImponible.Properties.NullText = "0"
        Me.txtBaseImponible.Properties.ReadOnly = True
        Me.txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        Me.txtBaseImponible.Size = New System.Drawing.Size(113, 53)
        Me.txtBaseImponible.TabIndex = 472
        Me.txtBaseImponible.Tag = "numTotalImporte"
        Me.txtBaseImponible.ToolTipTitle = "Base Imponible"
        '
        'txtDtoMaterial
        '
        Me.txtDtoMaterial.EditValue = ""
        Me.txtDtoMaterial.Enabled = False
        Me.txtDtoMaterial.Location = New System.Drawing.Point(704, 19)
        Me.txtDtoMaterial.Name = "txtDtoMaterial"
        Me.txtDtoMaterial.Properties.AccessibleName = "Importe"
        Me.txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Descuento Artículos:"
        Me.txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDtoMaterial.Properties.AutoHeight = False
        Me.txtDtoMaterial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        Me.txtDtoMaterial.Properties.NullText = "0"
        Me.txtDtoMaterial.Properties.ReadOnly = True
        Me.txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        Me.txtDtoMaterial.Size = New System.Drawing.Size(129, 53)
        Me.txtDtoMaterial.TabIndex = 472
        Me.txtDtoMaterial.Tag = "numDtoTotal"
        Me.txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
        '
        'txtImpDtoComercial
        '
        Me.txtImpDtoComercial.EditValue = ""
        Me.txtImpDtoComercial.Enabled = False
        Me.txtImpDtoComercial.Location = New System.Drawing.Point(985, 19)
        Me.txtImpDtoComercial.Name = "txtImpDtoComercial"
        Me.txtImpDtoComercial.Properties.AccessibleName = "Importe"
        Me.txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Descuento Comercial:"
        Me.txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
        Me.txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpDtoComercial.Properties.AutoHeight = False
        Me.txtImpDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpDtoComercial.Properties.NullText = "0"
        Me.txtImpDtoComercial.Properties.ReadOnly = True
        Me.txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpDtoComercial.Size = New System.Drawing.Size(186, 53)
        Me.txtImpDtoComercial.TabIndex = 474
        Me.txtImpDtoComercial.Tag = "numDescuentoPP"
        Me.txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
        '
        'lblInfoRet
        '
        Me.lblInfoRet.AccessibleName = "COLORSKIN"
        Me.lblInfoRet.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoRet.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoRet.Appearance.Options.UseFont = True
        Me.lblInfoRet.Appearance.Options.UseForeColor = True
        Me.lblInfoRet.Appearance.Options.UseTextOptions = True
        Me.lblInfoRet.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoRet.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoRet.Location = New System.Drawing.Point(1172, 19)
        Me.lblInfoRet.Name = "lblInfoRet"
        Me.lblInfoRet.Size = New System.Drawing.Size(166, 53)
        Me.lblInfoRet.TabIndex = 2488
        '
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(252, 19)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(264, 53)
        Me.LabelControl8.TabIndex = 2489
        '
        'LabelControl21
        '
        Me.LabelControl21.AccessibleName = "COLORSKIN"
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Appearance.Options.UseForeColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Location = New System.Drawing.Point(1821, 19)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(133, 53)
        Me.LabelControl21.TabIndex = 2492
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl22.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(1985, 16)
        Me.LabelControl22.TabIndex = 2493
        Me.LabelControl22.Text = "TOTALES"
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
        Me.NavigationPage4.Controls.Add(Me.LabelControl11)
        Me.NavigationPage4.Controls.Add(Me.txtImpTotalesp)
        Me.NavigationPage4.Controls.Add(Me.LabelControl14)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1985, 72)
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
        Me.chkUtilPREesp.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.LabelControl63.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl63.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(1171, 53)
        Me.LabelControl63.TabIndex = 1173
        Me.LabelControl63.Text = "¡NOTA! - Los Precios Especiales ANULAN los Importes Reales del Documento"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(1985, 16)
        Me.LabelControl11.TabIndex = 2494
        Me.LabelControl11.Text = "PRECIOS ESPECIALES"
        '
        'txtImpTotalesp
        '
        Me.txtImpTotalesp.EditValue = ""
        Me.txtImpTotalesp.Enabled = False
        Me.txtImpTotalesp.Location = New System.Drawing.Point(1645, 20)
        Me.txtImpTotalesp.Name = "txtImpTotalesp"
        Me.txtImpTotalesp.Properties.AccessibleName = "Importe"
        Me.txtImpTotalesp.Properties.AdvancedModeOptions.Label = "Total Factura:"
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
        Me.txtImpTotalesp.ToolTipTitle = "Importe Total Factura (Precios Especiales)"
        '
        'LabelControl14
        '
        Me.LabelControl14.AccessibleName = "COLORSKIN"
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(1769, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(201, 53)
        Me.LabelControl14.TabIndex = 2495
        '
        'NavigationPage17
        '
        Me.NavigationPage17.Controls.Add(Me.LabelControl17)
        Me.NavigationPage17.Controls.Add(Me.chkNegrita)
        Me.NavigationPage17.Controls.Add(Me.ColorFondo)
        Me.NavigationPage17.Controls.Add(Me.cmdGuardarFuente)
        Me.NavigationPage17.Controls.Add(Me.ColorFuente)
        Me.NavigationPage17.Controls.Add(Me.feFuenteLinea)
        Me.NavigationPage17.Controls.Add(Me.seTamaño)
        Me.NavigationPage17.Controls.Add(Me.LabelControl18)
        Me.NavigationPage17.Controls.Add(Me.LabelControl23)
        Me.NavigationPage17.Controls.Add(Me.chkTachado)
        Me.NavigationPage17.Controls.Add(Me.chkSubrayado)
        Me.NavigationPage17.Controls.Add(Me.chkItalica)
        Me.NavigationPage17.Name = "NavigationPage17"
        Me.NavigationPage17.Size = New System.Drawing.Size(1985, 72)
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
    End Sub

End Class
