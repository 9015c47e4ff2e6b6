Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPedidosEvento))
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(227, 49)
        Me.txtInfoDomicilio.TabIndex = 1861
        Me.txtInfoDomicilio.Tag = ""
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject23, SerializableAppearanceObject24, SerializableAppearanceObject25, SerializableAppearanceObject26, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        Me.slueDomiEnvio.TabIndex = 1836
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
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
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject27, SerializableAppearanceObject28, SerializableAppearanceObject29, SerializableAppearanceObject30, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(256, 36)
        Me.slueIdBanco.TabIndex = 1837
        Me.slueIdBanco.Tag = ""
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(1419, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(369, 158)
        Me.LabelControl7.TabIndex = 2486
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
        Me.LabelControl9.Size = New System.Drawing.Size(508, 47)
        Me.LabelControl9.TabIndex = 2487
        '
        'LabelControl16
        '
        Me.LabelControl16.AccessibleName = "COLORSKIN"
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(846, 37)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(256, 73)
        Me.LabelControl16.TabIndex = 2492
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(257, 50)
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
        'txtNumeroAux
        '
        Me.txtNumeroAux.EditValue = ""
        Me.txtNumeroAux.EnterMoveNextControl = True
        Me.txtNumeroAux.Location = New System.Drawing.Point(257, 87)
        Me.txtNumeroAux.Name = "txtNumeroAux"
        Me.txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        Me.txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumeroAux.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroAux.Properties.AutoHeight = False
        Me.txtNumeroAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroAux.Properties.UseReadOnlyAppearance = False
        Me.txtNumeroAux.Size = New System.Drawing.Size(251, 36)
        Me.txtNumeroAux.TabIndex = 1834
        Me.txtNumeroAux.Tag = ""
        Me.txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'TabArticulos
        '
        Me.TabArticulos.Caption = "Añadir Artículos"
        Me.TabArticulos.Controls.Add(Me.PanelControl4)
        Me.TabArticulos.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Size = New System.Drawing.Size(1810, 183)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1810, 183)
        Me.PanelControl4.TabIndex = 1731
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelAltaRef)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelAltaRef"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1810, 183)
        Me.HtmlContentControl2.TabIndex = 2590
        Me.HtmlContentControl2.TabStop = False
        '
        'PanelAltaRef
        '
        Me.PanelAltaRef.AccessibleName = "TRANSPARENTE"
        Me.PanelAltaRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAltaRef.Controls.Add(Me.picImage)
        Me.PanelAltaRef.Controls.Add(Me.PanelControl8)
        Me.PanelAltaRef.Controls.Add(Me.TabPaneInfo)
        Me.PanelAltaRef.Controls.Add(Me.tnpAñadir)
        Me.PanelAltaRef.Controls.Add(Me.GrupoDiasAlq)
        Me.PanelAltaRef.Controls.Add(Me.PanelGrupos)
        Me.PanelAltaRef.Controls.Add(Me.lblInfoDtos)
        Me.PanelAltaRef.Controls.Add(Me.LabelControl10)
        Me.PanelAltaRef.Location = New System.Drawing.Point(11, 11)
        Me.PanelAltaRef.Name = "PanelAltaRef"
        Me.PanelAltaRef.Size = New System.Drawing.Size(1788, 158)
        Me.PanelAltaRef.TabIndex = 2472
        '
        'picImage
        '
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Location = New System.Drawing.Point(467, 36)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.ShowMenu = False
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picImage.Size = New System.Drawing.Size(185, 124)
        Me.picImage.TabIndex = 1727
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        '
        'PanelControl8
        '
        Me.PanelControl8.AccessibleName = ""
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.slueAlmacen)
        Me.PanelControl8.Controls.Add(Me.txtPorDto)
        Me.PanelControl8.Controls.Add(Me.txtImporte)
        Me.PanelControl8.Controls.Add(Me.chkLote)
        Me.PanelControl8.Controls.Add(Me.seTarifa)
        Me.PanelControl8.Controls.Add(Me.txtReferencia)
        Me.PanelControl8.Controls.Add(Me.txtDescripcion)
        Me.PanelControl8.Controls.Add(Me.txtCantidad)
        Me.PanelControl8.Controls.Add(Me.txtPrecio)
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Controls.Add(Me.cmdCancelAlta)
        Me.PanelControl8.Controls.Add(Me.btnOK)
        Me.PanelControl8.Controls.Add(Me.LabelControl12)
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1293, 37)
        Me.PanelControl8.TabIndex = 1732
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.Location = New System.Drawing.Point(0, 0)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(146, 36)
        Me.slueAlmacen.TabIndex = 1734
        Me.slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'txtPorDto
        '
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1104, 0)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDto.Size = New System.Drawing.Size(58, 36)
        Me.txtPorDto.TabIndex = 1724
        Me.txtPorDto.Tag = ""
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = 0
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1163, 0)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.ReadOnly = True
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporte.Size = New System.Drawing.Size(68, 36)
        Me.txtImporte.TabIndex = 1731
        Me.txtImporte.Tag = ""
        '
        'chkLote
        '
        Me.chkLote.Enabled = False
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(419, 0)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.AutoWidth = True
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.chkLote.Size = New System.Drawing.Size(51, 36)
        Me.chkLote.TabIndex = 1732
        Me.chkLote.Tag = ""
        Me.chkLote.Visible = False
        '
        'seTarifa
        '
        Me.seTarifa.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seTarifa.Location = New System.Drawing.Point(147, 0)
        Me.seTarifa.Name = "seTarifa"
        Me.seTarifa.Properties.AccessibleName = "Entero"
        Me.seTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        Me.seTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.seTarifa.Properties.Appearance.Options.UseFont = True
        Me.seTarifa.Properties.AutoHeight = False
        Me.seTarifa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.seTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.seTarifa.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.seTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTarifa.Size = New System.Drawing.Size(69, 36)
        Me.seTarifa.TabIndex = 1729
        Me.seTarifa.Tag = "numTarifa"
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(467, 0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtReferencia.Size = New System.Drawing.Size(108, 36)
        Me.txtReferencia.TabIndex = 1720
        Me.txtReferencia.Tag = ""
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(576, 0)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(393, 36)
        Me.txtDescripcion.TabIndex = 1721
        Me.txtDescripcion.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.Location = New System.Drawing.Point(970, 0)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCantidad.Size = New System.Drawing.Size(64, 36)
        Me.txtCantidad.TabIndex = 1722
        Me.txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.Location = New System.Drawing.Point(1035, 0)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecio.Size = New System.Drawing.Size(68, 36)
        Me.txtPrecio.TabIndex = 1723
        Me.txtPrecio.Tag = ""
        '
        'LabelControl11
        '
        Me.LabelControl11.AccessibleName = "COLORSKIN"
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(217, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(249, 36)
        Me.LabelControl11.TabIndex = 2488
        '
        'cmdCancelAlta
        '
        Me.cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdCancelAlta.Appearance.Options.UseFont = True
        Me.cmdCancelAlta.Appearance.Options.UseTextOptions = True
        Me.cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelAlta.Location = New System.Drawing.Point(1265, 0)
        Me.cmdCancelAlta.Name = "cmdCancelAlta"
        Me.cmdCancelAlta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        Me.cmdCancelAlta.TabIndex = 1726
        Me.cmdCancelAlta.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Appearance.Options.UseTextOptions = True
        Me.btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(1237, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnOK.Size = New System.Drawing.Size(27, 36)
        Me.btnOK.TabIndex = 1725
        Me.btnOK.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.AccessibleName = "COLORSKIN"
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl12.Location = New System.Drawing.Point(1232, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 37)
        Me.LabelControl12.TabIndex = 2489
        '
        'TabPaneInfo
        '
        Me.TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPaneInfo.Appearance.Options.UseBorderColor = True
        Me.TabPaneInfo.Controls.Add(Me.TabDispo)
        Me.TabPaneInfo.Controls.Add(Me.TabPrecios)
        Me.TabPaneInfo.Location = New System.Drawing.Point(1298, 0)
        Me.TabPaneInfo.Name = "TabPaneInfo"
        Me.TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDispo, Me.TabPrecios})
        Me.TabPaneInfo.RegularSize = New System.Drawing.Size(452, 158)
        Me.TabPaneInfo.SelectedPage = Me.TabDispo
        Me.TabPaneInfo.Size = New System.Drawing.Size(452, 158)
        Me.TabPaneInfo.TabIndex = 2519
        Me.TabPaneInfo.Text = "TabPane2"
        '
        'TabDispo
        '
        Me.TabDispo.Caption = "Disponibilidad"
        Me.TabDispo.Controls.Add(Me.CtlDisponibilidad1)
        Me.TabDispo.Controls.Add(Me.lblStock)
        Me.TabDispo.Controls.Add(Me.lblInfoNoControlDisp)
        Me.TabDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDispo.Name = "TabDispo"
        Me.TabDispo.Size = New System.Drawing.Size(452, 117)
        '
        'CtlDisponibilidad1
        '
        Me.CtlDisponibilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDisponibilidad1.Location = New System.Drawing.Point(0, 15)
        Me.CtlDisponibilidad1.Name = "CtlDisponibilidad1"
        Me.CtlDisponibilidad1.Size = New System.Drawing.Size(452, 102)
        Me.CtlDisponibilidad1.TabIndex = 1601
        '
        'lblStock
        '
        Me.lblStock.Appearance.BackColor = System.Drawing.Color.White
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblStock.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblStock.Appearance.Options.UseBackColor = True
        Me.lblStock.Appearance.Options.UseFont = True
        Me.lblStock.Appearance.Options.UseForeColor = True
        Me.lblStock.Appearance.Options.UseTextOptions = True
        Me.lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStock.Location = New System.Drawing.Point(0, 15)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(452, 102)
        Me.lblStock.TabIndex = 1618
        Me.lblStock.Text = "STOCK"
        '
        'lblInfoNoControlDisp
        '
        Me.lblInfoNoControlDisp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNoControlDisp.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoNoControlDisp.Appearance.Options.UseFont = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseForeColor = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseTextOptions = True
        Me.lblInfoNoControlDisp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoNoControlDisp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoNoControlDisp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoNoControlDisp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoNoControlDisp.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.lblInfoNoControlDisp.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoNoControlDisp.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoNoControlDisp.Name = "lblInfoNoControlDisp"
        Me.lblInfoNoControlDisp.Size = New System.Drawing.Size(258, 15)
        Me.lblInfoNoControlDisp.TabIndex = 1737
        Me.lblInfoNoControlDisp.Text = "CONTROL DE DISPONIBILIDAD DESACTIVADO"
        Me.lblInfoNoControlDisp.Visible = False
        '
        'TabPrecios
        '
        Me.TabPrecios.Caption = "Histórico de Precios y Descuentos"
        Me.TabPrecios.Controls.Add(Me.GridHisto)
        Me.TabPrecios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPrecios.Name = "TabPrecios"
        Me.TabPrecios.Size = New System.Drawing.Size(450, 117)
        '
        'GridHisto
        '
        Me.GridHisto.AllowDrop = True
        Me.GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridHisto.Location = New System.Drawing.Point(0, 0)
        Me.GridHisto.MainView = Me.GridHistoView
        Me.GridHisto.Name = "GridHisto"
        Me.GridHisto.Size = New System.Drawing.Size(450, 117)
        Me.GridHisto.TabIndex = 1337
        Me.GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridHistoView})
        '
        'GridHistoView
        '
        Me.GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridHistoBand})
        Me.GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridHistoView.GridControl = Me.GridHisto
        Me.GridHistoView.Name = "GridHistoView"
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        '
        'GridHistoBand
        '
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        '
        'tnpAñadir
        '
        Me.tnpAñadir.AccessibleName = "TRANSPARENTE"
        Me.tnpAñadir.Appearance.Options.UseFont = True
        Me.tnpAñadir.Buttons.Add(Me.cmdF7Ref)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.Buttons.Add(Me.cmdAddPack)
        Me.tnpAñadir.Buttons.Add(Me.nbTecnicos)
        Me.tnpAñadir.Buttons.Add(Me.nbAddTransporte)
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory4"
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(0, 122)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(466, 36)
        Me.tnpAñadir.TabIndex = 1715
        Me.tnpAñadir.Text = "1"
        '
        'cmdF7Ref
        '
        Me.cmdF7Ref.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.Appearance.Options.UseFont = True
        Me.cmdF7Ref.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceDisabled.Options.UseFont = True
        Me.cmdF7Ref.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceHovered.Options.UseFont = True
        Me.cmdF7Ref.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceSelected.Options.UseFont = True
        Me.cmdF7Ref.Caption = "Artículos"
        Me.cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdF7Ref.Name = "cmdF7Ref"
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAnotacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.Appearance.Options.UseFont = True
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
        Me.cmdAddPack.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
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

    End Sub

End Class
