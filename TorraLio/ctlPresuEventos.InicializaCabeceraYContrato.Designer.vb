Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart5()
		Dim Resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
		Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
		Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
		Me.txtImpDtoComercial.EditValue = ""
		Me.txtImpDtoComercial.Enabled = False
		Me.txtImpDtoComercial.Location = New System.Drawing.Point(985, 19)
		Me.txtImpDtoComercial.Name = "txtImpDtoComercial"
		Me.txtImpDtoComercial.Properties.AccessibleName = "Importe"
		Me.txtImpDtoComercial.Properties.AdvancedModeOptions.Label = "Importe Descuento Comercial:"
		Me.txtImpDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtImpDtoComercial.Properties.Appearance.Options.UseFont = True
		Me.txtImpDtoComercial.Properties.Appearance.Options.UseTextOptions = True
		Me.txtImpDtoComercial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtImpDtoComercial.Properties.AutoHeight = False
		Me.txtImpDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.txtImpDtoComercial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.txtImpDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
		Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
		Me.txtImpDtoComercial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
		Me.txtImpDtoComercial.Properties.MaskSettings.Set("mask", "c")
		Me.txtImpDtoComercial.Properties.NullText = "0"
		Me.txtImpDtoComercial.Properties.ReadOnly = True
		Me.txtImpDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.txtImpDtoComercial.Properties.UseMaskAsDisplayFormat = True
		Me.txtImpDtoComercial.Size = New System.Drawing.Size(186, 53)
		Me.txtImpDtoComercial.TabIndex = 474
		Me.txtImpDtoComercial.Tag = "numDescuentoPP"
		Me.txtImpDtoComercial.ToolTipTitle = "Importe Descuento Comercial"
		Me.NavigationPage3.Controls.Add(Me.PanelPie)
		Me.NavigationPage3.Name = "NavigationPage3"
		Me.NavigationPage3.Size = New System.Drawing.Size(1937, 72)
		Me.PanelPie.AccessibleName = ""
		Me.PanelPie.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.PanelPie.Controls.Add(Me.txtFianza)
		Me.PanelPie.Controls.Add(Me.txtPeso)
		Me.PanelPie.Controls.Add(Me.txtBultos)
		Me.PanelPie.Controls.Add(Me.txtTotVatios)
		Me.PanelPie.Controls.Add(Me.txtImporteTotal)
		Me.PanelPie.Controls.Add(Me.cmdBaseImpDto)
		Me.PanelPie.Controls.Add(Me.chkDtoPorImp)
		Me.PanelPie.Controls.Add(Me.txtImpBruto)
		Me.PanelPie.Controls.Add(Me.txtTotalIva)
		Me.PanelPie.Controls.Add(Me.PanelBeneficio)
		Me.PanelPie.Controls.Add(Me.txtPortes)
		Me.PanelPie.Controls.Add(Me.txtPorDtoComerial)
		Me.PanelPie.Controls.Add(Me.txtBaseImponible)
		Me.PanelPie.Controls.Add(Me.txtDtoMaterial)
		Me.PanelPie.Controls.Add(Me.txtImpDtoComercial)
		Me.PanelPie.Controls.Add(Me.LabelControl4)
		Me.PanelPie.Controls.Add(Me.LabelControl21)
		Me.PanelPie.Controls.Add(Me.LabelControl22)
		Me.PanelPie.Controls.Add(Me.LabelControl18)
		Me.PanelPie.Controls.Add(Me.LabelControl23)
		Me.PanelPie.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelPie.Location = New System.Drawing.Point(0, 0)
		Me.PanelPie.Name = "PanelPie"
		Me.PanelPie.Size = New System.Drawing.Size(1937, 72)
		Me.PanelPie.TabIndex = 2602
		Me.txtFianza.EditValue = ""
		Me.txtFianza.Location = New System.Drawing.Point(1309, 19)
		Me.txtFianza.Name = "txtFianza"
		Me.txtFianza.Properties.AccessibleName = "Importe"
		Me.txtFianza.Properties.AdvancedModeOptions.Label = "Fianza:"
		Me.txtFianza.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtFianza.Properties.Appearance.Options.UseFont = True
		Me.txtFianza.Properties.Appearance.Options.UseTextOptions = True
		Me.txtFianza.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtFianza.Properties.AutoHeight = False
		Me.txtFianza.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.txtFianza.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.txtFianza.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
		Me.txtFianza.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
		Me.txtFianza.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
		Me.txtFianza.Properties.MaskSettings.Set("mask", "c")
		Me.txtFianza.Properties.NullText = "0"
		Me.txtFianza.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.txtFianza.Properties.UseMaskAsDisplayFormat = True
		Me.txtFianza.Size = New System.Drawing.Size(86, 53)
		Me.txtFianza.TabIndex = 2498
		Me.txtFianza.Tag = ""
		Me.txtFianza.ToolTipTitle = "Portes"
		Me.txtPeso.EditValue = "0"
		Me.txtPeso.Enabled = False
		Me.txtPeso.EnterMoveNextControl = True
		Me.txtPeso.Location = New System.Drawing.Point(0, 19)
		Me.txtPeso.Name = "txtPeso"
		Me.txtPeso.Properties.AccessibleName = "Cantidad"
		Me.txtPeso.Properties.AdvancedModeOptions.Label = "Kilos:"
		Me.txtPeso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPeso.Properties.Appearance.Options.UseFont = True
		Me.txtPeso.Properties.Appearance.Options.UseTextOptions = True
		Me.txtPeso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtPeso.Properties.AutoHeight = False
		Me.txtPeso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.txtPeso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.txtPeso.Properties.NullText = "0"
		Me.txtPeso.Properties.ReadOnly = True
		Me.txtPeso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.txtPeso.Size = New System.Drawing.Size(83, 53)
		Me.txtPeso.TabIndex = 2495
		Me.txtPeso.Tag = "numPeso"
		Me.txtPeso.ToolTipTitle = "Bultos"
		Me.txtBultos.EditValue = "0"
		Me.txtBultos.Enabled = False
		Me.txtBultos.EnterMoveNextControl = True
		Me.txtBultos.Location = New System.Drawing.Point(84, 19)
		Me.txtBultos.Name = "txtBultos"
		Me.txtBultos.Properties.AccessibleName = "Cantidad"
		Me.txtBultos.Properties.AdvancedModeOptions.Label = "Pallets:"
		Me.txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtBultos.Properties.Appearance.Options.UseFont = True
		Me.txtBultos.Properties.Appearance.Options.UseTextOptions = True
		Me.txtBultos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtBultos.Properties.AutoHeight = False
		Me.txtBultos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.txtBultos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.txtBultos.Properties.NullText = "0"
		Me.txtBultos.Properties.ReadOnly = True
		Me.txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.txtBultos.Size = New System.Drawing.Size(83, 53)
		Me.txtBultos.TabIndex = 2494
		Me.txtBultos.Tag = "numBultos"
		Me.txtBultos.ToolTipTitle = "Pallets"
		Me.txtTotVatios.EditValue = "0"
		Me.txtTotVatios.Enabled = False
		Me.txtTotVatios.EnterMoveNextControl = True
		Me.txtTotVatios.Location = New System.Drawing.Point(168, 19)
		Me.txtTotVatios.Name = "txtTotVatios"
		Me.txtTotVatios.Properties.AccessibleName = "Entero"
		Me.txtTotVatios.Properties.AdvancedModeOptions.Label = "Vatios:"
		Me.txtTotVatios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTotVatios.Properties.Appearance.Options.UseFont = True
		Me.txtTotVatios.Properties.Appearance.Options.UseTextOptions = True
		Me.txtTotVatios.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
		Me.txtTotVatios.Properties.AutoHeight = False
		Me.txtTotVatios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.txtTotVatios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
		Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
		Me.txtTotVatios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
		Me.txtTotVatios.Properties.MaskSettings.Set("mask", "d")
		Me.txtTotVatios.Properties.MaskSettings.Set("autoHideDecimalSeparator", True)
		Me.txtTotVatios.Properties.NullText = "0"
		Me.txtTotVatios.Properties.ReadOnly = True
		Me.txtTotVatios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.txtTotVatios.Size = New System.Drawing.Size(83, 53)
		Me.txtTotVatios.TabIndex = 2496
		Me.txtTotVatios.Tag = "numVatios"
		Me.txtTotVatios.ToolTipTitle = "Total Vatios"
		Me.LabelControl4.AccessibleName = "COLORSKIN"
		Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl4.Appearance.Options.UseFont = True
		Me.LabelControl4.Appearance.Options.UseForeColor = True
		Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl4.Location = New System.Drawing.Point(1172, 19)
		Me.LabelControl4.Name = "LabelControl4"
		Me.LabelControl4.Size = New System.Drawing.Size(136, 53)
		Me.LabelControl4.TabIndex = 2488
		Me.LabelControl21.AccessibleName = "COLORSKIN"
		Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl21.Appearance.Options.UseFont = True
		Me.LabelControl21.Appearance.Options.UseForeColor = True
		Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl21.Location = New System.Drawing.Point(1821, 19)
		Me.LabelControl21.Name = "LabelControl21"
		Me.LabelControl21.Size = New System.Drawing.Size(133, 53)
		Me.LabelControl21.TabIndex = 2492
		Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl22.Appearance.Options.UseFont = True
		Me.LabelControl22.Appearance.Options.UseTextOptions = True
		Me.LabelControl22.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
		Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl22.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
		Me.LabelControl22.Location = New System.Drawing.Point(0, 0)
		Me.LabelControl22.Name = "LabelControl22"
		Me.LabelControl22.Size = New System.Drawing.Size(1937, 16)
		Me.LabelControl22.TabIndex = 2493
		Me.LabelControl22.Text = "TOTALES"
		Me.LabelControl18.AccessibleName = "COLORSKIN"
		Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl18.Appearance.Options.UseFont = True
		Me.LabelControl18.Appearance.Options.UseForeColor = True
		Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl18.Location = New System.Drawing.Point(252, 19)
		Me.LabelControl18.Name = "LabelControl18"
		Me.LabelControl18.Size = New System.Drawing.Size(264, 53)
		Me.LabelControl18.TabIndex = 2497
		Me.LabelControl23.AccessibleName = "COLORSKIN"
		Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl23.Appearance.Options.UseFont = True
		Me.LabelControl23.Appearance.Options.UseForeColor = True
		Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl23.Location = New System.Drawing.Point(1396, 19)
		Me.LabelControl23.Name = "LabelControl23"
		Me.LabelControl23.Size = New System.Drawing.Size(29, 53)
		Me.LabelControl23.TabIndex = 2499
		Me.NavigationFramePie.Controls.Add(Me.NavigationPage3)
		Me.NavigationFramePie.Controls.Add(Me.NavigationPage4)
		Me.NavigationFramePie.Controls.Add(Me.NavigationPage17)
		Me.NavigationFramePie.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.NavigationFramePie.Location = New System.Drawing.Point(0, 750)
		Me.NavigationFramePie.Name = "NavigationFramePie"
		Me.NavigationFramePie.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage3, Me.NavigationPage4, Me.NavigationPage17})
		Me.NavigationFramePie.SelectedPage = Me.NavigationPage3
		Me.NavigationFramePie.Size = New System.Drawing.Size(1937, 72)
		Me.NavigationFramePie.TabIndex = 2529
		Me.NavigationFramePie.Tag = "HOLA"
		Me.NavigationFramePie.Text = "NavigationFrame2"
		Me.NavigationFramePie.TransitionAnimationProperties.FrameCount = 250
		Me.NavigationFramePie.TransitionAnimationProperties.FrameInterval = 2500
		Me.NavigationFramePie.Visible = False
		Me.CtlResumenIva1.BaseImponible = ""
		Me.CtlResumenIva1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.CtlResumenIva1.Location = New System.Drawing.Point(0, 0)
		Me.CtlResumenIva1.Name = "CtlResumenIva1"
		Me.CtlResumenIva1.Portes = ""
		Me.CtlResumenIva1.Size = New System.Drawing.Size(1937, 478)
		Me.CtlResumenIva1.TabIndex = 1751
		Me.CtlResumenIva1.TotalBruto = ""
		Me.CtlResumenIva1.TotalDocumento = ""
		Me.CtlResumenIva1.TotalDto = ""
		Me.CtlResumenIva1.TotalDtoPP = ""
		Me.CtlResumenIva1.TotalGC = ""
		Me.CtlResumenIva1.TotalIva = ""
		Me.CtlResumenIva1.TotalRe = ""
		Me.dtFechaInicio.EditValue = ""
		Me.dtFechaInicio.EnterMoveNextControl = True
		Me.dtFechaInicio.Location = New System.Drawing.Point(186, 51)
		Me.dtFechaInicio.Name = "dtFechaInicio"
		Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
		Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
		Me.dtFechaInicio.Properties.AutoHeight = False
		Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
		Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
		Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
		Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
		Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
		Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
		Me.dtFechaInicio.TabIndex = 1816
		Me.dtFechaInicio.Tag = ""
		Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
		Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewFormaPago.Name = "slueViewFormaPago"
		Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
		Me.slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewTransportistaRec.Name = "slueViewTransportistaRec"
		Me.slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
		Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewRepresentante.Name = "slueViewRepresentante"
		Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
		Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueBancoCobroView.Name = "slueBancoCobroView"
		Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
		Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewDomicilio.Name = "slueViewDomicilio"
		Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
		Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewIdBanco.Name = "slueViewIdBanco"
		Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
		Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.slueViewTransportista.Name = "slueViewTransportista"
		Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
		Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
		Me.TabContrato.Caption = "Contrato"
		Me.TabContrato.Controls.Add(Me.LabelControl15)
		Me.TabContrato.Controls.Add(Me.lblEstadoContrato)
		Me.TabContrato.Controls.Add(Me.dtFContratoFirmado)
		Me.TabContrato.Controls.Add(Me.memRepreLegal)
		Me.TabContrato.Controls.Add(Me.memGenerales)
		Me.TabContrato.Controls.Add(Me.memEspeciales)
		Me.TabContrato.Controls.Add(Me.memAdicionales)
		Me.TabContrato.Controls.Add(Me.memExtraordiarias)
		Me.TabContrato.Controls.Add(Me.cboEstadoContrato)
		Me.TabContrato.ImageOptions.SvgImage = CType(Resources.GetObject("TabContrato.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
		Me.TabContrato.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
		Me.TabContrato.Name = "TabContrato"
		Me.TabContrato.Size = New System.Drawing.Size(1937, 478)
		Me.LabelControl15.AccessibleName = "COLORSKIN"
		Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelControl15.Appearance.Options.UseFont = True
		Me.LabelControl15.Appearance.Options.UseForeColor = True
		Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.LabelControl15.Location = New System.Drawing.Point(875, 0)
		Me.LabelControl15.Name = "LabelControl15"
		Me.LabelControl15.Size = New System.Drawing.Size(1013, 36)
		Me.LabelControl15.TabIndex = 2488
		Me.lblEstadoContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.lblEstadoContrato.Appearance.Options.UseFont = True
		Me.lblEstadoContrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
		Me.lblEstadoContrato.Location = New System.Drawing.Point(0, 34)
		Me.lblEstadoContrato.Name = "lblEstadoContrato"
		Me.lblEstadoContrato.Size = New System.Drawing.Size(161, 1)
		Me.lblEstadoContrato.TabIndex = 1838
		Me.dtFContratoFirmado.EditValue = ""
		Me.dtFContratoFirmado.EnterMoveNextControl = True
		Me.dtFContratoFirmado.Location = New System.Drawing.Point(162, 0)
		Me.dtFContratoFirmado.Name = "dtFContratoFirmado"
		Me.dtFContratoFirmado.Properties.AdvancedModeOptions.Label = "Firmado:"
		Me.dtFContratoFirmado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.dtFContratoFirmado.Properties.Appearance.Options.UseFont = True
		Me.dtFContratoFirmado.Properties.AutoHeight = False
		Me.dtFContratoFirmado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.dtFContratoFirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtFContratoFirmado.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.dtFContratoFirmado.Properties.DisplayFormat.FormatString = ""
		Me.dtFContratoFirmado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
		Me.dtFContratoFirmado.Properties.EditFormat.FormatString = ""
		Me.dtFContratoFirmado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
		Me.dtFContratoFirmado.Properties.MaskSettings.Set("mask", "dd/MM/yy")
		Me.dtFContratoFirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.dtFContratoFirmado.Properties.UseReadOnlyAppearance = False
		Me.dtFContratoFirmado.Size = New System.Drawing.Size(138, 36)
		Me.dtFContratoFirmado.TabIndex = 1840
		Me.dtFContratoFirmado.Tag = "FContratoFirmado"
		Me.dtFContratoFirmado.ToolTipTitle = "Fecha Contrato Firmado"
		Me.memRepreLegal.EditValue = ""
		Me.memRepreLegal.Location = New System.Drawing.Point(301, 0)
		Me.memRepreLegal.Name = "memRepreLegal"
		Me.memRepreLegal.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memRepreLegal.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memRepreLegal.Properties.AdvancedModeOptions.Label = "Representante Legal:"
		Me.memRepreLegal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.memRepreLegal.Properties.Appearance.Options.UseFont = True
		Me.memRepreLegal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.memRepreLegal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.memRepreLegal.Size = New System.Drawing.Size(573, 36)
		Me.memRepreLegal.TabIndex = 1839
		Me.memRepreLegal.Tag = "memRepreLegal"
		Me.memRepreLegal.ToolTipTitle = "Notas del Documento"
		Me.memGenerales.EditValue = ""
		Me.memGenerales.Location = New System.Drawing.Point(875, 37)
		Me.memGenerales.Name = "memGenerales"
		Me.memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
		Me.memGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.memGenerales.Properties.Appearance.Options.UseFont = True
		Me.memGenerales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.memGenerales.Size = New System.Drawing.Size(1013, 483)
		Me.memGenerales.TabIndex = 1831
		Me.memGenerales.Tag = "memGenerales"
		Me.memEspeciales.EditValue = ""
		Me.memEspeciales.Location = New System.Drawing.Point(0, 187)
		Me.memEspeciales.Name = "memEspeciales"
		Me.memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
		Me.memEspeciales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.memEspeciales.Properties.Appearance.Options.UseFont = True
		Me.memEspeciales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.memEspeciales.Size = New System.Drawing.Size(874, 140)
		Me.memEspeciales.TabIndex = 1832
		Me.memEspeciales.Tag = "memEspeciales"
		Me.memAdicionales.EditValue = ""
		Me.memAdicionales.Location = New System.Drawing.Point(0, 328)
		Me.memAdicionales.Name = "memAdicionales"
		Me.memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
		Me.memAdicionales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.memAdicionales.Properties.Appearance.Options.UseFont = True
		Me.memAdicionales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.memAdicionales.Size = New System.Drawing.Size(874, 192)
		Me.memAdicionales.TabIndex = 1835
		Me.memAdicionales.Tag = "memAdicionales"
		Me.memExtraordiarias.EditValue = ""
		Me.memExtraordiarias.Location = New System.Drawing.Point(0, 37)
		Me.memExtraordiarias.Name = "memExtraordiarias"
		Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.True
		Me.memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
		Me.memExtraordiarias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.memExtraordiarias.Properties.Appearance.Options.UseFont = True
		Me.memExtraordiarias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.memExtraordiarias.Size = New System.Drawing.Size(874, 149)
		Me.memExtraordiarias.TabIndex = 1833
		Me.memExtraordiarias.Tag = "memExtraordiarias"
		Me.cboEstadoContrato.EditValue = ""
		Me.cboEstadoContrato.Location = New System.Drawing.Point(0, 0)
		Me.cboEstadoContrato.Name = "cboEstadoContrato"
		Me.cboEstadoContrato.Properties.AdvancedModeOptions.Label = "Contrato:"
		Me.cboEstadoContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
		Me.cboEstadoContrato.Properties.Appearance.Options.UseFont = True
		Me.cboEstadoContrato.Properties.AutoHeight = False
		Me.cboEstadoContrato.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.cboEstadoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
		Me.cboEstadoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
		Me.cboEstadoContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
		Me.cboEstadoContrato.Properties.UseReadOnlyAppearance = False
		Me.cboEstadoContrato.Size = New System.Drawing.Size(161, 36)
		Me.cboEstadoContrato.TabIndex = 1837
		Me.cboEstadoContrato.Tag = "strEstadoContrato"
		Me.cboEstadoContrato.ToolTipTitle = "Estado del Contrato"
		Me.sluePreparadoPorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.sluePreparadoPorView.Name = "sluePreparadoPorView"
		Me.sluePreparadoPorView.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.sluePreparadoPorView.OptionsView.ShowGroupPanel = False
		Me.PanelCabecera.AccessibleName = ""
		Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.PanelCabecera.Controls.Add(Me.TabCabecera)
		Me.PanelCabecera.Controls.Add(Me.PanelControl6)
		Me.PanelCabecera.Controls.Add(Me.PanelControl5)
		Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
		Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
		Me.PanelCabecera.Name = "PanelCabecera"
		Me.PanelCabecera.Size = New System.Drawing.Size(1937, 272)
		Me.PanelCabecera.TabIndex = 2531
		Me.TabCabecera.Controls.Add(Me.TabDocumento)
		Me.TabCabecera.Controls.Add(Me.TabDatos)
		Me.TabCabecera.Controls.Add(Me.TabArticulos)
		Me.TabCabecera.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TabCabecera.Location = New System.Drawing.Point(144, 48)
		Me.TabCabecera.Name = "TabCabecera"
		Me.TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
		Me.TabCabecera.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDocumento, Me.TabDatos, Me.TabArticulos})
		Me.TabCabecera.RegularSize = New System.Drawing.Size(1793, 224)
		Me.TabCabecera.SelectedPage = Me.TabDocumento
		Me.TabCabecera.Size = New System.Drawing.Size(1793, 224)
		Me.TabCabecera.TabIndex = 2515
		Me.TabCabecera.Text = "TabPane2"
		Me.TabDocumento.Caption = "Presupuesto"
		Me.TabDocumento.Controls.Add(Me.PanelControl2)
		Me.TabDocumento.ImageOptions.SvgImage = CType(Resources.GetObject("TabDocumento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
		Me.TabDocumento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
		Me.TabDocumento.Name = "TabDocumento"
		Me.TabDocumento.Size = New System.Drawing.Size(1793, 183)
		Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.PanelControl2.Controls.Add(Me.HtmlContentControl6)
		Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
		Me.PanelControl2.Name = "PanelControl2"
		Me.PanelControl2.Size = New System.Drawing.Size(1793, 183)
		Me.PanelControl2.TabIndex = 0
		Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
		Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
		Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
		Me.HtmlContentControl6.HtmlTemplate.Styles = Resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
		Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<in" &
	"put name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
		Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
		Me.HtmlContentControl6.Name = "HtmlContentControl6"
		Me.HtmlContentControl6.Size = New System.Drawing.Size(1793, 183)
		Me.HtmlContentControl6.TabIndex = 2587
		Me.PanelReferencia.AccessibleName = "TRANSPARENTE"
		Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
		Me.PanelReferencia.Controls.Add(Me.chkMatVenta)
		Me.PanelReferencia.Controls.Add(Me.chkRecoge)
		Me.PanelReferencia.Controls.Add(Me.dtFechaAux)
		Me.PanelReferencia.Controls.Add(Me.LabelControl24)
		Me.PanelReferencia.Controls.Add(Me.deFDevolucion)
		Me.PanelReferencia.Controls.Add(Me.btnActuFechas)
		Me.PanelReferencia.Controls.Add(Me.dtFechaMontaje)
		Me.PanelReferencia.Controls.Add(Me.lblColorTipoEvento)
		Me.PanelReferencia.Controls.Add(Me.dtFechaDesmontaje)
		Me.PanelReferencia.Controls.Add(Me.lblEstado)
		Me.PanelReferencia.Controls.Add(Me.dtFechaInicio)
		Me.PanelReferencia.Controls.Add(Me.txtNumero)
		Me.PanelReferencia.Controls.Add(Me.tnpAlquiler)
		Me.PanelReferencia.Controls.Add(Me.ddOpciones)
		Me.PanelReferencia.Controls.Add(Me.chkAsistenciaTecnica)
		Me.PanelReferencia.Controls.Add(Me.picVerFirma)
		Me.PanelReferencia.Controls.Add(Me.txtAño)
		Me.PanelReferencia.Controls.Add(Me.chkImpreso)
		Me.PanelReferencia.Controls.Add(Me.txtDiasValidez)
		Me.PanelReferencia.Controls.Add(Me.slueSerie)
		Me.PanelReferencia.Controls.Add(Me.memNotasInfo)
		Me.PanelReferencia.Controls.Add(Me.dtFechaDevol)
		Me.PanelReferencia.Controls.Add(Me.chkEnviado)
		Me.PanelReferencia.Controls.Add(Me.nbInfoPendientes)
		Me.PanelReferencia.Controls.Add(Me.slueEvento)
		Me.PanelReferencia.Controls.Add(Me.dtFecha)
		Me.PanelReferencia.Controls.Add(Me.slueNombre)
		Me.PanelReferencia.Controls.Add(Me.memNotas)
		Me.PanelReferencia.Controls.Add(Me.LabelControl3)
		Me.PanelReferencia.Controls.Add(Me.txtIdEvento)
		Me.PanelReferencia.Controls.Add(Me.chkEnviamos)
		Me.PanelReferencia.Controls.Add(Me.cboEstado)
		Me.PanelReferencia.Controls.Add(Me.txtVersion)
		Me.PanelReferencia.Controls.Add(Me.memObservaciones)
		Me.PanelReferencia.Controls.Add(Me.LabelControl13)
		Me.PanelReferencia.Controls.Add(Me.LabelControl14)
		Me.PanelReferencia.Controls.Add(Me.deFRecogida)

	End Sub
End Class
