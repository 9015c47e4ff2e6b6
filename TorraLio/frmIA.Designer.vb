<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIA))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdHablar = New DevExpress.XtraEditors.SimpleButton()
        Me.picImagenGenerada = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdBorrar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtTextoSalida = New DevExpress.XtraEditors.MemoEdit()
        Me.txtTextoEntrada = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdGenerarImagen = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.picImagenGenerada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextoSalida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTextoEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdHablar)
        Me.PanelControl1.Controls.Add(Me.picImagenGenerada)
        Me.PanelControl1.Controls.Add(Me.cmdBorrar)
        Me.PanelControl1.Controls.Add(Me.txtTextoSalida)
        Me.PanelControl1.Controls.Add(Me.txtTextoEntrada)
        Me.PanelControl1.Controls.Add(Me.cmdGenerarImagen)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1292, 558)
        Me.PanelControl1.TabIndex = 2506
        '
        'cmdHablar
        '
        Me.cmdHablar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdHablar.Appearance.Options.UseFont = True
        Me.cmdHablar.Appearance.Options.UseTextOptions = True
        Me.cmdHablar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdHablar.ImageOptions.Image = CType(resources.GetObject("cmdHablar.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdHablar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdHablar.Location = New System.Drawing.Point(12, 12)
        Me.cmdHablar.Name = "cmdHablar"
        Me.cmdHablar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdHablar.Size = New System.Drawing.Size(79, 28)
        Me.cmdHablar.TabIndex = 2503
        Me.cmdHablar.Text = "Hablar"
        '
        'picImagenGenerada
        '
        Me.picImagenGenerada.Location = New System.Drawing.Point(716, 46)
        Me.picImagenGenerada.Name = "picImagenGenerada"
        Me.picImagenGenerada.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImagenGenerada.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picImagenGenerada.Size = New System.Drawing.Size(564, 500)
        Me.picImagenGenerada.TabIndex = 2502
        '
        'cmdBorrar
        '
        Me.cmdBorrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdBorrar.Appearance.Options.UseFont = True
        Me.cmdBorrar.Appearance.Options.UseTextOptions = True
        Me.cmdBorrar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdBorrar.ImageOptions.SvgImage = CType(resources.GetObject("cmdBorrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdBorrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdBorrar.Location = New System.Drawing.Point(649, 170)
        Me.cmdBorrar.Name = "cmdBorrar"
        Me.cmdBorrar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdBorrar.Size = New System.Drawing.Size(61, 20)
        Me.cmdBorrar.TabIndex = 2501
        Me.cmdBorrar.Text = "Borrar"
        Me.cmdBorrar.Visible = False
        '
        'txtTextoSalida
        '
        Me.txtTextoSalida.Location = New System.Drawing.Point(12, 170)
        Me.txtTextoSalida.Name = "txtTextoSalida"
        Me.txtTextoSalida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoSalida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoSalida.Properties.AdvancedModeOptions.Label = "Respuesta:"
        Me.txtTextoSalida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTextoSalida.Properties.Appearance.Options.UseFont = True
        Me.txtTextoSalida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTextoSalida.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTextoSalida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoSalida.Size = New System.Drawing.Size(698, 376)
        Me.txtTextoSalida.TabIndex = 2500
        Me.txtTextoSalida.Tag = ""
        Me.txtTextoSalida.ToolTipTitle = "Información"
        '
        'txtTextoEntrada
        '
        Me.txtTextoEntrada.Location = New System.Drawing.Point(12, 46)
        Me.txtTextoEntrada.Name = "txtTextoEntrada"
        Me.txtTextoEntrada.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoEntrada.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoEntrada.Properties.AdvancedModeOptions.Label = "Habla:"
        Me.txtTextoEntrada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTextoEntrada.Properties.Appearance.Options.UseFont = True
        Me.txtTextoEntrada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTextoEntrada.Properties.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTextoEntrada.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTextoEntrada.Size = New System.Drawing.Size(698, 118)
        Me.txtTextoEntrada.TabIndex = 2499
        Me.txtTextoEntrada.Tag = ""
        Me.txtTextoEntrada.ToolTipTitle = "Información"
        '
        'cmdGenerarImagen
        '
        Me.cmdGenerarImagen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdGenerarImagen.Appearance.Options.UseFont = True
        Me.cmdGenerarImagen.Appearance.Options.UseTextOptions = True
        Me.cmdGenerarImagen.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGenerarImagen.ImageOptions.Image = CType(resources.GetObject("cmdGenerarImagen.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGenerarImagen.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGenerarImagen.Location = New System.Drawing.Point(97, 12)
        Me.cmdGenerarImagen.Name = "cmdGenerarImagen"
        Me.cmdGenerarImagen.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGenerarImagen.Size = New System.Drawing.Size(120, 28)
        Me.cmdGenerarImagen.TabIndex = 2498
        Me.cmdGenerarImagen.Text = "Generar Imagen"
        '
        'frmIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1292, 558)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INTELIGENCIA ARTIFICIAL OPEN AI"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.picImagenGenerada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextoSalida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTextoEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtTextoSalida As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtTextoEntrada As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdGenerarImagen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBorrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents picImagenGenerada As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents cmdHablar As DevExpress.XtraEditors.SimpleButton
End Class
