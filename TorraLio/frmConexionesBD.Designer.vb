<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConexionesBD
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConexionesBD))
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cboEmpresas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.cboBDName = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboServer = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDcon = New DevExpress.XtraEditors.TextEdit()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdNueva = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.tePassword = New DevExpress.XtraEditors.TextEdit()
        Me.teLogin = New DevExpress.XtraEditors.TextEdit()
        Me.rgSqlConnect = New DevExpress.XtraEditors.RadioGroup()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.tePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teLogin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgSqlConnect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(52, 481)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl7.TabIndex = 150
        Me.LabelControl7.Text = "ID de la Conexión"
        Me.LabelControl7.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(52, 477)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl1.TabIndex = 151
        Me.LabelControl1.Text = "ID de la Conexión"
        Me.LabelControl1.Visible = False
        '
        'cboEmpresas
        '
        Me.cboEmpresas.Location = New System.Drawing.Point(1, 1)
        Me.cboEmpresas.Name = "cboEmpresas"
        Me.cboEmpresas.Properties.AdvancedModeOptions.Label = "Conexión Empresa:"
        Me.cboEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpresas.Properties.Appearance.Options.UseFont = True
        Me.cboEmpresas.Properties.AutoHeight = False
        Me.cboEmpresas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEmpresas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEmpresas.Size = New System.Drawing.Size(396, 36)
        Me.cboEmpresas.TabIndex = 149
        '
        'RefreshButton
        '
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.SvgImage = CType(resources.GetObject("RefreshButton.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RefreshButton.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RefreshButton.Location = New System.Drawing.Point(403, 43)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.RefreshButton.Size = New System.Drawing.Size(23, 36)
        Me.RefreshButton.TabIndex = 148
        Me.RefreshButton.ToolTip = "Actualizar Servidores"
        '
        'cboBDName
        '
        Me.cboBDName.Location = New System.Drawing.Point(1, 234)
        Me.cboBDName.Name = "cboBDName"
        Me.cboBDName.Properties.AdvancedModeOptions.Label = "Base de Datos:"
        Me.cboBDName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBDName.Properties.Appearance.Options.UseFont = True
        Me.cboBDName.Properties.AutoHeight = False
        Me.cboBDName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboBDName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBDName.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboBDName.Size = New System.Drawing.Size(396, 36)
        Me.cboBDName.TabIndex = 147
        '
        'cboServer
        '
        Me.cboServer.Location = New System.Drawing.Point(1, 43)
        Me.cboServer.Name = "cboServer"
        Me.cboServer.Properties.AdvancedModeOptions.Label = "Servidor SQL Server - IP Pública:"
        Me.cboServer.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboServer.Properties.Appearance.Options.UseFont = True
        Me.cboServer.Properties.AutoHeight = False
        Me.cboServer.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboServer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboServer.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboServer.Size = New System.Drawing.Size(396, 36)
        Me.cboServer.TabIndex = 146
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(145, 480)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(137, 28)
        Me.TextEdit1.TabIndex = 152
        Me.TextEdit1.Visible = False
        '
        'txtIDcon
        '
        Me.txtIDcon.Location = New System.Drawing.Point(145, 476)
        Me.txtIDcon.Name = "txtIDcon"
        Me.txtIDcon.Size = New System.Drawing.Size(137, 28)
        Me.txtIDcon.TabIndex = 153
        Me.txtIDcon.Visible = False
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.TextEdit1)
        Me.htmlTemplateForm.Controls.Add(Me.txtIDcon)
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Controls.Add(Me.LabelControl7)
        Me.htmlTemplateForm.Controls.Add(Me.LabelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(0, 0)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(728, 546)
        Me.htmlTemplateForm.TabIndex = 1496
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.cmdNueva)
        Me.PanelControl1.Controls.Add(Me.btnAceptar)
        Me.PanelControl1.Controls.Add(Me.cboEmpresas)
        Me.PanelControl1.Controls.Add(Me.RefreshButton)
        Me.PanelControl1.Controls.Add(Me.cboBDName)
        Me.PanelControl1.Controls.Add(Me.cboServer)
        Me.PanelControl1.Controls.Add(Me.tePassword)
        Me.PanelControl1.Controls.Add(Me.teLogin)
        Me.PanelControl1.Controls.Add(Me.rgSqlConnect)
        Me.PanelControl1.Location = New System.Drawing.Point(134, 142)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(461, 271)
        Me.PanelControl1.TabIndex = 116
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.SimpleButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SimpleButton1.Location = New System.Drawing.Point(432, 1)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.SimpleButton1.Size = New System.Drawing.Size(23, 36)
        Me.SimpleButton1.TabIndex = 152
        Me.SimpleButton1.ToolTip = "Eliminar Conexión"
        '
        'cmdNueva
        '
        Me.cmdNueva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNueva.Appearance.Options.UseFont = True
        Me.cmdNueva.ImageOptions.SvgImage = CType(resources.GetObject("cmdNueva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNueva.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNueva.Location = New System.Drawing.Point(403, 1)
        Me.cmdNueva.Name = "cmdNueva"
        Me.cmdNueva.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdNueva.Size = New System.Drawing.Size(23, 36)
        Me.cmdNueva.TabIndex = 151
        Me.cmdNueva.ToolTip = "Nueva Conexión"
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Appearance.Options.UseFont = True
        Me.btnAceptar.ImageOptions.SvgImage = CType(resources.GetObject("btnAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAceptar.Location = New System.Drawing.Point(403, 234)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnAceptar.Size = New System.Drawing.Size(23, 36)
        Me.btnAceptar.TabIndex = 150
        Me.btnAceptar.ToolTip = "Validar Conexión"
        '
        'tePassword
        '
        Me.tePassword.Enabled = False
        Me.tePassword.Location = New System.Drawing.Point(1, 192)
        Me.tePassword.Name = "tePassword"
        Me.tePassword.Properties.AdvancedModeOptions.Label = "Contraseña Base de Datos:"
        Me.tePassword.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tePassword.Properties.Appearance.Options.UseFont = True
        Me.tePassword.Properties.AutoHeight = False
        Me.tePassword.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tePassword.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.tePassword.Size = New System.Drawing.Size(396, 36)
        Me.tePassword.TabIndex = 108
        '
        'teLogin
        '
        Me.teLogin.Enabled = False
        Me.teLogin.Location = New System.Drawing.Point(1, 150)
        Me.teLogin.Name = "teLogin"
        Me.teLogin.Properties.AdvancedModeOptions.Label = "Usuario Base de Datos:"
        Me.teLogin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teLogin.Properties.Appearance.Options.UseFont = True
        Me.teLogin.Properties.AutoHeight = False
        Me.teLogin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.teLogin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.teLogin.Size = New System.Drawing.Size(396, 36)
        Me.teLogin.TabIndex = 107
        '
        'rgSqlConnect
        '
        Me.rgSqlConnect.EditValue = True
        Me.rgSqlConnect.Location = New System.Drawing.Point(1, 85)
        Me.rgSqlConnect.Name = "rgSqlConnect"
        Me.rgSqlConnect.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgSqlConnect.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgSqlConnect.Properties.Appearance.Options.UseBorderColor = True
        Me.rgSqlConnect.Properties.Appearance.Options.UseFont = True
        Me.rgSqlConnect.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgSqlConnect.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Autenticación Windows", True, "Win"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Autenticación SQL Server", True, "Sql")})
        Me.rgSqlConnect.Size = New System.Drawing.Size(396, 59)
        Me.rgSqlConnect.TabIndex = 105
        '
        'svgImages
        '
        Me.svgImages.Add("Nueva", CType(resources.GetObject("svgImages.Nueva"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Aceptar", CType(resources.GetObject("svgImages.Aceptar"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Eliminar", CType(resources.GetObject("svgImages.Eliminar"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'frmConexionesBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 546)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConexionesBD"
        Me.Text = "frmConexionesBD"
        CType(Me.cboEmpresas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        Me.htmlTemplateForm.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.tePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teLogin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgSqlConnect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboEmpresas As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboBDName As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboServer As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIDcon As DevExpress.XtraEditors.TextEdit
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents tePassword As DevExpress.XtraEditors.TextEdit
    Private WithEvents teLogin As DevExpress.XtraEditors.TextEdit
    Private WithEvents rgSqlConnect As DevExpress.XtraEditors.RadioGroup
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents btnAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdNueva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
