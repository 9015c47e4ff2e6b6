Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        HtmlContentControl4.TabStop = False
        PanelOtrosDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelOtrosDatos.Controls.Add(Me.chkEmpresa)
        PanelOtrosDatos.Controls.Add(Me.chkInactivo)
        PanelOtrosDatos.Controls.Add(Me.chkBloqueado)
        PanelOtrosDatos.Controls.Add(Me.chkSoloContado)
        PanelOtrosDatos.Controls.Add(Me.chkAcreedor)
        PanelOtrosDatos.Controls.Add(Me.cboMesNcobro)
        PanelOtrosDatos.Controls.Add(Me.txtDiasCobro1)
        PanelOtrosDatos.Controls.Add(Me.txtDiasCobro2)
        PanelOtrosDatos.Controls.Add(Me.cboTipoFacturacion)
        PanelOtrosDatos.Controls.Add(Me.txtRefProve)
        PanelOtrosDatos.Location = New System.Drawing.Point(11, 27)
        PanelOtrosDatos.Name = "PanelOtrosDatos"
        PanelOtrosDatos.Size = New System.Drawing.Size(174, 332)
        PanelOtrosDatos.TabIndex = 2472
        '
        'chkEmpresa
        '
        chkEmpresa.EnterMoveNextControl = True
        chkEmpresa.Location = New System.Drawing.Point(0, 292)
        chkEmpresa.Name = "chkEmpresa"
        chkEmpresa.Properties.AutoHeight = False
        chkEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkEmpresa.Properties.Caption = "Personal Empresa"
        chkEmpresa.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkEmpresa.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkEmpresa.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkEmpresa.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkEmpresa.Size = New System.Drawing.Size(174, 40)
        chkEmpresa.TabIndex = 2605
        chkEmpresa.Tag = "bolPersonalEmp"
        chkEmpresa.ToolTipTitle = "Personal Empresa"
        '
        'chkInactivo
        '
        chkInactivo.EnterMoveNextControl = True
        chkInactivo.Location = New System.Drawing.Point(0, 184)
        chkInactivo.Name = "chkInactivo"
        chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkInactivo.Properties.Appearance.Options.UseFont = True
        chkInactivo.Properties.AutoHeight = False
        chkInactivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkInactivo.Properties.Caption = "Inactivo"
        chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkInactivo.Size = New System.Drawing.Size(174, 36)
        chkInactivo.TabIndex = 72
        chkInactivo.Tag = "bolInactivo"
        chkInactivo.ToolTipTitle = "Inactivo"
        '
        'chkBloqueado
        '
        chkBloqueado.EnterMoveNextControl = True
        chkBloqueado.Location = New System.Drawing.Point(0, 220)
        chkBloqueado.Name = "chkBloqueado"
        chkBloqueado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqueado.Properties.Appearance.Options.UseFont = True
        chkBloqueado.Properties.AutoHeight = False
        chkBloqueado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkBloqueado.Properties.Caption = "Bloqueado"
        chkBloqueado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkBloqueado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkBloqueado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkBloqueado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqueado.Size = New System.Drawing.Size(174, 36)
        chkBloqueado.TabIndex = 73
        chkBloqueado.Tag = "bolBloqueado"
        chkBloqueado.ToolTipTitle = "Bloqueado"
        '
        'chkSoloContado
        '
        chkSoloContado.EnterMoveNextControl = True
        chkSoloContado.Location = New System.Drawing.Point(0, 256)
        chkSoloContado.Name = "chkSoloContado"
        chkSoloContado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkSoloContado.Properties.Appearance.Options.UseFont = True
        chkSoloContado.Properties.AutoHeight = False
        chkSoloContado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkSoloContado.Properties.Caption = "Contado"
        chkSoloContado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkSoloContado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkSoloContado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkSoloContado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkSoloContado.Size = New System.Drawing.Size(174, 36)
        chkSoloContado.TabIndex = 74
        chkSoloContado.Tag = "bolSoloContado"
        chkSoloContado.ToolTipTitle = "Contado"
        '
        'chkAcreedor
        '
        chkAcreedor.EnterMoveNextControl = True
        chkAcreedor.Location = New System.Drawing.Point(0, 148)
        chkAcreedor.Name = "chkAcreedor"
        chkAcreedor.Properties.AutoHeight = False
        chkAcreedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkAcreedor.Properties.Caption = "Acreedor"
        chkAcreedor.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkAcreedor.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkAcreedor.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkAcreedor.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkAcreedor.Size = New System.Drawing.Size(174, 36)
        chkAcreedor.TabIndex = 2604
        chkAcreedor.Tag = "bolAcreedor"
        chkAcreedor.ToolTipTitle = "Acreedor"
        '
        'cboMesNcobro
        '
        cboMesNcobro.EditValue = ""
        cboMesNcobro.EnterMoveNextControl = True
        cboMesNcobro.Location = New System.Drawing.Point(0, 0)
        cboMesNcobro.Name = "cboMesNcobro"
        cboMesNcobro.Properties.AdvancedModeOptions.Label = "Mes de NO Pago:"
        cboMesNcobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboMesNcobro.Properties.Appearance.Options.UseFont = True
        cboMesNcobro.Properties.AutoHeight = False
        cboMesNcobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboMesNcobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        cboMesNcobro.Size = New System.Drawing.Size(174, 36)
        cboMesNcobro.TabIndex = 66
        cboMesNcobro.Tag = "strMesNcobro"
        cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'txtDiasCobro1
        '
        txtDiasCobro1.EditValue = ""
        txtDiasCobro1.EnterMoveNextControl = True
        txtDiasCobro1.Location = New System.Drawing.Point(0, 37)
        txtDiasCobro1.Name = "txtDiasCobro1"
        txtDiasCobro1.Properties.AccessibleName = "Entero"
        txtDiasCobro1.Properties.AdvancedModeOptions.Label = "Día de Pago 1:"
        txtDiasCobro1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDiasCobro1.Properties.Appearance.Options.UseFont = True
        txtDiasCobro1.Properties.AutoHeight = False
        txtDiasCobro1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasCobro1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDiasCobro1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasCobro1.Size = New System.Drawing.Size(87, 36)
        txtDiasCobro1.TabIndex = 67
        txtDiasCobro1.Tag = "numDiasCobro1"
        txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'txtDiasCobro2
        '
        txtDiasCobro2.EditValue = ""
        txtDiasCobro2.EnterMoveNextControl = True
        txtDiasCobro2.Location = New System.Drawing.Point(88, 37)
        txtDiasCobro2.Name = "txtDiasCobro2"
        txtDiasCobro2.Properties.AccessibleName = "Entero"
        txtDiasCobro2.Properties.AdvancedModeOptions.Label = "Día de Pago 2:"
        txtDiasCobro2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDiasCobro2.Properties.Appearance.Options.UseFont = True
        txtDiasCobro2.Properties.AutoHeight = False
        txtDiasCobro2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasCobro2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDiasCobro2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasCobro2.Size = New System.Drawing.Size(86, 36)
        txtDiasCobro2.TabIndex = 68
        txtDiasCobro2.Tag = "numDiasCobro2"
        txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'cboTipoFacturacion
        '
        cboTipoFacturacion.EditValue = ""
        cboTipoFacturacion.EnterMoveNextControl = True
        cboTipoFacturacion.Location = New System.Drawing.Point(0, 74)
        cboTipoFacturacion.Name = "cboTipoFacturacion"
        cboTipoFacturacion.Properties.AdvancedModeOptions.Label = "Tipo de Facturación:"
        cboTipoFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboTipoFacturacion.Properties.Appearance.Options.UseFont = True
        cboTipoFacturacion.Properties.AutoHeight = False
        cboTipoFacturacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboTipoFacturacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTipoFacturacion.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cboTipoFacturacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        cboTipoFacturacion.Size = New System.Drawing.Size(174, 36)
        cboTipoFacturacion.TabIndex = 69
        cboTipoFacturacion.Tag = "strTipoFacturacion"
        cboTipoFacturacion.ToolTipTitle = "Tipo de Facturación"
        '
        'txtRefProve
        '
        txtRefProve.EditValue = ""
        txtRefProve.EnterMoveNextControl = True
        txtRefProve.Location = New System.Drawing.Point(0, 111)
        txtRefProve.Name = "txtRefProve"
        txtRefProve.Properties.AdvancedModeOptions.Label = "Código Cliente::"
        txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtRefProve.Properties.Appearance.Options.UseFont = True
        txtRefProve.Properties.AutoHeight = False
        txtRefProve.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtRefProve.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRefProve.Size = New System.Drawing.Size(174, 36)
        txtRefProve.TabIndex = 71
        txtRefProve.Tag = "strCodCliente"
        txtRefProve.ToolTipTitle = "Código de Cliente"
        '
        'HtmlContentControl5
        '
        HtmlContentControl5.Controls.Add(PanelDatosFiscales)
        HtmlContentControl5.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl5.HtmlTemplate.Styles = resources.GetString("HtmlContentControl5.HtmlTemplate.Styles")
        HtmlContentControl5.HtmlTemplate.Template = resources.GetString("HtmlContentControl5.HtmlTemplate.Template")
        HtmlContentControl5.Location = New System.Drawing.Point(3, 3)
        HtmlContentControl5.Name = "HtmlContentControl5"
        HtmlContentControl5.Size = New System.Drawing.Size(527, 371)
        HtmlContentControl5.TabIndex = 2637
        '
        'PanelDatosFiscales
        '
        PanelDatosFiscales.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDatosFiscales.Controls.Add(LabelControl8)
        PanelDatosFiscales.Controls.Add(txtFax)
        PanelDatosFiscales.Controls.Add(txtTel)
        PanelDatosFiscales.Controls.Add(txtMovil)
        PanelDatosFiscales.Controls.Add(txtEmail)
        PanelDatosFiscales.Controls.Add(txtDomicilio)
        PanelDatosFiscales.Controls.Add(txtPoblacion)
        PanelDatosFiscales.Controls.Add(txtProvincia)
        PanelDatosFiscales.Controls.Add(txtCodPos)
        PanelDatosFiscales.Controls.Add(txtPais)
        PanelDatosFiscales.Controls.Add(slueBancoCobro)
        PanelDatosFiscales.Controls.Add(txtInfoDomicilio)
        PanelDatosFiscales.Controls.Add(txtInfoBanco)
        PanelDatosFiscales.Controls.Add(slueIdBanco)
        PanelDatosFiscales.Controls.Add(slueDomiEnvio)
        PanelDatosFiscales.Location = New System.Drawing.Point(11, 27)
        PanelDatosFiscales.Name = "PanelDatosFiscales"
        PanelDatosFiscales.Size = New System.Drawing.Size(505, 332)
        PanelDatosFiscales.TabIndex = 2472
        '
        'LabelControl8
        '
        LabelControl8.AccessibleName = "COLORSKIN"
        LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Appearance.Options.UseForeColor = True
        LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl8.Location = New System.Drawing.Point(0, 296)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(505, 37)
        LabelControl8.TabIndex = 2625
        '
        'txtFax
        '
        txtFax.EditValue = ""
        txtFax.EnterMoveNextControl = True
        txtFax.Location = New System.Drawing.Point(337, 259)
        txtFax.Name = "txtFax"
        txtFax.Properties.AdvancedModeOptions.Label = "Móvil 2:"
        txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFax.Properties.Appearance.Options.UseFont = True
        txtFax.Properties.AutoHeight = False
        txtFax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtFax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtFax.Size = New System.Drawing.Size(168, 36)
        txtFax.TabIndex = 2624
        txtFax.Tag = "strFax"
        txtFax.ToolTipTitle = "Fax"
        '
        'txtTel
        '
        txtTel.EditValue = ""
        txtTel.EnterMoveNextControl = True
        txtTel.Location = New System.Drawing.Point(0, 259)
        txtTel.Name = "txtTel"
        txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTel.Properties.Appearance.Options.UseFont = True
        txtTel.Properties.AutoHeight = False
        txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTel.Size = New System.Drawing.Size(168, 36)
        txtTel.TabIndex = 2622
        txtTel.Tag = "strTelefo"
        txtTel.ToolTipTitle = "Teléfono"
        '
        'txtMovil
        '
        txtMovil.EditValue = ""
        txtMovil.EnterMoveNextControl = True
        txtMovil.Location = New System.Drawing.Point(169, 259)
        txtMovil.Name = "txtMovil"
        txtMovil.Properties.AdvancedModeOptions.Label = "Móvil:"
        txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMovil.Properties.Appearance.Options.UseFont = True
        txtMovil.Properties.AutoHeight = False
        txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtMovil.Size = New System.Drawing.Size(167, 36)
        txtMovil.TabIndex = 2623
        txtMovil.Tag = "strMovil"
        txtMovil.ToolTipTitle = "Móvil"
        '
        'txtEmail
        '
        txtEmail.EditValue = ""
        txtEmail.EnterMoveNextControl = True
        txtEmail.Location = New System.Drawing.Point(0, 222)
        txtEmail.Name = "txtEmail"
        txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtEmail.Properties.Appearance.Options.UseFont = True
        txtEmail.Properties.AutoHeight = False
        txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEmail.Size = New System.Drawing.Size(505, 36)
        txtEmail.TabIndex = 2621
        txtEmail.Tag = "strEmail"
        txtEmail.ToolTipTitle = "E-mail"
        '
        'txtDomicilio
        '
        txtDomicilio.EditValue = ""
        txtDomicilio.EnterMoveNextControl = True
        txtDomicilio.Location = New System.Drawing.Point(0, 0)
        txtDomicilio.Name = "txtDomicilio"
        txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDomicilio.Properties.Appearance.Options.UseFont = True
        txtDomicilio.Properties.AutoHeight = False
        txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDomicilio.Size = New System.Drawing.Size(505, 36)
        txtDomicilio.TabIndex = 2584
        txtDomicilio.Tag = "strDomici"
        txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtPoblacion
        '
        txtPoblacion.EditValue = ""
        txtPoblacion.EnterMoveNextControl = True
        txtPoblacion.Location = New System.Drawing.Point(95, 37)
        txtPoblacion.Name = "txtPoblacion"
        txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPoblacion.Properties.Appearance.Options.UseFont = True
        txtPoblacion.Properties.AutoHeight = False
        txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPoblacion.Size = New System.Drawing.Size(410, 36)
        txtPoblacion.TabIndex = 2586
        txtPoblacion.Tag = "strPoblaci"
        txtPoblacion.ToolTipTitle = "Población"
        '
        'txtProvincia
        '
        txtProvincia.EditValue = ""
        txtProvincia.EnterMoveNextControl = True
        txtProvincia.Location = New System.Drawing.Point(0, 74)
        txtProvincia.Name = "txtProvincia"
        txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtProvincia.Properties.Appearance.Options.UseFont = True
        txtProvincia.Properties.AutoHeight = False
        txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtProvincia.Size = New System.Drawing.Size(386, 36)
        txtProvincia.TabIndex = 2587
        txtProvincia.Tag = "strProvinc"
        txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtCodPos
        '
        txtCodPos.EditValue = ""
        txtCodPos.EnterMoveNextControl = True
        txtCodPos.Location = New System.Drawing.Point(0, 37)
        txtCodPos.Name = "txtCodPos"
        txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCodPos.Properties.Appearance.Options.UseFont = True
        txtCodPos.Properties.AutoHeight = False
        txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodPos.Size = New System.Drawing.Size(94, 36)
        txtCodPos.TabIndex = 2585
        txtCodPos.Tag = "strCodPos"
        txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtPais
        '
        txtPais.EditValue = ""
        txtPais.EnterMoveNextControl = True
        txtPais.Location = New System.Drawing.Point(387, 74)
        txtPais.Name = "txtPais"
        txtPais.Properties.AdvancedModeOptions.Label = "País:"
        txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtPais.Properties.Appearance.Options.UseFont = True
        txtPais.Properties.AutoHeight = False
        txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPais.Size = New System.Drawing.Size(118, 36)
        txtPais.TabIndex = 2588
        txtPais.Tag = "strPais"
        txtPais.ToolTipTitle = "País"
        '
        'slueBancoCobro
        '
        slueBancoCobro.EditValue = ""
        slueBancoCobro.EnterMoveNextControl = True
        slueBancoCobro.Location = New System.Drawing.Point(0, 111)
        slueBancoCobro.Name = "slueBancoCobro"
        slueBancoCobro.Properties.AccessibleName = "TEXTO"
        slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueBancoCobro.Properties.Appearance.Options.UseFont = True
        slueBancoCobro.Properties.AutoHeight = False
        slueBancoCobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueBancoCobro.Properties.NullText = ""
        slueBancoCobro.Properties.PopupView = slueBancoCobroView
        slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueBancoCobro.Size = New System.Drawing.Size(505, 36)
        slueBancoCobro.TabIndex = 2595
        slueBancoCobro.Tag = "strBancoPago"
        slueBancoCobro.ToolTipTitle = "Banco de Pago"
        '
        'slueBancoCobroView
        '
        slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueBancoCobroView.Name = "slueBancoCobroView"
        slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'txtInfoDomicilio
        '
        txtInfoDomicilio.EditValue = ""
        txtInfoDomicilio.Enabled = False
        txtInfoDomicilio.EnterMoveNextControl = True
        txtInfoDomicilio.Location = New System.Drawing.Point(0, 148)
        txtInfoDomicilio.Name = "txtInfoDomicilio"
        txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoDomicilio.Properties.AccessibleName = ""
        txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio Envío:"
        txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        txtInfoDomicilio.Properties.AutoHeight = False
        txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoDomicilio.Size = New System.Drawing.Size(474, 36)
        txtInfoDomicilio.TabIndex = 2618
        txtInfoDomicilio.Tag = ""
        txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtInfoBanco
        '
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New System.Drawing.Point(0, 185)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
        txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
        txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoBanco.Properties.Appearance.Options.UseFont = True
        txtInfoBanco.Properties.AutoHeight = False
        txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoBanco.Size = New System.Drawing.Size(474, 36)
        txtInfoBanco.TabIndex = 2620
        txtInfoBanco.Tag = ""
        '
        'slueIdBanco
        '
        slueIdBanco.EditValue = ""
        slueIdBanco.Location = New System.Drawing.Point(0, 185)
        slueIdBanco.Name = "slueIdBanco"
        slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueIdBanco.Properties.Appearance.Options.UseFont = True
        slueIdBanco.Properties.AutoHeight = False
        slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", 20, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueIdBanco.Properties.NullText = ""
        slueIdBanco.Properties.PopupView = slueViewIdBanco
        slueIdBanco.Size = New System.Drawing.Size(505, 36)
        slueIdBanco.TabIndex = 2619
        slueIdBanco.Tag = "numCdCtaBancaria"
        slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewIdBanco.Name = "slueViewIdBanco"
        slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'slueDomiEnvio
        '
        slueDomiEnvio.EditValue = ""
        slueDomiEnvio.Location = New System.Drawing.Point(0, 148)
        slueDomiEnvio.Name = "slueDomiEnvio"
        slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        slueDomiEnvio.Properties.AutoHeight = False
        slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueDomiEnvio.Properties.NullText = ""
        slueDomiEnvio.Properties.PopupView = slueViewDomicilio
        slueDomiEnvio.Properties.ShowClearButton = False
        slueDomiEnvio.Size = New System.Drawing.Size(505, 36)
        slueDomiEnvio.TabIndex = 2617
        slueDomiEnvio.Tag = "numCdDomiReco"
        slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewDomicilio.Name = "slueViewDomicilio"
        slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'HtmlContentControl1
        '
        HtmlContentControl1.Controls.Add(PanelClasifica)
        HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        HtmlContentControl1.Location = New System.Drawing.Point(537, 3)
        HtmlContentControl1.Name = "HtmlContentControl1"
        HtmlContentControl1.Size = New System.Drawing.Size(343, 371)
        HtmlContentControl1.TabIndex = 2638
        HtmlContentControl1.TabStop = False
        '
        'PanelClasifica
        '
        PanelClasifica.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelClasifica.Controls.Add(LabelControl3)
        PanelClasifica.Controls.Add(slueFormaPago)
        PanelClasifica.Controls.Add(slueTransportista)
        PanelClasifica.Controls.Add(slueRepresentante)
        PanelClasifica.Controls.Add(txtWeb)
        PanelClasifica.Location = New System.Drawing.Point(11, 27)
        PanelClasifica.Name = "PanelClasifica"
        PanelClasifica.Size = New System.Drawing.Size(321, 332)
        PanelClasifica.TabIndex = 2472
        '
        'LabelControl3
        '
        LabelControl3.AccessibleName = "COLORSKIN"
        LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Location = New System.Drawing.Point(0, 148)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(322, 184)
        LabelControl3.TabIndex = 2600
        '
        'slueFormaPago
        '
        slueFormaPago.EditValue = ""
        slueFormaPago.EnterMoveNextControl = True
        slueFormaPago.Location = New System.Drawing.Point(0, 0)
        slueFormaPago.Name = "slueFormaPago"
        slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueFormaPago.Properties.Appearance.Options.UseFont = True
        slueFormaPago.Properties.AutoHeight = False
        slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", 20, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject33, SerializableAppearanceObject34, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueFormaPago.Properties.NullText = ""
        slueFormaPago.Properties.PopupView = slueViewFormaPago
        slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueFormaPago.Size = New System.Drawing.Size(322, 36)
        slueFormaPago.TabIndex = 2593
        slueFormaPago.Tag = "numCdFormaPago"
        slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        '
        'slueViewFormaPago
        '
        slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewFormaPago.Name = "slueViewFormaPago"
        slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
        slueTransportista.EditValue = ""
        slueTransportista.EnterMoveNextControl = True
        slueTransportista.Location = New System.Drawing.Point(0, 37)
        slueTransportista.Name = "slueTransportista"
        slueTransportista.Properties.AdvancedModeOptions.Label = "Transporte:"
        slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueTransportista.Properties.Appearance.Options.UseFont = True
        slueTransportista.Properties.AutoHeight = False
        slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "Etiquetas", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
    End Sub
End Class
