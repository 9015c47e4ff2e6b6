<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCheckList
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlCheckList))
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelVisorSalir = New DevExpress.XtraEditors.PanelControl()
        Me.GaugeCheckList = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.circularGauge14 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.Porcentaje = New DevExpress.XtraGauges.Win.Base.LabelComponent()
        Me.arco = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent()
        Me.Esfera = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.cmdInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.chkEditar = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.hccTile = New DevExpress.XtraEditors.HtmlContentControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelVisorSalir.SuspendLayout()
        Me.GaugeCheckList.SuspendLayout()
        CType(Me.circularGauge14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Porcentaje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.arco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Esfera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEditar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl4
        '
        Me.PanelControl4.Controls.Add(Me.PanelVisorSalir)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl4.Location = New System.Drawing.Point(5, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(100, 97)
        Me.PanelControl4.TabIndex = 1732
        '
        'PanelVisorSalir
        '
        Me.PanelVisorSalir.Controls.Add(Me.GaugeCheckList)
        Me.PanelVisorSalir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelVisorSalir.Location = New System.Drawing.Point(2, 2)
        Me.PanelVisorSalir.Name = "PanelVisorSalir"
        Me.PanelVisorSalir.Size = New System.Drawing.Size(96, 93)
        Me.PanelVisorSalir.TabIndex = 1735
        '
        'GaugeCheckList
        '
        Me.GaugeCheckList.AutoLayout = False
        Me.GaugeCheckList.BackColor = System.Drawing.Color.Transparent
        Me.GaugeCheckList.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeCheckList.ColorScheme.Color = System.Drawing.Color.Gold
        Me.GaugeCheckList.ColorScheme.TargetElements = CType(7, DevExpress.XtraGauges.Core.Base.TargetElement)
        Me.GaugeCheckList.Controls.Add(Me.cmdInfo)
        Me.GaugeCheckList.Controls.Add(Me.chkEditar)
        Me.GaugeCheckList.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.circularGauge14})
        Me.GaugeCheckList.Location = New System.Drawing.Point(2, -6)
        Me.GaugeCheckList.Name = "GaugeCheckList"
        Me.GaugeCheckList.Size = New System.Drawing.Size(104, 89)
        Me.GaugeCheckList.TabIndex = 1726
        '
        'circularGauge14
        '
        Me.circularGauge14.Bounds = New System.Drawing.Rectangle(0, 0, 98, 86)
        Me.circularGauge14.Labels.AddRange(New DevExpress.XtraGauges.Win.Base.LabelComponent() {Me.Porcentaje})
        Me.circularGauge14.Name = "circularGauge14"
        Me.circularGauge14.RangeBars.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent() {Me.arco})
        Me.circularGauge14.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.Esfera})
        '
        'Porcentaje
        '
        Me.Porcentaje.AppearanceText.DXFont = New DevExpress.Drawing.DXFont("Segoe UI", 36.0!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        Me.Porcentaje.Name = "circularGauge3_Label1"
        Me.Porcentaje.Position = New DevExpress.XtraGauges.Core.Base.PointF2D(210.0!, 93.0!)
        Me.Porcentaje.Size = New System.Drawing.SizeF(150.0!, 40.0!)
        Me.Porcentaje.Text = "100%"
        Me.Porcentaje.ZOrder = -1001
        '
        'arco
        '
        Me.arco.ArcScale = Me.Esfera
        Me.arco.Name = "circularGauge3_RangeBar2"
        Me.arco.RoundedCaps = True
        Me.arco.ShowBackground = True
        Me.arco.StartOffset = 79.0!
        Me.arco.Value = 0.0!
        Me.arco.ZOrder = -10
        '
        'Esfera
        '
        Me.Esfera.AppearanceMajorTickmark.BorderBrush = CType(New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.Esfera.AppearanceMajorTickmark.ContentBrush = CType(New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.Esfera.AppearanceMinorTickmark.BorderBrush = CType(New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.Esfera.AppearanceMinorTickmark.ContentBrush = CType(New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:White"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.Esfera.AppearanceTickmarkText.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.5!)
        Me.Esfera.AppearanceTickmarkText.TextBrush = CType(New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#484E5A"), DevExpress.XtraGauges.Core.Drawing.BrushObject)
        Me.Esfera.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.Esfera.EndAngle = 0.0!
        Me.Esfera.MajorTickCount = 0
        Me.Esfera.MajorTickmark.FormatString = "{0:F0}"
        Me.Esfera.MajorTickmark.ShapeOffset = -14.0!
        Me.Esfera.MajorTickmark.ShapeType = CType(67, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.Esfera.MajorTickmark.TextOrientation = CType(3, DevExpress.XtraGauges.Core.Model.LabelOrientation)
        Me.Esfera.MaxValue = 100.0!
        Me.Esfera.MinorTickCount = 0
        Me.Esfera.MinorTickmark.ShapeOffset = -7.0!
        Me.Esfera.MinorTickmark.ShapeType = CType(68, DevExpress.XtraGauges.Core.Model.TickmarkShapeType)
        Me.Esfera.Name = "scale1"
        Me.Esfera.StartAngle = 270.0!
        Me.Esfera.Value = 50.0!
        '
        'cmdInfo
        '
        Me.cmdInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdInfo.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdInfo.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdInfo.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfo.Location = New System.Drawing.Point(27, 42)
        Me.cmdInfo.Name = "cmdInfo"
        Me.cmdInfo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdInfo.Size = New System.Drawing.Size(24, 22)
        Me.cmdInfo.TabIndex = 1628
        Me.cmdInfo.ToolTip = "Incidencias"
        '
        'chkEditar
        '
        Me.chkEditar.EnterMoveNextControl = True
        Me.chkEditar.Location = New System.Drawing.Point(74, 55)
        Me.chkEditar.Name = "chkEditar"
        Me.chkEditar.Properties.AccessibleName = "COLORSKIN"
        Me.chkEditar.Properties.AutoHeight = False
        Me.chkEditar.Properties.Caption = ""
        Me.chkEditar.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEditar.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkEditar.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkEditar.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.chkEditar.Size = New System.Drawing.Size(20, 20)
        Me.chkEditar.TabIndex = 1615
        Me.chkEditar.Tag = ""
        Me.chkEditar.ToolTip = "Habilitar Edición"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(105, 77)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1791, 0)
        Me.PanelControl1.TabIndex = 1733
        '
        'PanelCabecera
        '
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(105, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1791, 77)
        Me.PanelCabecera.TabIndex = 1734
        '
        'hccTile
        '
        Me.hccTile.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccTile.HtmlTemplate.Styles = resources.GetString("hccTile.HtmlTemplate.Styles")
        Me.hccTile.HtmlTemplate.Template = resources.GetString("hccTile.HtmlTemplate.Template")
        Me.hccTile.Location = New System.Drawing.Point(533, 314)
        Me.hccTile.Name = "hccTile"
        Me.hccTile.Size = New System.Drawing.Size(160, 107)
        Me.hccTile.TabIndex = 2302
        Me.hccTile.TabStop = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(5, 97)
        Me.LabelControl7.TabIndex = 2479
        '
        'ctlCheckList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Controls.Add(Me.hccTile)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.LabelControl7)
        Me.Name = "ctlCheckList"
        Me.Size = New System.Drawing.Size(1896, 97)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelVisorSalir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelVisorSalir.ResumeLayout(False)
        Me.GaugeCheckList.ResumeLayout(False)
        CType(Me.circularGauge14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Porcentaje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.arco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Esfera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccTile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelVisorSalir As DevExpress.XtraEditors.PanelControl
    Friend WithEvents circularGauge14 As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents Porcentaje As DevExpress.XtraGauges.Win.Base.LabelComponent
    Private WithEvents arco As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents Esfera As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Friend WithEvents chkEditar As DevExpress.XtraEditors.CheckEdit
    Public WithEvents GaugeCheckList As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents cmdInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents hccTile As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl

End Class
