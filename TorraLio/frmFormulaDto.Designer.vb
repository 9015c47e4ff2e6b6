<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormulaDto
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFormulaDto))
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.RadioGroup2 = New DevExpress.XtraEditors.RadioGroup
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.RadioGroup3 = New DevExpress.XtraEditors.RadioGroup
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.RadioGroup0 = New DevExpress.XtraEditors.RadioGroup
        Me.txtPorDto3 = New DevExpress.XtraEditors.TextEdit
        Me.txtPorDto2 = New DevExpress.XtraEditors.TextEdit
        Me.txtPorDto1 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.txtFormula = New DevExpress.XtraEditors.MemoEdit
        Me.txtDtoReal = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtPorDto0 = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.RadioGroup0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormula.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoReal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(175, 245)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAceptar.Size = New System.Drawing.Size(72, 23)
        Me.cmdAceptar.TabIndex = 2300
        Me.cmdAceptar.Text = "Aceptar"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.RadioGroup2)
        Me.PanelControl4.Location = New System.Drawing.Point(122, 93)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl4.TabIndex = 1756
        '
        'RadioGroup2
        '
        Me.RadioGroup2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup2.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup2.Name = "RadioGroup2"
        Me.RadioGroup2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup2.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "-")})
        Me.RadioGroup2.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup2.TabIndex = 1704
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.RadioGroup1)
        Me.PanelControl3.Location = New System.Drawing.Point(122, 61)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl3.TabIndex = 1755
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup1.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "-")})
        Me.RadioGroup1.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup1.TabIndex = 1704
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.RadioGroup3)
        Me.PanelControl2.Location = New System.Drawing.Point(122, 125)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl2.TabIndex = 1754
        '
        'RadioGroup3
        '
        Me.RadioGroup3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup3.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup3.Name = "RadioGroup3"
        Me.RadioGroup3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup3.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "-")})
        Me.RadioGroup3.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup3.TabIndex = 1704
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.RadioGroup0)
        Me.PanelControl1.Location = New System.Drawing.Point(122, 29)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(73, 26)
        Me.PanelControl1.TabIndex = 1753
        '
        'RadioGroup0
        '
        Me.RadioGroup0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadioGroup0.Location = New System.Drawing.Point(0, 0)
        Me.RadioGroup0.Name = "RadioGroup0"
        Me.RadioGroup0.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup0.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "+"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "-")})
        Me.RadioGroup0.Size = New System.Drawing.Size(73, 26)
        Me.RadioGroup0.TabIndex = 1704
        '
        'txtPorDto3
        '
        Me.txtPorDto3.EditValue = "0"
        Me.txtPorDto3.EnterMoveNextControl = True
        Me.txtPorDto3.Location = New System.Drawing.Point(201, 127)
        Me.txtPorDto3.Name = "txtPorDto3"
        Me.txtPorDto3.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto3.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto3.Properties.AutoHeight = False
        Me.txtPorDto3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto3.Properties.NullText = "0"
        Me.txtPorDto3.Size = New System.Drawing.Size(55, 23)
        Me.txtPorDto3.TabIndex = 3
        Me.txtPorDto3.Tag = ""
        '
        'txtPorDto2
        '
        Me.txtPorDto2.EditValue = "0"
        Me.txtPorDto2.EnterMoveNextControl = True
        Me.txtPorDto2.Location = New System.Drawing.Point(201, 95)
        Me.txtPorDto2.Name = "txtPorDto2"
        Me.txtPorDto2.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto2.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto2.Properties.AutoHeight = False
        Me.txtPorDto2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto2.Properties.NullText = "0"
        Me.txtPorDto2.Size = New System.Drawing.Size(55, 23)
        Me.txtPorDto2.TabIndex = 2
        Me.txtPorDto2.Tag = ""
        '
        'txtPorDto1
        '
        Me.txtPorDto1.EditValue = "0"
        Me.txtPorDto1.EnterMoveNextControl = True
        Me.txtPorDto1.Location = New System.Drawing.Point(201, 63)
        Me.txtPorDto1.Name = "txtPorDto1"
        Me.txtPorDto1.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto1.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto1.Properties.AutoHeight = False
        Me.txtPorDto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto1.Properties.NullText = "0"
        Me.txtPorDto1.Size = New System.Drawing.Size(55, 23)
        Me.txtPorDto1.TabIndex = 1
        Me.txtPorDto1.Tag = ""
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(38, 227)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(121, 15)
        Me.LabelControl11.TabIndex = 1750
        Me.LabelControl11.Text = "% Descuento a Aplicar:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(40, 167)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl10.TabIndex = 1728
        Me.LabelControl10.Text = "Fórmula"
        '
        'txtFormula
        '
        Me.txtFormula.Enabled = False
        Me.txtFormula.Location = New System.Drawing.Point(38, 186)
        Me.txtFormula.Name = "txtFormula"
        Me.txtFormula.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFormula.Properties.Appearance.Options.UseFont = True
        Me.txtFormula.Size = New System.Drawing.Size(209, 35)
        Me.txtFormula.TabIndex = 1729
        '
        'txtDtoReal
        '
        Me.txtDtoReal.EditValue = "0"
        Me.txtDtoReal.Location = New System.Drawing.Point(72, 245)
        Me.txtDtoReal.Name = "txtDtoReal"
        Me.txtDtoReal.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoReal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoReal.Properties.Appearance.Options.UseFont = True
        Me.txtDtoReal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDtoReal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDtoReal.Properties.AutoHeight = False
        Me.txtDtoReal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoReal.Properties.NullText = "0"
        Me.txtDtoReal.Properties.ReadOnly = True
        Me.txtDtoReal.Size = New System.Drawing.Size(59, 23)
        Me.txtDtoReal.TabIndex = 1731
        Me.txtDtoReal.Tag = ""
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(40, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl1.TabIndex = 2301
        Me.LabelControl1.Text = "% Descuento 1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(40, 68)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl2.TabIndex = 2302
        Me.LabelControl2.Text = "% Descuento 2"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(40, 132)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl3.TabIndex = 2304
        Me.LabelControl3.Text = "% Descuento 4"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(40, 100)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl4.TabIndex = 2303
        Me.LabelControl4.Text = "% Descuento 3"
        '
        'txtPorDto0
        '
        Me.txtPorDto0.EditValue = "0"
        Me.txtPorDto0.EnterMoveNextControl = True
        Me.txtPorDto0.Location = New System.Drawing.Point(201, 31)
        Me.txtPorDto0.Name = "txtPorDto0"
        Me.txtPorDto0.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto0.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDto0.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto0.Properties.AutoHeight = False
        Me.txtPorDto0.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto0.Properties.NullText = "0"
        Me.txtPorDto0.Size = New System.Drawing.Size(53, 23)
        Me.txtPorDto0.TabIndex = 2305
        Me.txtPorDto0.Tag = ""
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 305)
        Me.LabelControl5.TabIndex = 2307
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl21.Appearance.Options.UseBackColor = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl21.Location = New System.Drawing.Point(27, 278)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(243, 27)
        Me.LabelControl21.TabIndex = 2306
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl23.Appearance.Options.UseBackColor = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl23.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl23.Location = New System.Drawing.Point(270, 0)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(27, 305)
        Me.LabelControl23.TabIndex = 2308
        '
        'frmFormulaDto
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 305)
        Me.Controls.Add(Me.LabelControl21)
        Me.Controls.Add(Me.txtPorDto0)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.txtDtoReal)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.txtFormula)
        Me.Controls.Add(Me.LabelControl10)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.txtPorDto3)
        Me.Controls.Add(Me.txtPorDto2)
        Me.Controls.Add(Me.txtPorDto1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl23)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFormulaDto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Introduzca los Descuentos a Calcular:"
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.RadioGroup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.RadioGroup3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.RadioGroup0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFormula.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtoReal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorDto0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtFormula As DevExpress.XtraEditors.MemoEdit
    Public WithEvents txtDtoReal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioGroup0 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtPorDto3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioGroup3 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtPorDto1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtPorDto2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RadioGroup2 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPorDto0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
End Class
