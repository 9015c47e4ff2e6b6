Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions14 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        txtHora.ToolTipTitle = "Hora Realizado"
        txtSolicitadoPor.EditValue = ""
        txtSolicitadoPor.EnterMoveNextControl = True
        txtSolicitadoPor.Location = New System.Drawing.Point(1103, 74)
        txtSolicitadoPor.Name = "txtSolicitadoPor"
        txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Solicitado por:"
        txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        txtSolicitadoPor.Properties.AutoHeight = False
        txtSolicitadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSolicitadoPor.Properties.UseReadOnlyAppearance = False
        txtSolicitadoPor.Size = New System.Drawing.Size(251, 36)
        txtSolicitadoPor.TabIndex = 1835
        txtSolicitadoPor.Tag = ""
        txtSolicitadoPor.ToolTipTitle = "Solicitado por"
        slueRepresentante.EditValue = ""
        slueRepresentante.Location = New System.Drawing.Point(257, 0)
        slueRepresentante.Name = "slueRepresentante"
        slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueRepresentante.Properties.Appearance.Options.UseFont = True
        slueRepresentante.Properties.AutoHeight = False
        slueRepresentante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueRepresentante.Properties.NullText = ""
        slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueRepresentante.Size = New System.Drawing.Size(193, 49)
        slueRepresentante.TabIndex = 1840
        slueRepresentante.Tag = ""
        slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'txtCif
        '
        txtCif.EditValue = ""
        txtCif.Enabled = False
        txtCif.EnterMoveNextControl = True
        txtCif.Location = New System.Drawing.Point(257, 50)
        txtCif.Name = "txtCif"
        txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCif.Properties.Appearance.Options.UseFont = True
        txtCif.Properties.AutoHeight = False
        txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCif.Size = New System.Drawing.Size(152, 36)
        txtCif.TabIndex = 1832
        txtCif.Tag = ""
        txtCif.ToolTipTitle = "C.I.F."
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
        slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        slueBancoCobro.TabIndex = 1845
        slueBancoCobro.Tag = ""
        slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        '
        'slueBancoCobroView
        '
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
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
        slueTransportista.Properties.PopupView = Me.slueViewTransportista
        slueTransportista.Size = New System.Drawing.Size(38, 86)
        slueTransportista.TabIndex = 1839
        slueTransportista.Tag = ""
        slueTransportista.ToolTipTitle = "Código Transportista Envío"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'chkAlquiler
        '
        chkAlquiler.Enabled = False
        chkAlquiler.Location = New System.Drawing.Point(1371, 7)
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
        txtCodigo.EditValue = ""
        txtCodigo.Enabled = False
        txtCodigo.EnterMoveNextControl = True
        txtCodigo.Location = New System.Drawing.Point(410, 50)
        txtCodigo.Name = "txtCodigo"
        txtCodigo.Properties.AccessibleName = "Entero"
        txtCodigo.Properties.AdvancedModeOptions.Label = "Código Cliente:"
        txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigo.Properties.Appearance.Options.UseFont = True
        txtCodigo.Properties.AutoHeight = False
        txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodigo.Size = New System.Drawing.Size(98, 36)
        txtCodigo.TabIndex = 1831
        txtCodigo.Tag = "numCdCliente"
        txtCodigo.ToolTipTitle = "Código"
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New System.Drawing.Point(0, 87)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
        txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInfoBanco.Properties.Appearance.Options.UseFont = True
        txtInfoBanco.Properties.AutoHeight = False
        txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        txtInfoBanco.TabIndex = 1844
        txtInfoBanco.Tag = ""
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
        slueDomiEnvio.EditValue = ""
        slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        slueDomiEnvio.Name = "slueDomiEnvio"
        slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        slueDomiEnvio.Properties.AutoHeight = False
        slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueDomiEnvio.Properties.NullText = ""
        slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        slueDomiEnvio.Properties.ShowClearButton = False
        slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        slueDomiEnvio.TabIndex = 1836
        slueDomiEnvio.Tag = ""
        slueDomiEnvio.ToolTipTitle = "Código Domicílio"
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
        slueIdBanco.EditValue = ""
        slueIdBanco.Location = New System.Drawing.Point(0, 87)
        slueIdBanco.Name = "slueIdBanco"
        slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueIdBanco.Properties.Appearance.Options.UseFont = True
        slueIdBanco.Properties.AutoHeight = False
        slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions14, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        slueIdBanco.Properties.NullText = ""
        slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        slueIdBanco.Size = New System.Drawing.Size(256, 36)
        slueIdBanco.TabIndex = 1837
        slueIdBanco.Tag = ""
        slueIdBanco.ToolTipTitle = "Código Banco"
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
        LabelControl7.AccessibleName = "COLORSKIN"
        LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Appearance.Options.UseForeColor = True
        LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl7.Location = New System.Drawing.Point(1363, 0)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(369, 158)
        LabelControl7.TabIndex = 2486
        '
        'LabelControl9
        '
        LabelControl9.AccessibleName = "COLORSKIN"
        LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Appearance.Options.UseForeColor = True
        LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl9.Location = New System.Drawing.Point(846, 111)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(508, 47)
        LabelControl9.TabIndex = 2487
        '
        'LabelControl16
        '
        LabelControl16.AccessibleName = "COLORSKIN"
        LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Appearance.Options.UseForeColor = True
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl16.Location = New System.Drawing.Point(846, 37)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(256, 73)
        LabelControl16.TabIndex = 2492
        '
        'TabArticulos
        '
        Me.TabArticulos.Caption = "Añadir Artículos"
        Me.TabArticulos.Controls.Add(Me.PanelControl4)
        Me.TabArticulos.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Size = New System.Drawing.Size(1754, 183)
        '
        'PanelControl4
        '
        PanelControl4.AccessibleName = ""
        PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl4.Controls.Add(Me.HtmlContentControl2)
        PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl4.Location = New System.Drawing.Point(0, 0)
        PanelControl4.Name = "PanelControl4"
        PanelControl4.Size = New System.Drawing.Size(1754, 183)
        PanelControl4.TabIndex = 1731
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelAltaRef)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelAltaRef"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1754, 183)
        Me.HtmlContentControl2.TabIndex = 2590
        Me.HtmlContentControl2.TabStop = False
        '
        'PanelAltaRef
        '
        Me.PanelAltaRef.AccessibleName = "TRANSPARENTE"
        Me.PanelAltaRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAltaRef.Controls.Add(Me.PanelControl8)
        Me.PanelAltaRef.Controls.Add(Me.TabPaneInfo)
        Me.PanelAltaRef.Controls.Add(Me.tnpAñadir)
        Me.PanelAltaRef.Controls.Add(Me.GrupoDiasAlq)
        Me.PanelAltaRef.Controls.Add(Me.PanelGrupos)
        Me.PanelAltaRef.Controls.Add(Me.lblInfoDtos)
        Me.PanelAltaRef.Controls.Add(Me.picImage)
        Me.PanelAltaRef.Controls.Add(Me.LabelControl10)
        Me.PanelAltaRef.Location = New System.Drawing.Point(11, 11)
        Me.PanelAltaRef.Name = "PanelAltaRef"
        Me.PanelAltaRef.Size = New System.Drawing.Size(1732, 158)
        Me.PanelAltaRef.TabIndex = 2472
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
        slueAlmacen.EditValue = ""
        slueAlmacen.Location = New System.Drawing.Point(0, 0)
        slueAlmacen.Name = "slueAlmacen"
        slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueAlmacen.Properties.Appearance.Options.UseFont = True
        slueAlmacen.Properties.AutoHeight = False
        slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueAlmacen.Properties.NullText = ""
        slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueAlmacen.Size = New System.Drawing.Size(146, 36)
        slueAlmacen.TabIndex = 1734
        slueAlmacen.Tag = ""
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
        txtPorDto.EditValue = "0"
        txtPorDto.Location = New System.Drawing.Point(1104, 0)
        txtPorDto.Name = "txtPorDto"
        txtPorDto.Properties.AccessibleName = "Porcentaje"
        txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorDto.Properties.Appearance.Options.UseFont = True
        txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDto.Properties.AutoHeight = False
        txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDto.Properties.NullText = "0"
        txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPorDto.Size = New System.Drawing.Size(58, 36)
        txtPorDto.TabIndex = 1724
        txtPorDto.Tag = ""
        '
        'txtImporte
        '
        txtImporte.EditValue = 0
        txtImporte.Enabled = False
        txtImporte.Location = New System.Drawing.Point(1163, 0)
        txtImporte.Name = "txtImporte"
        txtImporte.Properties.AccessibleName = "Importe"
        txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImporte.Properties.Appearance.Options.UseFont = True
        txtImporte.Properties.Appearance.Options.UseTextOptions = True
        txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtImporte.Properties.AutoHeight = False
        txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporte.Properties.NullText = "0"
        txtImporte.Properties.ReadOnly = True
        txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImporte.Size = New System.Drawing.Size(68, 36)
        txtImporte.TabIndex = 1731
        txtImporte.Tag = ""
        '
        'chkLote
        '
        chkLote.Enabled = False
        chkLote.EnterMoveNextControl = True
        chkLote.Location = New System.Drawing.Point(419, 0)
        chkLote.Name = "chkLote"
        chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkLote.Properties.Appearance.Options.UseFont = True
        chkLote.Properties.AutoHeight = False
        chkLote.Properties.AutoWidth = True
        chkLote.Properties.Caption = "Lote"
        chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        chkLote.Size = New System.Drawing.Size(51, 36)
        chkLote.TabIndex = 1732
        chkLote.Tag = ""
        chkLote.Visible = False
        '
        'seTarifa
        '
        seTarifa.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        seTarifa.Location = New System.Drawing.Point(147, 0)
        seTarifa.Name = "seTarifa"
        seTarifa.Properties.AccessibleName = "Entero"
        seTarifa.Properties.AdvancedModeOptions.Label = "Tarifa:"
        seTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        seTarifa.Properties.Appearance.Options.UseFont = True
        seTarifa.Properties.AutoHeight = False
        seTarifa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        seTarifa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        seTarifa.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        seTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        seTarifa.Size = New System.Drawing.Size(69, 36)
        seTarifa.TabIndex = 1729
        seTarifa.Tag = "numTarifa"
        '
        'txtReferencia
        '
        txtReferencia.EditValue = ""
        txtReferencia.Location = New System.Drawing.Point(467, 0)
        txtReferencia.Name = "txtReferencia"
        txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtReferencia.Properties.Appearance.Options.UseFont = True
        txtReferencia.Properties.AutoHeight = False
        txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtReferencia.Size = New System.Drawing.Size(108, 36)
        txtReferencia.TabIndex = 1720
        txtReferencia.Tag = ""
        '
        'txtDescripcion
        '
        txtDescripcion.EditValue = ""
        txtDescripcion.Location = New System.Drawing.Point(576, 0)
        txtDescripcion.Name = "txtDescripcion"
        txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescripcion.Properties.Appearance.Options.UseFont = True
        txtDescripcion.Properties.AutoHeight = False
        txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescripcion.Size = New System.Drawing.Size(393, 36)
        txtDescripcion.TabIndex = 1721
        txtDescripcion.Tag = ""
        '
        'txtCantidad
        '
        txtCantidad.EditValue = "0"
        txtCantidad.Location = New System.Drawing.Point(970, 0)
        txtCantidad.Name = "txtCantidad"
        txtCantidad.Properties.AccessibleName = "Cantidad"
        txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCantidad.Properties.Appearance.Options.UseFont = True
        txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtCantidad.Properties.AutoHeight = False
        txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCantidad.Properties.NullText = "0"
        txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCantidad.Size = New System.Drawing.Size(64, 36)
        txtCantidad.TabIndex = 1722
        txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        txtPrecio.EditValue = 0
        txtPrecio.Location = New System.Drawing.Point(1035, 0)
        txtPrecio.Name = "txtPrecio"
        txtPrecio.Properties.AccessibleName = "Precio"
        txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPrecio.Properties.Appearance.Options.UseFont = True
        txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecio.Properties.AutoHeight = False
        txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPrecio.Properties.NullText = "0"
        txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPrecio.Size = New System.Drawing.Size(68, 36)
        txtPrecio.TabIndex = 1723
        txtPrecio.Tag = ""
        '
        'LabelControl11
        '
        LabelControl11.AccessibleName = "COLORSKIN"
        LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Appearance.Options.UseForeColor = True
        LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl11.Location = New System.Drawing.Point(217, 0)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(249, 36)
        LabelControl11.TabIndex = 2488
        '
        'cmdCancelAlta
        '
        cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdCancelAlta.Appearance.Options.UseFont = True
        cmdCancelAlta.Appearance.Options.UseTextOptions = True
        cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdCancelAlta.Location = New System.Drawing.Point(1265, 0)
        cmdCancelAlta.Name = "cmdCancelAlta"
        cmdCancelAlta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        cmdCancelAlta.TabIndex = 1726
        cmdCancelAlta.Visible = False
        '
        'btnOK
        '
        btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnOK.Appearance.Options.UseFont = True
        btnOK.Appearance.Options.UseTextOptions = True
        btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnOK.Location = New System.Drawing.Point(1237, 0)
        btnOK.Name = "btnOK"
        btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnOK.Size = New System.Drawing.Size(27, 36)
        btnOK.TabIndex = 1725
        btnOK.Visible = False
        '
        'LabelControl12
        '
        LabelControl12.AccessibleName = "COLORSKIN"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Appearance.Options.UseForeColor = True
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl12.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl12.Location = New System.Drawing.Point(1232, 0)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(61, 37)
        LabelControl12.TabIndex = 2489
        '
        'TabPaneInfo
        '
        TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TabPaneInfo.Appearance.Options.UseBorderColor = True
        TabPaneInfo.Controls.Add(Me.TabDispo)
        TabPaneInfo.Controls.Add(Me.TabPrecios)
        TabPaneInfo.Location = New System.Drawing.Point(1298, 0)
        TabPaneInfo.Name = "TabPaneInfo"
        TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDispo, Me.TabPrecios})
        TabPaneInfo.RegularSize = New System.Drawing.Size(452, 158)
        TabPaneInfo.SelectedPage = Me.TabDispo
        TabPaneInfo.Size = New System.Drawing.Size(452, 158)
        TabPaneInfo.TabIndex = 2519
        TabPaneInfo.Text = "TabPane2"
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

    End Sub


End Class
