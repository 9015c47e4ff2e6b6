Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.TabPane1.Controls.Add(Me.TabResumenGastos)
        Me.TabPane1.Controls.Add(Me.TabGastosDirectos)
        Me.TabPane1.Location = New System.Drawing.Point(0, 0)
        Me.TabPane1.Name = "TabPane1"
        Me.TabPane1.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabResumenGastos, Me.TabGastosDirectos})
        Me.TabPane1.RegularSize = New System.Drawing.Size(1932, 834)
        Me.TabPane1.SelectedPage = Me.TabResumenGastos
        Me.TabPane1.Size = New System.Drawing.Size(1932, 834)
        Me.TabPane1.TabIndex = 2514
        Me.TabPane1.Text = "TabPane2"
        Me.TabPane1.TransitionAnimationProperties.FrameCount = 100
        Me.TabPane1.TransitionAnimationProperties.FrameInterval = 1000
        '
        'TabResumenGastos
        '
        Me.TabResumenGastos.Caption = "Resumen Gastos"
        Me.TabResumenGastos.Controls.Add(Me.PanelResumenGastos)
        Me.TabResumenGastos.ImageOptions.SvgImage = CType(resources.GetObject("TabResumenGastos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabResumenGastos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabResumenGastos.Name = "TabResumenGastos"
        Me.TabResumenGastos.Size = New System.Drawing.Size(1932, 793)
        '
        'PanelResumenGastos
        '
        Me.PanelResumenGastos.AccessibleName = ""
        Me.PanelResumenGastos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelResumenGastos.Controls.Add(Me.ChartControl1)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl14)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl15)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl8)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl16)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl17)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl23)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl19)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl21)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl18)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl20)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl22)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl24)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl12)
        Me.PanelResumenGastos.Controls.Add(Me.HtmlContentControl7)
        Me.PanelResumenGastos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelResumenGastos.Location = New System.Drawing.Point(0, 0)
        Me.PanelResumenGastos.Name = "PanelResumenGastos"
        Me.PanelResumenGastos.Size = New System.Drawing.Size(1932, 793)
        Me.PanelResumenGastos.TabIndex = 2472
        '
        'ChartControl1
        '
        Me.ChartControl1.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBoxAndMarker
        Me.ChartControl1.Legend.Name = "Default Legend"
        Me.ChartControl1.Legend.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartControl1.Location = New System.Drawing.Point(613, 42)
        Me.ChartControl1.Name = "ChartControl1"
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartControl1.Size = New System.Drawing.Size(626, 656)
        Me.ChartControl1.TabIndex = 2513
        ChartTitle1.DXAlignment = DevExpress.Drawing.DXStringAlignment.Near
        ChartTitle1.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        ChartTitle1.Text = ""
        ChartTitle1.TitleID = 0
        ChartTitle1.Visibility = DevExpress.Utils.DefaultBoolean.[True]
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'HtmlContentControl14
        '
        Me.HtmlContentControl14.Controls.Add(Me.GaugeBene)
        Me.HtmlContentControl14.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl14.HtmlTemplate.Styles = resources.GetString("HtmlContentControl14.HtmlTemplate.Styles")
        Me.HtmlContentControl14.HtmlTemplate.Template = resources.GetString("HtmlContentControl14.HtmlTemplate.Template")
        Me.HtmlContentControl14.Location = New System.Drawing.Point(1295, 475)
        Me.HtmlContentControl14.Name = "HtmlContentControl14"
        Me.HtmlContentControl14.Size = New System.Drawing.Size(531, 223)
        Me.HtmlContentControl14.TabIndex = 2512
        '
        'GaugeBene
        '
        Me.GaugeBene.AutoLayout = False
        Me.GaugeBene.BackColor = System.Drawing.Color.Transparent
        Me.GaugeBene.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeBene.ColorScheme.Color = System.Drawing.Color.Red
        Me.GaugeBene.ColorScheme.TargetElements = CType(((DevExpress.XtraGauges.Core.Base.TargetElement.Background Or DevExpress.XtraGauges.Core.Base.TargetElement.Scale) _
            Or DevExpress.XtraGauges.Core.Base.TargetElement.RangeBar), DevExpress.XtraGauges.Core.Base.TargetElement)
        Me.GaugeBene.Controls.Add(Me.txtBeneficio)
        Me.GaugeBene.Controls.Add(Me.txtPorBeneficio)
        Me.GaugeBene.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.GaugeCircularBene})
        Me.GaugeBene.Location = New System.Drawing.Point(11, 39)
        Me.GaugeBene.Name = "GaugeBene"
        Me.GaugeBene.Size = New System.Drawing.Size(509, 172)
        Me.GaugeBene.TabIndex = 2484
        '
        'txtBeneficio
        '
        Me.txtBeneficio.EditValue = ""
        Me.txtBeneficio.Location = New System.Drawing.Point(213, 50)
        Me.txtBeneficio.Name = "txtBeneficio"
        Me.txtBeneficio.Properties.AccessibleName = "Importe"
        Me.txtBeneficio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeneficio.Properties.Appearance.Options.UseFont = True
        Me.txtBeneficio.Properties.AutoHeight = False
        Me.txtBeneficio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBeneficio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBeneficio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBeneficio.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBeneficio.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBeneficio.Properties.MaskSettings.Set("mask", "c")
        Me.txtBeneficio.Properties.NullText = "0"
        Me.txtBeneficio.Properties.ReadOnly = True
        Me.txtBeneficio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtBeneficio.Properties.UseMaskAsDisplayFormat = True
        Me.txtBeneficio.Size = New System.Drawing.Size(278, 48)
        Me.txtBeneficio.TabIndex = 1730
        Me.txtBeneficio.Tag = ""
        '
        'txtPorBeneficio
        '
        Me.txtPorBeneficio.EditValue = ""
        Me.txtPorBeneficio.Location = New System.Drawing.Point(213, 104)
        Me.txtPorBeneficio.Name = "txtPorBeneficio"
        Me.txtPorBeneficio.Properties.AccessibleName = "Porcentaje"
        Me.txtPorBeneficio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorBeneficio.Properties.Appearance.Options.UseFont = True
        Me.txtPorBeneficio.Properties.AutoHeight = False
        Me.txtPorBeneficio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorBeneficio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorBeneficio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorBeneficio.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorBeneficio.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPorBeneficio.Properties.MaskSettings.Set("mask", "c")
        Me.txtPorBeneficio.Properties.NullText = "0"
        Me.txtPorBeneficio.Properties.ReadOnly = True
        Me.txtPorBeneficio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtPorBeneficio.Properties.UseMaskAsDisplayFormat = True
        Me.txtPorBeneficio.Size = New System.Drawing.Size(278, 48)
        Me.txtPorBeneficio.TabIndex = 1729
        Me.txtPorBeneficio.Tag = ""
        '
        'GaugeCircularBene
        '
        Me.GaugeCircularBene.AutoSize = DevExpress.Utils.DefaultBoolean.[True]
        Me.GaugeCircularBene.Bounds = New System.Drawing.Rectangle(17, 12, 150, 146)
        Me.GaugeCircularBene.Name = "GaugeCircularBene"
        Me.GaugeCircularBene.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.GaugeArcoBene})
        Me.GaugeCircularBene.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.GaugeEsferaBene})
        '
        'GaugeArcoBene
        '
        Me.GaugeArcoBene.ArcScale = Me.GaugeEsferaBene
        Me.GaugeArcoBene.Name = "circularGauge3_RangeBar2"
        Me.GaugeArcoBene.RoundedCaps = True
        Me.GaugeArcoBene.ShowBackground = True
        Me.GaugeArcoBene.StartOffset = 79.0!
        Me.GaugeArcoBene.Value = New System.Nullable(Of Single)(CType(0.0!, Single))
        Me.GaugeArcoBene.ZOrder = -10
        '
        'GaugeEsferaBene
        '
        Me.GaugeEsferaBene.AppearanceMajorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaBene.AppearanceMajorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaBene.AppearanceMinorTickmark.BorderBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaBene.AppearanceMinorTickmark.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White")
        Me.GaugeEsferaBene.AppearanceTickmarkText.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.5!)
        Me.GaugeEsferaBene.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#484E5A")
        Me.GaugeEsferaBene.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.GaugeEsferaBene.CustomLogarithmicBase = 10.0!
        Me.GaugeEsferaBene.EndAngle = 0.0!
        Me.GaugeEsferaBene.Logarithmic = True
        Me.GaugeEsferaBene.LogarithmicBase = DevExpress.XtraGauges.Core.Model.LogarithmicBase.Custom
        Me.GaugeEsferaBene.MajorTickCount = 4
        Me.GaugeEsferaBene.MajorTickmark.FormatString = "{0:F0}"
        Me.GaugeEsferaBene.MajorTickmark.ShapeOffset = -14.0!
        Me.GaugeEsferaBene.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.BarWithCircle
        Me.GaugeEsferaBene.MajorTickmark.ShowText = False
        Me.GaugeEsferaBene.MajorTickmark.ShowTick = False
        Me.GaugeEsferaBene.MaxValue = 100.0!
        Me.GaugeEsferaBene.MinorTickCount = 0
        Me.GaugeEsferaBene.MinorTickmark.ShapeOffset = -7.0!
        Me.GaugeEsferaBene.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Circle_1
        Me.GaugeEsferaBene.Name = "scale1"
        Me.GaugeEsferaBene.StartAngle = 270.0!
        Me.GaugeEsferaBene.Value = 50.0!
        '
        'HtmlContentControl15
        '
        Me.HtmlContentControl15.Controls.Add(Me.lblImpTotal)
        Me.HtmlContentControl15.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl15.HtmlTemplate.Styles = resources.GetString("HtmlContentControl15.HtmlTemplate.Styles")
        Me.HtmlContentControl15.HtmlTemplate.Template = resources.GetString("HtmlContentControl15.HtmlTemplate.Template")
        Me.HtmlContentControl15.Location = New System.Drawing.Point(1295, 42)
        Me.HtmlContentControl15.Name = "HtmlContentControl15"
        Me.HtmlContentControl15.Size = New System.Drawing.Size(254, 175)
        Me.HtmlContentControl15.TabIndex = 2511
        '
        'lblImpTotal
        '
        Me.lblImpTotal.EditValue = ""
        Me.lblImpTotal.Location = New System.Drawing.Point(11, 39)
        Me.lblImpTotal.Name = "lblImpTotal"
        Me.lblImpTotal.Properties.AccessibleName = "Importe"
        Me.lblImpTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblImpTotal.Properties.Appearance.Options.UseFont = True
        Me.lblImpTotal.Properties.AutoHeight = False
        Me.lblImpTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblImpTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblImpTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblImpTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblImpTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblImpTotal.Properties.MaskSettings.Set("mask", "c")
        Me.lblImpTotal.Properties.NullText = "0"
        Me.lblImpTotal.Properties.ReadOnly = True
        Me.lblImpTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblImpTotal.Properties.UseMaskAsDisplayFormat = True
        Me.lblImpTotal.Size = New System.Drawing.Size(232, 122)
        Me.lblImpTotal.TabIndex = 2485
        Me.lblImpTotal.Tag = ""
        '
        'HtmlContentControl8
        '
        Me.HtmlContentControl8.Controls.Add(Me.PanelBeneficio)
        Me.HtmlContentControl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl8.HtmlTemplate.Styles = resources.GetString("HtmlContentControl8.HtmlTemplate.Styles")
        Me.HtmlContentControl8.HtmlTemplate.Template = resources.GetString("HtmlContentControl8.HtmlTemplate.Template")
        Me.HtmlContentControl8.Location = New System.Drawing.Point(1295, 283)
        Me.HtmlContentControl8.Name = "HtmlContentControl8"
        Me.HtmlContentControl8.Size = New System.Drawing.Size(559, 126)
        Me.HtmlContentControl8.TabIndex = 2510
        '
        'PanelBeneficio
        '
        Me.PanelBeneficio.AccessibleName = "COLORSKIN"
        Me.PanelBeneficio.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBeneficio.Controls.Add(Me.chkPEspecial)
        Me.PanelBeneficio.Controls.Add(Me.rgBeneficio)
        Me.PanelBeneficio.Controls.Add(Me.cboOpcionesDocCompras)
        Me.PanelBeneficio.Location = New System.Drawing.Point(11, 30)
        Me.PanelBeneficio.Name = "PanelBeneficio"
        Me.PanelBeneficio.Size = New System.Drawing.Size(537, 81)
        Me.PanelBeneficio.TabIndex = 2472
        '
        'chkPEspecial
        '
        Me.chkPEspecial.EnterMoveNextControl = True
        Me.chkPEspecial.Location = New System.Drawing.Point(182, 13)
        Me.chkPEspecial.Name = "chkPEspecial"
        Me.chkPEspecial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPEspecial.Properties.Appearance.Options.UseFont = True
        Me.chkPEspecial.Properties.Caption = "Precios Especiales"
        Me.chkPEspecial.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Office2010
        Me.chkPEspecial.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkPEspecial.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkPEspecial.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkPEspecial.Size = New System.Drawing.Size(137, 22)
        Me.chkPEspecial.TabIndex = 1614
        Me.chkPEspecial.Tag = ""
        '
        'rgBeneficio
        '
        Me.rgBeneficio.Location = New System.Drawing.Point(159, 41)
        Me.rgBeneficio.Name = "rgBeneficio"
        Me.rgBeneficio.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgBeneficio.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgBeneficio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgBeneficio.Properties.Appearance.Options.UseBackColor = True
        Me.rgBeneficio.Properties.Appearance.Options.UseBorderColor = True
        Me.rgBeneficio.Properties.Appearance.Options.UseFont = True
        Me.rgBeneficio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgBeneficio.Properties.Columns = 1
        Me.rgBeneficio.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgBeneficio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Presupuestos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Pedidos"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Albaranes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Facturas")})
        Me.rgBeneficio.Properties.ItemsLayout = DevExpress.XtraEditors.RadioGroupItemsLayout.Flow
        Me.rgBeneficio.Properties.ItemVertAlignment = DevExpress.XtraEditors.RadioItemVertAlignment.Top
        Me.rgBeneficio.Size = New System.Drawing.Size(375, 36)
        Me.rgBeneficio.TabIndex = 1611
        '
        'cboOpcionesDocCompras
        '
        Me.cboOpcionesDocCompras.EditValue = ""
        Me.cboOpcionesDocCompras.EnterMoveNextControl = True
        Me.cboOpcionesDocCompras.Location = New System.Drawing.Point(0, 0)
        Me.cboOpcionesDocCompras.Name = "cboOpcionesDocCompras"
        Me.cboOpcionesDocCompras.Properties.AdvancedModeOptions.Label = "Documento Proveedor:"
        Me.cboOpcionesDocCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpcionesDocCompras.Properties.Appearance.Options.UseFont = True
        Me.cboOpcionesDocCompras.Properties.AutoHeight = False
        Me.cboOpcionesDocCompras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboOpcionesDocCompras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOpcionesDocCompras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboOpcionesDocCompras.Size = New System.Drawing.Size(158, 36)
        Me.cboOpcionesDocCompras.TabIndex = 1615
        Me.cboOpcionesDocCompras.Tag = ""
        '
        'HtmlContentControl16
        '
        Me.HtmlContentControl16.Controls.Add(Me.lblResumenGastosTotal)
        Me.HtmlContentControl16.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl16.HtmlTemplate.Styles = resources.GetString("HtmlContentControl16.HtmlTemplate.Styles")
        Me.HtmlContentControl16.HtmlTemplate.Template = resources.GetString("HtmlContentControl16.HtmlTemplate.Template")
        Me.HtmlContentControl16.Location = New System.Drawing.Point(1572, 42)
        Me.HtmlContentControl16.Name = "HtmlContentControl16"
        Me.HtmlContentControl16.Size = New System.Drawing.Size(254, 175)
        Me.HtmlContentControl16.TabIndex = 2506
        '
        'lblResumenGastosTotal
        '
        Me.lblResumenGastosTotal.EditValue = ""
        Me.lblResumenGastosTotal.Location = New System.Drawing.Point(11, 39)
        Me.lblResumenGastosTotal.Name = "lblResumenGastosTotal"
        Me.lblResumenGastosTotal.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResumenGastosTotal.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosTotal.Properties.AutoHeight = False
        Me.lblResumenGastosTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosTotal.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosTotal.Properties.NullText = "0"
        Me.lblResumenGastosTotal.Properties.ReadOnly = True
        Me.lblResumenGastosTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosTotal.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosTotal.Size = New System.Drawing.Size(232, 122)
        Me.lblResumenGastosTotal.TabIndex = 1727
        Me.lblResumenGastosTotal.Tag = ""
        '
        'HtmlContentControl17
        '
        Me.HtmlContentControl17.Controls.Add(Me.lblResumenGastosVehiculos)
        Me.HtmlContentControl17.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl17.HtmlTemplate.Styles = resources.GetString("HtmlContentControl17.HtmlTemplate.Styles")
        Me.HtmlContentControl17.HtmlTemplate.Template = resources.GetString("HtmlContentControl17.HtmlTemplate.Template")
        Me.HtmlContentControl17.Location = New System.Drawing.Point(329, 572)
        Me.HtmlContentControl17.Name = "HtmlContentControl17"
        Me.HtmlContentControl17.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl17.TabIndex = 2505
        '
        'lblResumenGastosVehiculos
        '
        Me.lblResumenGastosVehiculos.EditValue = ""
        Me.lblResumenGastosVehiculos.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosVehiculos.Name = "lblResumenGastosVehiculos"
        Me.lblResumenGastosVehiculos.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosVehiculos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosVehiculos.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosVehiculos.Properties.AutoHeight = False
        Me.lblResumenGastosVehiculos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosVehiculos.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosVehiculos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosVehiculos.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosVehiculos.Properties.NullText = "0"
        Me.lblResumenGastosVehiculos.Properties.ReadOnly = True
        Me.lblResumenGastosVehiculos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosVehiculos.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosVehiculos.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosVehiculos.TabIndex = 1722
        Me.lblResumenGastosVehiculos.Tag = ""
        '
        'HtmlContentControl23
        '
        Me.HtmlContentControl23.Controls.Add(Me.lblResumenGastosOperarios)
        Me.HtmlContentControl23.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl23.HtmlTemplate.Styles = resources.GetString("HtmlContentControl23.HtmlTemplate.Styles")
        Me.HtmlContentControl23.HtmlTemplate.Template = resources.GetString("HtmlContentControl23.HtmlTemplate.Template")
        Me.HtmlContentControl23.Location = New System.Drawing.Point(39, 42)
        Me.HtmlContentControl23.Name = "HtmlContentControl23"
        Me.HtmlContentControl23.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl23.TabIndex = 2496
        '
        'lblResumenGastosOperarios
        '
        Me.lblResumenGastosOperarios.EditValue = ""
        Me.lblResumenGastosOperarios.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosOperarios.Name = "lblResumenGastosOperarios"
        Me.lblResumenGastosOperarios.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosOperarios.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosOperarios.Properties.AutoHeight = False
        Me.lblResumenGastosOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosOperarios.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosOperarios.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosOperarios.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosOperarios.Properties.NullText = "0"
        Me.lblResumenGastosOperarios.Properties.ReadOnly = True
        Me.lblResumenGastosOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosOperarios.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosOperarios.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosOperarios.TabIndex = 1716
        Me.lblResumenGastosOperarios.Tag = ""
        '
        'HtmlContentControl19
        '
        Me.HtmlContentControl19.Controls.Add(Me.lblResumenGastosDietas)
        Me.HtmlContentControl19.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl19.HtmlTemplate.Styles = resources.GetString("HtmlContentControl19.HtmlTemplate.Styles")
        Me.HtmlContentControl19.HtmlTemplate.Template = resources.GetString("HtmlContentControl19.HtmlTemplate.Template")
        Me.HtmlContentControl19.Location = New System.Drawing.Point(39, 174)
        Me.HtmlContentControl19.Name = "HtmlContentControl19"
        Me.HtmlContentControl19.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl19.TabIndex = 2498
        Me.HtmlContentControl19.TabStop = False
        '
        'lblResumenGastosDietas
        '
        Me.lblResumenGastosDietas.EditValue = ""
        Me.lblResumenGastosDietas.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosDietas.Name = "lblResumenGastosDietas"
        Me.lblResumenGastosDietas.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosDietas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosDietas.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosDietas.Properties.AutoHeight = False
        Me.lblResumenGastosDietas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosDietas.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosDietas.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosDietas.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosDietas.Properties.NullText = "0"
        Me.lblResumenGastosDietas.Properties.ReadOnly = True
        Me.lblResumenGastosDietas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosDietas.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosDietas.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosDietas.TabIndex = 1724
        Me.lblResumenGastosDietas.Tag = ""
        '
        'HtmlContentControl21
        '
        Me.HtmlContentControl21.Controls.Add(Me.lblResumenGastosDietasPSA)
        Me.HtmlContentControl21.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl21.HtmlTemplate.Styles = resources.GetString("HtmlContentControl21.HtmlTemplate.Styles")
        Me.HtmlContentControl21.HtmlTemplate.Template = resources.GetString("HtmlContentControl21.HtmlTemplate.Template")
        Me.HtmlContentControl21.Location = New System.Drawing.Point(39, 438)
        Me.HtmlContentControl21.Name = "HtmlContentControl21"
        Me.HtmlContentControl21.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl21.TabIndex = 2499
        Me.HtmlContentControl21.TabStop = False
        '
        'lblResumenGastosDietasPSA
        '
        Me.lblResumenGastosDietasPSA.EditValue = ""
        Me.lblResumenGastosDietasPSA.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosDietasPSA.Name = "lblResumenGastosDietasPSA"
        Me.lblResumenGastosDietasPSA.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosDietasPSA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosDietasPSA.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosDietasPSA.Properties.AutoHeight = False
        Me.lblResumenGastosDietasPSA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosDietasPSA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosDietasPSA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosDietasPSA.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosDietasPSA.Properties.NullText = "0"
        Me.lblResumenGastosDietasPSA.Properties.ReadOnly = True
        Me.lblResumenGastosDietasPSA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosDietasPSA.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosDietasPSA.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosDietasPSA.TabIndex = 1719
        Me.lblResumenGastosDietasPSA.Tag = ""
        '
        'HtmlContentControl18
        '
        Me.HtmlContentControl18.Controls.Add(Me.lblResumenGastosPersonalSA)
        Me.HtmlContentControl18.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl18.HtmlTemplate.Styles = resources.GetString("HtmlContentControl18.HtmlTemplate.Styles")
        Me.HtmlContentControl18.HtmlTemplate.Template = resources.GetString("HtmlContentControl18.HtmlTemplate.Template")
        Me.HtmlContentControl18.Location = New System.Drawing.Point(39, 306)
        Me.HtmlContentControl18.Name = "HtmlContentControl18"
        Me.HtmlContentControl18.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl18.TabIndex = 2500
        Me.HtmlContentControl18.TabStop = False
        '
        'lblResumenGastosPersonalSA
        '
        Me.lblResumenGastosPersonalSA.EditValue = ""
        Me.lblResumenGastosPersonalSA.Location = New System.Drawing.Point(11, 30)
        Me.lblResumenGastosPersonalSA.Name = "lblResumenGastosPersonalSA"
        Me.lblResumenGastosPersonalSA.Properties.AccessibleName = "Importe"
        Me.lblResumenGastosPersonalSA.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblResumenGastosPersonalSA.Properties.Appearance.Options.UseFont = True
        Me.lblResumenGastosPersonalSA.Properties.AutoHeight = False
        Me.lblResumenGastosPersonalSA.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblResumenGastosPersonalSA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblResumenGastosPersonalSA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblResumenGastosPersonalSA.Properties.MaskSettings.Set("mask", "c")
        Me.lblResumenGastosPersonalSA.Properties.NullText = "0"
        Me.lblResumenGastosPersonalSA.Properties.ReadOnly = True
        Me.lblResumenGastosPersonalSA.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblResumenGastosPersonalSA.Properties.UseMaskAsDisplayFormat = True
        Me.lblResumenGastosPersonalSA.Size = New System.Drawing.Size(232, 81)
        Me.lblResumenGastosPersonalSA.TabIndex = 1718
        Me.lblResumenGastosPersonalSA.Tag = ""
        '
        'HtmlContentControl20
        '
        Me.HtmlContentControl20.Controls.Add(Me.PanelGastosOper)
        Me.HtmlContentControl20.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl20.HtmlTemplate.Styles = resources.GetString("HtmlContentControl20.HtmlTemplate.Styles")
        Me.HtmlContentControl20.HtmlTemplate.Template = resources.GetString("HtmlContentControl20.HtmlTemplate.Template")
        Me.HtmlContentControl20.Location = New System.Drawing.Point(39, 570)
        Me.HtmlContentControl20.Name = "HtmlContentControl20"
        Me.HtmlContentControl20.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl20.TabIndex = 2501
        Me.HtmlContentControl20.TabStop = False
        '
        'PanelGastosOper
        '
        Me.PanelGastosOper.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGastosOper.Controls.Add(Me.cmdVerOtrosPagosOper)
        Me.PanelGastosOper.Controls.Add(Me.lblOtrosPagosOper)
        Me.PanelGastosOper.Location = New System.Drawing.Point(11, 30)
        Me.PanelGastosOper.Name = "PanelGastosOper"
        Me.PanelGastosOper.Size = New System.Drawing.Size(232, 81)
        Me.PanelGastosOper.TabIndex = 2515
        '
        'cmdVerOtrosPagosOper
        '
        Me.cmdVerOtrosPagosOper.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdVerOtrosPagosOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseFont = True
        Me.cmdVerOtrosPagosOper.Appearance.Options.UseTextOptions = True
        Me.cmdVerOtrosPagosOper.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVerOtrosPagosOper.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdVerOtrosPagosOper.AppearanceHovered.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdVerOtrosPagosOper.AppearancePressed.Options.UseBackColor = True
        Me.cmdVerOtrosPagosOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdVerOtrosPagosOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVerOtrosPagosOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVerOtrosPagosOper.Location = New System.Drawing.Point(153, 0)
        Me.cmdVerOtrosPagosOper.Name = "cmdVerOtrosPagosOper"
        Me.cmdVerOtrosPagosOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdVerOtrosPagosOper.Size = New System.Drawing.Size(78, 81)
        Me.cmdVerOtrosPagosOper.TabIndex = 1734
        Me.cmdVerOtrosPagosOper.Text = "Consultar"
        '
        'lblOtrosPagosOper
        '
        Me.lblOtrosPagosOper.EditValue = ""
        Me.lblOtrosPagosOper.Location = New System.Drawing.Point(0, 0)
        Me.lblOtrosPagosOper.Name = "lblOtrosPagosOper"
        Me.lblOtrosPagosOper.Properties.AccessibleName = "Importe"
        Me.lblOtrosPagosOper.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lblOtrosPagosOper.Properties.Appearance.Options.UseFont = True
        Me.lblOtrosPagosOper.Properties.AutoHeight = False
        Me.lblOtrosPagosOper.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOtrosPagosOper.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.lblOtrosPagosOper.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.lblOtrosPagosOper.Properties.MaskSettings.Set("mask", "c")
        Me.lblOtrosPagosOper.Properties.NullText = "0"
        Me.lblOtrosPagosOper.Properties.ReadOnly = True
        Me.lblOtrosPagosOper.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.lblOtrosPagosOper.Properties.UseMaskAsDisplayFormat = True
        Me.lblOtrosPagosOper.Size = New System.Drawing.Size(232, 81)
        Me.lblOtrosPagosOper.TabIndex = 1733
        Me.lblOtrosPagosOper.Tag = ""
        '
        'HtmlContentControl22
        '
        Me.HtmlContentControl22.Controls.Add(Me.Panelcomision)
        Me.HtmlContentControl22.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl22.HtmlTemplate.Styles = resources.GetString("HtmlContentControl22.HtmlTemplate.Styles")
        Me.HtmlContentControl22.HtmlTemplate.Template = resources.GetString("HtmlContentControl22.HtmlTemplate.Template")
        Me.HtmlContentControl22.Location = New System.Drawing.Point(329, 440)
        Me.HtmlContentControl22.Name = "HtmlContentControl22"
        Me.HtmlContentControl22.Size = New System.Drawing.Size(254, 126)
        Me.HtmlContentControl22.TabIndex = 2497
        Me.HtmlContentControl22.TabStop = False
        '
        'Panelcomision
        '
        Me.Panelcomision.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panelcomision.Controls.Add(Me.txtPorComision)
        Me.Panelcomision.Controls.Add(Me.cmdCalcuComi)
        Me.Panelcomision.Controls.Add(Me.lblComision)
        Me.Panelcomision.Location = New System.Drawing.Point(11, 30)
        Me.Panelcomision.Name = "Panelcomision"
    End Sub

End Class
