Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        chkDia.Dock = DockStyle.Fill
        chkDia.EnterMoveNextControl = True
        chkDia.Location = New Point(0, 0)
        chkDia.Name = "chkDia"
        chkDia.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        chkDia.Properties.Appearance.Options.UseFont = True
        chkDia.Properties.AutoHeight = False
        chkDia.Properties.Caption = "Evento de Día"
        chkDia.Size = New Size(359, 31)
        chkDia.TabIndex = 2447
        chkDia.Tag = ""
        HtmlContentControl2.Controls.Add(PanelCliente)
        HtmlContentControl2.Cursor = Cursors.Default
        HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        HtmlContentControl2.HtmlTemplate.Template = resources.GetString("HtmlContentControl2.HtmlTemplate.Template")
        HtmlContentControl2.Location = New Point(3, 245)
        HtmlContentControl2.Name = "HtmlContentControl2"
        HtmlContentControl2.Size = New Size(381, 462)
        HtmlContentControl2.TabIndex = 2491
        PanelCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelCliente.Controls.Add(txtImportePropuesto)
        PanelCliente.Controls.Add(cmdHojaRuta)
        PanelCliente.Controls.Add(cboAcciones)
        PanelCliente.Controls.Add(RadioGroup1)
        PanelCliente.Controls.Add(LabelControl15)
        PanelCliente.Controls.Add(LabelControl14)
        PanelCliente.Controls.Add(slueCliente)
        PanelCliente.Controls.Add(slueUsuario)
        PanelCliente.Controls.Add(lblInfoTipoIvaDistinto)
        PanelCliente.Controls.Add(dtFechaProxAviso)
        PanelCliente.Controls.Add(txtEmail)
        PanelCliente.Controls.Add(cmdWhasap1)
        PanelCliente.Controls.Add(dtFecAviso)
        PanelCliente.Controls.Add(cmdWhasap2)
        PanelCliente.Controls.Add(dtFechaUltAviso)
        PanelCliente.Controls.Add(LabelControl9)
        PanelCliente.Controls.Add(txtSolicitadoPor)
        PanelCliente.Controls.Add(txtTelfono1)
        PanelCliente.Controls.Add(txtTelfono2)
        PanelCliente.Controls.Add(LabelControl7)
        PanelCliente.Controls.Add(TextEdit1)
        PanelCliente.Location = New Point(11, 31)
        PanelCliente.Name = "PanelCliente"
        PanelCliente.Size = New Size(359, 420)
        PanelCliente.TabIndex = 2508
        txtImportePropuesto.EditValue = 0
        txtImportePropuesto.EnterMoveNextControl = True
        txtImportePropuesto.Location = New Point(206, 366)
        txtImportePropuesto.Name = "txtImportePropuesto"
        txtImportePropuesto.Properties.AccessibleName = "Precio"
        txtImportePropuesto.Properties.AdvancedModeOptions.Label = "Importe Propuesto:"
        txtImportePropuesto.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        txtImportePropuesto.Properties.Appearance.Options.UseFont = True
        txtImportePropuesto.Properties.Appearance.Options.UseTextOptions = True
        txtImportePropuesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImportePropuesto.Properties.AutoHeight = False
        txtImportePropuesto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImportePropuesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtImportePropuesto.Properties.NullText = "0"
        txtImportePropuesto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImportePropuesto.Size = New Size(129, 36)
        txtImportePropuesto.TabIndex = 2496
        txtImportePropuesto.Tag = ""
        cmdHojaRuta.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdHojaRuta.Appearance.Options.UseFont = True
        cmdHojaRuta.Appearance.Options.UseTextOptions = True
        cmdHojaRuta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdHojaRuta.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdHojaRuta.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdHojaRuta.AppearanceHovered.Options.UseFont = True
        cmdHojaRuta.AppearancePressed.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdHojaRuta.AppearancePressed.Options.UseFont = True
        cmdHojaRuta.ImageOptions.SvgImage = CType(resources.GetObject("cmdHojaRuta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdHojaRuta.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdHojaRuta.Location = New Point(119, 307)
        cmdHojaRuta.Name = "cmdHojaRuta"
        cmdHojaRuta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdHojaRuta.Size = New Size(216, 27)
        cmdHojaRuta.TabIndex = 2495
        cmdHojaRuta.Text = " Antigua Hojas de Ruta (Obsoleto)"
        cmdHojaRuta.Visible = False
        cboAcciones.EditValue = ""
        cboAcciones.EnterMoveNextControl = True
        cboAcciones.Location = New Point(-3, 359)
        cboAcciones.Name = "cboAcciones"
        cboAcciones.Properties.AdvancedModeOptions.Label = "Opciones:"
        cboAcciones.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cboAcciones.Properties.Appearance.Options.UseFont = True
        cboAcciones.Properties.AutoHeight = False
        cboAcciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboAcciones.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboAcciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        cboAcciones.Size = New Size(158, 43)
        cboAcciones.TabIndex = 26
        cboAcciones.Tag = ""
        RadioGroup1.Location = New Point(206, 241)
        RadioGroup1.Name = "RadioGroup1"
        RadioGroup1.Properties.Appearance.BackColor = Color.Transparent
        RadioGroup1.Properties.Appearance.BorderColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        RadioGroup1.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        RadioGroup1.Properties.Appearance.Options.UseBorderColor = True
        RadioGroup1.Properties.Appearance.Options.UseFont = True
        RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        RadioGroup1.Properties.Columns = 1
        RadioGroup1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "7"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "15"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "30")})
        RadioGroup1.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        RadioGroup1.Properties.ItemVertAlignment = DevExpress.XtraEditors.RadioItemVertAlignment.Top
        RadioGroup1.Size = New Size(153, 36)
        RadioGroup1.TabIndex = 2493
        LabelControl15.AccessibleName = "COLORSKIN"
        LabelControl15.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Appearance.Options.UseForeColor = True
        LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl15.Location = New Point(83, 302)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New Size(276, 36)
        LabelControl15.TabIndex = 2492
        LabelControl14.AccessibleName = "COLORSKIN"
        LabelControl14.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl14.Location = New Point(0, 278)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New Size(359, 23)
        LabelControl14.TabIndex = 2491
        LabelControl14.Text = "MOSTRAR AVISO:"
        slueCliente.EditValue = " "
        slueCliente.Location = New Point(0, 0)
        slueCliente.Name = "slueCliente"
        slueCliente.Properties.AdvancedModeOptions.Label = "Nombre del Cliente:"
        slueCliente.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueCliente.Properties.Appearance.Options.UseFont = True
        slueCliente.Properties.AutoHeight = False
        slueCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(8, DevExpress.XtraEditors.Controls.ButtonPredefines), "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(CType(8, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueCliente.Properties.NullText = ""
        slueCliente.Properties.PopupView = slueViewNombre
        slueCliente.Properties.ShowClearButton = False
        slueCliente.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueCliente.Size = New Size(359, 42)
        slueCliente.TabIndex = 5
        slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewNombre.Name = "slueViewNombre"
        slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewNombre.OptionsView.ShowGroupPanel = False
        slueUsuario.EditValue = " "
        slueUsuario.Location = New Point(0, 172)
        slueUsuario.Name = "slueUsuario"
        slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        slueUsuario.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueUsuario.Properties.Appearance.Options.UseFont = True
        slueUsuario.Properties.AutoHeight = False
        slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueUsuario.Properties.NullText = ""
        slueUsuario.Properties.PopupView = slueUsuarioView
        slueUsuario.Properties.ShowClearButton = False
        slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueUsuario.Size = New Size(359, 42)
        slueUsuario.TabIndex = 7
        slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueUsuarioView.Name = "slueUsuarioView"
        slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueUsuarioView.OptionsView.ShowGroupPanel = False
        lblInfoTipoIvaDistinto.Appearance.BackColor = Color.Red
        lblInfoTipoIvaDistinto.Appearance.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        lblInfoTipoIvaDistinto.Appearance.ForeColor = Color.White
        lblInfoTipoIvaDistinto.Appearance.Options.UseBackColor = True
        lblInfoTipoIvaDistinto.Appearance.Options.UseFont = True
        lblInfoTipoIvaDistinto.Appearance.Options.UseForeColor = True
        lblInfoTipoIvaDistinto.Appearance.Options.UseTextOptions = True
        lblInfoTipoIvaDistinto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblInfoTipoIvaDistinto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        lblInfoTipoIvaDistinto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblInfoTipoIvaDistinto.ImageOptions.Alignment = ContentAlignment.MiddleLeft
        lblInfoTipoIvaDistinto.Location = New Point(154, 360)
        lblInfoTipoIvaDistinto.Name = "lblInfoTipoIvaDistinto"
        lblInfoTipoIvaDistinto.Size = New Size(181, 42)
        lblInfoTipoIvaDistinto.TabIndex = 1625
        lblInfoTipoIvaDistinto.Text = "CLIENTE CON TIPO DE IVA DISTINTO"
        lblInfoTipoIvaDistinto.Visible = False
        dtFechaProxAviso.EditValue = ""
        dtFechaProxAviso.EnterMoveNextControl = True
        dtFechaProxAviso.Location = New Point(83, 241)
        dtFechaProxAviso.Name = "dtFechaProxAviso"
        dtFechaProxAviso.Properties.AdvancedModeOptions.Label = "Próxima:"
        dtFechaProxAviso.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtFechaProxAviso.Properties.Appearance.Options.UseFont = True
        dtFechaProxAviso.Properties.AutoHeight = False
        dtFechaProxAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaProxAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaProxAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaProxAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        dtFechaProxAviso.Properties.DisplayFormat.FormatString = ""
        dtFechaProxAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaProxAviso.Properties.EditFormat.FormatString = ""
        dtFechaProxAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaProxAviso.Properties.MaskSettings.Set("mask", "")
        dtFechaProxAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaProxAviso.Properties.UseReadOnlyAppearance = False
        dtFechaProxAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        dtFechaProxAviso.Size = New Size(82, 36)
        dtFechaProxAviso.TabIndex = 1808
        dtFechaProxAviso.Tag = ""
        txtEmail.EnterMoveNextControl = True
        txtEmail.Location = New Point(0, 86)
        txtEmail.Name = "txtEmail"
        txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        txtEmail.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtEmail.Properties.Appearance.Options.UseFont = True
        txtEmail.Properties.AutoHeight = False
        txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEmail.Size = New Size(359, 42)
        txtEmail.TabIndex = 12
        cmdWhasap1.Appearance.BackColor = Color.Transparent
        cmdWhasap1.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdWhasap1.Appearance.Options.UseBackColor = True
        cmdWhasap1.Appearance.Options.UseFont = True
        cmdWhasap1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        cmdWhasap1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdWhasap1.ImageOptions.SvgImage = CType(resources.GetObject("cmdWhasap1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdWhasap1.ImageOptions.SvgImageSize = New Size(12, 12)
        cmdWhasap1.Location = New Point(154, 134)
        cmdWhasap1.Name = "cmdWhasap1"
        cmdWhasap1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdWhasap1.Size = New Size(20, 20)
        cmdWhasap1.TabIndex = 1626
        cmdWhasap1.ToolTip = "Enviar WhatsApp"
        cmdWhasap1.Visible = False
        dtFecAviso.EditValue = ""
        dtFecAviso.EnterMoveNextControl = True
        dtFecAviso.Location = New Point(0, 302)
        dtFecAviso.Name = "dtFecAviso"
        dtFecAviso.Properties.AdvancedModeOptions.Label = "Avisar:"
        dtFecAviso.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtFecAviso.Properties.Appearance.Options.UseFont = True
        dtFecAviso.Properties.AutoHeight = False
        dtFecAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFecAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecAviso.Properties.DisplayFormat.FormatString = ""
        dtFecAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFecAviso.Properties.EditFormat.FormatString = ""
        dtFecAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFecAviso.Properties.MaskSettings.Set("mask", "dd/MMM/yy")
        dtFecAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFecAviso.Properties.UseReadOnlyAppearance = False
        dtFecAviso.Size = New Size(82, 36)
        dtFecAviso.TabIndex = 2452
        dtFecAviso.Tag = "fecFecha"
        dtFecAviso.ToolTipTitle = "Fecha Documento"
        cmdWhasap2.Appearance.BackColor = Color.Transparent
        cmdWhasap2.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cmdWhasap2.Appearance.Options.UseBackColor = True
        cmdWhasap2.Appearance.Options.UseFont = True
        cmdWhasap2.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdWhasap2.ImageOptions.SvgImage = CType(resources.GetObject("cmdWhasap2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdWhasap2.ImageOptions.SvgImageSize = New Size(12, 12)
        cmdWhasap2.Location = New Point(336, 134)
        cmdWhasap2.Name = "cmdWhasap2"
        cmdWhasap2.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdWhasap2.Size = New Size(20, 20)
        cmdWhasap2.TabIndex = 1627
        cmdWhasap2.ToolTip = "Enviar WhatsApp"
        cmdWhasap2.Visible = False
        dtFechaUltAviso.EditValue = ""
        dtFechaUltAviso.Enabled = False
        dtFechaUltAviso.EnterMoveNextControl = True
        dtFechaUltAviso.Location = New Point(0, 241)
        dtFechaUltAviso.Name = "dtFechaUltAviso"
        dtFechaUltAviso.Properties.AdvancedModeOptions.Label = "Ultima:"
        dtFechaUltAviso.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtFechaUltAviso.Properties.Appearance.Options.UseFont = True
        dtFechaUltAviso.Properties.AutoHeight = False
        dtFechaUltAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaUltAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaUltAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaUltAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        dtFechaUltAviso.Properties.DisplayFormat.FormatString = ""
        dtFechaUltAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaUltAviso.Properties.EditFormat.FormatString = ""
        dtFechaUltAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaUltAviso.Properties.MaskSettings.Set("mask", "")
        dtFechaUltAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaUltAviso.Properties.UseReadOnlyAppearance = False
        dtFechaUltAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        dtFechaUltAviso.Size = New Size(82, 36)
        dtFechaUltAviso.TabIndex = 2487
        dtFechaUltAviso.Tag = ""
        LabelControl9.AccessibleName = "COLORSKIN"
        LabelControl9.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl9.Location = New Point(0, 215)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New Size(359, 25)
        LabelControl9.TabIndex = 2488
        LabelControl9.Text = "CONTACTO:"
        txtSolicitadoPor.EditValue = ""
        txtSolicitadoPor.EnterMoveNextControl = True
        txtSolicitadoPor.Location = New Point(0, 43)
        txtSolicitadoPor.Name = "txtSolicitadoPor"
        txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        txtSolicitadoPor.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        txtSolicitadoPor.Properties.AutoHeight = False
        txtSolicitadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSolicitadoPor.Size = New Size(359, 42)
        txtSolicitadoPor.TabIndex = 11
        txtTelfono1.EditValue = ""
        txtTelfono1.EnterMoveNextControl = True
        txtTelfono1.Location = New Point(0, 129)
        txtTelfono1.Name = "txtTelfono1"
        txtTelfono1.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        txtTelfono1.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTelfono1.Properties.Appearance.Options.UseFont = True
        txtTelfono1.Properties.AutoHeight = False
        txtTelfono1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTelfono1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTelfono1.Size = New Size(179, 42)
        txtTelfono1.TabIndex = 13
        txtTelfono2.EditValue = ""
        txtTelfono2.EnterMoveNextControl = True
        txtTelfono2.Location = New Point(180, 129)
        txtTelfono2.Name = "txtTelfono2"
        txtTelfono2.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        txtTelfono2.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtTelfono2.Properties.Appearance.Options.UseFont = True
        txtTelfono2.Properties.AutoHeight = False
        txtTelfono2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTelfono2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTelfono2.Size = New Size(179, 42)
        txtTelfono2.TabIndex = 14
        LabelControl7.AccessibleName = "COLORSKIN"
        LabelControl7.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Appearance.Options.UseForeColor = True
        LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl7.Location = New Point(0, 339)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New Size(359, 81)
        LabelControl7.TabIndex = 2490
        TextEdit1.EditValue = "Días:"
        TextEdit1.Enabled = False
        TextEdit1.EnterMoveNextControl = True
        TextEdit1.Location = New Point(166, 241)
        TextEdit1.Name = "TextEdit1"
        TextEdit1.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        TextEdit1.Properties.Appearance.Options.UseFont = True
        TextEdit1.Properties.AutoHeight = False
        TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        TextEdit1.Size = New Size(44, 36)
        TextEdit1.TabIndex = 2494
        CtlCheckList1.Location = New Point(-5, 713)
        CtlCheckList1.Name = "CtlCheckList1"
        CtlCheckList1.Size = New Size(1894, 90)
        CtlCheckList1.TabIndex = 2496
        HtmlContentControl3.Controls.Add(PanelLocaliza)
        HtmlContentControl3.Cursor = Cursors.Default
        HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        HtmlContentControl3.Location = New Point(390, 3)
        HtmlContentControl3.Name = "HtmlContentControl3"
        HtmlContentControl3.Size = New Size(407, 237)
        HtmlContentControl3.TabIndex = 2492
        PanelLocaliza.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelLocaliza.Controls.Add(txtNotasEspacio)
        PanelLocaliza.Controls.Add(txtLugar)
        PanelLocaliza.Controls.Add(slueEspacio)
        PanelLocaliza.Controls.Add(picFoto)
        PanelLocaliza.Location = New Point(11, 30)
        PanelLocaliza.Name = "PanelLocaliza"
        PanelLocaliza.Size = New Size(385, 195)
        PanelLocaliza.TabIndex = 2471
        txtNotasEspacio.EditValue = ""
        txtNotasEspacio.Location = New Point(236, 69)
        txtNotasEspacio.Name = "txtNotasEspacio"
        txtNotasEspacio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasEspacio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasEspacio.Properties.AdvancedModeOptions.Label = "Notas:"
        txtNotasEspacio.Properties.AdvancedModeOptions.LabelAppearance.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtNotasEspacio.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtNotasEspacio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtNotasEspacio.Properties.Appearance.Options.UseFont = True
        txtNotasEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNotasEspacio.Properties.ReadOnly = True
        txtNotasEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasEspacio.Size = New Size(149, 126)
        txtNotasEspacio.TabIndex = 2470
        txtNotasEspacio.Tag = "memNotas"
        txtNotasEspacio.ToolTipTitle = "Notas del Documento"
        txtLugar.EditValue = ""
        txtLugar.Location = New Point(0, 0)
        txtLugar.Name = "txtLugar"
        txtLugar.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtLugar.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        txtLugar.Properties.AdvancedModeOptions.Label = "Dirección / Espacio:"
        txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        txtLugar.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtLugar.Properties.Appearance.Options.UseFont = True
        txtLugar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtLugar.Properties.ScrollBars = ScrollBars.None
        txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtLugar.Size = New Size(309, 69)
        txtLugar.TabIndex = 2469
        txtLugar.Tag = "memAnotaciones"
        txtLugar.ToolTipTitle = "Observaciones Internas"
        slueEspacio.EditValue = " "
        slueEspacio.Location = New Point(0, 0)
        slueEspacio.Name = "slueEspacio"
        slueEspacio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        slueEspacio.Properties.Appearance.Options.UseFont = True
        slueEspacio.Properties.AutoHeight = False
        slueEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueEspacio.Properties.NullText = ""
        slueEspacio.Properties.PopupView = slueEspacioView
        slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueEspacio.Size = New Size(385, 69)
        slueEspacio.TabIndex = 10
        slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueEspacioView.Name = "slueEspacioView"
        slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueEspacioView.OptionsView.ShowGroupPanel = False
        picFoto.Cursor = Cursors.Default
        picFoto.Location = New Point(0, 70)
        picFoto.Name = "picFoto"
        picFoto.Properties.Appearance.BackColor = Color.Transparent
        picFoto.Properties.Appearance.Options.UseBackColor = True
        picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picFoto.Properties.PictureAlignment = ContentAlignment.TopLeft
        picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picFoto.Properties.ShowMenu = False
        picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        picFoto.Size = New Size(235, 125)
        picFoto.TabIndex = 1444
        picFoto.Tag = "imgFoto"
        HtmlContentControl4.Controls.Add(PanelObserva)
        HtmlContentControl4.Cursor = Cursors.Default
        HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        HtmlContentControl4.Location = New Point(390, 245)
        HtmlContentControl4.Name = "HtmlContentControl4"
        HtmlContentControl4.Size = New Size(407, 462)
        HtmlContentControl4.TabIndex = 2493
        PanelObserva.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelObserva.Controls.Add(memObservaciones)
        PanelObserva.Controls.Add(LabelControl19)
        PanelObserva.Controls.Add(memAnotaciones)
        PanelObserva.Location = New Point(11, 31)
        PanelObserva.Name = "PanelObserva"
        PanelObserva.Size = New Size(385, 420)
        PanelObserva.TabIndex = 0
        memObservaciones.EditValue = ""
        memObservaciones.Location = New Point(0, 0)
        memObservaciones.Name = "memObservaciones"
        memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Properties.AdvancedModeOptions.Label = "Notas Documentos:"
        memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New Font("Segoe UI", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
    End Sub
End Class
