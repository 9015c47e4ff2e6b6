Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Me.HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        Me.HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        Me.HtmlContentControl4.Location = New System.Drawing.Point(1309, 3)
        Me.HtmlContentControl4.Name = "HtmlContentControl4"
        Me.HtmlContentControl4.Size = New System.Drawing.Size(259, 370)
        Me.HtmlContentControl4.TabIndex = 2587
        Me.PanelTarifas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTarifas.Controls.Add(Me.LabelControl6)
        Me.PanelTarifas.Controls.Add(Me.txtPVP)
        Me.PanelTarifas.Controls.Add(Me.txtCoste)
        Me.PanelTarifas.Controls.Add(Me.txtDtoTarifaCoste)
        Me.PanelTarifas.Controls.Add(Me.txtTarifaCoste)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa4Ult)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa1Ult)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa3Ult)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa2Ult)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa4)
        Me.PanelTarifas.Controls.Add(Me.txtPVPUlt)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa1)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa2)
        Me.PanelTarifas.Controls.Add(Me.txtTarifa3)
        Me.PanelTarifas.Location = New System.Drawing.Point(11, 27)
        Me.PanelTarifas.Name = "PanelTarifas"
        Me.PanelTarifas.Size = New System.Drawing.Size(237, 332)
        Me.PanelTarifas.TabIndex = 2472
        'LabelControl6
        Me.LabelControl6.AccessibleName = "COLORSKIN"
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(0, 185)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(237, 36)
        Me.LabelControl6.TabIndex = 2458
        Me.LabelControl6.Text = " COSTE"
        'txtPVP
        Me.txtPVP.EditValue = ""
        Me.txtPVP.EnterMoveNextControl = True
        Me.txtPVP.Location = New System.Drawing.Point(0, 0)
        Me.txtPVP.Name = "txtPVP"
        Me.txtPVP.Properties.AccessibleName = "Precio"
        Me.txtPVP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVP.Properties.Appearance.Options.UseFont = True
        Me.txtPVP.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPVP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPVP.Properties.AutoHeight = False
        Me.txtPVP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPVP.Properties.NullText = "0"
        Me.txtPVP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPVP.Size = New System.Drawing.Size(140, 36)
        Me.txtPVP.TabIndex = 10
        Me.txtPVP.Tag = "numPVP"
        Me.txtPVP.ToolTipTitle = "Precio Tarifa 0"
        'txtCoste
        Me.txtCoste.EditValue = ""
        Me.txtCoste.Enabled = False
        Me.txtCoste.EnterMoveNextControl = True
        Me.txtCoste.Location = New System.Drawing.Point(0, 296)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.AdvancedModeOptions.Label = "Precio Coste:"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.Appearance.Options.UseForeColor = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCoste.Size = New System.Drawing.Size(237, 36)
        Me.txtCoste.TabIndex = 1296
        Me.txtCoste.Tag = "numCoste"
        Me.txtCoste.ToolTipTitle = "Precio Coste"
        'txtDtoTarifaCoste
        Me.txtDtoTarifaCoste.EditValue = ""
        Me.txtDtoTarifaCoste.EnterMoveNextControl = True
        Me.txtDtoTarifaCoste.Location = New System.Drawing.Point(0, 259)
        Me.txtDtoTarifaCoste.Name = "txtDtoTarifaCoste"
        Me.txtDtoTarifaCoste.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoTarifaCoste.Properties.AdvancedModeOptions.Label = "% Descuento:"
        Me.txtDtoTarifaCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoTarifaCoste.Properties.Appearance.Options.UseFont = True
        Me.txtDtoTarifaCoste.Properties.AutoHeight = False
        Me.txtDtoTarifaCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoTarifaCoste.Properties.NullText = "0"
        Me.txtDtoTarifaCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoTarifaCoste.Size = New System.Drawing.Size(237, 36)
        Me.txtDtoTarifaCoste.TabIndex = 8
        Me.txtDtoTarifaCoste.Tag = "numDtoTarifaCoste"
        Me.txtDtoTarifaCoste.ToolTipTitle = "% Descuento"
        'txtTarifaCoste
        Me.txtTarifaCoste.EditValue = ""
        Me.txtTarifaCoste.EnterMoveNextControl = True
        Me.txtTarifaCoste.Location = New System.Drawing.Point(0, 222)
        Me.txtTarifaCoste.Name = "txtTarifaCoste"
        Me.txtTarifaCoste.Properties.AccessibleName = "Precio"
        Me.txtTarifaCoste.Properties.AdvancedModeOptions.Label = "Precio Tarifa:"
        Me.txtTarifaCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifaCoste.Properties.Appearance.Options.UseFont = True
        Me.txtTarifaCoste.Properties.AutoHeight = False
        Me.txtTarifaCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifaCoste.Properties.NullText = "0"
        Me.txtTarifaCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifaCoste.Size = New System.Drawing.Size(237, 36)
        Me.txtTarifaCoste.TabIndex = 7
        Me.txtTarifaCoste.Tag = "numTarifaCoste"
        Me.txtTarifaCoste.ToolTipTitle = "Precio Tarifa"
        'txtTarifa4Ult
        Me.txtTarifa4Ult.EditValue = ""
        Me.txtTarifa4Ult.Enabled = False
        Me.txtTarifa4Ult.EnterMoveNextControl = True
        Me.txtTarifa4Ult.Location = New System.Drawing.Point(141, 148)
        Me.txtTarifa4Ult.Name = "txtTarifa4Ult"
        Me.txtTarifa4Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa4Ult.Properties.AdvancedModeOptions.Label = "Ultimo Precio:"
        Me.txtTarifa4Ult.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa4Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa4Ult.Properties.Appearance.Options.UseBackColor = True
        Me.txtTarifa4Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa4Ult.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa4Ult.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa4Ult.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa4Ult.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTarifa4Ult.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa4Ult.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTarifa4Ult.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa4Ult.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTarifa4Ult.Properties.AutoHeight = False
        Me.txtTarifa4Ult.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa4Ult.Properties.NullText = "0"
        Me.txtTarifa4Ult.Properties.ReadOnly = True
        Me.txtTarifa4Ult.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa4Ult.Size = New System.Drawing.Size(96, 36)
        Me.txtTarifa4Ult.TabIndex = 1819
        Me.txtTarifa4Ult.Tag = "numTarifa4Ultimo"
        Me.txtTarifa4Ult.ToolTipTitle = "% Beneficio Tarifa 4"
        'txtTarifa1Ult
        Me.txtTarifa1Ult.EditValue = ""
        Me.txtTarifa1Ult.Enabled = False
        Me.txtTarifa1Ult.EnterMoveNextControl = True
        Me.txtTarifa1Ult.Location = New System.Drawing.Point(141, 37)
        Me.txtTarifa1Ult.Name = "txtTarifa1Ult"
        Me.txtTarifa1Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa1Ult.Properties.AdvancedModeOptions.Label = "Ultimo Precio:"
        Me.txtTarifa1Ult.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa1Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa1Ult.Properties.Appearance.Options.UseBackColor = True
        Me.txtTarifa1Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa1Ult.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa1Ult.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa1Ult.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa1Ult.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTarifa1Ult.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa1Ult.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTarifa1Ult.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa1Ult.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTarifa1Ult.Properties.AutoHeight = False
        Me.txtTarifa1Ult.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa1Ult.Properties.NullText = "0"
        Me.txtTarifa1Ult.Properties.ReadOnly = True
        Me.txtTarifa1Ult.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa1Ult.Size = New System.Drawing.Size(96, 36)
        Me.txtTarifa1Ult.TabIndex = 1816
        Me.txtTarifa1Ult.Tag = "numTarifa1Ultimo"
        Me.txtTarifa1Ult.ToolTipTitle = "% Beneficio Tarifa 1"
        'txtTarifa3Ult
        Me.txtTarifa3Ult.EditValue = ""
        Me.txtTarifa3Ult.Enabled = False
        Me.txtTarifa3Ult.EnterMoveNextControl = True
        Me.txtTarifa3Ult.Location = New System.Drawing.Point(141, 111)
        Me.txtTarifa3Ult.Name = "txtTarifa3Ult"
        Me.txtTarifa3Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa3Ult.Properties.AdvancedModeOptions.Label = "Ultimo Precio:"
        Me.txtTarifa3Ult.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa3Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa3Ult.Properties.Appearance.Options.UseBackColor = True
        Me.txtTarifa3Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa3Ult.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa3Ult.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa3Ult.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa3Ult.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTarifa3Ult.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa3Ult.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTarifa3Ult.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa3Ult.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTarifa3Ult.Properties.AutoHeight = False
        Me.txtTarifa3Ult.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa3Ult.Properties.NullText = "0"
        Me.txtTarifa3Ult.Properties.ReadOnly = True
        Me.txtTarifa3Ult.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa3Ult.Size = New System.Drawing.Size(96, 36)
        Me.txtTarifa3Ult.TabIndex = 1818
        Me.txtTarifa3Ult.Tag = "numTarifa3Ultimo"
        Me.txtTarifa3Ult.ToolTipTitle = "% Beneficio Tarifa 3"
        'txtTarifa2Ult
        Me.txtTarifa2Ult.EditValue = ""
        Me.txtTarifa2Ult.Enabled = False
        Me.txtTarifa2Ult.EnterMoveNextControl = True
        Me.txtTarifa2Ult.Location = New System.Drawing.Point(141, 74)
        Me.txtTarifa2Ult.Name = "txtTarifa2Ult"
        Me.txtTarifa2Ult.Properties.AccessibleName = "Precio"
        Me.txtTarifa2Ult.Properties.AdvancedModeOptions.Label = "Ultimo Precio:"
        Me.txtTarifa2Ult.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa2Ult.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa2Ult.Properties.Appearance.Options.UseBackColor = True
        Me.txtTarifa2Ult.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa2Ult.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa2Ult.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa2Ult.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa2Ult.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtTarifa2Ult.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa2Ult.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtTarifa2Ult.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtTarifa2Ult.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtTarifa2Ult.Properties.AutoHeight = False
        Me.txtTarifa2Ult.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa2Ult.Properties.NullText = "0"
        Me.txtTarifa2Ult.Properties.ReadOnly = True
        Me.txtTarifa2Ult.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa2Ult.Size = New System.Drawing.Size(96, 36)
        Me.txtTarifa2Ult.TabIndex = 1817
        Me.txtTarifa2Ult.Tag = "numTarifa2Ultimo"
        Me.txtTarifa2Ult.ToolTipTitle = "% Beneficio Tarifa 2"
        'txtTarifa4
        Me.txtTarifa4.EditValue = ""
        Me.txtTarifa4.EnterMoveNextControl = True
        Me.txtTarifa4.Location = New System.Drawing.Point(0, 148)
        Me.txtTarifa4.Name = "txtTarifa4"
        Me.txtTarifa4.Properties.AccessibleName = "Precio"
        Me.txtTarifa4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa4.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa4.Properties.AutoHeight = False
        Me.txtTarifa4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa4.Properties.NullText = "0"
        Me.txtTarifa4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa4.Size = New System.Drawing.Size(140, 36)
        Me.txtTarifa4.TabIndex = 13
        Me.txtTarifa4.Tag = "numTarifa4"
        Me.txtTarifa4.ToolTipTitle = "Precio Tarifa 4"
        'txtPVPUlt
        Me.txtPVPUlt.EditValue = ""
        Me.txtPVPUlt.Enabled = False
        Me.txtPVPUlt.EnterMoveNextControl = True
        Me.txtPVPUlt.Location = New System.Drawing.Point(141, 0)
        Me.txtPVPUlt.Name = "txtPVPUlt"
        Me.txtPVPUlt.Properties.AccessibleName = "Precio"
        Me.txtPVPUlt.Properties.AdvancedModeOptions.Label = "Ultimo Precio:"
        Me.txtPVPUlt.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtPVPUlt.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPVPUlt.Properties.Appearance.Options.UseBackColor = True
        Me.txtPVPUlt.Properties.Appearance.Options.UseFont = True
        Me.txtPVPUlt.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPVPUlt.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPVPUlt.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.Transparent
        Me.txtPVPUlt.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.txtPVPUlt.Properties.AppearanceFocused.BackColor = System.Drawing.Color.Transparent
        Me.txtPVPUlt.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.txtPVPUlt.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.txtPVPUlt.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.txtPVPUlt.Properties.AutoHeight = False
        Me.txtPVPUlt.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPVPUlt.Properties.Mask.BeepOnError = True
        Me.txtPVPUlt.Properties.NullText = "0"
        Me.txtPVPUlt.Properties.ReadOnly = True
        Me.txtPVPUlt.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPVPUlt.Properties.ValidateOnEnterKey = True
        Me.txtPVPUlt.Size = New System.Drawing.Size(96, 36)
        Me.txtPVPUlt.TabIndex = 1815
        Me.txtPVPUlt.Tag = "numPVPUltimo"
        Me.txtPVPUlt.ToolTipTitle = "% Beneficio Tarifa 0"
        'txtTarifa1
        Me.txtTarifa1.EditValue = ""
        Me.txtTarifa1.EnterMoveNextControl = True
        Me.txtTarifa1.Location = New System.Drawing.Point(0, 37)
        Me.txtTarifa1.Name = "txtTarifa1"
        Me.txtTarifa1.Properties.AccessibleName = "Precio"
        Me.txtTarifa1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa1.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa1.Properties.AutoHeight = False
        Me.txtTarifa1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa1.Properties.NullText = "0"
        Me.txtTarifa1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa1.Size = New System.Drawing.Size(140, 36)
        Me.txtTarifa1.TabIndex = 10
        Me.txtTarifa1.Tag = "numTarifa1"
        Me.txtTarifa1.ToolTipTitle = "Precio Tarifa 1"
        'txtTarifa2
        Me.txtTarifa2.EditValue = ""
        Me.txtTarifa2.EnterMoveNextControl = True
        Me.txtTarifa2.Location = New System.Drawing.Point(0, 74)
        Me.txtTarifa2.Name = "txtTarifa2"
        Me.txtTarifa2.Properties.AccessibleName = "Precio"
        Me.txtTarifa2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa2.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa2.Properties.AutoHeight = False
        Me.txtTarifa2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa2.Properties.NullText = "0"
        Me.txtTarifa2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa2.Size = New System.Drawing.Size(140, 36)
        Me.txtTarifa2.TabIndex = 11
        Me.txtTarifa2.Tag = "numTarifa2"
        Me.txtTarifa2.ToolTipTitle = "Precio Tarifa 2"
        'txtTarifa3
        Me.txtTarifa3.EditValue = ""
        Me.txtTarifa3.EnterMoveNextControl = True
        Me.txtTarifa3.Location = New System.Drawing.Point(0, 111)
        Me.txtTarifa3.Name = "txtTarifa3"
        Me.txtTarifa3.Properties.AccessibleName = "Precio"
        Me.txtTarifa3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa3.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTarifa3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTarifa3.Properties.AutoHeight = False
        Me.txtTarifa3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa3.Properties.NullText = "0"
        Me.txtTarifa3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa3.Size = New System.Drawing.Size(140, 36)
        Me.txtTarifa3.TabIndex = 12
        Me.txtTarifa3.Tag = "numTarifa3"
        Me.txtTarifa3.ToolTipTitle = "Precio Tarifa 3"
        'TabMovimientos
        Me.TabMovimientos.Caption = "Movimientos"
        Me.TabMovimientos.Controls.Add(Me.CtlMovimientos1)
        Me.TabMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("TabMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMovimientos.Name = "TabMovimientos"
        Me.TabMovimientos.Size = New System.Drawing.Size(1908, 635)
        'CtlMovimientos1
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1908, 635)
        Me.CtlMovimientos1.TabIndex = 2
        'TabRentabilidad
        Me.TabRentabilidad.Caption = "Rentabilidad"
        Me.TabRentabilidad.Controls.Add(Me.CtlRentabilidad1)
        Me.TabRentabilidad.ImageOptions.SvgImage = CType(resources.GetObject("TabRentabilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRentabilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRentabilidad.Name = "TabRentabilidad"
        Me.TabRentabilidad.Size = New System.Drawing.Size(1908, 624)
        'CtlRentabilidad1
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1908, 624)
        Me.CtlRentabilidad1.TabIndex = 1
        'TabImagenes
        Me.TabImagenes.Caption = "Imágenes"
        Me.TabImagenes.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.TabImagenes.ImageOptions.SvgImage = CType(resources.GetObject("TabImagenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabImagenes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabImagenes.Name = "TabImagenes"
        Me.TabImagenes.Size = New System.Drawing.Size(1908, 665)
        'CtlGaleriaImagenes1
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1908, 665)
        Me.CtlGaleriaImagenes1.TabIndex = 1654
        'TabVisor
        Me.TabVisor.Caption = "Visor"
        Me.TabVisor.Controls.Add(Me.picImagenZoom)
        Me.TabVisor.ImageOptions.SvgImage = CType(resources.GetObject("TabVisor.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabVisor.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabVisor.Name = "TabVisor"
        Me.TabVisor.Size = New System.Drawing.Size(1908, 665)
        'picImagenZoom
        Me.picImagenZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImagenZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImagenZoom.Location = New System.Drawing.Point(0, 0)
        Me.picImagenZoom.Name = "picImagenZoom"
        Me.picImagenZoom.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImagenZoom.Properties.ShowScrollBars = True
        Me.picImagenZoom.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImagenZoom.Properties.ZoomingOperationMode = DevExpress.XtraEditors.Repository.ZoomingOperationMode.MouseWheel
        Me.picImagenZoom.Size = New System.Drawing.Size(1908, 665)
        Me.picImagenZoom.TabIndex = 1652
        Me.picImagenZoom.Tag = ""
        'PanelControl6
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Controls.Add(Me.CtlBarraMtoArticulos1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1908, 134)
        Me.PanelControl6.TabIndex = 2586
        'HtmlContentControl6
        Me.HtmlContentControl6.Controls.Add(Me.PanelRef)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div clas" &
    "s=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelRef"" class=""posicion" &
    "Panelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(139, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1769, 134)
        Me.HtmlContentControl6.TabIndex = 2586
        Me.HtmlContentControl6.TabStop = False
        'PanelRef
        Me.PanelRef.AccessibleName = "TRANSPARENTE"
        Me.PanelRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelRef.Controls.Add(Me.cmdStock)
        Me.PanelRef.Controls.Add(Me.ddOpciones)
        Me.PanelRef.Controls.Add(Me.picImage)
        Me.PanelRef.Controls.Add(Me.lblUltimaRef)
        Me.PanelRef.Controls.Add(Me.nbEvolucion)
        Me.PanelRef.Controls.Add(Me.txtReferencia)
        Me.PanelRef.Controls.Add(Me.txtDescripcion)
        Me.PanelRef.Controls.Add(Me.txtRutaImagen)
        Me.PanelRef.Controls.Add(Me.dtFechaAlta)
        Me.PanelRef.Controls.Add(Me.txtRefFabricante)
        Me.PanelRef.Controls.Add(Me.txtStockReal)
        Me.PanelRef.Controls.Add(Me.dtFechaActu)
        Me.PanelRef.Controls.Add(Me.slueSubFamilias)
        Me.PanelRef.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelRef.Controls.Add(Me.slueEvento)
        Me.PanelRef.Controls.Add(Me.slueFamilias)
        Me.PanelRef.Controls.Add(Me.lblColorTipoEvento)
        Me.PanelRef.Controls.Add(Me.slueGrupoRef)
        Me.PanelRef.Controls.Add(Me.LabelControl8)
        Me.PanelRef.Location = New System.Drawing.Point(11, 11)
        Me.PanelRef.Name = "PanelRef"
        Me.PanelRef.Size = New System.Drawing.Size(1747, 110)
        Me.PanelRef.TabIndex = 2472
        'cmdStock
        Me.cmdStock.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdStock.AppearanceHovered.Options.UseBackColor = True
        Me.cmdStock.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdStock.AppearancePressed.Options.UseBackColor = True
        Me.cmdStock.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdStock.ImageOptions.SvgImage = CType(resources.GetObject("cmdStock.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdStock.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdStock.Location = New System.Drawing.Point(1069, 74)
        Me.cmdStock.Name = "cmdStock"
        Me.cmdStock.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdStock.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdStock.Size = New System.Drawing.Size(22, 36)
        Me.cmdStock.TabIndex = 2607
        Me.cmdStock.ToolTip = "Abrir Almacén"
        'ddOpciones
        Me.ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ddOpciones.Appearance.Options.UseFont = True
        Me.ddOpciones.DropDownControl = Me.PopupMenu1
        Me.ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ddOpciones.Location = New System.Drawing.Point(1599, 3)
        Me.ddOpciones.Name = "ddOpciones"
        Me.ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.ddOpciones.Size = New System.Drawing.Size(126, 36)
        Me.ddOpciones.TabIndex = 2584
        Me.ddOpciones.Text = "Opciones"
        'PopupMenu1
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        'nbDuplicarDoc
        Me.nbDuplicarDoc.Caption = "Duplicar este Artículo"
        Me.nbDuplicarDoc.Id = 23
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        'nbInformes
        Me.nbInformes.Caption = "Informes y Listados de Artículos"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        'BarManager1
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.nbDuplicarDoc, Me.nbInformes})
        Me.BarManager1.MaxItemId = 34
        'BarDockControl1
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1938, 0)
        'barDockControlBottom
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 905)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        'barDockControlLeft
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 905)
        'barDockControlRight
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 905)
        'picImage
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Dock = System.Windows.Forms.DockStyle.Left
        Me.picImage.EditValue = resources.GetObject("picImage.EditValue")
        Me.picImage.Location = New System.Drawing.Point(0, 0)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.InitialImageOptions.Image = CType(resources.GetObject("picImage.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picImage.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImage.Size = New System.Drawing.Size(248, 110)
        Me.picImage.TabIndex = 1737
        Me.picImage.Tag = ""
        'lblUltimaRef
        Me.lblUltimaRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaRef.Appearance.Options.UseFont = True
        Me.lblUltimaRef.Appearance.Options.UseTextOptions = True
        Me.lblUltimaRef.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblUltimaRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblUltimaRef.Location = New System.Drawing.Point(1173, 21)
        Me.lblUltimaRef.Name = "lblUltimaRef"
        Me.lblUltimaRef.Size = New System.Drawing.Size(420, 67)
        Me.lblUltimaRef.TabIndex = 1736
        Me.lblUltimaRef.Text = "Ult."
        Me.lblUltimaRef.Visible = False
        'nbEvolucion
        Me.nbEvolucion.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.nbEvolucion.AppearanceHovered.Options.UseBackColor = True
        Me.nbEvolucion.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.nbEvolucion.AppearancePressed.Options.UseBackColor = True
        Me.nbEvolucion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbEvolucion.ImageOptions.SvgImage = CType(resources.GetObject("nbEvolucion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEvolucion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEvolucion.Location = New System.Drawing.Point(497, 0)
        Me.nbEvolucion.Name = "nbEvolucion"
        Me.nbEvolucion.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbEvolucion.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.nbEvolucion.Size = New System.Drawing.Size(32, 36)
        Me.nbEvolucion.TabIndex = 2583
        Me.nbEvolucion.ToolTip = "Mostrar la Evolución"
        'txtReferencia
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(249, 0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReferencia.Size = New System.Drawing.Size(247, 36)
        Me.txtReferencia.TabIndex = 0
        Me.txtReferencia.Tag = "strReferencia"
        'txtDescripcion
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(530, 0)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub

End Class
