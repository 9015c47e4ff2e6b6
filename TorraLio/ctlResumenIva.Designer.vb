Partial Class ctlResumenIva
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de componentes requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        txtPorIrpf = New DevExpress.XtraEditors.TextEdit()
        txtImporteIrpf = New DevExpress.XtraEditors.TextEdit()
        txtPorGastosGestion = New DevExpress.XtraEditors.TextEdit()
        txtImporteDtoComer4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDtoComer3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDtoComer2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDtoComer1 = New DevExpress.XtraEditors.TextEdit()
        txtPorDtoComer = New DevExpress.XtraEditors.TextEdit()
        txtImpDtoComer = New DevExpress.XtraEditors.TextEdit()
        LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        txtGastosGestion = New DevExpress.XtraEditors.TextEdit()
        txtPorRecargoFin = New DevExpress.XtraEditors.TextEdit()
        txtImpRecargoFin = New DevExpress.XtraEditors.TextEdit()
        txtPorRetencion = New DevExpress.XtraEditors.TextEdit()
        txtImpRetencion = New DevExpress.XtraEditors.TextEdit()
        txtTotalImporte = New DevExpress.XtraEditors.TextEdit()
        txtTotalRE = New DevExpress.XtraEditors.TextEdit()
        txtTotalIVA = New DevExpress.XtraEditors.TextEdit()
        txtTotalBI = New DevExpress.XtraEditors.TextEdit()
        txtTotalDto = New DevExpress.XtraEditors.TextEdit()
        txtTotalBruto = New DevExpress.XtraEditors.TextEdit()
        txtImporteTotalPortes = New DevExpress.XtraEditors.TextEdit()
        txtImporteTotal4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteTotal3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteTotal2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteTotal1 = New DevExpress.XtraEditors.TextEdit()
        txtImporteRe4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteRe3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteRe2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteRe1 = New DevExpress.XtraEditors.TextEdit()
        txtPorRe4 = New DevExpress.XtraEditors.TextEdit()
        txtPorRe3 = New DevExpress.XtraEditors.TextEdit()
        txtPorRe2 = New DevExpress.XtraEditors.TextEdit()
        txtPorRe1 = New DevExpress.XtraEditors.TextEdit()
        txtImporteIvaPortes = New DevExpress.XtraEditors.TextEdit()
        txtImporteIva4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteIva3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteIva2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteIva1 = New DevExpress.XtraEditors.TextEdit()
        txtPorIvaPortes = New DevExpress.XtraEditors.TextEdit()
        txtPorIva4 = New DevExpress.XtraEditors.TextEdit()
        txtPorIva3 = New DevExpress.XtraEditors.TextEdit()
        txtPorIva2 = New DevExpress.XtraEditors.TextEdit()
        txtPorIva1 = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponiblePortes = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponible4 = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponible3 = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponible2 = New DevExpress.XtraEditors.TextEdit()
        txtBaseImponible1 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDto4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDto3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDto2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteDto1 = New DevExpress.XtraEditors.TextEdit()
        txtImporteBruto4 = New DevExpress.XtraEditors.TextEdit()
        txtImporteBruto3 = New DevExpress.XtraEditors.TextEdit()
        txtImporteBruto2 = New DevExpress.XtraEditors.TextEdit()
        txtImporteBruto1 = New DevExpress.XtraEditors.TextEdit()
        slueReferencias = New DevExpress.XtraEditors.SearchLookUpEdit()
        slueViewReferencias = New DevExpress.XtraGrid.Views.Grid.GridView()
        txtTotalDoc = New DevExpress.XtraEditors.TextEdit()
        txtNumFactuPresu = New DevExpress.XtraEditors.TextEdit()
        TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        TextEdit4 = New DevExpress.XtraEditors.TextEdit()
        TextEdit5 = New DevExpress.XtraEditors.TextEdit()
        TextEdit6 = New DevExpress.XtraEditors.TextEdit()
        TextEdit7 = New DevExpress.XtraEditors.TextEdit()
        TextEdit8 = New DevExpress.XtraEditors.TextEdit()
        TextEdit9 = New DevExpress.XtraEditors.TextEdit()
        TextEdit10 = New DevExpress.XtraEditors.TextEdit()
        TextEdit11 = New DevExpress.XtraEditors.TextEdit()
        TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        DirectCast(txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorGastosGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDtoComer4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDtoComer3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDtoComer2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDtoComer1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorDtoComer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImpDtoComer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtGastosGestion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRecargoFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImpRecargoFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRetencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImpRetencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalRE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalIVA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalBI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalBruto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteTotalPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteTotal4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteTotal3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteTotal2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteTotal1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteRe4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteRe3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteRe2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteRe1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRe4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRe3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRe2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorRe1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIvaPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIva4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorIvaPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorIva4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorIva3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorIva2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtPorIva1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBaseImponiblePortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBaseImponible4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBaseImponible3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBaseImponible2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtBaseImponible1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteDto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteBruto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteBruto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteBruto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtImporteBruto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueReferencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(slueViewReferencias, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtTotalDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(txtNumFactuPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' txtPorIrpf
        ' 
        txtPorIrpf.EditValue = ""
        txtPorIrpf.Location = New Point(605, 245)
        txtPorIrpf.Name = "txtPorIrpf"
        txtPorIrpf.Properties.AccessibleName = "Porcentaje"
        txtPorIrpf.Properties.AdvancedModeOptions.Label = "%"
        txtPorIrpf.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIrpf.Properties.Appearance.Options.UseFont = True
        txtPorIrpf.Properties.Appearance.Options.UseTextOptions = True
        txtPorIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIrpf.Properties.AutoHeight = False
        txtPorIrpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIrpf.Properties.NullText = "0"
        txtPorIrpf.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIrpf.Size = New Size(54, 56)
        txtPorIrpf.TabIndex = 1237
        txtPorIrpf.Tag = "numPorIrpf"
        ' 
        ' txtImporteIrpf
        ' 
        txtImporteIrpf.EditValue = ""
        txtImporteIrpf.Enabled = False
        txtImporteIrpf.Location = New Point(660, 245)
        txtImporteIrpf.Name = "txtImporteIrpf"
        txtImporteIrpf.Properties.AccessibleName = "Importe"
        txtImporteIrpf.Properties.AdvancedModeOptions.Label = "Imp IRPF:"
        txtImporteIrpf.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIrpf.Properties.Appearance.Options.UseFont = True
        txtImporteIrpf.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIrpf.Properties.AutoHeight = False
        txtImporteIrpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIrpf.Properties.NullText = "0"
        txtImporteIrpf.Properties.ReadOnly = True
        txtImporteIrpf.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIrpf.Size = New Size(126, 56)
        txtImporteIrpf.TabIndex = 1236
        txtImporteIrpf.Tag = "numImporteIrpf"
        ' 
        ' txtPorGastosGestion
        ' 
        txtPorGastosGestion.EditValue = ""
        txtPorGastosGestion.Enabled = False
        txtPorGastosGestion.Location = New Point(1603, 583)
        txtPorGastosGestion.Name = "txtPorGastosGestion"
        txtPorGastosGestion.Properties.AccessibleName = "Porcentaje"
        txtPorGastosGestion.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtPorGastosGestion.Properties.Appearance.BorderColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtPorGastosGestion.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorGastosGestion.Properties.Appearance.Options.UseBackColor = True
        txtPorGastosGestion.Properties.Appearance.Options.UseBorderColor = True
        txtPorGastosGestion.Properties.Appearance.Options.UseFont = True
        txtPorGastosGestion.Properties.Appearance.Options.UseTextOptions = True
        txtPorGastosGestion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorGastosGestion.Properties.AppearanceDisabled.BackColor = Color.WhiteSmoke
        txtPorGastosGestion.Properties.AppearanceDisabled.BorderColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtPorGastosGestion.Properties.AppearanceDisabled.ForeColor = Color.Black
        txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseBorderColor = True
        txtPorGastosGestion.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtPorGastosGestion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorGastosGestion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorGastosGestion.Properties.NullText = "0"
        txtPorGastosGestion.Size = New Size(61, 30)
        txtPorGastosGestion.TabIndex = 1234
        txtPorGastosGestion.Visible = False
        ' 
        ' txtImporteDtoComer4
        ' 
        txtImporteDtoComer4.EditValue = ""
        txtImporteDtoComer4.Enabled = False
        txtImporteDtoComer4.Location = New Point(354, 113)
        txtImporteDtoComer4.Name = "txtImporteDtoComer4"
        txtImporteDtoComer4.Properties.AccessibleName = "Importe"
        txtImporteDtoComer4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDtoComer4.Properties.Appearance.Options.UseFont = True
        txtImporteDtoComer4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDtoComer4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDtoComer4.Properties.AutoHeight = False
        txtImporteDtoComer4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDtoComer4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDtoComer4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDtoComer4.Properties.NullText = "0"
        txtImporteDtoComer4.Properties.ReadOnly = True
        txtImporteDtoComer4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDtoComer4.Size = New Size(121, 24)
        txtImporteDtoComer4.TabIndex = 1230
        ' 
        ' txtImporteDtoComer3
        ' 
        txtImporteDtoComer3.EditValue = ""
        txtImporteDtoComer3.Enabled = False
        txtImporteDtoComer3.Location = New Point(354, 88)
        txtImporteDtoComer3.Name = "txtImporteDtoComer3"
        txtImporteDtoComer3.Properties.AccessibleName = "Importe"
        txtImporteDtoComer3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDtoComer3.Properties.Appearance.Options.UseFont = True
        txtImporteDtoComer3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDtoComer3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDtoComer3.Properties.AutoHeight = False
        txtImporteDtoComer3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDtoComer3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDtoComer3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDtoComer3.Properties.NullText = "0"
        txtImporteDtoComer3.Properties.ReadOnly = True
        txtImporteDtoComer3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDtoComer3.Size = New Size(121, 24)
        txtImporteDtoComer3.TabIndex = 1227
        ' 
        ' txtImporteDtoComer2
        ' 
        txtImporteDtoComer2.EditValue = ""
        txtImporteDtoComer2.Enabled = False
        txtImporteDtoComer2.Location = New Point(354, 63)
        txtImporteDtoComer2.Name = "txtImporteDtoComer2"
        txtImporteDtoComer2.Properties.AccessibleName = "Importe"
        txtImporteDtoComer2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDtoComer2.Properties.Appearance.Options.UseFont = True
        txtImporteDtoComer2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDtoComer2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDtoComer2.Properties.AutoHeight = False
        txtImporteDtoComer2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDtoComer2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDtoComer2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDtoComer2.Properties.NullText = "0"
        txtImporteDtoComer2.Properties.ReadOnly = True
        txtImporteDtoComer2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDtoComer2.Size = New Size(121, 24)
        txtImporteDtoComer2.TabIndex = 1229
        ' 
        ' txtImporteDtoComer1
        ' 
        txtImporteDtoComer1.EditValue = ""
        txtImporteDtoComer1.Enabled = False
        txtImporteDtoComer1.Location = New Point(354, 38)
        txtImporteDtoComer1.Name = "txtImporteDtoComer1"
        txtImporteDtoComer1.Properties.AccessibleName = "Importe"
        txtImporteDtoComer1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDtoComer1.Properties.Appearance.Options.UseFont = True
        txtImporteDtoComer1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDtoComer1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDtoComer1.Properties.AutoHeight = False
        txtImporteDtoComer1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDtoComer1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDtoComer1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDtoComer1.Properties.Mask.BeepOnError = True
        txtImporteDtoComer1.Properties.MaskSettings.Set("mask", "d")
        txtImporteDtoComer1.Properties.NullText = "0"
        txtImporteDtoComer1.Properties.ReadOnly = True
        txtImporteDtoComer1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDtoComer1.Properties.ValidateOnEnterKey = True
        txtImporteDtoComer1.Size = New Size(121, 24)
        txtImporteDtoComer1.TabIndex = 1228
        ' 
        ' txtPorDtoComer
        ' 
        txtPorDtoComer.EditValue = ""
        txtPorDtoComer.Enabled = False
        txtPorDtoComer.Location = New Point(55, 245)
        txtPorDtoComer.Name = "txtPorDtoComer"
        txtPorDtoComer.Properties.AccessibleName = "Porcentaje"
        txtPorDtoComer.Properties.AdvancedModeOptions.Label = "%"
        txtPorDtoComer.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorDtoComer.Properties.Appearance.Options.UseFont = True
        txtPorDtoComer.Properties.Appearance.Options.UseTextOptions = True
        txtPorDtoComer.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDtoComer.Properties.AutoHeight = False
        txtPorDtoComer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDtoComer.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDtoComer.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorDtoComer.Properties.NullText = "0"
        txtPorDtoComer.Properties.ReadOnly = True
        txtPorDtoComer.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorDtoComer.Size = New Size(56, 56)
        txtPorDtoComer.TabIndex = 1161
        ' 
        ' txtImpDtoComer
        ' 
        txtImpDtoComer.EditValue = ""
        txtImpDtoComer.Enabled = False
        txtImpDtoComer.Location = New Point(112, 245)
        txtImpDtoComer.Name = "txtImpDtoComer"
        txtImpDtoComer.Properties.AccessibleName = "Importe"
        txtImpDtoComer.Properties.AdvancedModeOptions.Label = "Imp. Dto. Comercial:"
        txtImpDtoComer.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImpDtoComer.Properties.Appearance.Options.UseFont = True
        txtImpDtoComer.Properties.Appearance.Options.UseTextOptions = True
        txtImpDtoComer.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpDtoComer.Properties.AutoHeight = False
        txtImpDtoComer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpDtoComer.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpDtoComer.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpDtoComer.Properties.NullText = "0"
        txtImpDtoComer.Properties.ReadOnly = True
        txtImpDtoComer.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImpDtoComer.Size = New Size(126, 56)
        txtImpDtoComer.TabIndex = 1160
        ' 
        ' LabelControl12
        ' 
        LabelControl12.Appearance.BackColor = Color.White
        LabelControl12.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl12.Appearance.ForeColor = Color.DimGray
        LabelControl12.Appearance.Options.UseBackColor = True
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Appearance.Options.UseForeColor = True
        LabelControl12.Location = New Point(1588, 592)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New Size(81, 15)
        LabelControl12.TabIndex = 1159
        LabelControl12.Text = "Gastos Gestión:"
        LabelControl12.Visible = False
        ' 
        ' txtGastosGestion
        ' 
        txtGastosGestion.EditValue = ""
        txtGastosGestion.Enabled = False
        txtGastosGestion.Location = New Point(1613, 588)
        txtGastosGestion.Name = "txtGastosGestion"
        txtGastosGestion.Properties.AccessibleName = "Importe"
        txtGastosGestion.Properties.Appearance.BackColor = Color.WhiteSmoke
        txtGastosGestion.Properties.Appearance.BorderColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtGastosGestion.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtGastosGestion.Properties.Appearance.ForeColor = Color.Black
        txtGastosGestion.Properties.Appearance.Options.UseBackColor = True
        txtGastosGestion.Properties.Appearance.Options.UseBorderColor = True
        txtGastosGestion.Properties.Appearance.Options.UseFont = True
        txtGastosGestion.Properties.Appearance.Options.UseForeColor = True
        txtGastosGestion.Properties.Appearance.Options.UseTextOptions = True
        txtGastosGestion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtGastosGestion.Properties.AppearanceDisabled.BackColor = Color.WhiteSmoke
        txtGastosGestion.Properties.AppearanceDisabled.BorderColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtGastosGestion.Properties.AppearanceDisabled.ForeColor = Color.Black
        txtGastosGestion.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtGastosGestion.Properties.AppearanceDisabled.Options.UseBorderColor = True
        txtGastosGestion.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtGastosGestion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtGastosGestion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtGastosGestion.Properties.NullText = "0"
        txtGastosGestion.Size = New Size(38, 30)
        txtGastosGestion.TabIndex = 1158
        txtGastosGestion.Visible = False
        ' 
        ' txtPorRecargoFin
        ' 
        txtPorRecargoFin.EditValue = ""
        txtPorRecargoFin.Location = New Point(239, 245)
        txtPorRecargoFin.Name = "txtPorRecargoFin"
        txtPorRecargoFin.Properties.AccessibleName = "Porcentaje"
        txtPorRecargoFin.Properties.AdvancedModeOptions.Label = "%"
        txtPorRecargoFin.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRecargoFin.Properties.Appearance.Options.UseFont = True
        txtPorRecargoFin.Properties.Appearance.Options.UseTextOptions = True
        txtPorRecargoFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRecargoFin.Properties.AutoHeight = False
        txtPorRecargoFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRecargoFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRecargoFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRecargoFin.Properties.NullText = "0"
        txtPorRecargoFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRecargoFin.Size = New Size(54, 56)
        txtPorRecargoFin.TabIndex = 471
        txtPorRecargoFin.Tag = "numPorRecFin"
        ' 
        ' txtImpRecargoFin
        ' 
        txtImpRecargoFin.EditValue = ""
        txtImpRecargoFin.Enabled = False
        txtImpRecargoFin.Location = New Point(294, 245)
        txtImpRecargoFin.Name = "txtImpRecargoFin"
        txtImpRecargoFin.Properties.AccessibleName = "Importe"
        txtImpRecargoFin.Properties.AdvancedModeOptions.Label = "Imp. Rec. Financiero:"
        txtImpRecargoFin.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImpRecargoFin.Properties.Appearance.Options.UseFont = True
        txtImpRecargoFin.Properties.Appearance.Options.UseTextOptions = True
        txtImpRecargoFin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpRecargoFin.Properties.AutoHeight = False
        txtImpRecargoFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpRecargoFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpRecargoFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpRecargoFin.Properties.NullText = "0"
        txtImpRecargoFin.Properties.ReadOnly = True
        txtImpRecargoFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImpRecargoFin.Size = New Size(126, 56)
        txtImpRecargoFin.TabIndex = 470
        txtImpRecargoFin.Tag = "numImpRecFin"
        ' 
        ' txtPorRetencion
        ' 
        txtPorRetencion.EditValue = ""
        txtPorRetencion.Location = New Point(421, 245)
        txtPorRetencion.Name = "txtPorRetencion"
        txtPorRetencion.Properties.AccessibleName = "Porcentaje"
        txtPorRetencion.Properties.AdvancedModeOptions.Label = "%"
        txtPorRetencion.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRetencion.Properties.Appearance.Options.UseFont = True
        txtPorRetencion.Properties.Appearance.Options.UseTextOptions = True
        txtPorRetencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRetencion.Properties.AutoHeight = False
        txtPorRetencion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRetencion.Properties.NullText = "0"
        txtPorRetencion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRetencion.Size = New Size(54, 56)
        txtPorRetencion.TabIndex = 467
        txtPorRetencion.Tag = "numPorRetencion"
        ' 
        ' txtImpRetencion
        ' 
        txtImpRetencion.EditValue = ""
        txtImpRetencion.Enabled = False
        txtImpRetencion.Location = New Point(476, 245)
        txtImpRetencion.Name = "txtImpRetencion"
        txtImpRetencion.Properties.AccessibleName = "Importe"
        txtImpRetencion.Properties.AdvancedModeOptions.Label = "Imp. Retención:"
        txtImpRetencion.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImpRetencion.Properties.Appearance.Options.UseFont = True
        txtImpRetencion.Properties.Appearance.Options.UseTextOptions = True
        txtImpRetencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImpRetencion.Properties.AutoHeight = False
        txtImpRetencion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImpRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImpRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImpRetencion.Properties.NullText = "0"
        txtImpRetencion.Properties.ReadOnly = True
        txtImpRetencion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImpRetencion.Size = New Size(128, 56)
        txtImpRetencion.TabIndex = 466
        txtImpRetencion.Tag = "numImpRectencion"
        ' 
        ' txtTotalImporte
        ' 
        txtTotalImporte.EditValue = ""
        txtTotalImporte.Enabled = False
        txtTotalImporte.Location = New Point(842, 201)
        txtTotalImporte.Name = "txtTotalImporte"
        txtTotalImporte.Properties.AccessibleName = "Importe"
        txtTotalImporte.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalImporte.Properties.Appearance.Options.UseFont = True
        txtTotalImporte.Properties.Appearance.Options.UseTextOptions = True
        txtTotalImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalImporte.Properties.AutoHeight = False
        txtTotalImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalImporte.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalImporte.Properties.NullText = "0"
        txtTotalImporte.Properties.ReadOnly = True
        txtTotalImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalImporte.Size = New Size(121, 24)
        txtTotalImporte.TabIndex = 455
        ' 
        ' txtTotalRE
        ' 
        txtTotalRE.EditValue = ""
        txtTotalRE.Enabled = False
        txtTotalRE.Location = New Point(720, 201)
        txtTotalRE.Name = "txtTotalRE"
        txtTotalRE.Properties.AccessibleName = "Importe"
        txtTotalRE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalRE.Properties.Appearance.Options.UseFont = True
        txtTotalRE.Properties.Appearance.Options.UseTextOptions = True
        txtTotalRE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalRE.Properties.AutoHeight = False
        txtTotalRE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalRE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalRE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalRE.Properties.NullText = "0"
        txtTotalRE.Properties.ReadOnly = True
        txtTotalRE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalRE.Size = New Size(121, 24)
        txtTotalRE.TabIndex = 454
        ' 
        ' txtTotalIVA
        ' 
        txtTotalIVA.EditValue = ""
        txtTotalIVA.Enabled = False
        txtTotalIVA.Location = New Point(598, 201)
        txtTotalIVA.Name = "txtTotalIVA"
        txtTotalIVA.Properties.AccessibleName = "Importe"
        txtTotalIVA.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalIVA.Properties.Appearance.Options.UseFont = True
        txtTotalIVA.Properties.Appearance.Options.UseTextOptions = True
        txtTotalIVA.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalIVA.Properties.AutoHeight = False
        txtTotalIVA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalIVA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalIVA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalIVA.Properties.NullText = "0"
        txtTotalIVA.Properties.ReadOnly = True
        txtTotalIVA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalIVA.Size = New Size(121, 24)
        txtTotalIVA.TabIndex = 453
        ' 
        ' txtTotalBI
        ' 
        txtTotalBI.EditValue = ""
        txtTotalBI.Enabled = False
        txtTotalBI.Location = New Point(476, 201)
        txtTotalBI.Name = "txtTotalBI"
        txtTotalBI.Properties.AccessibleName = "Importe"
        txtTotalBI.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalBI.Properties.Appearance.Options.UseFont = True
        txtTotalBI.Properties.Appearance.Options.UseTextOptions = True
        txtTotalBI.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalBI.Properties.AutoHeight = False
        txtTotalBI.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalBI.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalBI.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalBI.Properties.NullText = "0"
        txtTotalBI.Properties.ReadOnly = True
        txtTotalBI.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalBI.Size = New Size(121, 24)
        txtTotalBI.TabIndex = 452
        ' 
        ' txtTotalDto
        ' 
        txtTotalDto.EditValue = ""
        txtTotalDto.Enabled = False
        txtTotalDto.Location = New Point(232, 201)
        txtTotalDto.Name = "txtTotalDto"
        txtTotalDto.Properties.AccessibleName = "Importe"
        txtTotalDto.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalDto.Properties.Appearance.Options.UseFont = True
        txtTotalDto.Properties.Appearance.Options.UseTextOptions = True
        txtTotalDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalDto.Properties.AutoHeight = False
        txtTotalDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalDto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalDto.Properties.NullText = "0"
        txtTotalDto.Properties.ReadOnly = True
        txtTotalDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalDto.Size = New Size(121, 24)
        txtTotalDto.TabIndex = 451
        ' 
        ' txtTotalBruto
        ' 
        txtTotalBruto.EditValue = ""
        txtTotalBruto.Enabled = False
        txtTotalBruto.Location = New Point(110, 157)
        txtTotalBruto.Name = "txtTotalBruto"
        txtTotalBruto.Properties.AccessibleName = "Importe"
        txtTotalBruto.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTotalBruto.Properties.Appearance.Options.UseFont = True
        txtTotalBruto.Properties.Appearance.Options.UseTextOptions = True
        txtTotalBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalBruto.Properties.AutoHeight = False
        txtTotalBruto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalBruto.Properties.NullText = "0"
        txtTotalBruto.Properties.ReadOnly = True
        txtTotalBruto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtTotalBruto.Size = New Size(121, 24)
        txtTotalBruto.TabIndex = 450
        ' 
        ' txtImporteTotalPortes
        ' 
        txtImporteTotalPortes.EditValue = ""
        txtImporteTotalPortes.Enabled = False
        txtImporteTotalPortes.Location = New Point(842, 157)
        txtImporteTotalPortes.Name = "txtImporteTotalPortes"
        txtImporteTotalPortes.Properties.AccessibleName = "Importe"
        txtImporteTotalPortes.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteTotalPortes.Properties.Appearance.Options.UseFont = True
        txtImporteTotalPortes.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotalPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotalPortes.Properties.AutoHeight = False
        txtImporteTotalPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteTotalPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotalPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotalPortes.Properties.NullText = "0"
        txtImporteTotalPortes.Properties.ReadOnly = True
        txtImporteTotalPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteTotalPortes.Size = New Size(121, 24)
        txtImporteTotalPortes.TabIndex = 439
        ' 
        ' txtImporteTotal4
        ' 
        txtImporteTotal4.EditValue = ""
        txtImporteTotal4.Enabled = False
        txtImporteTotal4.Location = New Point(842, 113)
        txtImporteTotal4.Name = "txtImporteTotal4"
        txtImporteTotal4.Properties.AccessibleName = "Importe"
        txtImporteTotal4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteTotal4.Properties.Appearance.Options.UseFont = True
        txtImporteTotal4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotal4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotal4.Properties.AutoHeight = False
        txtImporteTotal4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteTotal4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotal4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotal4.Properties.NullText = "0"
        txtImporteTotal4.Properties.ReadOnly = True
        txtImporteTotal4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteTotal4.Size = New Size(121, 24)
        txtImporteTotal4.TabIndex = 438
        ' 
        ' txtImporteTotal3
        ' 
        txtImporteTotal3.EditValue = ""
        txtImporteTotal3.Enabled = False
        txtImporteTotal3.Location = New Point(842, 88)
        txtImporteTotal3.Name = "txtImporteTotal3"
        txtImporteTotal3.Properties.AccessibleName = "Importe"
        txtImporteTotal3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteTotal3.Properties.Appearance.Options.UseFont = True
        txtImporteTotal3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotal3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotal3.Properties.AutoHeight = False
        txtImporteTotal3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteTotal3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotal3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotal3.Properties.NullText = "0"
        txtImporteTotal3.Properties.ReadOnly = True
        txtImporteTotal3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteTotal3.Size = New Size(121, 24)
        txtImporteTotal3.TabIndex = 435
        ' 
        ' txtImporteTotal2
        ' 
        txtImporteTotal2.EditValue = ""
        txtImporteTotal2.Enabled = False
        txtImporteTotal2.Location = New Point(842, 63)
        txtImporteTotal2.Name = "txtImporteTotal2"
        txtImporteTotal2.Properties.AccessibleName = "Importe"
        txtImporteTotal2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteTotal2.Properties.Appearance.Options.UseFont = True
        txtImporteTotal2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotal2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotal2.Properties.AutoHeight = False
        txtImporteTotal2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteTotal2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotal2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotal2.Properties.NullText = "0"
        txtImporteTotal2.Properties.ReadOnly = True
        txtImporteTotal2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteTotal2.Size = New Size(121, 24)
        txtImporteTotal2.TabIndex = 437
        ' 
        ' txtImporteTotal1
        ' 
        txtImporteTotal1.EditValue = ""
        txtImporteTotal1.Enabled = False
        txtImporteTotal1.Location = New Point(842, 38)
        txtImporteTotal1.Name = "txtImporteTotal1"
        txtImporteTotal1.Properties.AccessibleName = "Importe"
        txtImporteTotal1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteTotal1.Properties.Appearance.Options.UseFont = True
        txtImporteTotal1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteTotal1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteTotal1.Properties.AutoHeight = False
        txtImporteTotal1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteTotal1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteTotal1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteTotal1.Properties.Mask.BeepOnError = True
        txtImporteTotal1.Properties.MaskSettings.Set("mask", "d")
        txtImporteTotal1.Properties.NullText = "0"
        txtImporteTotal1.Properties.ReadOnly = True
        txtImporteTotal1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteTotal1.Properties.ValidateOnEnterKey = True
        txtImporteTotal1.Size = New Size(121, 24)
        txtImporteTotal1.TabIndex = 436
        ' 
        ' txtImporteRe4
        ' 
        txtImporteRe4.EditValue = ""
        txtImporteRe4.Enabled = False
        txtImporteRe4.Location = New Point(720, 113)
        txtImporteRe4.Name = "txtImporteRe4"
        txtImporteRe4.Properties.AccessibleName = "Importe"
        txtImporteRe4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteRe4.Properties.Appearance.Options.UseFont = True
        txtImporteRe4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteRe4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteRe4.Properties.AutoHeight = False
        txtImporteRe4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteRe4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteRe4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteRe4.Properties.NullText = "0"
        txtImporteRe4.Properties.ReadOnly = True
        txtImporteRe4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteRe4.Size = New Size(121, 24)
        txtImporteRe4.TabIndex = 433
        ' 
        ' txtImporteRe3
        ' 
        txtImporteRe3.EditValue = ""
        txtImporteRe3.Enabled = False
        txtImporteRe3.Location = New Point(720, 88)
        txtImporteRe3.Name = "txtImporteRe3"
        txtImporteRe3.Properties.AccessibleName = "Importe"
        txtImporteRe3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteRe3.Properties.Appearance.Options.UseFont = True
        txtImporteRe3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteRe3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteRe3.Properties.AutoHeight = False
        txtImporteRe3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteRe3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteRe3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteRe3.Properties.NullText = "0"
        txtImporteRe3.Properties.ReadOnly = True
        txtImporteRe3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteRe3.Size = New Size(121, 24)
        txtImporteRe3.TabIndex = 430
        ' 
        ' txtImporteRe2
        ' 
        txtImporteRe2.EditValue = ""
        txtImporteRe2.Enabled = False
        txtImporteRe2.Location = New Point(720, 63)
        txtImporteRe2.Name = "txtImporteRe2"
        txtImporteRe2.Properties.AccessibleName = "Importe"
        txtImporteRe2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteRe2.Properties.Appearance.Options.UseFont = True
        txtImporteRe2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteRe2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteRe2.Properties.AutoHeight = False
        txtImporteRe2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteRe2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteRe2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteRe2.Properties.NullText = "0"
        txtImporteRe2.Properties.ReadOnly = True
        txtImporteRe2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteRe2.Size = New Size(121, 24)
        txtImporteRe2.TabIndex = 432
        ' 
        ' txtImporteRe1
        ' 
        txtImporteRe1.EditValue = ""
        txtImporteRe1.Enabled = False
        txtImporteRe1.Location = New Point(720, 38)
        txtImporteRe1.Name = "txtImporteRe1"
        txtImporteRe1.Properties.AccessibleName = "Importe"
        txtImporteRe1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteRe1.Properties.Appearance.Options.UseFont = True
        txtImporteRe1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteRe1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteRe1.Properties.AutoHeight = False
        txtImporteRe1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteRe1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteRe1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteRe1.Properties.Mask.BeepOnError = True
        txtImporteRe1.Properties.MaskSettings.Set("mask", "d")
        txtImporteRe1.Properties.NullText = "0"
        txtImporteRe1.Properties.ReadOnly = True
        txtImporteRe1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteRe1.Properties.ValidateOnEnterKey = True
        txtImporteRe1.Size = New Size(121, 24)
        txtImporteRe1.TabIndex = 431
        ' 
        ' txtPorRe4
        ' 
        txtPorRe4.EditValue = ""
        txtPorRe4.Enabled = False
        txtPorRe4.Location = New Point(55, 113)
        txtPorRe4.Name = "txtPorRe4"
        txtPorRe4.Properties.AccessibleName = "Porcentaje"
        txtPorRe4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRe4.Properties.Appearance.Options.UseFont = True
        txtPorRe4.Properties.Appearance.Options.UseTextOptions = True
        txtPorRe4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRe4.Properties.AutoHeight = False
        txtPorRe4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRe4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRe4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRe4.Properties.NullText = "0"
        txtPorRe4.Properties.ReadOnly = True
        txtPorRe4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRe4.Size = New Size(54, 24)
        txtPorRe4.TabIndex = 429
        ' 
        ' txtPorRe3
        ' 
        txtPorRe3.EditValue = ""
        txtPorRe3.Enabled = False
        txtPorRe3.Location = New Point(55, 88)
        txtPorRe3.Name = "txtPorRe3"
        txtPorRe3.Properties.AccessibleName = "Porcentaje"
        txtPorRe3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRe3.Properties.Appearance.Options.UseFont = True
        txtPorRe3.Properties.Appearance.Options.UseTextOptions = True
        txtPorRe3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRe3.Properties.AutoHeight = False
        txtPorRe3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRe3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRe3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRe3.Properties.NullText = "0"
        txtPorRe3.Properties.ReadOnly = True
        txtPorRe3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRe3.Size = New Size(54, 24)
        txtPorRe3.TabIndex = 426
        ' 
        ' txtPorRe2
        ' 
        txtPorRe2.EditValue = ""
        txtPorRe2.Enabled = False
        txtPorRe2.Location = New Point(55, 63)
        txtPorRe2.Name = "txtPorRe2"
        txtPorRe2.Properties.AccessibleName = "Porcentaje"
        txtPorRe2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRe2.Properties.Appearance.Options.UseFont = True
        txtPorRe2.Properties.Appearance.Options.UseTextOptions = True
        txtPorRe2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRe2.Properties.AutoHeight = False
        txtPorRe2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRe2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRe2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRe2.Properties.NullText = "0"
        txtPorRe2.Properties.ReadOnly = True
        txtPorRe2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRe2.Size = New Size(54, 24)
        txtPorRe2.TabIndex = 428
        ' 
        ' txtPorRe1
        ' 
        txtPorRe1.EditValue = ""
        txtPorRe1.Enabled = False
        txtPorRe1.Location = New Point(55, 38)
        txtPorRe1.Name = "txtPorRe1"
        txtPorRe1.Properties.AccessibleName = "Porcentaje"
        txtPorRe1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorRe1.Properties.Appearance.Options.UseFont = True
        txtPorRe1.Properties.Appearance.Options.UseTextOptions = True
        txtPorRe1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorRe1.Properties.AutoHeight = False
        txtPorRe1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorRe1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorRe1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorRe1.Properties.Mask.BeepOnError = True
        txtPorRe1.Properties.MaskSettings.Set("mask", "d")
        txtPorRe1.Properties.NullText = "0"
        txtPorRe1.Properties.ReadOnly = True
        txtPorRe1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorRe1.Properties.ValidateOnEnterKey = True
        txtPorRe1.Size = New Size(54, 24)
        txtPorRe1.TabIndex = 427
        ' 
        ' txtImporteIvaPortes
        ' 
        txtImporteIvaPortes.EditValue = ""
        txtImporteIvaPortes.Enabled = False
        txtImporteIvaPortes.Location = New Point(598, 157)
        txtImporteIvaPortes.Name = "txtImporteIvaPortes"
        txtImporteIvaPortes.Properties.AccessibleName = "Importe"
        txtImporteIvaPortes.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIvaPortes.Properties.Appearance.Options.UseFont = True
        txtImporteIvaPortes.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIvaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIvaPortes.Properties.AutoHeight = False
        txtImporteIvaPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIvaPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIvaPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIvaPortes.Properties.NullText = "0"
        txtImporteIvaPortes.Properties.ReadOnly = True
        txtImporteIvaPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIvaPortes.Size = New Size(121, 24)
        txtImporteIvaPortes.TabIndex = 423
        ' 
        ' txtImporteIva4
        ' 
        txtImporteIva4.EditValue = ""
        txtImporteIva4.Enabled = False
        txtImporteIva4.Location = New Point(598, 113)
        txtImporteIva4.Name = "txtImporteIva4"
        txtImporteIva4.Properties.AccessibleName = "Importe"
        txtImporteIva4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIva4.Properties.Appearance.Options.UseFont = True
        txtImporteIva4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIva4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIva4.Properties.AutoHeight = False
        txtImporteIva4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIva4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIva4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIva4.Properties.NullText = "0"
        txtImporteIva4.Properties.ReadOnly = True
        txtImporteIva4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIva4.Size = New Size(121, 24)
        txtImporteIva4.TabIndex = 422
        ' 
        ' txtImporteIva3
        ' 
        txtImporteIva3.EditValue = ""
        txtImporteIva3.Enabled = False
        txtImporteIva3.Location = New Point(598, 88)
        txtImporteIva3.Name = "txtImporteIva3"
        txtImporteIva3.Properties.AccessibleName = "Importe"
        txtImporteIva3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIva3.Properties.Appearance.Options.UseFont = True
        txtImporteIva3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIva3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIva3.Properties.AutoHeight = False
        txtImporteIva3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIva3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIva3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIva3.Properties.NullText = "0"
        txtImporteIva3.Properties.ReadOnly = True
        txtImporteIva3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIva3.Size = New Size(121, 24)
        txtImporteIva3.TabIndex = 419
        ' 
        ' txtImporteIva2
        ' 
        txtImporteIva2.EditValue = ""
        txtImporteIva2.Enabled = False
        txtImporteIva2.Location = New Point(598, 63)
        txtImporteIva2.Name = "txtImporteIva2"
        txtImporteIva2.Properties.AccessibleName = "Importe"
        txtImporteIva2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIva2.Properties.Appearance.Options.UseFont = True
        txtImporteIva2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIva2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIva2.Properties.AutoHeight = False
        txtImporteIva2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIva2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIva2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIva2.Properties.NullText = "0"
        txtImporteIva2.Properties.ReadOnly = True
        txtImporteIva2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIva2.Size = New Size(121, 24)
        txtImporteIva2.TabIndex = 421
        ' 
        ' txtImporteIva1
        ' 
        txtImporteIva1.EditValue = ""
        txtImporteIva1.Enabled = False
        txtImporteIva1.Location = New Point(598, 38)
        txtImporteIva1.Name = "txtImporteIva1"
        txtImporteIva1.Properties.AccessibleName = "Importe"
        txtImporteIva1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteIva1.Properties.Appearance.Options.UseFont = True
        txtImporteIva1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteIva1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteIva1.Properties.AutoHeight = False
        txtImporteIva1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteIva1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteIva1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteIva1.Properties.Mask.BeepOnError = True
        txtImporteIva1.Properties.MaskSettings.Set("mask", "d")
        txtImporteIva1.Properties.NullText = "0"
        txtImporteIva1.Properties.ReadOnly = True
        txtImporteIva1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteIva1.Properties.ValidateOnEnterKey = True
        txtImporteIva1.Size = New Size(121, 24)
        txtImporteIva1.TabIndex = 420
        ' 
        ' txtPorIvaPortes
        ' 
        txtPorIvaPortes.EditValue = ""
        txtPorIvaPortes.Enabled = False
        txtPorIvaPortes.Location = New Point(0, 157)
        txtPorIvaPortes.Name = "txtPorIvaPortes"
        txtPorIvaPortes.Properties.AccessibleName = "Importe"
        txtPorIvaPortes.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIvaPortes.Properties.Appearance.Options.UseFont = True
        txtPorIvaPortes.Properties.Appearance.Options.UseTextOptions = True
        txtPorIvaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIvaPortes.Properties.AutoHeight = False
        txtPorIvaPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIvaPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIvaPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIvaPortes.Properties.NullText = "0"
        txtPorIvaPortes.Properties.ReadOnly = True
        txtPorIvaPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIvaPortes.Size = New Size(54, 24)
        txtPorIvaPortes.TabIndex = 418
        ' 
        ' txtPorIva4
        ' 
        txtPorIva4.EditValue = ""
        txtPorIva4.Enabled = False
        txtPorIva4.Location = New Point(0, 113)
        txtPorIva4.Name = "txtPorIva4"
        txtPorIva4.Properties.AccessibleName = "Porcentaje"
        txtPorIva4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIva4.Properties.Appearance.Options.UseFont = True
        txtPorIva4.Properties.Appearance.Options.UseTextOptions = True
        txtPorIva4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIva4.Properties.AutoHeight = False
        txtPorIva4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIva4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIva4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIva4.Properties.NullText = "0"
        txtPorIva4.Properties.ReadOnly = True
        txtPorIva4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIva4.Size = New Size(54, 24)
        txtPorIva4.TabIndex = 417
        ' 
        ' txtPorIva3
        ' 
        txtPorIva3.EditValue = ""
        txtPorIva3.Enabled = False
        txtPorIva3.Location = New Point(0, 88)
        txtPorIva3.Name = "txtPorIva3"
        txtPorIva3.Properties.AccessibleName = "Porcentaje"
        txtPorIva3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIva3.Properties.Appearance.Options.UseFont = True
        txtPorIva3.Properties.Appearance.Options.UseTextOptions = True
        txtPorIva3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIva3.Properties.AutoHeight = False
        txtPorIva3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIva3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIva3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIva3.Properties.NullText = "0"
        txtPorIva3.Properties.ReadOnly = True
        txtPorIva3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIva3.Size = New Size(54, 24)
        txtPorIva3.TabIndex = 414
        ' 
        ' txtPorIva2
        ' 
        txtPorIva2.EditValue = ""
        txtPorIva2.Enabled = False
        txtPorIva2.Location = New Point(0, 63)
        txtPorIva2.Name = "txtPorIva2"
        txtPorIva2.Properties.AccessibleName = "Porcentaje"
        txtPorIva2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIva2.Properties.Appearance.Options.UseFont = True
        txtPorIva2.Properties.Appearance.Options.UseTextOptions = True
        txtPorIva2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIva2.Properties.AutoHeight = False
        txtPorIva2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIva2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIva2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIva2.Properties.NullText = "0"
        txtPorIva2.Properties.ReadOnly = True
        txtPorIva2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIva2.Size = New Size(54, 24)
        txtPorIva2.TabIndex = 416
        ' 
        ' txtPorIva1
        ' 
        txtPorIva1.EditValue = ""
        txtPorIva1.Enabled = False
        txtPorIva1.Location = New Point(0, 38)
        txtPorIva1.Name = "txtPorIva1"
        txtPorIva1.Properties.AccessibleName = "Porcentaje"
        txtPorIva1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPorIva1.Properties.Appearance.Options.UseFont = True
        txtPorIva1.Properties.Appearance.Options.UseTextOptions = True
        txtPorIva1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorIva1.Properties.AutoHeight = False
        txtPorIva1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorIva1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorIva1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtPorIva1.Properties.Mask.BeepOnError = True
        txtPorIva1.Properties.MaskSettings.Set("mask", "d")
        txtPorIva1.Properties.NullText = "0"
        txtPorIva1.Properties.ReadOnly = True
        txtPorIva1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtPorIva1.Properties.ValidateOnEnterKey = True
        txtPorIva1.Size = New Size(54, 24)
        txtPorIva1.TabIndex = 415
        ' 
        ' txtBaseImponiblePortes
        ' 
        txtBaseImponiblePortes.EditValue = ""
        txtBaseImponiblePortes.Enabled = False
        txtBaseImponiblePortes.Location = New Point(476, 157)
        txtBaseImponiblePortes.Name = "txtBaseImponiblePortes"
        txtBaseImponiblePortes.Properties.AccessibleName = "Importe"
        txtBaseImponiblePortes.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtBaseImponiblePortes.Properties.Appearance.Options.UseFont = True
        txtBaseImponiblePortes.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponiblePortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponiblePortes.Properties.AutoHeight = False
        txtBaseImponiblePortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponiblePortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponiblePortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponiblePortes.Properties.NullText = "0"
        txtBaseImponiblePortes.Properties.ReadOnly = True
        txtBaseImponiblePortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtBaseImponiblePortes.Size = New Size(121, 24)
        txtBaseImponiblePortes.TabIndex = 413
        ' 
        ' txtBaseImponible4
        ' 
        txtBaseImponible4.EditValue = ""
        txtBaseImponible4.Enabled = False
        txtBaseImponible4.Location = New Point(476, 113)
        txtBaseImponible4.Name = "txtBaseImponible4"
        txtBaseImponible4.Properties.AccessibleName = "Importe"
        txtBaseImponible4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtBaseImponible4.Properties.Appearance.Options.UseFont = True
        txtBaseImponible4.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible4.Properties.AutoHeight = False
        txtBaseImponible4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible4.Properties.NullText = "0"
        txtBaseImponible4.Properties.ReadOnly = True
        txtBaseImponible4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtBaseImponible4.Size = New Size(121, 24)
        txtBaseImponible4.TabIndex = 412
        ' 
        ' txtBaseImponible3
        ' 
        txtBaseImponible3.EditValue = ""
        txtBaseImponible3.Enabled = False
        txtBaseImponible3.Location = New Point(476, 88)
        txtBaseImponible3.Name = "txtBaseImponible3"
        txtBaseImponible3.Properties.AccessibleName = "Importe"
        txtBaseImponible3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtBaseImponible3.Properties.Appearance.Options.UseFont = True
        txtBaseImponible3.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible3.Properties.AutoHeight = False
        txtBaseImponible3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible3.Properties.NullText = "0"
        txtBaseImponible3.Properties.ReadOnly = True
        txtBaseImponible3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtBaseImponible3.Size = New Size(121, 24)
        txtBaseImponible3.TabIndex = 409
        ' 
        ' txtBaseImponible2
        ' 
        txtBaseImponible2.EditValue = ""
        txtBaseImponible2.Enabled = False
        txtBaseImponible2.Location = New Point(476, 63)
        txtBaseImponible2.Name = "txtBaseImponible2"
        txtBaseImponible2.Properties.AccessibleName = "Importe"
        txtBaseImponible2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtBaseImponible2.Properties.Appearance.Options.UseFont = True
        txtBaseImponible2.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible2.Properties.AutoHeight = False
        txtBaseImponible2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible2.Properties.NullText = "0"
        txtBaseImponible2.Properties.ReadOnly = True
        txtBaseImponible2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtBaseImponible2.Size = New Size(121, 24)
        txtBaseImponible2.TabIndex = 411
        ' 
        ' txtBaseImponible1
        ' 
        txtBaseImponible1.EditValue = ""
        txtBaseImponible1.Enabled = False
        txtBaseImponible1.Location = New Point(476, 38)
        txtBaseImponible1.Name = "txtBaseImponible1"
        txtBaseImponible1.Properties.AccessibleName = "Importe"
        txtBaseImponible1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtBaseImponible1.Properties.Appearance.Options.UseFont = True
        txtBaseImponible1.Properties.Appearance.Options.UseTextOptions = True
        txtBaseImponible1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtBaseImponible1.Properties.AutoHeight = False
        txtBaseImponible1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtBaseImponible1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtBaseImponible1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtBaseImponible1.Properties.Mask.BeepOnError = True
        txtBaseImponible1.Properties.MaskSettings.Set("mask", "d")
        txtBaseImponible1.Properties.NullText = "0"
        txtBaseImponible1.Properties.ReadOnly = True
        txtBaseImponible1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtBaseImponible1.Properties.ValidateOnEnterKey = True
        txtBaseImponible1.Size = New Size(121, 24)
        txtBaseImponible1.TabIndex = 410
        ' 
        ' txtImporteDto4
        ' 
        txtImporteDto4.EditValue = ""
        txtImporteDto4.Enabled = False
        txtImporteDto4.Location = New Point(232, 113)
        txtImporteDto4.Name = "txtImporteDto4"
        txtImporteDto4.Properties.AccessibleName = "Importe"
        txtImporteDto4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDto4.Properties.Appearance.Options.UseFont = True
        txtImporteDto4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDto4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDto4.Properties.AutoHeight = False
        txtImporteDto4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDto4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDto4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDto4.Properties.NullText = "0"
        txtImporteDto4.Properties.ReadOnly = True
        txtImporteDto4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDto4.Size = New Size(121, 24)
        txtImporteDto4.TabIndex = 408
        ' 
        ' txtImporteDto3
        ' 
        txtImporteDto3.EditValue = ""
        txtImporteDto3.Enabled = False
        txtImporteDto3.Location = New Point(232, 88)
        txtImporteDto3.Name = "txtImporteDto3"
        txtImporteDto3.Properties.AccessibleName = "Importe"
        txtImporteDto3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDto3.Properties.Appearance.Options.UseFont = True
        txtImporteDto3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDto3.Properties.AutoHeight = False
        txtImporteDto3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDto3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDto3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDto3.Properties.NullText = "0"
        txtImporteDto3.Properties.ReadOnly = True
        txtImporteDto3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDto3.Size = New Size(121, 24)
        txtImporteDto3.TabIndex = 405
        ' 
        ' txtImporteDto2
        ' 
        txtImporteDto2.EditValue = ""
        txtImporteDto2.Enabled = False
        txtImporteDto2.Location = New Point(232, 63)
        txtImporteDto2.Name = "txtImporteDto2"
        txtImporteDto2.Properties.AccessibleName = "Importe"
        txtImporteDto2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDto2.Properties.Appearance.Options.UseFont = True
        txtImporteDto2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDto2.Properties.AutoHeight = False
        txtImporteDto2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDto2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDto2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDto2.Properties.NullText = "0"
        txtImporteDto2.Properties.ReadOnly = True
        txtImporteDto2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDto2.Size = New Size(121, 24)
        txtImporteDto2.TabIndex = 407
        ' 
        ' txtImporteDto1
        ' 
        txtImporteDto1.EditValue = ""
        txtImporteDto1.Enabled = False
        txtImporteDto1.Location = New Point(232, 38)
        txtImporteDto1.Name = "txtImporteDto1"
        txtImporteDto1.Properties.AccessibleName = "Importe"
        txtImporteDto1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteDto1.Properties.Appearance.Options.UseFont = True
        txtImporteDto1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteDto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteDto1.Properties.AutoHeight = False
        txtImporteDto1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteDto1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteDto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteDto1.Properties.Mask.BeepOnError = True
        txtImporteDto1.Properties.MaskSettings.Set("mask", "d")
        txtImporteDto1.Properties.NullText = "0"
        txtImporteDto1.Properties.ReadOnly = True
        txtImporteDto1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteDto1.Properties.ValidateOnEnterKey = True
        txtImporteDto1.Size = New Size(121, 24)
        txtImporteDto1.TabIndex = 406
        ' 
        ' txtImporteBruto4
        ' 
        txtImporteBruto4.EditValue = ""
        txtImporteBruto4.Enabled = False
        txtImporteBruto4.Location = New Point(110, 113)
        txtImporteBruto4.Name = "txtImporteBruto4"
        txtImporteBruto4.Properties.AccessibleName = "Importe"
        txtImporteBruto4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteBruto4.Properties.Appearance.Options.UseFont = True
        txtImporteBruto4.Properties.Appearance.Options.UseTextOptions = True
        txtImporteBruto4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteBruto4.Properties.AutoHeight = False
        txtImporteBruto4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteBruto4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteBruto4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteBruto4.Properties.NullText = "0"
        txtImporteBruto4.Properties.ReadOnly = True
        txtImporteBruto4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteBruto4.Size = New Size(121, 24)
        txtImporteBruto4.TabIndex = 244
        ' 
        ' txtImporteBruto3
        ' 
        txtImporteBruto3.EditValue = ""
        txtImporteBruto3.Enabled = False
        txtImporteBruto3.Location = New Point(110, 88)
        txtImporteBruto3.Name = "txtImporteBruto3"
        txtImporteBruto3.Properties.AccessibleName = "Importe"
        txtImporteBruto3.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteBruto3.Properties.Appearance.Options.UseFont = True
        txtImporteBruto3.Properties.Appearance.Options.UseTextOptions = True
        txtImporteBruto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteBruto3.Properties.AutoHeight = False
        txtImporteBruto3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteBruto3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteBruto3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteBruto3.Properties.NullText = "0"
        txtImporteBruto3.Properties.ReadOnly = True
        txtImporteBruto3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteBruto3.Size = New Size(121, 24)
        txtImporteBruto3.TabIndex = 80
        ' 
        ' txtImporteBruto2
        ' 
        txtImporteBruto2.EditValue = ""
        txtImporteBruto2.Enabled = False
        txtImporteBruto2.Location = New Point(110, 63)
        txtImporteBruto2.Name = "txtImporteBruto2"
        txtImporteBruto2.Properties.AccessibleName = "Importe"
        txtImporteBruto2.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteBruto2.Properties.Appearance.Options.UseFont = True
        txtImporteBruto2.Properties.Appearance.Options.UseTextOptions = True
        txtImporteBruto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteBruto2.Properties.AutoHeight = False
        txtImporteBruto2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteBruto2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteBruto2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteBruto2.Properties.NullText = "0"
        txtImporteBruto2.Properties.ReadOnly = True
        txtImporteBruto2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteBruto2.Size = New Size(121, 24)
        txtImporteBruto2.TabIndex = 242
        ' 
        ' txtImporteBruto1
        ' 
        txtImporteBruto1.EditValue = ""
        txtImporteBruto1.Enabled = False
        txtImporteBruto1.Location = New Point(110, 38)
        txtImporteBruto1.Name = "txtImporteBruto1"
        txtImporteBruto1.Properties.AccessibleName = "Importe"
        txtImporteBruto1.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtImporteBruto1.Properties.Appearance.Options.UseFont = True
        txtImporteBruto1.Properties.Appearance.Options.UseTextOptions = True
        txtImporteBruto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporteBruto1.Properties.AutoHeight = False
        txtImporteBruto1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporteBruto1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImporteBruto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporteBruto1.Properties.Mask.BeepOnError = True
        txtImporteBruto1.Properties.MaskSettings.Set("mask", "d")
        txtImporteBruto1.Properties.NullText = "0"
        txtImporteBruto1.Properties.ReadOnly = True
        txtImporteBruto1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        txtImporteBruto1.Properties.ValidateOnEnterKey = True
        txtImporteBruto1.Size = New Size(121, 24)
        txtImporteBruto1.TabIndex = 241
        ' 
        ' slueReferencias
        ' 
        slueReferencias.EditValue = ""
        slueReferencias.Location = New Point(0, 302)
        slueReferencias.Name = "slueReferencias"
        slueReferencias.Properties.AdvancedModeOptions.Label = "Tipos de IVA por Referencias:"
        slueReferencias.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        slueReferencias.Properties.Appearance.Options.UseFont = True
        slueReferencias.Properties.AutoHeight = False
        slueReferencias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueReferencias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueReferencias.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueReferencias.Properties.NullText = ""
        slueReferencias.Properties.PopupView = slueViewReferencias
        slueReferencias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueReferencias.Size = New Size(196, 36)
        slueReferencias.TabIndex = 1745
        slueReferencias.Tag = ""
        slueReferencias.ToolTipTitle = "Código Tipo de IVA"
        ' 
        ' slueViewReferencias
        ' 
        slueViewReferencias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewReferencias.Name = "slueViewReferencias"
        slueViewReferencias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewReferencias.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewReferencias.OptionsView.ShowGroupPanel = False
        ' 
        ' txtTotalDoc
        ' 
        txtTotalDoc.EditValue = ""
        txtTotalDoc.Enabled = False
        txtTotalDoc.Location = New Point(787, 245)
        txtTotalDoc.Name = "txtTotalDoc"
        txtTotalDoc.Properties.AccessibleName = "Importe"
        txtTotalDoc.Properties.AdvancedModeOptions.Label = "Importe Total:"
        txtTotalDoc.Properties.Appearance.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtTotalDoc.Properties.Appearance.Options.UseFont = True
        txtTotalDoc.Properties.Appearance.Options.UseTextOptions = True
        txtTotalDoc.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtTotalDoc.Properties.AutoHeight = False
        txtTotalDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTotalDoc.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtTotalDoc.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtTotalDoc.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtTotalDoc.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtTotalDoc.Properties.MaskSettings.Set("mask", "c")
        txtTotalDoc.Properties.NullText = "0"
        txtTotalDoc.Properties.ReadOnly = True
        txtTotalDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTotalDoc.Properties.UseMaskAsDisplayFormat = True
        txtTotalDoc.Size = New Size(176, 56)
        txtTotalDoc.TabIndex = 1746
        txtTotalDoc.ToolTipTitle = "Importe Total"
        ' 
        ' txtNumFactuPresu
        ' 
        txtNumFactuPresu.EditValue = "PORTES"
        txtNumFactuPresu.Enabled = False
        txtNumFactuPresu.EnterMoveNextControl = True
        txtNumFactuPresu.Location = New Point(0, 138)
        txtNumFactuPresu.Name = "txtNumFactuPresu"
        txtNumFactuPresu.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtNumFactuPresu.Properties.Appearance.Options.UseFont = True
        txtNumFactuPresu.Properties.Appearance.Options.UseTextOptions = True
        txtNumFactuPresu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtNumFactuPresu.Properties.AutoHeight = False
        txtNumFactuPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNumFactuPresu.Properties.ReadOnly = True
        txtNumFactuPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumFactuPresu.Properties.UseReadOnlyAppearance = False
        txtNumFactuPresu.Size = New Size(963, 18)
        txtNumFactuPresu.TabIndex = 1793
        txtNumFactuPresu.Tag = ""
        txtNumFactuPresu.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit1
        ' 
        TextEdit1.EditValue = "TOTALES"
        TextEdit1.Enabled = False
        TextEdit1.EnterMoveNextControl = True
        TextEdit1.Location = New Point(0, 182)
        TextEdit1.Name = "TextEdit1"
        TextEdit1.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextEdit1.Properties.Appearance.Options.UseFont = True
        TextEdit1.Properties.Appearance.Options.UseTextOptions = True
        TextEdit1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit1.Properties.AutoHeight = False
        TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit1.Properties.ReadOnly = True
        TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit1.Properties.UseReadOnlyAppearance = False
        TextEdit1.Size = New Size(963, 18)
        TextEdit1.TabIndex = 1794
        TextEdit1.Tag = ""
        TextEdit1.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit2
        ' 
        TextEdit2.EditValue = "TIPOS DE IVA"
        TextEdit2.Enabled = False
        TextEdit2.EnterMoveNextControl = True
        TextEdit2.Location = New Point(0, 0)
        TextEdit2.Name = "TextEdit2"
        TextEdit2.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextEdit2.Properties.Appearance.Options.UseFont = True
        TextEdit2.Properties.Appearance.Options.UseTextOptions = True
        TextEdit2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit2.Properties.AutoHeight = False
        TextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit2.Properties.ReadOnly = True
        TextEdit2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit2.Properties.UseReadOnlyAppearance = False
        TextEdit2.Size = New Size(963, 18)
        TextEdit2.TabIndex = 1795
        TextEdit2.Tag = ""
        TextEdit2.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit3
        ' 
        TextEdit3.EditValue = "IMPORTES TOTALES"
        TextEdit3.Enabled = False
        TextEdit3.EnterMoveNextControl = True
        TextEdit3.Location = New Point(0, 226)
        TextEdit3.Name = "TextEdit3"
        TextEdit3.Properties.Appearance.Font = New Font("Segoe UI", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        TextEdit3.Properties.Appearance.Options.UseFont = True
        TextEdit3.Properties.Appearance.Options.UseTextOptions = True
        TextEdit3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit3.Properties.AutoHeight = False
        TextEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit3.Properties.ReadOnly = True
        TextEdit3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit3.Properties.UseReadOnlyAppearance = False
        TextEdit3.Size = New Size(963, 18)
        TextEdit3.TabIndex = 1796
        TextEdit3.Tag = ""
        TextEdit3.ToolTipTitle = "Nº de Factura"
        ' 
        ' LabelControl4
        ' 
        LabelControl4.AccessibleName = "COLORSKIN"
        LabelControl4.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl4.Appearance.ForeColor = Color.Red
        LabelControl4.Appearance.Options.UseFont = True
        LabelControl4.Appearance.Options.UseForeColor = True
        LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl4.Location = New Point(232, 157)
        LabelControl4.Name = "LabelControl4"
        LabelControl4.Size = New Size(243, 24)
        LabelControl4.TabIndex = 2299
        ' 
        ' LabelControl5
        ' 
        LabelControl5.AccessibleName = "COLORSKIN"
        LabelControl5.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl5.Appearance.ForeColor = Color.Red
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseForeColor = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Location = New Point(55, 157)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(54, 24)
        LabelControl5.TabIndex = 2300
        ' 
        ' LabelControl6
        ' 
        LabelControl6.AccessibleName = "COLORSKIN"
        LabelControl6.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl6.Appearance.ForeColor = Color.Red
        LabelControl6.Appearance.Options.UseFont = True
        LabelControl6.Appearance.Options.UseForeColor = True
        LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl6.Location = New Point(0, 201)
        LabelControl6.Name = "LabelControl6"
        LabelControl6.Size = New Size(231, 24)
        LabelControl6.TabIndex = 2301
        ' 
        ' LabelControl7
        ' 
        LabelControl7.AccessibleName = "COLORSKIN"
        LabelControl7.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl7.Appearance.ForeColor = Color.Red
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Appearance.Options.UseForeColor = True
        LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl7.Location = New Point(720, 157)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(121, 24)
        LabelControl7.TabIndex = 2302
        ' 
        ' TextEdit4
        ' 
        TextEdit4.EditValue = "% IVA"
        TextEdit4.Enabled = False
        TextEdit4.EnterMoveNextControl = True
        TextEdit4.Location = New Point(0, 19)
        TextEdit4.Name = "TextEdit4"
        TextEdit4.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit4.Properties.Appearance.Options.UseFont = True
        TextEdit4.Properties.Appearance.Options.UseTextOptions = True
        TextEdit4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit4.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit4.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit4.Properties.AutoHeight = False
        TextEdit4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit4.Properties.ReadOnly = True
        TextEdit4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit4.Properties.UseReadOnlyAppearance = False
        TextEdit4.Size = New Size(54, 18)
        TextEdit4.TabIndex = 2304
        TextEdit4.Tag = ""
        TextEdit4.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit5
        ' 
        TextEdit5.EditValue = "% RE"
        TextEdit5.Enabled = False
        TextEdit5.EnterMoveNextControl = True
        TextEdit5.Location = New Point(55, 19)
        TextEdit5.Name = "TextEdit5"
        TextEdit5.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit5.Properties.Appearance.Options.UseFont = True
        TextEdit5.Properties.Appearance.Options.UseTextOptions = True
        TextEdit5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit5.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit5.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit5.Properties.AutoHeight = False
        TextEdit5.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit5.Properties.ReadOnly = True
        TextEdit5.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit5.Properties.UseReadOnlyAppearance = False
        TextEdit5.Size = New Size(54, 18)
        TextEdit5.TabIndex = 2305
        TextEdit5.Tag = ""
        TextEdit5.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit6
        ' 
        TextEdit6.EditValue = "IMPORTE BRUTO"
        TextEdit6.Enabled = False
        TextEdit6.EnterMoveNextControl = True
        TextEdit6.Location = New Point(110, 19)
        TextEdit6.Name = "TextEdit6"
        TextEdit6.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit6.Properties.Appearance.Options.UseFont = True
        TextEdit6.Properties.Appearance.Options.UseTextOptions = True
        TextEdit6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit6.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit6.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit6.Properties.AutoHeight = False
        TextEdit6.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit6.Properties.ReadOnly = True
        TextEdit6.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit6.Properties.UseReadOnlyAppearance = False
        TextEdit6.Size = New Size(121, 18)
        TextEdit6.TabIndex = 2306
        TextEdit6.Tag = ""
        TextEdit6.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit7
        ' 
        TextEdit7.EditValue = "DTO. ARTICULOS"
        TextEdit7.Enabled = False
        TextEdit7.EnterMoveNextControl = True
        TextEdit7.Location = New Point(232, 19)
        TextEdit7.Name = "TextEdit7"
        TextEdit7.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit7.Properties.Appearance.Options.UseFont = True
        TextEdit7.Properties.Appearance.Options.UseTextOptions = True
        TextEdit7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit7.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit7.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit7.Properties.AutoHeight = False
        TextEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit7.Properties.ReadOnly = True
        TextEdit7.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit7.Properties.UseReadOnlyAppearance = False
        TextEdit7.Size = New Size(121, 18)
        TextEdit7.TabIndex = 2307
        TextEdit7.Tag = ""
        TextEdit7.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit8
        ' 
        TextEdit8.EditValue = "DTO. COMERCIAL"
        TextEdit8.Enabled = False
        TextEdit8.EnterMoveNextControl = True
        TextEdit8.Location = New Point(354, 19)
        TextEdit8.Name = "TextEdit8"
        TextEdit8.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit8.Properties.Appearance.Options.UseFont = True
        TextEdit8.Properties.Appearance.Options.UseTextOptions = True
        TextEdit8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit8.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit8.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit8.Properties.AutoHeight = False
        TextEdit8.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit8.Properties.ReadOnly = True
        TextEdit8.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit8.Properties.UseReadOnlyAppearance = False
        TextEdit8.Size = New Size(121, 18)
        TextEdit8.TabIndex = 2308
        TextEdit8.Tag = ""
        TextEdit8.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit9
        ' 
        TextEdit9.EditValue = "BASE IMPONIBLE"
        TextEdit9.Enabled = False
        TextEdit9.EnterMoveNextControl = True
        TextEdit9.Location = New Point(476, 19)
        TextEdit9.Name = "TextEdit9"
        TextEdit9.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit9.Properties.Appearance.Options.UseFont = True
        TextEdit9.Properties.Appearance.Options.UseTextOptions = True
        TextEdit9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit9.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit9.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit9.Properties.AutoHeight = False
        TextEdit9.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit9.Properties.ReadOnly = True
        TextEdit9.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit9.Properties.UseReadOnlyAppearance = False
        TextEdit9.Size = New Size(121, 18)
        TextEdit9.TabIndex = 2309
        TextEdit9.Tag = ""
        TextEdit9.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit10
        ' 
        TextEdit10.EditValue = "IVA"
        TextEdit10.Enabled = False
        TextEdit10.EnterMoveNextControl = True
        TextEdit10.Location = New Point(598, 19)
        TextEdit10.Name = "TextEdit10"
        TextEdit10.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit10.Properties.Appearance.Options.UseFont = True
        TextEdit10.Properties.Appearance.Options.UseTextOptions = True
        TextEdit10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit10.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit10.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit10.Properties.AutoHeight = False
        TextEdit10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit10.Properties.ReadOnly = True
        TextEdit10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit10.Properties.UseReadOnlyAppearance = False
        TextEdit10.Size = New Size(121, 18)
        TextEdit10.TabIndex = 2310
        TextEdit10.Tag = ""
        TextEdit10.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit11
        ' 
        TextEdit11.EditValue = "RE"
        TextEdit11.Enabled = False
        TextEdit11.EnterMoveNextControl = True
        TextEdit11.Location = New Point(720, 19)
        TextEdit11.Name = "TextEdit11"
        TextEdit11.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit11.Properties.Appearance.Options.UseFont = True
        TextEdit11.Properties.Appearance.Options.UseTextOptions = True
        TextEdit11.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit11.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit11.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit11.Properties.AutoHeight = False
        TextEdit11.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit11.Properties.ReadOnly = True
        TextEdit11.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit11.Properties.UseReadOnlyAppearance = False
        TextEdit11.Size = New Size(121, 18)
        TextEdit11.TabIndex = 2311
        TextEdit11.Tag = ""
        TextEdit11.ToolTipTitle = "Nº de Factura"
        ' 
        ' TextEdit12
        ' 
        TextEdit12.EditValue = "TOTAL"
        TextEdit12.Enabled = False
        TextEdit12.EnterMoveNextControl = True
        TextEdit12.Location = New Point(842, 19)
        TextEdit12.Name = "TextEdit12"
        TextEdit12.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        TextEdit12.Properties.Appearance.Options.UseFont = True
        TextEdit12.Properties.Appearance.Options.UseTextOptions = True
        TextEdit12.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TextEdit12.Properties.AppearanceDisabled.ForeColor = Color.DimGray
        TextEdit12.Properties.AppearanceDisabled.Options.UseForeColor = True
        TextEdit12.Properties.AutoHeight = False
        TextEdit12.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit12.Properties.ReadOnly = True
        TextEdit12.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        TextEdit12.Properties.UseReadOnlyAppearance = False
        TextEdit12.Size = New Size(121, 18)
        TextEdit12.TabIndex = 2312
        TextEdit12.Tag = ""
        TextEdit12.ToolTipTitle = "Nº de Factura"
        ' 
        ' LabelControl9
        ' 
        LabelControl9.AccessibleName = "COLORSKIN"
        LabelControl9.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl9.Appearance.ForeColor = Color.Red
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Appearance.Options.UseForeColor = True
        LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl9.Location = New Point(354, 201)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(121, 24)
        LabelControl9.TabIndex = 2313
        ' 
        ' LabelControl1
        ' 
        LabelControl1.AccessibleName = "COLORSKIN"
        LabelControl1.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl1.Appearance.ForeColor = Color.Red
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Appearance.Options.UseForeColor = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Location = New Point(0, 245)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(54, 56)
        LabelControl1.TabIndex = 2314
        ' 
        ' LabelControl2
        ' 
        LabelControl2.AccessibleName = "COLORSKIN"
        LabelControl2.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl2.Appearance.ForeColor = Color.Red
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Appearance.Options.UseForeColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New Point(605, 245)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(181, 56)
        LabelControl2.TabIndex = 2315
        ' 
        ' LabelControl3
        ' 
        LabelControl3.AccessibleName = "COLORSKIN"
        LabelControl3.Appearance.Font = New Font("Segoe UI", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl3.Appearance.ForeColor = Color.Red
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Location = New Point(421, 245)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New Size(183, 56)
        LabelControl3.TabIndex = 2316
        ' 
        ' ctlResumenIva
        ' 
        Appearance.BackColor = SystemColors.Control
        Appearance.Options.UseBackColor = True
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(LabelControl1)
        Controls.Add(LabelControl9)
        Controls.Add(TextEdit12)
        Controls.Add(TextEdit11)
        Controls.Add(TextEdit10)
        Controls.Add(TextEdit9)
        Controls.Add(TextEdit8)
        Controls.Add(TextEdit7)
        Controls.Add(TextEdit6)
        Controls.Add(TextEdit5)
        Controls.Add(TextEdit4)
        Controls.Add(slueReferencias)
        Controls.Add(LabelControl7)
        Controls.Add(LabelControl5)
        Controls.Add(LabelControl4)
        Controls.Add(TextEdit3)
        Controls.Add(TextEdit2)
        Controls.Add(TextEdit1)
        Controls.Add(txtNumFactuPresu)
        Controls.Add(LabelControl12)
        Controls.Add(txtPorIrpf)
        Controls.Add(txtImporteIrpf)
        Controls.Add(txtPorGastosGestion)
        Controls.Add(txtImporteDtoComer4)
        Controls.Add(txtImporteDtoComer3)
        Controls.Add(txtImporteBruto1)
        Controls.Add(txtImporteDtoComer2)
        Controls.Add(txtImporteBruto2)
        Controls.Add(txtImporteDtoComer1)
        Controls.Add(txtImporteBruto3)
        Controls.Add(txtImporteBruto4)
        Controls.Add(txtImporteDto1)
        Controls.Add(txtImporteDto2)
        Controls.Add(txtPorDtoComer)
        Controls.Add(txtImporteDto3)
        Controls.Add(txtImpDtoComer)
        Controls.Add(txtImporteDto4)
        Controls.Add(txtBaseImponible1)
        Controls.Add(txtGastosGestion)
        Controls.Add(txtBaseImponible2)
        Controls.Add(txtBaseImponible3)
        Controls.Add(txtBaseImponible4)
        Controls.Add(txtPorRecargoFin)
        Controls.Add(txtBaseImponiblePortes)
        Controls.Add(txtImpRecargoFin)
        Controls.Add(txtPorIva1)
        Controls.Add(txtPorIva2)
        Controls.Add(txtPorIva3)
        Controls.Add(txtPorRetencion)
        Controls.Add(txtPorIva4)
        Controls.Add(txtPorIvaPortes)
        Controls.Add(txtImporteIva1)
        Controls.Add(txtImporteIva2)
        Controls.Add(txtImporteIva3)
        Controls.Add(txtImporteIva4)
        Controls.Add(txtImporteIvaPortes)
        Controls.Add(txtTotalImporte)
        Controls.Add(txtTotalRE)
        Controls.Add(txtPorRe1)
        Controls.Add(txtTotalIVA)
        Controls.Add(txtPorRe2)
        Controls.Add(txtTotalBI)
        Controls.Add(txtPorRe3)
        Controls.Add(txtTotalDto)
        Controls.Add(txtPorRe4)
        Controls.Add(txtTotalBruto)
        Controls.Add(txtImporteRe1)
        Controls.Add(txtImporteRe2)
        Controls.Add(txtImporteRe3)
        Controls.Add(txtImporteTotalPortes)
        Controls.Add(txtImporteRe4)
        Controls.Add(txtImporteTotal4)
        Controls.Add(txtImporteTotal3)
        Controls.Add(txtImporteTotal1)
        Controls.Add(txtImporteTotal2)
        Controls.Add(txtTotalDoc)
        Controls.Add(txtImpRetencion)
        Controls.Add(LabelControl6)
        Controls.Add(LabelControl2)
        Controls.Add(LabelControl3)
        Name = "ctlResumenIva"
        Size = New Size(988, 356)
        DirectCast(txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorGastosGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDtoComer4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDtoComer3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDtoComer2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDtoComer1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorDtoComer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImpDtoComer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtGastosGestion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRecargoFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImpRecargoFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRetencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImpRetencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalRE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalIVA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalBI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalBruto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteTotalPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteTotal4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteTotal3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteTotal2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteTotal1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteRe4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteRe3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteRe2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteRe1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRe4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRe3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRe2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorRe1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIvaPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIva4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorIvaPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorIva4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorIva3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorIva2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtPorIva1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtBaseImponiblePortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtBaseImponible4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtBaseImponible3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtBaseImponible2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtBaseImponible1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteDto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteBruto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteBruto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteBruto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtImporteBruto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(slueReferencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(slueViewReferencias, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtTotalDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(txtNumFactuPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
