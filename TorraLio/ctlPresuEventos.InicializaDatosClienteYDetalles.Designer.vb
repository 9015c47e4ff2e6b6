Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
        Dim EditorButtonImageOptions30 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject77 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject78 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject79 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject80 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions31 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject81 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject82 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject83 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject84 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions32 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject85 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject86 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject87 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject88 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions33 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject89 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject90 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject91 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject92 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions34 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject93 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject94 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject95 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject96 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions35 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject97 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject98 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject99 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject100 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions36 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject101 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject102 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject103 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject104 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject105 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject106 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject107 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject108 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtSolicitadoPor.ToolTipTitle = "Solicitado por"
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Location = New System.Drawing.Point(257, 0)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(193, 49)
        Me.slueRepresentante.TabIndex = 1840
        Me.slueRepresentante.Tag = ""
        Me.slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(257, 87)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(152, 36)
        Me.txtCif.TabIndex = 1832
        Me.txtCif.Tag = ""
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(0, 124)
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        Me.slueBancoCobro.TabIndex = 1845
        Me.slueBancoCobro.Tag = ""
        Me.slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'txtBenefMB
        '
        Me.txtBenefMB.EditValue = 0
        Me.txtBenefMB.EnterMoveNextControl = True
        Me.txtBenefMB.Location = New System.Drawing.Point(362, 50)
        Me.txtBenefMB.Name = "txtBenefMB"
        Me.txtBenefMB.Properties.AccessibleName = "Precio"
        Me.txtBenefMB.Properties.AdvancedModeOptions.Label = "Beneficio Margen Bruto:"
        Me.txtBenefMB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBenefMB.Properties.Appearance.Options.UseFont = True
        Me.txtBenefMB.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBenefMB.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBenefMB.Properties.AutoHeight = False
        Me.txtBenefMB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBenefMB.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBenefMB.Properties.NullText = "0"
        Me.txtBenefMB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBenefMB.Size = New System.Drawing.Size(146, 36)
        Me.txtBenefMB.TabIndex = 1856
        Me.txtBenefMB.Tag = ""
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.Location = New System.Drawing.Point(807, 0)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(38, 86)
        Me.slueTransportista.TabIndex = 1839
        Me.slueTransportista.Tag = ""
        Me.slueTransportista.ToolTipTitle = "Código Transportista Envío"
        '
        'chkAlquiler
        '
        Me.chkAlquiler.Enabled = False
        Me.chkAlquiler.Location = New System.Drawing.Point(1371, 7)
        Me.chkAlquiler.Name = "chkAlquiler"
        Me.chkAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAlquiler.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkAlquiler.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkAlquiler.Properties.AutoWidth = True
        Me.chkAlquiler.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAlquiler.Properties.Caption = "ALQUILER"
        Me.chkAlquiler.Properties.ReadOnly = True
        Me.chkAlquiler.Size = New System.Drawing.Size(77, 22)
        Me.chkAlquiler.TabIndex = 1786
        Me.chkAlquiler.Tag = "bolAlquiler"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(410, 87)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código Cliente:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(98, 36)
        Me.txtCodigo.TabIndex = 1831
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(0, 87)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        Me.txtInfoBanco.TabIndex = 1844
        Me.txtInfoBanco.Tag = ""
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.Enabled = False
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(0, 0)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(227, 49)
        Me.txtInfoDomicilio.TabIndex = 1861
        Me.txtInfoDomicilio.Tag = ""
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 20, True, True, False, EditorButtonImageOptions30, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject77, SerializableAppearanceObject78, SerializableAppearanceObject79, SerializableAppearanceObject80, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        Me.slueDomiEnvio.TabIndex = 1836
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(0, 87)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis, "", 20, True, True, False, EditorButtonImageOptions31, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject81, SerializableAppearanceObject82, SerializableAppearanceObject83, SerializableAppearanceObject84, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(256, 36)
        Me.slueIdBanco.TabIndex = 1837
        Me.slueIdBanco.Tag = ""
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'LabelControl9
        '
        Me.LabelControl9.AccessibleName = "COLORSKIN"
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(846, 111)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(518, 47)
        Me.LabelControl9.TabIndex = 2487
        '
        'txtNumFactuPresu
        '
        Me.txtNumFactuPresu.EditValue = ""
        Me.txtNumFactuPresu.Enabled = False
        Me.txtNumFactuPresu.EnterMoveNextControl = True
        Me.txtNumFactuPresu.Location = New System.Drawing.Point(874, 74)
        Me.txtNumFactuPresu.Name = "txtNumFactuPresu"
        Me.txtNumFactuPresu.Properties.AdvancedModeOptions.Label = "Nº Factura:"
        Me.txtNumFactuPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumFactuPresu.Properties.Appearance.Options.UseFont = True
        Me.txtNumFactuPresu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtNumFactuPresu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtNumFactuPresu.Properties.AutoHeight = False
        Me.txtNumFactuPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumFactuPresu.Properties.ReadOnly = True
        Me.txtNumFactuPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumFactuPresu.Properties.UseReadOnlyAppearance = False
        Me.txtNumFactuPresu.Size = New System.Drawing.Size(228, 36)
        Me.txtNumFactuPresu.TabIndex = 1782
        Me.txtNumFactuPresu.Tag = ""
        Me.txtNumFactuPresu.ToolTipTitle = "Nº de Factura"
        Me.txtNumFactuPresu.Visible = False
        '
        'LabelControl16
        '
        Me.LabelControl16.AccessibleName = "COLORSKIN"
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(846, 74)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(256, 36)
        Me.LabelControl16.TabIndex = 2492
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(1370, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(401, 158)
        Me.LabelControl7.TabIndex = 2486
        '
        'TabPaneMedio
        '
        Me.TabPaneMedio.Controls.Add(Me.TabDetalles)
        Me.TabPaneMedio.Controls.Add(Me.TabResumenIva)
        Me.TabPaneMedio.Controls.Add(Me.TabContrato)
        Me.TabPaneMedio.Controls.Add(Me.TabFacturacion)
        Me.TabPaneMedio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPaneMedio.Location = New System.Drawing.Point(0, 272)
        Me.TabPaneMedio.Name = "TabPaneMedio"
        Me.TabPaneMedio.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneMedio.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDetalles, Me.TabResumenIva, Me.TabContrato, Me.TabFacturacion})
        Me.TabPaneMedio.RegularSize = New System.Drawing.Size(1937, 478)
        Me.TabPaneMedio.SelectedPage = Me.TabDetalles
        Me.TabPaneMedio.Size = New System.Drawing.Size(1937, 478)
        Me.TabPaneMedio.TabIndex = 2530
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
        Me.TabDetalles.Size = New System.Drawing.Size(1937, 437)
        '
        'PanelBuscar
        '
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.SimpleButton1)
        Me.PanelBuscar.Controls.Add(Me.cmdMax)
        Me.PanelBuscar.Controls.Add(Me.cmdComprobarDispo)
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Controls.Add(Me.aceDetalles)
        Me.PanelBuscar.Controls.Add(Me.chkSeleccionLineas)
        Me.PanelBuscar.Controls.Add(Me.cmdMin)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1937, 25)
        Me.PanelBuscar.TabIndex = 1188
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SimpleButton1.Location = New System.Drawing.Point(1572, 0)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.SimpleButton1.Size = New System.Drawing.Size(27, 25)
        ToolTipTitleItem26.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipTitleItem26.Text = "Inteligencia Artificial"
        ToolTipItem26.Text = "Permite Corregir o Redactar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "las Descripciones de los Artículos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Incluidos en el Presupuesto."
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.SimpleButton1.SuperTip = SuperToolTip26
        Me.SimpleButton1.TabIndex = 2489
        '
        'cmdMax
        '
        Me.cmdMax.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMax.Appearance.Options.UseFont = True
        Me.cmdMax.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMax.ImageOptions.SvgImage = CType(resources.GetObject("cmdMax.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMax.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMax.Location = New System.Drawing.Point(203, 0)
        Me.cmdMax.Name = "cmdMax"
        Me.cmdMax.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMax.Size = New System.Drawing.Size(27, 24)
        Me.cmdMax.TabIndex = 2487
        Me.cmdMax.ToolTip = "Maximizar Rejilla"
        '
        'cmdComprobarDispo
        '
        Me.cmdComprobarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComprobarDispo.Appearance.Options.UseFont = True
        Me.cmdComprobarDispo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdComprobarDispo.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobarDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobarDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobarDispo.Location = New System.Drawing.Point(252, 0)
        Me.cmdComprobarDispo.Name = "cmdComprobarDispo"
        Me.cmdComprobarDispo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobarDispo.Size = New System.Drawing.Size(27, 24)
        ToolTipTitleItem27.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem27.Text = "Acción:"
        ToolTipItem27.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem27.Text = "Recalcula la Disponibilidad de <b>Todos </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "los Artículos del Presupuesto"
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.cmdComprobarDispo.SuperTip = SuperToolTip27
        Me.cmdComprobarDispo.TabIndex = 2486
        Me.cmdComprobarDispo.Visible = False
        '
        'scBuscarDetalles
        '
        Me.scBuscarDetalles.Client = Me.gridDetalles
        Me.scBuscarDetalles.Location = New System.Drawing.Point(0, 0)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        Me.scBuscarDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions32.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions32.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem28.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem28.Text = "Activar Filtros"
        ToolTipItem28.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip28.Items.Add(ToolTipItem28)
        EditorButtonImageOptions33.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions33.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions33.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem29.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem29.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem29.Text = "Exportar a Excel"
        ToolTipItem29.Text = "Exporta la Rejilla a Excel"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip29.Items.Add(ToolTipItem29)
        EditorButtonImageOptions34.ImageUri.Uri = "Save"
        EditorButtonImageOptions34.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions34.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem30.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem30.Text = "Guardar Rejilla"
        ToolTipItem30.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip30.Items.Add(ToolTipItem30)
        EditorButtonImageOptions35.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions35.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem31.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem31.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem31.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip31.Items.Add(ToolTipItem31)
        EditorButtonImageOptions36.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions36.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem32.Text = "Agrupar Celdas"
        ToolTipItem32.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem32.Text = "Combina las Celdas de igual Valor"
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip32.Items.Add(ToolTipItem32)
        EditorButtonImageOptions37.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions37.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem33.Text = "Quitar Filtros"
        ToolTipItem33.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem33.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.scBuscarDetalles.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions32, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject85, SerializableAppearanceObject86, SerializableAppearanceObject87, SerializableAppearanceObject88, "", Nothing, SuperToolTip28, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions33, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject89, SerializableAppearanceObject90, SerializableAppearanceObject91, SerializableAppearanceObject92, "", Nothing, SuperToolTip29, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions34, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject93, SerializableAppearanceObject94, SerializableAppearanceObject95, SerializableAppearanceObject96, "", Nothing, SuperToolTip30, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions35, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject97, SerializableAppearanceObject98, SerializableAppearanceObject99, SerializableAppearanceObject100, "", Nothing, SuperToolTip31, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions36, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject101, SerializableAppearanceObject102, SerializableAppearanceObject103, SerializableAppearanceObject104, "", Nothing, SuperToolTip32, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject105, SerializableAppearanceObject106, SerializableAppearanceObject107, SerializableAppearanceObject108, "", Nothing, SuperToolTip33, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscarDetalles.Properties.Client = Me.gridDetalles
        Me.scBuscarDetalles.Properties.FindDelay = 100
        Me.scBuscarDetalles.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarDetalles.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarDetalles.Properties.ShowSearchButton = False
        Me.scBuscarDetalles.Size = New System.Drawing.Size(182, 24)
        Me.scBuscarDetalles.TabIndex = 2485
        '
        'aceDetalles
        '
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
        '
        'cmdCancelOrganizarLin
        '
        Me.cmdCancelOrganizarLin.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdCancelOrganizarLin.Caption = "Desactivar Organizar Líneas"
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelOrganizarLin.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelOrganizarLin.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelOrganizarLin.Name = "cmdCancelOrganizarLin"
        Me.cmdCancelOrganizarLin.Visible = False
        '
        'cmdOrganizarlineas
        '
        Me.cmdOrganizarlineas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdOrganizarlineas.Caption = "Organizar Líneas"
        Me.cmdOrganizarlineas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOrganizarlineas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOrganizarlineas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOrganizarlineas.Name = "cmdOrganizarlineas"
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
        'cmdDescuentos
        '
        Me.cmdDescuentos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdDescuentos.Caption = "Aplicar Descuentos"
        Me.cmdDescuentos.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescuentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescuentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDescuentos.Name = "cmdDescuentos"
        '
        'acePreciosEspeciales
        '
        Me.acePreciosEspeciales.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.acePreciosEspeciales.Caption = "Precios Especiales"
        Me.acePreciosEspeciales.ImageOptions.SvgImage = CType(resources.GetObject("acePreciosEspeciales.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.acePreciosEspeciales.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.acePreciosEspeciales.Name = "acePreciosEspeciales"
        '
        'chkSeleccionLineas
        '
        Me.chkSeleccionLineas.Location = New System.Drawing.Point(1605, 0)
        Me.chkSeleccionLineas.Name = "chkSeleccionLineas"
        Me.chkSeleccionLineas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkSeleccionLineas.Properties.Appearance.Options.UseFont = True
        Me.chkSeleccionLineas.Properties.Appearance.Options.UseTextOptions = True
    End Sub

End Class
