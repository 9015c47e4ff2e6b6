Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
    '
    'chkSeleccionLineas
    '
    Me.chkSeleccionLineas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.chkSeleccionLineas.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
    Me.chkSeleccionLineas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.chkSeleccionLineas.Properties.AutoHeight = False
    Me.chkSeleccionLineas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
    Me.chkSeleccionLineas.Properties.Caption = "Selección Líneas para Crear Documento"
    Me.chkSeleccionLineas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
    Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
    Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
    Me.chkSeleccionLineas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
    Me.chkSeleccionLineas.Size = New System.Drawing.Size(246, 24)
    Me.chkSeleccionLineas.TabIndex = 1721
    Me.chkSeleccionLineas.Tag = ""
    Me.chkSeleccionLineas.ToolTipTitle = "Gastos Generales"
    '
    'cmdMin
    '
    Me.cmdMin.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdMin.Appearance.Options.UseFont = True
    Me.cmdMin.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
    Me.cmdMin.ImageOptions.SvgImage = CType(resources.GetObject("cmdMin.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.cmdMin.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.cmdMin.Location = New System.Drawing.Point(203, 0)
    Me.cmdMin.Name = "cmdMin"
    Me.cmdMin.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
    Me.cmdMin.Size = New System.Drawing.Size(27, 24)
    Me.cmdMin.TabIndex = 2488
    Me.cmdMin.ToolTip = "Minimizar Rejilla"
    Me.cmdMin.Visible = False
    '
    'TabResumenIva
    '
    Me.TabResumenIva.Caption = "Resumen IVA"
    Me.TabResumenIva.Controls.Add(Me.txtTotalRe)
    Me.TabResumenIva.Controls.Add(Me.btnRecalcularIva)
    Me.TabResumenIva.Controls.Add(Me.chkMonoIva)
    Me.TabResumenIva.Controls.Add(Me.slueTipoIva)
    Me.TabResumenIva.Controls.Add(Me.cboRegiIva)
    Me.TabResumenIva.Controls.Add(Me.CtlResumenIva1)
    Me.TabResumenIva.ImageOptions.SvgImage = CType(resources.GetObject("TabResumenIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.TabResumenIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.TabResumenIva.Name = "TabResumenIva"
    Me.TabResumenIva.Size = New System.Drawing.Size(1937, 478)
    '
    'txtTotalRe
    '
    Me.txtTotalRe.EditValue = ""
    Me.txtTotalRe.Enabled = False
    Me.txtTotalRe.Location = New System.Drawing.Point(1016, 77)
    Me.txtTotalRe.Name = "txtTotalRe"
    Me.txtTotalRe.Properties.AccessibleName = "Importe"
    Me.txtTotalRe.Properties.AdvancedModeOptions.Label = "Total Recargo Equivalencia:"
    Me.txtTotalRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtTotalRe.Properties.Appearance.Options.UseFont = True
    Me.txtTotalRe.Properties.Appearance.Options.UseTextOptions = True
    Me.txtTotalRe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.txtTotalRe.Properties.AutoHeight = False
    Me.txtTotalRe.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.txtTotalRe.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.txtTotalRe.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
    Me.txtTotalRe.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
    Me.txtTotalRe.Properties.MaskSettings.Set("mask", "c")
    Me.txtTotalRe.Properties.NullText = "0"
    Me.txtTotalRe.Properties.ReadOnly = True
    Me.txtTotalRe.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.txtTotalRe.Properties.UseMaskAsDisplayFormat = True
    Me.txtTotalRe.Size = New System.Drawing.Size(189, 44)
    Me.txtTotalRe.TabIndex = 472
    Me.txtTotalRe.Tag = "numTotalRE"
    Me.txtTotalRe.ToolTipTitle = "Total Recargo Equivalencia."
    '
    'btnRecalcularIva
    '
    Me.btnRecalcularIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.btnRecalcularIva.Appearance.Options.UseFont = True
    Me.btnRecalcularIva.Appearance.Options.UseTextOptions = True
    Me.btnRecalcularIva.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
    Me.btnRecalcularIva.ImageOptions.SvgImage = CType(resources.GetObject("btnRecalcularIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.btnRecalcularIva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.btnRecalcularIva.Location = New System.Drawing.Point(1391, 0)
    Me.btnRecalcularIva.Name = "btnRecalcularIva"
    Me.btnRecalcularIva.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
    Me.btnRecalcularIva.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
    Me.btnRecalcularIva.Size = New System.Drawing.Size(121, 36)
    Me.btnRecalcularIva.TabIndex = 1755
    Me.btnRecalcularIva.Text = "Recalcular IVA"
    Me.btnRecalcularIva.ToolTipTitle = "Introducir ó Modificar Línea de Detalle"
    '
    'chkMonoIva
    '
    Me.chkMonoIva.EnterMoveNextControl = True
    Me.chkMonoIva.Location = New System.Drawing.Point(1016, 37)
    Me.chkMonoIva.Name = "chkMonoIva"
    Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
    Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
    Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
    Me.chkMonoIva.Properties.AutoHeight = False
    Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Cliente para Todos los Artículos del Presupuesto"
    Me.chkMonoIva.Size = New System.Drawing.Size(462, 39)
    Me.chkMonoIva.TabIndex = 1752
    Me.chkMonoIva.Tag = "bolMonoIva"
    Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Cliente"
    '
    'slueTipoIva
    '
    Me.slueTipoIva.EditValue = ""
    Me.slueTipoIva.Location = New System.Drawing.Point(1016, 0)
    Me.slueTipoIva.Name = "slueTipoIva"
    Me.slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
    Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
    Me.slueTipoIva.Properties.AutoHeight = False
    Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.slueTipoIva.Properties.NullText = ""
    Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
    Me.slueTipoIva.Size = New System.Drawing.Size(252, 36)
    Me.slueTipoIva.TabIndex = 1754
    Me.slueTipoIva.Tag = "numTipoIva"
    Me.slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
    '
    'slueViewTipoIva
    '
    Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.slueViewTipoIva.Name = "slueViewTipoIva"
    Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
    Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
    '
    'cboRegiIva
    '
    Me.cboRegiIva.EditValue = ""
    Me.cboRegiIva.EnterMoveNextControl = True
    Me.cboRegiIva.Location = New System.Drawing.Point(1269, 0)
    Me.cboRegiIva.Name = "cboRegiIva"
    Me.cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen de IVA:"
    Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
    Me.cboRegiIva.Properties.AutoHeight = False
    Me.cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.cboRegiIva.Size = New System.Drawing.Size(122, 36)
    Me.cboRegiIva.TabIndex = 1753
    Me.cboRegiIva.Tag = "strRegiIva"
    Me.cboRegiIva.ToolTipTitle = "Régimen de IVA"
    '
    'TabFacturacion
    '
    Me.TabFacturacion.Caption = "Relación de Facturas"
    Me.TabFacturacion.Controls.Add(Me.HtmlContentControl3)
    Me.TabFacturacion.Controls.Add(Me.PanelCrearFactu)
    Me.TabFacturacion.Controls.Add(Me.HtmlContentControl23)
    Me.TabFacturacion.Controls.Add(Me.HtmlContentControl19)
    Me.TabFacturacion.Controls.Add(Me.grdRelacionFacturas)
    Me.TabFacturacion.ImageOptions.SvgImage = CType(resources.GetObject("TabFacturacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.TabFacturacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.TabFacturacion.Name = "TabFacturacion"
    Me.TabFacturacion.Size = New System.Drawing.Size(1937, 437)
    '
    'HtmlContentControl3
    '
    Me.HtmlContentControl3.Controls.Add(Me.lblTotPresu)
    Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
    Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
    Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
    Me.HtmlContentControl3.Location = New System.Drawing.Point(20, 262)
    Me.HtmlContentControl3.Name = "HtmlContentControl3"
    Me.HtmlContentControl3.Size = New System.Drawing.Size(254, 126)
    Me.HtmlContentControl3.TabIndex = 2519
    Me.HtmlContentControl3.TabStop = False
    '
    'lblTotPresu
    '
    Me.lblTotPresu.EditValue = ""
    Me.lblTotPresu.Location = New System.Drawing.Point(11, 30)
    Me.lblTotPresu.Name = "lblTotPresu"
    Me.lblTotPresu.Properties.AccessibleName = "Importe"
    Me.lblTotPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
    Me.lblTotPresu.Properties.Appearance.Options.UseFont = True
    Me.lblTotPresu.Properties.AutoHeight = False
    Me.lblTotPresu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.lblTotPresu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.lblTotPresu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.lblTotPresu.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
    Me.lblTotPresu.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
    Me.lblTotPresu.Properties.MaskSettings.Set("mask", "c")
    Me.lblTotPresu.Properties.NullText = "0"
    Me.lblTotPresu.Properties.ReadOnly = True
    Me.lblTotPresu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.lblTotPresu.Properties.UseMaskAsDisplayFormat = True
    Me.lblTotPresu.Size = New System.Drawing.Size(232, 81)
    Me.lblTotPresu.TabIndex = 1716
    Me.lblTotPresu.Tag = ""
    '
    'PanelCrearFactu
    '
    Me.PanelCrearFactu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.PanelCrearFactu.Controls.Add(Me.slueNombre1)
    Me.PanelCrearFactu.Controls.Add(Me.txtLineaDetalle1)
    Me.PanelCrearFactu.Controls.Add(Me.dtFecha1)
    Me.PanelCrearFactu.Controls.Add(Me.chkIncluirDetaFac)
    Me.PanelCrearFactu.Controls.Add(Me.slueSerie1)
    Me.PanelCrearFactu.Controls.Add(Me.cmdCrear)
    Me.PanelCrearFactu.Controls.Add(Me.txtBi1)
    Me.PanelCrearFactu.Location = New System.Drawing.Point(20, 18)
    Me.PanelCrearFactu.Name = "PanelCrearFactu"
    Me.PanelCrearFactu.Size = New System.Drawing.Size(774, 204)
    Me.PanelCrearFactu.TabIndex = 2518
    '
    'slueNombre1
    '
    Me.slueNombre1.EditValue = " "
    Me.slueNombre1.Location = New System.Drawing.Point(5, 5)
    Me.slueNombre1.Name = "slueNombre1"
    Me.slueNombre1.Properties.AdvancedModeOptions.Label = "Cliente:"
    Me.slueNombre1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.slueNombre1.Properties.Appearance.Options.UseFont = True
    Me.slueNombre1.Properties.AutoHeight = False
    Me.slueNombre1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.slueNombre1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.slueNombre1.Properties.NullText = ""
    Me.slueNombre1.Properties.PopupView = Me.slueNombre1View
    Me.slueNombre1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.slueNombre1.Size = New System.Drawing.Size(486, 36)
    Me.slueNombre1.TabIndex = 1781
    Me.slueNombre1.ToolTip = "Nombre"
    '
    'slueNombre1View
    '
    Me.slueNombre1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.slueNombre1View.Name = "slueNombre1View"
    Me.slueNombre1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.slueNombre1View.OptionsView.ShowGroupPanel = False
    '
    'txtLineaDetalle1
    '
    Me.txtLineaDetalle1.Location = New System.Drawing.Point(5, 47)
    Me.txtLineaDetalle1.Name = "txtLineaDetalle1"
    Me.txtLineaDetalle1.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
    Me.txtLineaDetalle1.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
    Me.txtLineaDetalle1.Properties.AdvancedModeOptions.Label = "Concepto:"
    Me.txtLineaDetalle1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.txtLineaDetalle1.Properties.Appearance.Options.UseFont = True
    Me.txtLineaDetalle1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.txtLineaDetalle1.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.txtLineaDetalle1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.txtLineaDetalle1.Size = New System.Drawing.Size(758, 73)
    Me.txtLineaDetalle1.TabIndex = 2517
    Me.txtLineaDetalle1.Tag = ""
    Me.txtLineaDetalle1.ToolTipTitle = "Información"
    '
    'dtFecha1
    '
    Me.dtFecha1.EditValue = ""
    Me.dtFecha1.EnterMoveNextControl = True
    Me.dtFecha1.Location = New System.Drawing.Point(497, 5)
    Me.dtFecha1.Name = "dtFecha1"
    Me.dtFecha1.Properties.AdvancedModeOptions.Label = "F. Factura:"
    Me.dtFecha1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dtFecha1.Properties.Appearance.Options.UseFont = True
    Me.dtFecha1.Properties.AutoHeight = False
    Me.dtFecha1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.dtFecha1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.dtFecha1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.dtFecha1.Properties.DisplayFormat.FormatString = ""
    Me.dtFecha1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
    Me.dtFecha1.Properties.EditFormat.FormatString = ""
    Me.dtFecha1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.dtFecha1.Properties.MaskSettings.Set("mask", "dd/MM/yy")
    Me.dtFecha1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.dtFecha1.Properties.UseReadOnlyAppearance = False
    Me.dtFecha1.Size = New System.Drawing.Size(91, 36)
    Me.dtFecha1.TabIndex = 1780
    Me.dtFecha1.Tag = "fecFecha"
    Me.dtFecha1.ToolTipTitle = "Fecha Documento"
    '
    'chkIncluirDetaFac
    '
    Me.chkIncluirDetaFac.EditValue = True
    Me.chkIncluirDetaFac.Location = New System.Drawing.Point(5, 140)
    Me.chkIncluirDetaFac.Name = "chkIncluirDetaFac"
    Me.chkIncluirDetaFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.chkIncluirDetaFac.Properties.Appearance.Options.UseFont = True
    Me.chkIncluirDetaFac.Properties.AutoHeight = False
    Me.chkIncluirDetaFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
    Me.chkIncluirDetaFac.Properties.Caption = "Incluír Todos los Artículos sin Precios en la Factura"
    Me.chkIncluirDetaFac.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
    Me.chkIncluirDetaFac.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
    Me.chkIncluirDetaFac.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
    Me.chkIncluirDetaFac.Size = New System.Drawing.Size(315, 35)
    Me.chkIncluirDetaFac.TabIndex = 2516
    Me.chkIncluirDetaFac.Tag = ""
    Me.chkIncluirDetaFac.ToolTipTitle = "Asistencia Técnica"
    '
    'slueSerie1
    '
    Me.slueSerie1.EditValue = ""
    Me.slueSerie1.Location = New System.Drawing.Point(594, 5)
    Me.slueSerie1.Name = "slueSerie1"
    Me.slueSerie1.Properties.AccessibleName = "TEXTO"
    Me.slueSerie1.Properties.AdvancedModeOptions.Label = "Serie:"
    Me.slueSerie1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.slueSerie1.Properties.Appearance.Options.UseFont = True
    Me.slueSerie1.Properties.AutoHeight = False
    Me.slueSerie1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.slueSerie1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.slueSerie1.Properties.NullText = ""
    Me.slueSerie1.Properties.PopupView = Me.slueSerie1View
    Me.slueSerie1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.slueSerie1.Size = New System.Drawing.Size(64, 36)
    Me.slueSerie1.TabIndex = 1782
    Me.slueSerie1.Tag = "strSerie"
    Me.slueSerie1.ToolTipTitle = "Serie del Documento"
    '
    'slueSerie1View
    '
    Me.slueSerie1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
    Me.slueSerie1View.Name = "slueSerie1View"
    Me.slueSerie1View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
    Me.slueSerie1View.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.slueSerie1View.OptionsView.ShowGroupPanel = False
    '
    'cmdCrear
    '
    Me.cmdCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdCrear.Appearance.Options.UseFont = True
    Me.cmdCrear.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
    Me.cmdCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
    Me.cmdCrear.Location = New System.Drawing.Point(648, 140)
    Me.cmdCrear.Name = "cmdCrear"
    Me.cmdCrear.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
    Me.cmdCrear.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
    Me.cmdCrear.Size = New System.Drawing.Size(115, 35)
    Me.cmdCrear.TabIndex = 2292
    Me.cmdCrear.Text = "Crear Factura"
    '
    'txtBi1
    '
    Me.txtBi1.EditValue = ""
    Me.txtBi1.Location = New System.Drawing.Point(664, 5)
    Me.txtBi1.Name = "txtBi1"
    Me.txtBi1.Properties.AccessibleName = "Importe"
    Me.txtBi1.Properties.AdvancedModeOptions.Label = "Base Imponible:"
    Me.txtBi1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtBi1.Properties.Appearance.Options.UseFont = True
    Me.txtBi1.Properties.AutoHeight = False
    Me.txtBi1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.txtBi1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.txtBi1.Properties.Mask.BeepOnError = True
    Me.txtBi1.Properties.MaskSettings.Set("mask", "d")
    Me.txtBi1.Properties.NullText = "0"
    Me.txtBi1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    Me.txtBi1.Size = New System.Drawing.Size(99, 36)
    Me.txtBi1.TabIndex = 2513
    Me.txtBi1.Tag = "numPortes"
    Me.txtBi1.ToolTipTitle = "Portes"
    '
    'HtmlContentControl23
    '
    Me.HtmlContentControl23.Controls.Add(Me.lblTotPendInfo)
    Me.HtmlContentControl23.Controls.Add(Me.lblTotPend)
    Me.HtmlContentControl23.Cursor = System.Windows.Forms.Cursors.Default
    Me.HtmlContentControl23.HtmlTemplate.Styles = resources.GetString("HtmlContentControl23.HtmlTemplate.Styles")
    Me.HtmlContentControl23.HtmlTemplate.Template = resources.GetString("HtmlContentControl23.HtmlTemplate.Template")
    Me.HtmlContentControl23.Location = New System.Drawing.Point(280, 262)
    Me.HtmlContentControl23.Name = "HtmlContentControl23"
    Me.HtmlContentControl23.Size = New System.Drawing.Size(254, 126)
    Me.HtmlContentControl23.TabIndex = 2514
    Me.HtmlContentControl23.TabStop = False
    '
    'lblTotPendInfo
    '
    Me.lblTotPendInfo.Appearance.BackColor = System.Drawing.Color.Red
    Me.lblTotPendInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
    Me.lblTotPendInfo.Appearance.Options.UseBackColor = True
    Me.lblTotPendInfo.Appearance.Options.UseFont = True
    Me.lblTotPendInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
    Me.lblTotPendInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.lblTotPendInfo.Location = New System.Drawing.Point(198, 15)
    Me.lblTotPendInfo.Name = "lblTotPendInfo"
    Me.lblTotPendInfo.Size = New System.Drawing.Size(45, 11)
    Me.lblTotPendInfo.TabIndex = 2520
    '
    'lblTotPend
    '
    Me.lblTotPend.EditValue = ""
    Me.lblTotPend.Location = New System.Drawing.Point(11, 30)
    Me.lblTotPend.Name = "lblTotPend"
    Me.lblTotPend.Properties.AccessibleName = "Importe"
    Me.lblTotPend.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
    Me.lblTotPend.Properties.Appearance.Options.UseFont = True
    Me.lblTotPend.Properties.AutoHeight = False
    Me.lblTotPend.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.lblTotPend.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.lblTotPend.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.lblTotPend.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
    Me.lblTotPend.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
    Me.lblTotPend.Properties.MaskSettings.Set("mask", "c")
    Me.lblTotPend.Properties.NullText = "0"
    Me.lblTotPend.Properties.ReadOnly = True
    Me.lblTotPend.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.lblTotPend.Properties.UseMaskAsDisplayFormat = True
    Me.lblTotPend.Size = New System.Drawing.Size(232, 81)
    Me.lblTotPend.TabIndex = 1716
    Me.lblTotPend.Tag = ""
    '
    'HtmlContentControl19
    '
    Me.HtmlContentControl19.Controls.Add(Me.lblTotFacturado)
    Me.HtmlContentControl19.Cursor = System.Windows.Forms.Cursors.Default
    Me.HtmlContentControl19.HtmlTemplate.Styles = resources.GetString("HtmlContentControl19.HtmlTemplate.Styles")
    Me.HtmlContentControl19.HtmlTemplate.Template = resources.GetString("HtmlContentControl19.HtmlTemplate.Template")
    Me.HtmlContentControl19.Location = New System.Drawing.Point(540, 262)
    Me.HtmlContentControl19.Name = "HtmlContentControl19"
    Me.HtmlContentControl19.Size = New System.Drawing.Size(254, 126)
    Me.HtmlContentControl19.TabIndex = 2515
    Me.HtmlContentControl19.TabStop = False
    '
    'lblTotFacturado
    '
    Me.lblTotFacturado.EditValue = ""
    Me.lblTotFacturado.Location = New System.Drawing.Point(11, 30)
    Me.lblTotFacturado.Name = "lblTotFacturado"
    Me.lblTotFacturado.Properties.AccessibleName = "Importe"
    Me.lblTotFacturado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
    Me.lblTotFacturado.Properties.Appearance.Options.UseFont = True
    Me.lblTotFacturado.Properties.AutoHeight = False
    Me.lblTotFacturado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.lblTotFacturado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
    Me.lblTotFacturado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
    Me.lblTotFacturado.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
    Me.lblTotFacturado.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
    Me.lblTotFacturado.Properties.MaskSettings.Set("mask", "c")
    Me.lblTotFacturado.Properties.NullText = "0"
    Me.lblTotFacturado.Properties.ReadOnly = True
    Me.lblTotFacturado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.lblTotFacturado.Properties.UseMaskAsDisplayFormat = True
    Me.lblTotFacturado.Size = New System.Drawing.Size(232, 81)
    Me.lblTotFacturado.TabIndex = 1724
    Me.lblTotFacturado.Tag = ""
    '
    'grdRelacionFacturas
    '
    Me.grdRelacionFacturas.Location = New System.Drawing.Point(824, 18)
    Me.grdRelacionFacturas.MainView = Me.grdRelacionFacturasView
    Me.grdRelacionFacturas.Name = "grdRelacionFacturas"
    Me.grdRelacionFacturas.Size = New System.Drawing.Size(1051, 362)
    Me.grdRelacionFacturas.TabIndex = 2293
    Me.grdRelacionFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdRelacionFacturasView})
    '
    'grdRelacionFacturasView
    '
    Me.grdRelacionFacturasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPedidosBand})
    Me.grdRelacionFacturasView.GridControl = Me.grdRelacionFacturas
    Me.grdRelacionFacturasView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
    Me.grdRelacionFacturasView.Name = "grdRelacionFacturasView"
    Me.grdRelacionFacturasView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Classic
    Me.grdRelacionFacturasView.OptionsFind.FindDelay = 100
    Me.grdRelacionFacturasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
    Me.grdRelacionFacturasView.OptionsView.ShowGroupPanel = False
    Me.grdRelacionFacturasView.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
    '
    'GridPedidosBand
    '
    Me.GridPedidosBand.Name = "GridPedidosBand"
    Me.GridPedidosBand.VisibleIndex = 0
    '
    'TileNavCategory2
    '
    Me.TileNavCategory2.Name = "TileNavCategory2"
    Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
    '
    'NavigationMAIN
    '
    Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
    Me.NavigationMAIN.Controls.Add(Me.NavigationPage5)
    Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
    Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
    Me.NavigationMAIN.Name = "NavigationMAIN"
    Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage5})
    Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
    Me.NavigationMAIN.Size = New System.Drawing.Size(1937, 822)
    Me.NavigationMAIN.TabIndex = 2538
    Me.NavigationMAIN.Text = "NavigationFrame1"
    Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
    Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 10
    '
    'NavigationPage1
    '
    Me.NavigationPage1.Controls.Add(Me.CtlBusquedasDoc1)
    Me.NavigationPage1.Name = "NavigationPage1"
    Me.NavigationPage1.Size = New System.Drawing.Size(1937, 822)
    '
    'CtlBusquedasDoc1
    '
    Me.CtlBusquedasDoc1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.CtlBusquedasDoc1.Location = New System.Drawing.Point(0, 0)
    Me.CtlBusquedasDoc1.Name = "CtlBusquedasDoc1"
    Me.CtlBusquedasDoc1.Size = New System.Drawing.Size(1937, 822)
    Me.CtlBusquedasDoc1.TabIndex = 2
    '
    'NavigationPage5
    '
    Me.NavigationPage5.Controls.Add(Me.TabPaneMedio)
    Me.NavigationPage5.Controls.Add(Me.NavigationFramePie)
    Me.NavigationPage5.Controls.Add(Me.PanelCabecera)
    Me.NavigationPage5.Name = "NavigationPage5"
    Me.NavigationPage5.Size = New System.Drawing.Size(1937, 822)
    '
    'ctlPresuEventos
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.NavigationMAIN)
    Me.Controls.Add(Me.LabelControl2)
    Me.Controls.Add(Me.LabelControl1)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.BarDockControl1)
    Me.Name = "ctlPresuEventos"
    Me.Size = New System.Drawing.Size(1967, 822)
    CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl6.ResumeLayout(False)
    CType(Me.GrupoDiasAlq, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GrupoDiasAlq.ResumeLayout(False)
    CType(Me.chkAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDiasAlq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueCoeficientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueCoeficientesView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPrecio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelGrupos, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelGrupos.ResumeLayout(False)
    Me.PanelGrupos.PerformLayout
    CType(Me.txtGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkMantener.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.seTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabArticulos.ResumeLayout(False)
    CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl4.ResumeLayout(False)
    CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.HtmlContentControl2.ResumeLayout(False)
    CType(Me.PanelAltaRef, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelAltaRef.ResumeLayout(False)
    Me.PanelAltaRef.PerformLayout
    CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl8.ResumeLayout(False)
    Me.PanelControl8.PerformLayout
    CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPaneInfo.ResumeLayout(False)
    Me.TabDispo.ResumeLayout(False)
    Me.TabDispo.PerformLayout
    Me.TabPrecios.ResumeLayout(False)
    CType(Me.GridHisto, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridHistoView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tnpAñadir, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkCalculoAvanzado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.NavigationPage4.ResumeLayout(False)
    CType(Me.txtIVAesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtREesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtBIesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtImpoTRANSesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtImpoPEResp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtImpoMATesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkUtilPREesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtImpTotalesp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkDtoPorImp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelBeneficio, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelBeneficio.ResumeLayout(False)
    CType(Me.txtTotalCosteCA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalBeneCA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.NavigationPage17.ResumeLayout(False)
    CType(Me.chkNegrita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ColorFondo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ColorFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.feFuenteLinea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.seTamaño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkTachado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkSubrayado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkItalica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.gridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PanelControl5.ResumeLayout(False)
    End Sub

End Class
