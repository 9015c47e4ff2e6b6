Partial Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionGeneral))
        Me.slueEtapaDiaTrabajo.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaDiaTrabajo.Properties.AutoHeight = False
        Me.slueEtapaDiaTrabajo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaDiaTrabajo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaDiaTrabajo.Properties.NullText = ""
        Me.slueEtapaDiaTrabajo.Properties.PopupView = Me.slueEtapaDiaTrabajoView
        Me.slueEtapaDiaTrabajo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaDiaTrabajo.Size = New System.Drawing.Size(745, 36)
        Me.slueEtapaDiaTrabajo.TabIndex = 1911
        '
        'slueEtapaDiaTrabajoView
        '
        Me.slueEtapaDiaTrabajoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaDiaTrabajoView.Name = "slueEtapaDiaTrabajoView"
        Me.slueEtapaDiaTrabajoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaDiaTrabajoView.OptionsView.ShowGroupPanel = False
        '
        'txtCdClienteEA
        '
        Me.txtCdClienteEA.Location = New System.Drawing.Point(1, 189)
        Me.txtCdClienteEA.Name = "txtCdClienteEA"
        Me.txtCdClienteEA.Properties.AccessibleName = "Entero"
        Me.txtCdClienteEA.Properties.AdvancedModeOptions.Label = "(7) - Código de Cliente Genérico para Crear Pedidos Desde Eventos Activos:"
        Me.txtCdClienteEA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdClienteEA.Properties.Appearance.Options.UseFont = True
        Me.txtCdClienteEA.Properties.AutoHeight = False
        Me.txtCdClienteEA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCdClienteEA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCdClienteEA.Size = New System.Drawing.Size(745, 36)
        Me.txtCdClienteEA.TabIndex = 1904
        '
        'slueCambioEtapaCobrado
        '
        Me.slueCambioEtapaCobrado.EditValue = " "
        Me.slueCambioEtapaCobrado.Location = New System.Drawing.Point(1, 263)
        Me.slueCambioEtapaCobrado.Name = "slueCambioEtapaCobrado"
        Me.slueCambioEtapaCobrado.Properties.AdvancedModeOptions.Label = "(9) - Al Realizar un cobro de un Recibo de una Factura cambiar a la Etapa:"
        Me.slueCambioEtapaCobrado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCambioEtapaCobrado.Properties.Appearance.Options.UseFont = True
        Me.slueCambioEtapaCobrado.Properties.AutoHeight = False
        Me.slueCambioEtapaCobrado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCambioEtapaCobrado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCambioEtapaCobrado.Properties.NullText = ""
        Me.slueCambioEtapaCobrado.Properties.PopupView = Me.slueCambioEtapaCobradoView
        Me.slueCambioEtapaCobrado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCambioEtapaCobrado.Size = New System.Drawing.Size(745, 36)
        Me.slueCambioEtapaCobrado.TabIndex = 1909
        '
        'slueCambioEtapaCobradoView
        '
        Me.slueCambioEtapaCobradoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCambioEtapaCobradoView.Name = "slueCambioEtapaCobradoView"
        Me.slueCambioEtapaCobradoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCambioEtapaCobradoView.OptionsView.ShowGroupPanel = False
        '
        'txtDiasDuraEvento
        '
        Me.txtDiasDuraEvento.Location = New System.Drawing.Point(1, 152)
        Me.txtDiasDuraEvento.Name = "txtDiasDuraEvento"
        Me.txtDiasDuraEvento.Properties.AccessibleName = "Entero"
        Me.txtDiasDuraEvento.Properties.AdvancedModeOptions.Label = "(6) - Días de duración del Evento por defecto. (Fecha de Devolución + Días):"
        Me.txtDiasDuraEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasDuraEvento.Properties.Appearance.Options.UseFont = True
        Me.txtDiasDuraEvento.Properties.AutoHeight = False
        Me.txtDiasDuraEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasDuraEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasDuraEvento.Size = New System.Drawing.Size(745, 36)
        Me.txtDiasDuraEvento.TabIndex = 1902
        '
        'txtEmailCambioEtapa
        '
        Me.txtEmailCambioEtapa.Location = New System.Drawing.Point(266, 226)
        Me.txtEmailCambioEtapa.Name = "txtEmailCambioEtapa"
        Me.txtEmailCambioEtapa.Properties.AdvancedModeOptions.Label = "Enviar un e-mail a:"
        Me.txtEmailCambioEtapa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailCambioEtapa.Properties.Appearance.Options.UseFont = True
        Me.txtEmailCambioEtapa.Properties.AutoHeight = False
        Me.txtEmailCambioEtapa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmailCambioEtapa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmailCambioEtapa.Size = New System.Drawing.Size(480, 36)
        Me.txtEmailCambioEtapa.TabIndex = 1906
        '
        'slueEtapaAvisoEmail
        '
        Me.slueEtapaAvisoEmail.EditValue = " "
        Me.slueEtapaAvisoEmail.Location = New System.Drawing.Point(1, 226)
        Me.slueEtapaAvisoEmail.Name = "slueEtapaAvisoEmail"
        Me.slueEtapaAvisoEmail.Properties.AdvancedModeOptions.Label = "(8) - Cuando se cambie un Evento a la Etapa:"
        Me.slueEtapaAvisoEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaAvisoEmail.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaAvisoEmail.Properties.AutoHeight = False
        Me.slueEtapaAvisoEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaAvisoEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaAvisoEmail.Properties.NullText = ""
        Me.slueEtapaAvisoEmail.Properties.PopupView = Me.slueEtapaAvisoEmailView
        Me.slueEtapaAvisoEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaAvisoEmail.Size = New System.Drawing.Size(264, 36)
        Me.slueEtapaAvisoEmail.TabIndex = 1907
        '
        'slueEtapaAvisoEmailView
        '
        Me.slueEtapaAvisoEmailView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaAvisoEmailView.Name = "slueEtapaAvisoEmailView"
        Me.slueEtapaAvisoEmailView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaAvisoEmailView.OptionsView.ShowGroupPanel = False
        '
        'tabContab
        '
        Me.tabContab.Caption = "Contabilidad"
        Me.tabContab.Controls.Add(Me.PanelControl7)
        Me.tabContab.ImageOptions.SvgImage = CType(resources.GetObject("tabContab.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabContab.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabContab.Name = "tabContab"
        Me.tabContab.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl7
        '
        Me.PanelControl7.AccessibleName = "COLORSKIN"
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.PanelControl3)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(877, 589)
        Me.PanelControl7.TabIndex = 1775
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.memApiVeriFactu)
        Me.PanelControl3.Controls.Add(Me.cmdBancosEmpresa)
        Me.PanelControl3.Controls.Add(Me.chkbRedonDiaVto)
        Me.PanelControl3.Controls.Add(Me.chkbRestaDiaFebrero)
        Me.PanelControl3.Controls.Add(Me.txtnDecimalPre)
        Me.PanelControl3.Controls.Add(Me.txtnDecimalCant)
        Me.PanelControl3.Controls.Add(Me.txtnDecimalPorcent)
        Me.PanelControl3.Controls.Add(Me.LabelControl4)
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.chkbDesgloAsien)
        Me.PanelControl3.Controls.Add(Me.CtaProntoPago)
        Me.PanelControl3.Controls.Add(Me.txtDigitosConta)
        Me.PanelControl3.Controls.Add(Me.cmdRutaContable)
        Me.PanelControl3.Controls.Add(Me.CtaVentaPortes)
        Me.PanelControl3.Controls.Add(Me.txtCodEmpA3)
        Me.PanelControl3.Controls.Add(Me.CtaCompraPortes)
        Me.PanelControl3.Controls.Add(Me.txtRutaContabilidad)
        Me.PanelControl3.Controls.Add(Me.CtaRectencion)
        Me.PanelControl3.Controls.Add(Me.CtaPreciosEspe)
        Me.PanelControl3.Controls.Add(Me.CtaRecFinan)
        Me.PanelControl3.Controls.Add(Me.txtPor21)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaCompras0)
        Me.PanelControl3.Controls.Add(Me.txtPor10)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaCompras4)
        Me.PanelControl3.Controls.Add(Me.txtPor4)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaCompras10)
        Me.PanelControl3.Controls.Add(Me.txtPor0)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaCompras21)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaVentas21)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaVentas0)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaVentas10)
        Me.PanelControl3.Controls.Add(Me.txtCtaIvaVentas4)
        Me.PanelControl3.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(853, 562)
        Me.PanelControl3.TabIndex = 1913
        '
        'memApiVeriFactu
        '
        Me.memApiVeriFactu.Location = New System.Drawing.Point(222, 224)
        Me.memApiVeriFactu.Name = "memApiVeriFactu"
        Me.memApiVeriFactu.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memApiVeriFactu.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memApiVeriFactu.Properties.AdvancedModeOptions.Label = "Clave API Verifactu:"
        Me.memApiVeriFactu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memApiVeriFactu.Properties.Appearance.Options.UseFont = True
        Me.memApiVeriFactu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memApiVeriFactu.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memApiVeriFactu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memApiVeriFactu.Size = New System.Drawing.Size(624, 45)
        Me.memApiVeriFactu.TabIndex = 1925
        Me.memApiVeriFactu.Tag = ""
        Me.memApiVeriFactu.ToolTipTitle = "Información"
        '
        'cmdBancosEmpresa
        '
        Me.cmdBancosEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("cmdBancosEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBancosEmpresa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBancosEmpresa.Location = New System.Drawing.Point(1, 449)
        Me.cmdBancosEmpresa.Name = "cmdBancosEmpresa"
        Me.cmdBancosEmpresa.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdBancosEmpresa.Size = New System.Drawing.Size(220, 36)
        Me.cmdBancosEmpresa.TabIndex = 1924
        Me.cmdBancosEmpresa.Text = "Cuentas Bancarias de la Empresa"
        '
        'chkbRedonDiaVto
        '
        Me.chkbRedonDiaVto.Location = New System.Drawing.Point(369, 187)
        Me.chkbRedonDiaVto.Name = "chkbRedonDiaVto"
        Me.chkbRedonDiaVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRedonDiaVto.Properties.Appearance.Options.UseFont = True
        Me.chkbRedonDiaVto.Properties.AutoHeight = False
        Me.chkbRedonDiaVto.Properties.Caption = "Redondear Dia Vencimiento al Generar los Vencimientos de las Facturas"
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkbRedonDiaVto.Size = New System.Drawing.Size(482, 36)
        Me.chkbRedonDiaVto.TabIndex = 1923
        '
        'chkbRestaDiaFebrero
        '
        Me.chkbRestaDiaFebrero.Location = New System.Drawing.Point(369, 150)
        Me.chkbRestaDiaFebrero.Name = "chkbRestaDiaFebrero"
        Me.chkbRestaDiaFebrero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRestaDiaFebrero.Properties.Appearance.Options.UseFont = True
        Me.chkbRestaDiaFebrero.Properties.AutoHeight = False
        Me.chkbRestaDiaFebrero.Properties.Caption = "Restar Dia Febrero al Generar los Vencimientos de las Facturas"
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkbRestaDiaFebrero.Size = New System.Drawing.Size(482, 36)
        Me.chkbRestaDiaFebrero.TabIndex = 1922
        '
        'txtnDecimalPre
        '
        Me.txtnDecimalPre.Location = New System.Drawing.Point(369, 113)
        Me.txtnDecimalPre.Name = "txtnDecimalPre"
        Me.txtnDecimalPre.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPre.Properties.AdvancedModeOptions.Label = "Decimales para Precios:"
        Me.txtnDecimalPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnDecimalPre.Properties.Appearance.Options.UseFont = True
        Me.txtnDecimalPre.Properties.AutoHeight = False
        Me.txtnDecimalPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtnDecimalPre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtnDecimalPre.Size = New System.Drawing.Size(151, 36)
        Me.txtnDecimalPre.TabIndex = 1917
        '
        'txtnDecimalCant
        '
        Me.txtnDecimalCant.Location = New System.Drawing.Point(521, 113)
        Me.txtnDecimalCant.Name = "txtnDecimalCant"
        Me.txtnDecimalCant.Properties.AccessibleName = "Entero"
        Me.txtnDecimalCant.Properties.AdvancedModeOptions.Label = "Decimales para Cantidades:"
        Me.txtnDecimalCant.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnDecimalCant.Properties.Appearance.Options.UseFont = True
        Me.txtnDecimalCant.Properties.AutoHeight = False
        Me.txtnDecimalCant.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtnDecimalCant.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtnDecimalCant.Size = New System.Drawing.Size(162, 36)
        Me.txtnDecimalCant.TabIndex = 1919
        '
        'txtnDecimalPorcent
        '
        Me.txtnDecimalPorcent.Location = New System.Drawing.Point(684, 113)
        Me.txtnDecimalPorcent.Name = "txtnDecimalPorcent"
        Me.txtnDecimalPorcent.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPorcent.Properties.AdvancedModeOptions.Label = "Decimales para Porcentajes:"
        Me.txtnDecimalPorcent.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnDecimalPorcent.Properties.Appearance.Options.UseFont = True
        Me.txtnDecimalPorcent.Properties.AutoHeight = False
        Me.txtnDecimalPorcent.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtnDecimalPorcent.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtnDecimalPorcent.Size = New System.Drawing.Size(167, 36)
        Me.txtnDecimalPorcent.TabIndex = 1921
        '
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "COLORSKIN"
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(1, 444)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(851, 117)
        Me.LabelControl4.TabIndex = 1915
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(222, 224)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(630, 219)
        Me.LabelControl3.TabIndex = 1914
        '
        'chkbDesgloAsien
        '
        Me.chkbDesgloAsien.Location = New System.Drawing.Point(1, 1)
        Me.chkbDesgloAsien.Name = "chkbDesgloAsien"
        Me.chkbDesgloAsien.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbDesgloAsien.Properties.Appearance.Options.UseFont = True
        Me.chkbDesgloAsien.Properties.AutoHeight = False
        Me.chkbDesgloAsien.Properties.Caption = "Desglosar Asiento Contable  (Utiliza la Cuenta Contable de los Artículos)"
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbDesgloAsien.Size = New System.Drawing.Size(851, 37)
        Me.chkbDesgloAsien.TabIndex = 1908
        '
        'CtaProntoPago
        '
        Me.CtaProntoPago.EditValue = ""
        Me.CtaProntoPago.Location = New System.Drawing.Point(1, 335)
        Me.CtaProntoPago.Name = "CtaProntoPago"
        Me.CtaProntoPago.Properties.AdvancedModeOptions.Label = "Cuenta Descuento Pronto Pago:"
        Me.CtaProntoPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaProntoPago.Properties.Appearance.Options.UseFont = True
        Me.CtaProntoPago.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaProntoPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaProntoPago.Properties.AutoHeight = False
        Me.CtaProntoPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaProntoPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaProntoPago.Size = New System.Drawing.Size(220, 36)
        Me.CtaProntoPago.TabIndex = 1912
        '
        'txtDigitosConta
        '
        Me.txtDigitosConta.Location = New System.Drawing.Point(1, 39)
        Me.txtDigitosConta.Name = "txtDigitosConta"
        Me.txtDigitosConta.Properties.AccessibleName = "Entero"
        Me.txtDigitosConta.Properties.AdvancedModeOptions.Label = "Cantidad de Dígitos en las Cuentas Contables (Entre 8 y 12):"
        Me.txtDigitosConta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDigitosConta.Properties.Appearance.Options.UseFont = True
        Me.txtDigitosConta.Properties.AutoHeight = False
        Me.txtDigitosConta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDigitosConta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDigitosConta.Size = New System.Drawing.Size(367, 36)
        Me.txtDigitosConta.TabIndex = 1882
        '
        'cmdRutaContable
        '
        Me.cmdRutaContable.ImageOptions.SvgImage = CType(resources.GetObject("cmdRutaContable.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRutaContable.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRutaContable.Location = New System.Drawing.Point(825, 39)
        Me.cmdRutaContable.Name = "cmdRutaContable"
        Me.cmdRutaContable.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdRutaContable.Size = New System.Drawing.Size(26, 36)
        Me.cmdRutaContable.TabIndex = 1881
        '
        'CtaVentaPortes
        '
        Me.CtaVentaPortes.EditValue = ""
        Me.CtaVentaPortes.Location = New System.Drawing.Point(1, 407)
        Me.CtaVentaPortes.Name = "CtaVentaPortes"
        Me.CtaVentaPortes.Properties.AdvancedModeOptions.Label = "Cuenta Portes Ventas:"
        Me.CtaVentaPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaVentaPortes.Properties.Appearance.Options.UseFont = True
        Me.CtaVentaPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaVentaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaVentaPortes.Properties.AutoHeight = False
        Me.CtaVentaPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaVentaPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaVentaPortes.Size = New System.Drawing.Size(220, 36)
        Me.CtaVentaPortes.TabIndex = 1883
        '
        'txtCodEmpA3
        '
        Me.txtCodEmpA3.Location = New System.Drawing.Point(369, 76)
        Me.txtCodEmpA3.Name = "txtCodEmpA3"
        Me.txtCodEmpA3.Properties.AdvancedModeOptions.Label = "Código para la empresa de Contabilidad de A3 Software:"
        Me.txtCodEmpA3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodEmpA3.Properties.Appearance.Options.UseFont = True
        Me.txtCodEmpA3.Properties.AutoHeight = False
        Me.txtCodEmpA3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodEmpA3.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodEmpA3.Size = New System.Drawing.Size(483, 36)
        Me.txtCodEmpA3.TabIndex = 1907
        '
        'CtaCompraPortes
        '
        Me.CtaCompraPortes.EditValue = ""
        Me.CtaCompraPortes.Location = New System.Drawing.Point(1, 372)
        Me.CtaCompraPortes.Name = "CtaCompraPortes"
        Me.CtaCompraPortes.Properties.AdvancedModeOptions.Label = "Cuenta Portes Compras:"
        Me.CtaCompraPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaCompraPortes.Properties.Appearance.Options.UseFont = True
        Me.CtaCompraPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaCompraPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaCompraPortes.Properties.AutoHeight = False
        Me.CtaCompraPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaCompraPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaCompraPortes.Size = New System.Drawing.Size(220, 36)
        Me.CtaCompraPortes.TabIndex = 1884
        '
        'txtRutaContabilidad
        '
        Me.txtRutaContabilidad.Location = New System.Drawing.Point(369, 39)
        Me.txtRutaContabilidad.Name = "txtRutaContabilidad"
        Me.txtRutaContabilidad.Properties.AdvancedModeOptions.Label = "Ruta Ficheros Xdiario y Xsubcta para el Traspaso a Contabilidad de CONTAPLUS:"
        Me.txtRutaContabilidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaContabilidad.Properties.Appearance.Options.UseFont = True
        Me.txtRutaContabilidad.Properties.AutoHeight = False
        Me.txtRutaContabilidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRutaContabilidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRutaContabilidad.Size = New System.Drawing.Size(455, 36)
        Me.txtRutaContabilidad.TabIndex = 1880
        '
        'CtaRectencion
        '
        Me.CtaRectencion.EditValue = ""
        Me.CtaRectencion.Location = New System.Drawing.Point(1, 224)
        Me.CtaRectencion.Name = "CtaRectencion"
        Me.CtaRectencion.Properties.AdvancedModeOptions.Label = "Cuenta Retención IRPF:"
        Me.CtaRectencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaRectencion.Properties.Appearance.Options.UseFont = True
        Me.CtaRectencion.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaRectencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaRectencion.Properties.AutoHeight = False
        Me.CtaRectencion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaRectencion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaRectencion.Size = New System.Drawing.Size(220, 36)
        Me.CtaRectencion.TabIndex = 1885
        '
        'CtaPreciosEspe
        '
        Me.CtaPreciosEspe.EditValue = ""
        Me.CtaPreciosEspe.Location = New System.Drawing.Point(1, 298)
        Me.CtaPreciosEspe.Name = "CtaPreciosEspe"
        Me.CtaPreciosEspe.Properties.AdvancedModeOptions.Label = "Cuenta Precios Especiales:"
        Me.CtaPreciosEspe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaPreciosEspe.Properties.Appearance.Options.UseFont = True
        Me.CtaPreciosEspe.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaPreciosEspe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaPreciosEspe.Properties.AutoHeight = False
        Me.CtaPreciosEspe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaPreciosEspe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaPreciosEspe.Size = New System.Drawing.Size(220, 36)
        Me.CtaPreciosEspe.TabIndex = 1906
        '
        'CtaRecFinan
        '
        Me.CtaRecFinan.EditValue = ""
        Me.CtaRecFinan.Location = New System.Drawing.Point(1, 261)
        Me.CtaRecFinan.Name = "CtaRecFinan"
        Me.CtaRecFinan.Properties.AdvancedModeOptions.Label = "Cuenta Recargo Financiero:"
        Me.CtaRecFinan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtaRecFinan.Properties.Appearance.Options.UseFont = True
        Me.CtaRecFinan.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaRecFinan.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaRecFinan.Properties.AutoHeight = False
        Me.CtaRecFinan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.CtaRecFinan.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.CtaRecFinan.Size = New System.Drawing.Size(220, 36)
        Me.CtaRecFinan.TabIndex = 1886
        '
        'txtPor21
        '
        Me.txtPor21.EditValue = "21"
        Me.txtPor21.Location = New System.Drawing.Point(1, 187)
        Me.txtPor21.Name = "txtPor21"
        Me.txtPor21.Properties.AdvancedModeOptions.Label = "% IVA:"
        Me.txtPor21.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPor21.Properties.Appearance.Options.UseFont = True
        Me.txtPor21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor21.Properties.AutoHeight = False
        Me.txtPor21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPor21.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPor21.Size = New System.Drawing.Size(73, 36)
        Me.txtPor21.TabIndex = 1904
        '
        'txtCtaIvaCompras0
        '
        Me.txtCtaIvaCompras0.EditValue = ""
        Me.txtCtaIvaCompras0.Location = New System.Drawing.Point(75, 76)
        Me.txtCtaIvaCompras0.Name = "txtCtaIvaCompras0"
        Me.txtCtaIvaCompras0.Properties.AdvancedModeOptions.Label = "Cuenta Compras:"
        Me.txtCtaIvaCompras0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaCompras0.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaCompras0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras0.Properties.AutoHeight = False
        Me.txtCtaIvaCompras0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaCompras0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaCompras0.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaCompras0.TabIndex = 1891
        '
        'txtPor10
        '
        Me.txtPor10.EditValue = "10"
        Me.txtPor10.Location = New System.Drawing.Point(1, 150)
        Me.txtPor10.Name = "txtPor10"
        Me.txtPor10.Properties.AdvancedModeOptions.Label = "% IVA:"
        Me.txtPor10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPor10.Properties.Appearance.Options.UseFont = True
        Me.txtPor10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor10.Properties.AutoHeight = False
        Me.txtPor10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPor10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPor10.Size = New System.Drawing.Size(73, 36)
        Me.txtPor10.TabIndex = 1903
        '
        'txtCtaIvaCompras4
        '
        Me.txtCtaIvaCompras4.EditValue = ""
        Me.txtCtaIvaCompras4.Location = New System.Drawing.Point(75, 113)
        Me.txtCtaIvaCompras4.Name = "txtCtaIvaCompras4"
        Me.txtCtaIvaCompras4.Properties.AdvancedModeOptions.Label = "Cuenta Compras:"
        Me.txtCtaIvaCompras4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaCompras4.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaCompras4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras4.Properties.AutoHeight = False
        Me.txtCtaIvaCompras4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaCompras4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaCompras4.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaCompras4.TabIndex = 1892
        '
        'txtPor4
        '
        Me.txtPor4.EditValue = "4"
        Me.txtPor4.Location = New System.Drawing.Point(1, 113)
        Me.txtPor4.Name = "txtPor4"
        Me.txtPor4.Properties.AdvancedModeOptions.Label = "% IVA:"
        Me.txtPor4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPor4.Properties.Appearance.Options.UseFont = True
        Me.txtPor4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor4.Properties.AutoHeight = False
        Me.txtPor4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPor4.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPor4.Size = New System.Drawing.Size(73, 36)
        Me.txtPor4.TabIndex = 1902
        '
        'txtCtaIvaCompras10
        '
        Me.txtCtaIvaCompras10.EditValue = ""
        Me.txtCtaIvaCompras10.Location = New System.Drawing.Point(75, 150)
        Me.txtCtaIvaCompras10.Name = "txtCtaIvaCompras10"
        Me.txtCtaIvaCompras10.Properties.AdvancedModeOptions.Label = "Cuenta Compras:"
        Me.txtCtaIvaCompras10.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaCompras10.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaCompras10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras10.Properties.AutoHeight = False
        Me.txtCtaIvaCompras10.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaCompras10.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaCompras10.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaCompras10.TabIndex = 1893
        '
        'txtPor0
        '
        Me.txtPor0.EditValue = "0"
        Me.txtPor0.Location = New System.Drawing.Point(1, 76)
        Me.txtPor0.Name = "txtPor0"
        Me.txtPor0.Properties.AdvancedModeOptions.Label = "% IVA:"
        Me.txtPor0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPor0.Properties.Appearance.Options.UseFont = True
        Me.txtPor0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor0.Properties.AutoHeight = False
        Me.txtPor0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPor0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPor0.Size = New System.Drawing.Size(73, 36)
        Me.txtPor0.TabIndex = 1901
        '
        'txtCtaIvaCompras21
        '
        Me.txtCtaIvaCompras21.EditValue = ""
        Me.txtCtaIvaCompras21.Location = New System.Drawing.Point(75, 187)
        Me.txtCtaIvaCompras21.Name = "txtCtaIvaCompras21"
        Me.txtCtaIvaCompras21.Properties.AdvancedModeOptions.Label = "Cuenta Compras:"
        Me.txtCtaIvaCompras21.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaCompras21.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaCompras21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras21.Properties.AutoHeight = False
        Me.txtCtaIvaCompras21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaCompras21.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaCompras21.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaCompras21.TabIndex = 1894
        '
        'txtCtaIvaVentas21
        '
        Me.txtCtaIvaVentas21.EditValue = ""
        Me.txtCtaIvaVentas21.Location = New System.Drawing.Point(222, 187)
        Me.txtCtaIvaVentas21.Name = "txtCtaIvaVentas21"
        Me.txtCtaIvaVentas21.Properties.AdvancedModeOptions.Label = "Cuenta Ventas:"
        Me.txtCtaIvaVentas21.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaVentas21.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaVentas21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas21.Properties.AutoHeight = False
        Me.txtCtaIvaVentas21.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaVentas21.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaVentas21.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaVentas21.TabIndex = 1898
        '
        'txtCtaIvaVentas0
        '
        Me.txtCtaIvaVentas0.EditValue = ""
        Me.txtCtaIvaVentas0.Location = New System.Drawing.Point(222, 76)
        Me.txtCtaIvaVentas0.Name = "txtCtaIvaVentas0"
        Me.txtCtaIvaVentas0.Properties.AdvancedModeOptions.Label = "Cuenta Ventas:"
        Me.txtCtaIvaVentas0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIvaVentas0.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIvaVentas0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas0.Properties.AutoHeight = False
        Me.txtCtaIvaVentas0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIvaVentas0.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIvaVentas0.Size = New System.Drawing.Size(146, 36)
        Me.txtCtaIvaVentas0.TabIndex = 1895
        '
        'txtCtaIvaVentas10
        '
        Me.txtCtaIvaVentas10.EditValue = ""
        Me.txtCtaIvaVentas10.Location = New System.Drawing.Point(222, 150)
        Me.txtCtaIvaVentas10.Name = "txtCtaIvaVentas10"
        Me.txtCtaIvaVentas10.Properties.AdvancedModeOptions.Label = "Cuenta Ventas:"
    End Sub

End Class
