Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiUsuarios))
        Me.txtCdCaja.Properties.AutoHeight = False
        Me.txtCdCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCdCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCdCaja.Size = New System.Drawing.Size(428, 36)
        Me.txtCdCaja.TabIndex = 1710
        Me.txtCdCaja.Tag = ""
        Me.chkAutoCRM.Location = New System.Drawing.Point(12, 132)
        Me.chkAutoCRM.Name = "chkAutoCRM"
        Me.chkAutoCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoCRM.Properties.Appearance.Options.UseFont = True
        Me.chkAutoCRM.Properties.AutoHeight = False
        Me.chkAutoCRM.Properties.Caption = "(5) - Cargar los Eventos C.R.M. al Iniciar Sesión"
        Me.chkAutoCRM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAutoCRM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAutoCRM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAutoCRM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAutoCRM.Size = New System.Drawing.Size(722, 30)
        Me.chkAutoCRM.TabIndex = 1759
        Me.chkAutoCRM.Tag = ""
        Me.slueEtapaInicio.EditValue = " "
        Me.slueEtapaInicio.Location = New System.Drawing.Point(1, 1)
        Me.slueEtapaInicio.Name = "slueEtapaInicio"
        Me.slueEtapaInicio.Properties.AdvancedModeOptions.Label = "(4) - Al Iniciar el C.R.M. Cargar sólo los Eventos pertenecientes a la siguiente Et" &
    "apa:"
        Me.slueEtapaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaInicio.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaInicio.Properties.AutoHeight = False
        Me.slueEtapaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaInicio.Properties.NullText = ""
        Me.slueEtapaInicio.Properties.PopupView = Me.slueEtapaInicioView
        Me.slueEtapaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaInicio.Size = New System.Drawing.Size(619, 36)
        Me.slueEtapaInicio.TabIndex = 1767
        Me.slueEtapaInicio.Tag = "Admin"
        '
        'slueEtapaInicioView
        '
        Me.slueEtapaInicioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaInicioView.Name = "slueEtapaInicioView"
        Me.slueEtapaInicioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaInicioView.OptionsView.ShowGroupPanel = False
        Me.chkCalendario.Location = New System.Drawing.Point(12, 72)
        Me.chkCalendario.Name = "chkCalendario"
        Me.chkCalendario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalendario.Properties.Appearance.Options.UseFont = True
        Me.chkCalendario.Properties.AutoHeight = False
        Me.chkCalendario.Properties.Caption = "(3) - Cargar Calendario de Eventos C.R.M. al Iniciar Sesión"
        Me.chkCalendario.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalendario.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalendario.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalendario.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalendario.Size = New System.Drawing.Size(722, 30)
        Me.chkCalendario.TabIndex = 1762
        Me.chkCalendario.Tag = ""
        Me.chkMultiUsuCRM.Enabled = False
        Me.chkMultiUsuCRM.Location = New System.Drawing.Point(12, 84)
        Me.chkMultiUsuCRM.Name = "chkMultiUsuCRM"
        Me.chkMultiUsuCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiUsuCRM.Properties.Appearance.Options.UseFont = True
        Me.chkMultiUsuCRM.Properties.AutoHeight = False
        Me.chkMultiUsuCRM.Properties.Caption = "(3) - Permitir Acceso al Contenido de Todos los usuarios del C.R.M. "
        Me.chkMultiUsuCRM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMultiUsuCRM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMultiUsuCRM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMultiUsuCRM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMultiUsuCRM.Size = New System.Drawing.Size(382, 30)
        Me.chkMultiUsuCRM.TabIndex = 1760
        Me.chkMultiUsuCRM.Tag = "Admin"
        Me.chkNoElimEvenCRM.Enabled = False
        Me.chkNoElimEvenCRM.Location = New System.Drawing.Point(12, 48)
        Me.chkNoElimEvenCRM.Name = "chkNoElimEvenCRM"
        Me.chkNoElimEvenCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoElimEvenCRM.Properties.Appearance.Options.UseFont = True
        Me.chkNoElimEvenCRM.Properties.AutoHeight = False
        Me.chkNoElimEvenCRM.Properties.Caption = "(2) - No Permitir Eliminar Eventos del C.R.M."
        Me.chkNoElimEvenCRM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoElimEvenCRM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoElimEvenCRM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoElimEvenCRM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoElimEvenCRM.Size = New System.Drawing.Size(382, 30)
        Me.chkNoElimEvenCRM.TabIndex = 1761
        Me.chkNoElimEvenCRM.Tag = "Admin"
        Me.tabCrm.Caption = " C.R.M."
        Me.tabCrm.Controls.Add(Me.PanelControl6)
        Me.tabCrm.ImageOptions.SvgImage = CType(resources.GetObject("tabCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabCrm.Name = "tabCrm"
        Me.tabCrm.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.chkOtraPantallaCRM)
        Me.PanelControl6.Controls.Add(Me.PanelControl5)
        Me.PanelControl6.Controls.Add(Me.chkGoogleCalendario)
        Me.PanelControl6.Controls.Add(Me.chkNoElimEvenCRM)
        Me.PanelControl6.Controls.Add(Me.chkMultiUsuCRM)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(877, 589)
        Me.PanelControl6.TabIndex = 1792
        '
        'chkOtraPantallaCRM
        '
        Me.chkOtraPantallaCRM.Enabled = False
        Me.chkOtraPantallaCRM.Location = New System.Drawing.Point(13, 286)
        Me.chkOtraPantallaCRM.Name = "chkOtraPantallaCRM"
        Me.chkOtraPantallaCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtraPantallaCRM.Properties.Appearance.Options.UseFont = True
        Me.chkOtraPantallaCRM.Properties.AutoHeight = False
        Me.chkOtraPantallaCRM.Properties.Caption = "(7) - Abrir Selector de Eventos en Otra Pantalla"
        Me.chkOtraPantallaCRM.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkOtraPantallaCRM.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkOtraPantallaCRM.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkOtraPantallaCRM.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkOtraPantallaCRM.Size = New System.Drawing.Size(381, 30)
        Me.chkOtraPantallaCRM.TabIndex = 1774
        Me.chkOtraPantallaCRM.Tag = ""
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.slueEtapaInicio)
        Me.PanelControl5.Controls.Add(Me.slueEtapaConfirmado)
        Me.PanelControl5.Controls.Add(Me.slueEtapaRechazado)
        Me.PanelControl5.Controls.Add(Me.LabelControl117)
        Me.PanelControl5.Location = New System.Drawing.Point(12, 120)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(621, 160)
        Me.PanelControl5.TabIndex = 1773
        '
        'slueEtapaConfirmado
        '
        Me.slueEtapaConfirmado.EditValue = " "
        Me.slueEtapaConfirmado.Enabled = False
        Me.slueEtapaConfirmado.Location = New System.Drawing.Point(1, 38)
        Me.slueEtapaConfirmado.Name = "slueEtapaConfirmado"
        Me.slueEtapaConfirmado.Properties.AdvancedModeOptions.Label = "(5) - Cuando se Cambie el Estado de al menos un Presupuesto del Evento a CONFIRMA" &
    "DO, cambiar a la Etapa:"
        Me.slueEtapaConfirmado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaConfirmado.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaConfirmado.Properties.AutoHeight = False
        Me.slueEtapaConfirmado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaConfirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaConfirmado.Properties.NullText = ""
        Me.slueEtapaConfirmado.Properties.PopupView = Me.slueEtapaConfirmadoView
        Me.slueEtapaConfirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaConfirmado.Size = New System.Drawing.Size(619, 36)
        Me.slueEtapaConfirmado.TabIndex = 1769
        Me.slueEtapaConfirmado.Tag = "Admin"
        '
        'slueEtapaConfirmadoView
        '
        Me.slueEtapaConfirmadoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaConfirmadoView.Name = "slueEtapaConfirmadoView"
        Me.slueEtapaConfirmadoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaConfirmadoView.OptionsView.ShowGroupPanel = False
        '
        'slueEtapaRechazado
        '
        Me.slueEtapaRechazado.EditValue = " "
        Me.slueEtapaRechazado.Enabled = False
        Me.slueEtapaRechazado.Location = New System.Drawing.Point(1, 75)
        Me.slueEtapaRechazado.Name = "slueEtapaRechazado"
        Me.slueEtapaRechazado.Properties.AdvancedModeOptions.Label = "(6) - Cuando se Cambie el Estado de TODOS los Presupuestos del Evento a RECHAZADO" &
    ", cambiar a la Etapa:"
        Me.slueEtapaRechazado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaRechazado.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaRechazado.Properties.AutoHeight = False
        Me.slueEtapaRechazado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaRechazado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaRechazado.Properties.NullText = ""
        Me.slueEtapaRechazado.Properties.PopupView = Me.slueEtapaRechazadoView
        Me.slueEtapaRechazado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaRechazado.Size = New System.Drawing.Size(619, 36)
        Me.slueEtapaRechazado.TabIndex = 1771
        Me.slueEtapaRechazado.Tag = "Admin"
        '
        'slueEtapaRechazadoView
        '
        Me.slueEtapaRechazadoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaRechazadoView.Name = "slueEtapaRechazadoView"
        Me.slueEtapaRechazadoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaRechazadoView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl117
        '
        Me.LabelControl117.AccessibleName = "COLORSKIN"
        Me.LabelControl117.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl117.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl117.Appearance.Options.UseFont = True
        Me.LabelControl117.Appearance.Options.UseForeColor = True
        Me.LabelControl117.Appearance.Options.UseTextOptions = True
        Me.LabelControl117.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl117.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl117.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl117.Location = New System.Drawing.Point(1, 112)
        Me.LabelControl117.Name = "LabelControl117"
        Me.LabelControl117.Size = New System.Drawing.Size(619, 47)
        Me.LabelControl117.TabIndex = 1772
        Me.LabelControl117.Text = "NOTA: Si Utiliza Google Calendar la cita será Eliminada del Calendario Correspondi" &
    "ente."
        '
        'chkImprimirLote
        '
        Me.chkImprimirLote.Location = New System.Drawing.Point(12, 132)
        Me.chkImprimirLote.Name = "chkImprimirLote"
        Me.chkImprimirLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirLote.Properties.Appearance.Options.UseFont = True
        Me.chkImprimirLote.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImprimirLote.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImprimirLote.Properties.AutoHeight = False
        Me.chkImprimirLote.Properties.Caption = "(5) - Preguntar si se Imprime la composición de los Lotes"
        Me.chkImprimirLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImprimirLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImprimirLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImprimirLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkImprimirLote.Size = New System.Drawing.Size(644, 30)
        Me.chkImprimirLote.TabIndex = 1768
        Me.chkImprimirLote.Tag = ""
        '
        'chkSilenciar
        '
        Me.chkSilenciar.Location = New System.Drawing.Point(12, 162)
        Me.chkSilenciar.Name = "chkSilenciar"
        Me.chkSilenciar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSilenciar.Properties.Appearance.Options.UseFont = True
        Me.chkSilenciar.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSilenciar.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSilenciar.Properties.AutoHeight = False
        Me.chkSilenciar.Properties.Caption = "(6) - Silenciar Avisos Sonoros"
        Me.chkSilenciar.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSilenciar.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkSilenciar.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkSilenciar.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSilenciar.Size = New System.Drawing.Size(644, 30)
        Me.chkSilenciar.TabIndex = 1787
        Me.chkSilenciar.Tag = ""
        '
        'chkUsarFirmaDig
        '
        Me.chkUsarFirmaDig.Location = New System.Drawing.Point(12, 252)
        Me.chkUsarFirmaDig.Name = "chkUsarFirmaDig"
        Me.chkUsarFirmaDig.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUsarFirmaDig.Properties.Appearance.Options.UseFont = True
        Me.chkUsarFirmaDig.Properties.Appearance.Options.UseTextOptions = True
        Me.chkUsarFirmaDig.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkUsarFirmaDig.Properties.AutoHeight = False
        Me.chkUsarFirmaDig.Properties.Caption = "(9) - Utilizar Firma Digital en Albaranes de Clientes"
        Me.chkUsarFirmaDig.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkUsarFirmaDig.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUsarFirmaDig.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUsarFirmaDig.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUsarFirmaDig.Size = New System.Drawing.Size(644, 30)
        Me.chkUsarFirmaDig.TabIndex = 1681
        Me.chkUsarFirmaDig.Tag = ""
        '
        'chkImprimirCompoLotePed
        '
        Me.chkImprimirCompoLotePed.Location = New System.Drawing.Point(12, 42)
        Me.chkImprimirCompoLotePed.Name = "chkImprimirCompoLotePed"
        Me.chkImprimirCompoLotePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirCompoLotePed.Properties.Appearance.Options.UseFont = True
        Me.chkImprimirCompoLotePed.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImprimirCompoLotePed.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImprimirCompoLotePed.Properties.AutoHeight = False
        Me.chkImprimirCompoLotePed.Properties.Caption = "(2) - No Imprimir Composición Lote en los Pedidos"
        Me.chkImprimirCompoLotePed.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImprimirCompoLotePed.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImprimirCompoLotePed.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImprimirCompoLotePed.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkImprimirCompoLotePed.Size = New System.Drawing.Size(644, 30)
        Me.chkImprimirCompoLotePed.TabIndex = 1765
        Me.chkImprimirCompoLotePed.Tag = ""
        '
        'chkImprimirCompoLotePre
        '
        Me.chkImprimirCompoLotePre.Location = New System.Drawing.Point(12, 12)
        Me.chkImprimirCompoLotePre.Name = "chkImprimirCompoLotePre"
        Me.chkImprimirCompoLotePre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirCompoLotePre.Properties.Appearance.Options.UseFont = True
        Me.chkImprimirCompoLotePre.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImprimirCompoLotePre.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImprimirCompoLotePre.Properties.AutoHeight = False
        Me.chkImprimirCompoLotePre.Properties.Caption = "(1) - No Imprimir Composición Lote en los Presupuestos"
        Me.chkImprimirCompoLotePre.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImprimirCompoLotePre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImprimirCompoLotePre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImprimirCompoLotePre.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkImprimirCompoLotePre.Size = New System.Drawing.Size(644, 30)
        Me.chkImprimirCompoLotePre.TabIndex = 1764
        Me.chkImprimirCompoLotePre.Tag = ""
        '
        'cboCategoria
        '
        Me.cboCategoria.Enabled = False
        Me.cboCategoria.Location = New System.Drawing.Point(1, 112)
        Me.cboCategoria.Name = "cboCategoria"
        Me.cboCategoria.Properties.AdvancedModeOptions.Label = "Nivel de Seguridad:"
        Me.cboCategoria.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboCategoria.Properties.Appearance.Options.UseBorderColor = True
        Me.cboCategoria.Properties.Appearance.Options.UseFont = True
        Me.cboCategoria.Properties.AutoHeight = False
        Me.cboCategoria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboCategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCategoria.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboCategoria.Size = New System.Drawing.Size(350, 36)
        Me.cboCategoria.TabIndex = 237
        Me.cboCategoria.Tag = "Admin"
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(1, 1)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(56, 36)
        Me.txtCodigo.TabIndex = 229
        Me.txtCodigo.Tag = ""
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'TabInfo
        '
        Me.TabInfo.Caption = " Datos Personales"
        Me.TabInfo.Controls.Add(Me.HtmlContentControl25)
        Me.TabInfo.Controls.Add(Me.grdAdjuntos)
        Me.TabInfo.Controls.Add(Me.cmdAdjuntarArchivos)
        Me.TabInfo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabInfo.ImageOptions.SvgImage = CType(resources.GetObject("TabInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Properties.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TabInfo.Properties.AppearanceCaption.Options.UseFont = True
        Me.TabInfo.Size = New System.Drawing.Size(877, 589)
        '
        'HtmlContentControl25
        '
        Me.HtmlContentControl25.Controls.Add(Me.PanelUsu)
        Me.HtmlContentControl25.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl25.HtmlTemplate.Styles = resources.GetString("HtmlContentControl25.HtmlTemplate.Styles")
        Me.HtmlContentControl25.HtmlTemplate.Template = resources.GetString("HtmlContentControl25.HtmlTemplate.Template")
        Me.HtmlContentControl25.Location = New System.Drawing.Point(13, 13)
        Me.HtmlContentControl25.Name = "HtmlContentControl25"
        Me.HtmlContentControl25.Size = New System.Drawing.Size(843, 301)
        Me.HtmlContentControl25.TabIndex = 2496
        '
        'PanelUsu
        '
        Me.PanelUsu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelUsu.Controls.Add(Me.LabelControl4)
        Me.PanelUsu.Controls.Add(Me.rgIdioma)
        Me.PanelUsu.Controls.Add(Me.txtUsuario)
        Me.PanelUsu.Controls.Add(Me.slueAlmacen)
        Me.PanelUsu.Controls.Add(Me.cboDepartamento)
        Me.PanelUsu.Controls.Add(Me.picFoto)
        Me.PanelUsu.Controls.Add(Me.txtCodigo)
        Me.PanelUsu.Controls.Add(Me.cboCategoria)
        Me.PanelUsu.Controls.Add(Me.txtContraUsu)
        Me.PanelUsu.Controls.Add(Me.txtEmail)
        Me.PanelUsu.Controls.Add(Me.txtTel)
        Me.PanelUsu.Location = New System.Drawing.Point(11, 27)
        Me.PanelUsu.Name = "PanelUsu"
        Me.PanelUsu.Size = New System.Drawing.Size(821, 260)
        Me.PanelUsu.TabIndex = 2497
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(148, 223)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 36)
        Me.LabelControl4.TabIndex = 1846
        Me.LabelControl4.Text = "Idioma:"
        '
        'rgIdioma
        '
        Me.rgIdioma.Location = New System.Drawing.Point(191, 221)
        Me.rgIdioma.Name = "rgIdioma"
        Me.rgIdioma.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgIdioma.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgIdioma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgIdioma.Properties.Appearance.Options.UseBackColor = True
        Me.rgIdioma.Properties.Appearance.Options.UseBorderColor = True
        Me.rgIdioma.Properties.Appearance.Options.UseFont = True
        Me.rgIdioma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgIdioma.Properties.Columns = 1
        Me.rgIdioma.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgIdioma.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Español"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Catalán")})
        Me.rgIdioma.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Columns
        Me.rgIdioma.Properties.ItemVertAlignment = DevExpress.XtraEditors.RadioItemVertAlignment.Center
        Me.rgIdioma.Size = New System.Drawing.Size(160, 36)
        Me.rgIdioma.TabIndex = 1765
        '
        'txtUsuario
        '
        Me.txtUsuario.Enabled = False
        Me.txtUsuario.Location = New System.Drawing.Point(58, 1)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUsuario.Properties.Appearance.Options.UseFont = True
        Me.txtUsuario.Properties.AutoHeight = False
        Me.txtUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtUsuario.Size = New System.Drawing.Size(293, 36)
        Me.txtUsuario.TabIndex = 231
        Me.txtUsuario.Tag = ""
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.Enabled = False
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(1, 38)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Delegación:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(350, 36)
        Me.slueAlmacen.TabIndex = 1763
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'cboDepartamento
        '
        Me.cboDepartamento.EditValue = ""
        Me.cboDepartamento.Enabled = False
        Me.cboDepartamento.Location = New System.Drawing.Point(1, 75)
        Me.cboDepartamento.Name = "cboDepartamento"
        Me.cboDepartamento.Properties.AdvancedModeOptions.Label = "Departamento:"
        Me.cboDepartamento.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cboDepartamento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboDepartamento.Properties.Appearance.Options.UseBorderColor = True
        Me.cboDepartamento.Properties.Appearance.Options.UseFont = True
        Me.cboDepartamento.Properties.AutoHeight = False
        Me.cboDepartamento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboDepartamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDepartamento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboDepartamento.Size = New System.Drawing.Size(350, 36)
        Me.cboDepartamento.TabIndex = 235
        Me.cboDepartamento.Tag = "Admin"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(352, 0)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.AllowFocused = False
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.NullText = " "
        Me.picFoto.Properties.OptionsMask.MaskLayoutMode = DevExpress.XtraEditors.Controls.PictureEditMaskLayoutMode.Advanced
        Me.picFoto.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None
        Me.picFoto.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(469, 260)
        Me.picFoto.TabIndex = 1764
        '
        'txtContraUsu
        '
        Me.txtContraUsu.Location = New System.Drawing.Point(1, 223)
        Me.txtContraUsu.Name = "txtContraUsu"
        Me.txtContraUsu.Properties.AdvancedModeOptions.Label = "Contraseña:"
        Me.txtContraUsu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtContraUsu.Properties.Appearance.Options.UseFont = True
        Me.txtContraUsu.Properties.AutoHeight = False
        Me.txtContraUsu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContraUsu.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraUsu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContraUsu.Size = New System.Drawing.Size(146, 36)
        Me.txtContraUsu.TabIndex = 233
        Me.txtContraUsu.Tag = "Admin"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(1, 149)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(350, 36)
        Me.txtEmail.TabIndex = 1723
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(1, 186)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(350, 36)
        Me.txtTel.TabIndex = 1724
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'grdAdjuntos
        '
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdAdjuntos.EmbeddedNavigator.TextStringFormat = ""
        Me.grdAdjuntos.Location = New System.Drawing.Point(20, 363)
        Me.grdAdjuntos.MainView = Me.grdAdjuntosView
        Me.grdAdjuntos.Name = "grdAdjuntos"
        Me.grdAdjuntos.Size = New System.Drawing.Size(825, 214)
        Me.grdAdjuntos.TabIndex = 2473
        Me.grdAdjuntos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAdjuntosView})
        '
        'grdAdjuntosView
        '
        Me.grdAdjuntosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAdjuntosBand})
        Me.grdAdjuntosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAdjuntosView.GridControl = Me.grdAdjuntos
        Me.grdAdjuntosView.Name = "grdAdjuntosView"
        Me.grdAdjuntosView.OptionsBehavior.Editable = False
        Me.grdAdjuntosView.OptionsView.ShowGroupPanel = False
        '
        'grdAdjuntosBand
        '
        Me.grdAdjuntosBand.Name = "grdAdjuntosBand"
        Me.grdAdjuntosBand.VisibleIndex = 0
        Me.grdAdjuntosBand.Width = 75
        '
        'cmdAdjuntarArchivos
        '
        Me.cmdAdjuntarArchivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarArchivos.Appearance.Options.UseFont = True
        Me.cmdAdjuntarArchivos.Appearance.Options.UseTextOptions = True
        Me.cmdAdjuntarArchivos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAdjuntarArchivos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAdjuntarArchivos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarArchivos.AppearanceHovered.Options.UseFont = True
        Me.cmdAdjuntarArchivos.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarArchivos.AppearancePressed.Options.UseFont = True
        Me.cmdAdjuntarArchivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntarArchivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntarArchivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdjuntarArchivos.Location = New System.Drawing.Point(26, 330)
        Me.cmdAdjuntarArchivos.Name = "cmdAdjuntarArchivos"
        Me.cmdAdjuntarArchivos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAdjuntarArchivos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarArchivos.Size = New System.Drawing.Size(169, 27)
        Me.cmdAdjuntarArchivos.TabIndex = 1613
        Me.cmdAdjuntarArchivos.Text = "Adjuntar Documentación"
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabInfo)
        Me.TabPane.Controls.Add(Me.TabOpciones1)
        Me.TabPane.Controls.Add(Me.TabEmail)
        Me.TabPane.Controls.Add(Me.TamImpresoras)
        Me.TabPane.Controls.Add(Me.TabPermisos)
        Me.TabPane.Controls.Add(Me.tabCrm)
        Me.TabPane.Controls.Add(Me.tabAlquiler)
        Me.TabPane.Controls.Add(Me.TabEncabezados)
        Me.TabPane.Controls.Add(Me.TabUtilidades)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(0, 49)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabInfo, Me.TabPermisos, Me.TabOpciones1, Me.tabCrm, Me.tabAlquiler, Me.TamImpresoras, Me.TabEmail, Me.TabEncabezados, Me.TabUtilidades})
        Me.TabPane.RegularSize = New System.Drawing.Size(877, 630)
        Me.TabPane.SelectedPage = Me.TabInfo
        Me.TabPane.Size = New System.Drawing.Size(877, 630)
        Me.TabPane.TabIndex = 1721
        Me.TabPane.Text = "TabPane2"
        '
        'TabOpciones1
        '
        Me.TabOpciones1.Caption = " Opciones"
        Me.TabOpciones1.Controls.Add(Me.PanelControl4)
        Me.TabOpciones1.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones1.Name = "TabOpciones1"
        Me.TabOpciones1.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = "COLORSKIN"
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.chkTextoMayusculas)
        Me.PanelControl4.Controls.Add(Me.PanelControl3)

    End Sub

End Class
