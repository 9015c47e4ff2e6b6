Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesProve))
        memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        memObservaciones.Properties.Appearance.Options.UseFont = True
        memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memObservaciones.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Size = New System.Drawing.Size(455, 50)
        memObservaciones.TabIndex = 1131
        memObservaciones.Tag = ""
        memObservaciones.ToolTipTitle = "Evento"
        LabelControl13.AccessibleName = "COLORSKIN"
        LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl13.Location = New System.Drawing.Point(357, 51)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(98, 36)
        LabelControl13.TabIndex = 2489
        '
        'chkImpreso
        '
        chkImpreso.Enabled = False
        chkImpreso.Location = New System.Drawing.Point(814, 0)
        chkImpreso.Name = "chkImpreso"
        chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkImpreso.Properties.Appearance.Options.UseFont = True
        chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkImpreso.Properties.AutoHeight = False
        chkImpreso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkImpreso.Properties.Caption = "Documento Impreso"
        chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkImpreso.Properties.ReadOnly = True
        chkImpreso.Size = New System.Drawing.Size(135, 29)
        chkImpreso.TabIndex = 1139
        chkImpreso.Tag = ""
        chkImpreso.ToolTipTitle = "Documento Impreso"
        chkImpreso.Visible = False
        '
        'chkEnviado
        '
        chkEnviado.Enabled = False
        chkEnviado.Location = New System.Drawing.Point(814, 35)
        chkEnviado.Name = "chkEnviado"
        chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkEnviado.Properties.Appearance.Options.UseFont = True
        chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkEnviado.Properties.AutoHeight = False
        chkEnviado.Properties.Caption = "Enviado por Email"
        chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkEnviado.Properties.ReadOnly = True
        chkEnviado.Size = New System.Drawing.Size(135, 29)
        chkEnviado.TabIndex = 1397
        chkEnviado.Tag = ""
        chkEnviado.ToolTipTitle = "Enviado por Email"
        chkEnviado.Visible = False
        '
        'LabelControl14
        '
        LabelControl14.AccessibleName = "COLORSKIN"
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New System.Drawing.Point(809, 0)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(145, 160)
        LabelControl14.TabIndex = 2490
        '
        'ddOpciones
        '
        ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        ddOpciones.Appearance.Options.UseFont = True
        ddOpciones.DropDownControl = PopupMenu1
        ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ddOpciones.Location = New System.Drawing.Point(1588, 3)
        ddOpciones.Name = "ddOpciones"
        ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        ddOpciones.Size = New System.Drawing.Size(132, 36)
        ddOpciones.TabIndex = 2481
        ddOpciones.Text = "Opciones"
        '
        'LabelControl3
        '
        LabelControl3.AccessibleName = "COLORSKIN"
        LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl3.Location = New System.Drawing.Point(1312, 0)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(412, 160)
        LabelControl3.TabIndex = 2485
        '
        'TabDatos
        '
        TabDatos.Caption = "Datos"
        TabDatos.Controls.Add(PanelDoc)
        TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabDatos.Name = "TabDatos"
        TabDatos.Size = New System.Drawing.Size(1746, 183)
        '
        'PanelDoc
        '
        PanelDoc.AccessibleName = ""
        PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDoc.Controls.Add(HtmlContentControl1)
        PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        PanelDoc.Location = New System.Drawing.Point(0, 0)
        PanelDoc.Name = "PanelDoc"
        PanelDoc.Size = New System.Drawing.Size(1746, 183)
        PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        HtmlContentControl1.Controls.Add(PanelDatos)
        HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelDatos"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        HtmlContentControl1.Name = "HtmlContentControl1"
        HtmlContentControl1.Size = New System.Drawing.Size(1746, 183)
        HtmlContentControl1.TabIndex = 2589
        HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        PanelDatos.AccessibleName = "TRANSPARENTE"
        PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDatos.Controls.Add(txtInfoBanco)
        PanelDatos.Controls.Add(slueFormaPago)
        PanelDatos.Controls.Add(txtSuDocumento)
        PanelDatos.Controls.Add(txtRecogida)
        PanelDatos.Controls.Add(txtRealizadoPor)
        PanelDatos.Controls.Add(slueTransportistaRec)
        PanelDatos.Controls.Add(txtNumeroAux)
        PanelDatos.Controls.Add(txtEnvio)
        PanelDatos.Controls.Add(txtHora)
        PanelDatos.Controls.Add(txtCif)
        PanelDatos.Controls.Add(slueBancoCobro)
        PanelDatos.Controls.Add(slueTransportista)
        PanelDatos.Controls.Add(chkAlquiler)
        PanelDatos.Controls.Add(txtCodigo)
        PanelDatos.Controls.Add(txtInfoDomicilio)
        PanelDatos.Controls.Add(slueDomiEnvio)
        PanelDatos.Controls.Add(slueIdBanco)
        PanelDatos.Controls.Add(LabelControl7)
        PanelDatos.Location = New System.Drawing.Point(11, 11)
        PanelDatos.Name = "PanelDatos"
        PanelDatos.Size = New System.Drawing.Size(1724, 158)
        PanelDatos.TabIndex = 2472
        '
        'txtInfoBanco
        '
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New System.Drawing.Point(0, 87)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
        txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
        txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoBanco.Properties.Appearance.Options.UseFont = True
        txtInfoBanco.Properties.AutoHeight = False
        txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        txtInfoBanco.TabIndex = 1844
        txtInfoBanco.Tag = ""
        '
        'slueFormaPago
        '
        slueFormaPago.EditValue = ""
        slueFormaPago.Location = New System.Drawing.Point(0, 50)
        slueFormaPago.Name = "slueFormaPago"
        slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueFormaPago.Properties.Appearance.Options.UseFont = True
        slueFormaPago.Properties.AutoHeight = False
        slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueFormaPago.Properties.NullText = ""
        slueFormaPago.Properties.PopupView = slueViewFormaPago
        slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueFormaPago.Properties.UseReadOnlyAppearance = False
        slueFormaPago.Size = New System.Drawing.Size(256, 36)
        slueFormaPago.TabIndex = 1838
        slueFormaPago.Tag = ""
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
        'txtSuDocumento
        '
        txtSuDocumento.EditValue = ""
        txtSuDocumento.EnterMoveNextControl = True
        txtSuDocumento.Location = New System.Drawing.Point(257, 0)
        txtSuDocumento.Name = "txtSuDocumento"
        txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        txtSuDocumento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtSuDocumento.Properties.Appearance.Options.UseFont = True
        txtSuDocumento.Properties.AutoHeight = False
        txtSuDocumento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSuDocumento.Properties.UseReadOnlyAppearance = False
        txtSuDocumento.Size = New System.Drawing.Size(251, 36)
        txtSuDocumento.TabIndex = 1833
        txtSuDocumento.Tag = ""
        txtSuDocumento.ToolTipTitle = "Su Nº de Documento"
        '
        'txtRecogida
        '
        txtRecogida.EditValue = ""
        txtRecogida.Location = New System.Drawing.Point(509, 87)
        txtRecogida.Name = "txtRecogida"
        txtRecogida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Properties.AdvancedModeOptions.Label = "Dirección de Recogida:"
        txtRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtRecogida.Properties.Appearance.Options.UseFont = True
        txtRecogida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtRecogida.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        txtRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRecogida.Size = New System.Drawing.Size(308, 73)
        txtRecogida.TabIndex = 1858
        txtRecogida.Tag = ""
        txtRecogida.ToolTipTitle = "Recogida"
        '
        'txtRealizadoPor
        '
        txtRealizadoPor.EditValue = ""
        txtRealizadoPor.Enabled = False
        txtRealizadoPor.EnterMoveNextControl = True
        txtRealizadoPor.Location = New System.Drawing.Point(257, 111)
        txtRealizadoPor.Name = "txtRealizadoPor"
        txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        txtRealizadoPor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        txtRealizadoPor.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtRealizadoPor.Properties.AutoHeight = False
        txtRealizadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRealizadoPor.Size = New System.Drawing.Size(202, 47)
        txtRealizadoPor.TabIndex = 1848
        txtRealizadoPor.Tag = ""
        txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'slueTransportistaRec
        '
        slueTransportistaRec.EditValue = ""
        slueTransportistaRec.Location = New System.Drawing.Point(807, 87)
        slueTransportistaRec.Name = "slueTransportistaRec"
        slueTransportistaRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueTransportistaRec.Properties.Appearance.Options.UseFont = True
        slueTransportistaRec.Properties.AutoHeight = False
        slueTransportistaRec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueTransportistaRec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueTransportistaRec.Properties.NullText = ""
        slueTransportistaRec.Properties.PopupView = slueViewTransportistaRec
        slueTransportistaRec.Size = New System.Drawing.Size(38, 73)
        slueTransportistaRec.TabIndex = 1849
        slueTransportistaRec.Tag = ""
        slueTransportistaRec.ToolTipTitle = "Código Transportista Recogida"
        '
        'slueViewTransportistaRec
        '
        slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewTransportistaRec.Name = "slueViewTransportistaRec"
        slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
        '
        'txtNumeroAux
        '
        txtNumeroAux.EditValue = ""
        txtNumeroAux.EnterMoveNextControl = True
        txtNumeroAux.Location = New System.Drawing.Point(257, 74)
        txtNumeroAux.Name = "txtNumeroAux"
        txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNumeroAux.Properties.Appearance.Options.UseFont = True
        txtNumeroAux.Properties.AutoHeight = False
        txtNumeroAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumeroAux.Properties.UseReadOnlyAppearance = False
        txtNumeroAux.Size = New System.Drawing.Size(251, 36)
        txtNumeroAux.TabIndex = 1834
        txtNumeroAux.Tag = ""
        txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'txtEnvio
        '
        txtEnvio.EditValue = ""
        txtEnvio.Location = New System.Drawing.Point(509, 0)
        txtEnvio.Name = "txtEnvio"
        txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección de Entrega:"
        txtEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtEnvio.Properties.Appearance.Options.UseFont = True
        txtEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEnvio.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        txtEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEnvio.Size = New System.Drawing.Size(308, 86)
        txtEnvio.TabIndex = 1859
        txtEnvio.Tag = ""
        txtEnvio.ToolTipTitle = "Envío"
        '
        'txtHora
        '
        txtHora.EditValue = ""
        txtHora.Enabled = False
        txtHora.EnterMoveNextControl = True
        txtHora.Location = New System.Drawing.Point(460, 111)
        txtHora.Name = "txtHora"
        txtHora.Properties.AdvancedModeOptions.Label = "Hora:"
        txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtHora.Properties.Appearance.Options.UseFont = True
        txtHora.Properties.Appearance.Options.UseTextOptions = True
        txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        txtHora.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtHora.Properties.AutoHeight = False
        txtHora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtHora.Properties.EditFormat.FormatString = "d"
        txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        txtHora.Properties.MaskSettings.Set("mask", "t")
        txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtHora.Size = New System.Drawing.Size(48, 47)
        txtHora.TabIndex = 1841
        txtHora.Tag = ""
        txtHora.ToolTipTitle = "Hora Realizado"
        '
        'txtCif
        '
        txtCif.EditValue = ""
        txtCif.Enabled = False
        txtCif.EnterMoveNextControl = True
        txtCif.Location = New System.Drawing.Point(257, 37)
        txtCif.Name = "txtCif"
        txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCif.Properties.Appearance.Options.UseFont = True
        txtCif.Properties.AutoHeight = False
        txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCif.Size = New System.Drawing.Size(134, 36)
        txtCif.TabIndex = 1832
        txtCif.Tag = ""
        txtCif.ToolTipTitle = "C.I.F."
        '
        'slueBancoCobro
        '
        slueBancoCobro.EditValue = ""
        slueBancoCobro.EnterMoveNextControl = True
        slueBancoCobro.Location = New System.Drawing.Point(0, 124)
        slueBancoCobro.Name = "slueBancoCobro"
        slueBancoCobro.Properties.AccessibleName = "TEXTO"
        slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueBancoCobro.Properties.Appearance.Options.UseFont = True
        slueBancoCobro.Properties.AutoHeight = False
        slueBancoCobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueBancoCobro.Properties.NullText = ""
        slueBancoCobro.Properties.PopupView = slueBancoCobroView
        slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        slueBancoCobro.TabIndex = 1845
        slueBancoCobro.Tag = ""
        slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'slueBancoCobroView
        '
        slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueBancoCobroView.Name = "slueBancoCobroView"
        slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
        slueTransportista.EditValue = ""
        slueTransportista.Location = New System.Drawing.Point(807, 0)
        slueTransportista.Name = "slueTransportista"
        slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueTransportista.Properties.Appearance.Options.UseFont = True
        slueTransportista.Properties.AutoHeight = False
        slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueTransportista.Properties.NullText = ""
        slueTransportista.Properties.PopupView = slueViewTransportista
        slueTransportista.Size = New System.Drawing.Size(38, 86)
        slueTransportista.TabIndex = 1839
        slueTransportista.Tag = ""
        slueTransportista.ToolTipTitle = "Código Transportista Envío"
        '
        'slueViewTransportista
        '
        slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewTransportista.Name = "slueViewTransportista"
        slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'chkAlquiler
        '
        chkAlquiler.Enabled = False
        chkAlquiler.Location = New System.Drawing.Point(851, 7)
        chkAlquiler.Name = "chkAlquiler"
        chkAlquiler.Properties.Appearance.Options.UseFont = True
        chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
        chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkAlquiler.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        chkAlquiler.Properties.AppearanceDisabled.Options.UseForeColor = True
        chkAlquiler.Properties.AutoWidth = True
        chkAlquiler.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkAlquiler.Properties.Caption = "ALQUILER"
        chkAlquiler.Properties.ReadOnly = True
        chkAlquiler.Size = New System.Drawing.Size(77, 22)
        chkAlquiler.TabIndex = 1786
        chkAlquiler.Tag = "bolAlquiler"
        '
        'txtCodigo
        '
        txtCodigo.EditValue = ""
        txtCodigo.Enabled = False
        txtCodigo.EnterMoveNextControl = True
        txtCodigo.Location = New System.Drawing.Point(392, 37)
        txtCodigo.Name = "txtCodigo"
        txtCodigo.Properties.AccessibleName = "Entero"
        txtCodigo.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigo.Properties.Appearance.Options.UseFont = True
        txtCodigo.Properties.AutoHeight = False
        txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodigo.Size = New System.Drawing.Size(116, 36)
        txtCodigo.TabIndex = 1831
        txtCodigo.Tag = "numCdProvedor"
        txtCodigo.ToolTipTitle = "Código"
        '
        'txtInfoDomicilio
        '
        txtInfoDomicilio.EditValue = ""
        txtInfoDomicilio.Enabled = False
        txtInfoDomicilio.EnterMoveNextControl = True
        txtInfoDomicilio.Location = New System.Drawing.Point(0, 0)
        txtInfoDomicilio.Name = "txtInfoDomicilio"
        txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoDomicilio.Properties.AccessibleName = ""
        txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        txtInfoDomicilio.Properties.AutoHeight = False
        txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoDomicilio.Size = New System.Drawing.Size(227, 49)
        txtInfoDomicilio.TabIndex = 1861
        txtInfoDomicilio.Tag = ""
        txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'slueDomiEnvio
        '
        slueDomiEnvio.EditValue = ""
        slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        slueDomiEnvio.Name = "slueDomiEnvio"
        slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        slueDomiEnvio.Properties.AutoHeight = False
        slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueDomiEnvio.Properties.NullText = ""
        slueDomiEnvio.Properties.PopupView = slueViewDomicilio
        slueDomiEnvio.Properties.ShowClearButton = False
        slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        slueDomiEnvio.TabIndex = 1836
        slueDomiEnvio.Tag = ""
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
        'slueIdBanco
        '
        slueIdBanco.EditValue = ""
        slueIdBanco.Location = New System.Drawing.Point(0, 87)
        slueIdBanco.Name = "slueIdBanco"
        slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueIdBanco.Properties.Appearance.Options.UseFont = True
        slueIdBanco.Properties.AutoHeight = False
        slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueIdBanco.Properties.NullText = ""
        slueIdBanco.Properties.PopupView = slueViewIdBanco
        slueIdBanco.Size = New System.Drawing.Size(256, 36)
        slueIdBanco.TabIndex = 1837
        slueIdBanco.Tag = ""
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
        'LabelControl7
        '
        LabelControl7.AccessibleName = "COLORSKIN"
        LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Appearance.Options.UseForeColor = True
        LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl7.Location = New System.Drawing.Point(846, 0)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(950, 158)
        LabelControl7.TabIndex = 2486
        '
        'TabArticulos
        '
        TabArticulos.Caption = "Añadir Artículos"
        TabArticulos.Controls.Add(PanelControl4)
        TabArticulos.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabArticulos.Name = "TabArticulos"
        TabArticulos.Size = New System.Drawing.Size(1746, 183)
        '
        'PanelControl4
        '
        PanelControl4.AccessibleName = ""
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(HtmlContentControl2)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl4.Location = New System.Drawing.Point(0, 0)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(1746, 183)
        PanelControl4.TabIndex = 1731
        '
        'HtmlContentControl2
        '
        HtmlContentControl2.Controls.Add(PanelAltaRef)
        HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelAltaRef"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        HtmlContentControl2.Name = "HtmlContentControl2"
        HtmlContentControl2.Size = New System.Drawing.Size(1746, 183)
        HtmlContentControl2.TabIndex = 2590
        HtmlContentControl2.TabStop = False
        '
        'PanelAltaRef
        '
        PanelAltaRef.AccessibleName = "TRANSPARENTE"
        PanelAltaRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelAltaRef.Controls.Add(TabPaneInfo)
        PanelAltaRef.Controls.Add(picImage)
        PanelAltaRef.Controls.Add(PanelControl8)
        PanelAltaRef.Controls.Add(tnpAñadir)
        PanelAltaRef.Controls.Add(GrupoDiasAlq)
        PanelAltaRef.Controls.Add(PanelGrupos)
        PanelAltaRef.Controls.Add(lblInfoDtos)
        PanelAltaRef.Controls.Add(LabelControl10)
        PanelAltaRef.Location = New System.Drawing.Point(11, 11)
        PanelAltaRef.Name = "PanelAltaRef"
        PanelAltaRef.Size = New System.Drawing.Size(1724, 158)
        PanelAltaRef.TabIndex = 2472
        '
        'TabPaneInfo
        '
        TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TabPaneInfo.Appearance.Options.UseBorderColor = True
        TabPaneInfo.Controls.Add(TabDispo)
        TabPaneInfo.Controls.Add(TabPrecios)
        TabPaneInfo.Location = New System.Drawing.Point(1298, 0)
        TabPaneInfo.Name = "TabPaneInfo"
        TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageOnly
        TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabDispo, TabPrecios})
        TabPaneInfo.RegularSize = New System.Drawing.Size(452, 158)
        TabPaneInfo.SelectedPage = TabDispo
        TabPaneInfo.Size = New System.Drawing.Size(452, 158)
        TabPaneInfo.TabIndex = 2522
        TabPaneInfo.Text = "TabPane2"
        '
        'TabDispo
        '
        TabDispo.Caption = "Disponibilidad"
        TabDispo.Controls.Add(CtlDisponibilidad1)
        TabDispo.Controls.Add(lblStock)
        TabDispo.Controls.Add(lblInfoNoControlDisp)
        TabDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabDispo.Name = "TabDispo"
        TabDispo.Size = New System.Drawing.Size(452, 117)
        '
        'CtlDisponibilidad1
        '
        CtlDisponibilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlDisponibilidad1.Location = New System.Drawing.Point(0, 15)
        CtlDisponibilidad1.Name = "CtlDisponibilidad1"
        CtlDisponibilidad1.Size = New System.Drawing.Size(452, 102)
        CtlDisponibilidad1.TabIndex = 1601
    End Sub

End Class
