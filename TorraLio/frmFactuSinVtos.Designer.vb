<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmFactuSinVtos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <Diagnostics.DebuggerNonUserCode()>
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
    <Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFactuSinVtos))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdComprobar = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.cmdGenerar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.rgOptions = New DevExpress.XtraEditors.RadioGroup()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOptions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.cmdComprobar)
        Me.PanelControl1.Controls.Add(Me.dtDeFecha)
        Me.PanelControl1.Controls.Add(Me.dtAFecha)
        Me.PanelControl1.Controls.Add(Me.cmdGenerar)
        Me.PanelControl1.Controls.Add(Me.cmdSeleccionar)
        Me.PanelControl1.Controls.Add(Me.rgOptions)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1352, 52)
        Me.PanelControl1.TabIndex = 1733
        Me.PanelControl1.Visible = False
        '
        'cmdComprobar
        '
        Me.cmdComprobar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComprobar.Appearance.Options.UseFont = True
        Me.cmdComprobar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdComprobar.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobar.Location = New System.Drawing.Point(342, 6)
        Me.cmdComprobar.Name = "cmdComprobar"
        Me.cmdComprobar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdComprobar.Size = New System.Drawing.Size(555, 36)
        Me.cmdComprobar.TabIndex = 1310
        Me.cmdComprobar.Text = "Haga Click Aquí para comprobar las  Facturas  que no tienen Vencimientos"
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = ""
        Me.dtDeFecha.EnterMoveNextControl = True
        Me.dtDeFecha.Location = New System.Drawing.Point(342, 6)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.AdvancedModeOptions.Label = "Desde:"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtDeFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDeFecha.Properties.EditFormat.FormatString = ""
        Me.dtDeFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtDeFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFecha.Properties.UseReadOnlyAppearance = False
        Me.dtDeFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtDeFecha.TabIndex = 1822
        Me.dtDeFecha.Tag = ""
        Me.dtDeFecha.ToolTipTitle = "Fecha de Inicio"
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = ""
        Me.dtAFecha.EnterMoveNextControl = True
        Me.dtAFecha.Location = New System.Drawing.Point(427, 6)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.AdvancedModeOptions.Label = "Hasta:"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtAFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAFecha.Properties.EditFormat.FormatString = ""
        Me.dtAFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtAFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFecha.Properties.UseReadOnlyAppearance = False
        Me.dtAFecha.Size = New System.Drawing.Size(85, 36)
        Me.dtAFecha.TabIndex = 1823
        Me.dtAFecha.Tag = ""
        Me.dtAFecha.ToolTipTitle = "Fecha Fin"
        '
        'cmdGenerar
        '
        Me.cmdGenerar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGenerar.Appearance.Options.UseFont = True
        Me.cmdGenerar.Appearance.Options.UseTextOptions = True
        Me.cmdGenerar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdGenerar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdGenerar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGenerar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGenerar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGenerar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGenerar.Location = New System.Drawing.Point(614, 6)
        Me.cmdGenerar.Name = "cmdGenerar"
        Me.cmdGenerar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGenerar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGenerar.Size = New System.Drawing.Size(283, 36)
        Me.cmdGenerar.TabIndex = 1310
        Me.cmdGenerar.Text = " Generar Vencimientos y Asientos Contables"
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionar.Appearance.Options.UseFont = True
        Me.cmdSeleccionar.Appearance.Options.UseTextOptions = True
        Me.cmdSeleccionar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdSeleccionar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdSeleccionar.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSeleccionar.Location = New System.Drawing.Point(518, 6)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSeleccionar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdSeleccionar.Size = New System.Drawing.Size(71, 36)
        Me.cmdSeleccionar.TabIndex = 1309
        Me.cmdSeleccionar.Text = "Filtrar"
        '
        'rgOptions
        '
        Me.rgOptions.Location = New System.Drawing.Point(24, 6)
        Me.rgOptions.Name = "rgOptions"
        Me.rgOptions.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.rgOptions.Properties.Appearance.Options.UseBorderColor = True
        Me.rgOptions.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgOptions.Properties.Columns = 2
        Me.rgOptions.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Facturas Clientes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Facturas Proveedores")})
        Me.rgOptions.Size = New System.Drawing.Size(283, 36)
        Me.rgOptions.TabIndex = 1305
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl17)
        Me.PanelControl4.Controls.Add(Me.LabelControl30)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1352, 50)
        Me.PanelControl4.TabIndex = 1734
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Location = New System.Drawing.Point(36, 7)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(380, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "FACTURAS SIN VENCIMIENTOS"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CtlDocumentosII1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 102)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1352, 615)
        Me.PanelControl2.TabIndex = 1735
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(2, 2)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1348, 611)
        Me.CtlDocumentosII1.TabIndex = 0
        Me.CtlDocumentosII1.Visible = False
        '
        'frmFactuSinVtos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1352, 717)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl4)
        Me.Name = "frmFactuSinVtos"
        Me.Text = "FACTURAS SIN VENCIMIENTOS"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgOptions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdComprobar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents dtDeFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtAFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdGenerar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgOptions As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlDocumentosII1 As ctlDocumentosII
End Class
