<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIniciarAvisosAlquiler
   Inherits DevExpress.XtraEditors.XtraForm

   'Form reemplaza a Dispose para limpiar la lista de componentes.
   <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      If disposing AndAlso components IsNot Nothing Then
         components.Dispose()
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Requerido por el Diseñador de Windows Forms
   Private components As System.ComponentModel.IContainer

   'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
   'Se puede modificar usando el Diseñador de Windows Forms.  
   'No lo modifique con el editor de código.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIniciarAvisosAlquiler))
      Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
      Me.btnActuFechas = New DevExpress.XtraEditors.SimpleButton()
      Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
      Me.pbcDocus = New DevExpress.XtraEditors.ProgressBarControl()
      Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
      Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
      CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.pbcDocus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.PanelControl1.SuspendLayout()
      Me.SuspendLayout()
      '
      'dtFechaInicio
      '
      Me.dtFechaInicio.EditValue = ""
      Me.dtFechaInicio.EnterMoveNextControl = True
      Me.dtFechaInicio.Location = New System.Drawing.Point(10, 22)
      Me.dtFechaInicio.Name = "dtFechaInicio"
      Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "De Fecha:"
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
      Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
      Me.dtFechaInicio.Size = New System.Drawing.Size(82, 36)
      Me.dtFechaInicio.TabIndex = 1827
      Me.dtFechaInicio.Tag = "fecFechaSolicitud"
      Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
      '
      'btnActuFechas
      '
      Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.btnActuFechas.Appearance.Options.UseFont = True
      Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
      Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
      Me.btnActuFechas.Location = New System.Drawing.Point(203, 26)
      Me.btnActuFechas.Name = "btnActuFechas"
      Me.btnActuFechas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
      Me.btnActuFechas.Size = New System.Drawing.Size(94, 32)
      Me.btnActuFechas.TabIndex = 1831
      Me.btnActuFechas.Text = "Reiniciar"
      '
      'dtFechaFin
      '
      Me.dtFechaFin.EditValue = ""
      Me.dtFechaFin.EnterMoveNextControl = True
      Me.dtFechaFin.Location = New System.Drawing.Point(93, 22)
      Me.dtFechaFin.Name = "dtFechaFin"
      Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "A Fecha:"
      Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
      Me.dtFechaFin.Properties.AutoHeight = False
      Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
      Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
      Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
      Me.dtFechaFin.Properties.EditFormat.FormatString = ""
      Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
      Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
      Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
      Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
      Me.dtFechaFin.Size = New System.Drawing.Size(82, 36)
      Me.dtFechaFin.TabIndex = 1830
      Me.dtFechaFin.Tag = "fecFechaEntrega"
      Me.dtFechaFin.ToolTipTitle = "Fecha Fin"
      '
      'pbcDocus
      '
      Me.pbcDocus.Location = New System.Drawing.Point(10, 85)
      Me.pbcDocus.Name = "pbcDocus"
      Me.pbcDocus.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.pbcDocus.Size = New System.Drawing.Size(431, 28)
      Me.pbcDocus.TabIndex = 1832
      '
      'lblInfo
      '
      Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.Red
      Me.lblInfo.Appearance.Options.UseFont = True
      Me.lblInfo.Appearance.Options.UseForeColor = True
      Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
      Me.lblInfo.Location = New System.Drawing.Point(17, 125)
      Me.lblInfo.Name = "lblInfo"
      Me.lblInfo.Size = New System.Drawing.Size(0, 15)
      Me.lblInfo.TabIndex = 1834
      '
      'PanelControl1
      '
      Me.PanelControl1.AccessibleName = "COLORSKIN"
      Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
      Me.PanelControl1.Controls.Add(Me.dtFechaFin)
      Me.PanelControl1.Controls.Add(Me.lblInfo)
      Me.PanelControl1.Controls.Add(Me.btnActuFechas)
      Me.PanelControl1.Controls.Add(Me.pbcDocus)
      Me.PanelControl1.Controls.Add(Me.dtFechaInicio)
      Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
      Me.PanelControl1.Name = "PanelControl1"
      Me.PanelControl1.Size = New System.Drawing.Size(467, 165)
      Me.PanelControl1.TabIndex = 1835
      '
      'frmIniciarAvisosAlquiler
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(467, 165)
      Me.Controls.Add(Me.PanelControl1)
      Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frmIniciarAvisosAlquiler"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "REINICIAR CONTROL MATERIAL ALQUILADO"
      CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.pbcDocus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.PanelControl1.ResumeLayout(False)
      Me.PanelControl1.PerformLayout()
      Me.ResumeLayout(False)

   End Sub

   Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
   Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
   Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
   Friend WithEvents pbcDocus As DevExpress.XtraEditors.ProgressBarControl
   Public WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
   Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
