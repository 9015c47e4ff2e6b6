<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCierreGastosMensualesNotas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCierreGastosMensualesNotas))
        memNotas = New DevExpress.XtraEditors.MemoEdit()
        nbAceptar = New DevExpress.XtraEditors.SimpleButton()
        CType(memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'memNotas
        '
        memNotas.EditValue = ""
        memNotas.Location = New System.Drawing.Point(15, 12)
        memNotas.Name = "memNotas"
        memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        memNotas.Properties.Appearance.Options.UseFont = True
        memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Size = New System.Drawing.Size(497, 350)
        memNotas.TabIndex = 1134
        memNotas.Tag = "memNotas"
        memNotas.ToolTipTitle = "Notas del Documento"
        '
        'nbAceptar
        '
        nbAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nbAceptar.Appearance.Options.UseFont = True
        nbAceptar.ImageOptions.SvgImage = CType(resources.GetObject("nbAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbAceptar.Location = New System.Drawing.Point(404, 368)
        nbAceptar.Name = "nbAceptar"
        nbAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        nbAceptar.Size = New System.Drawing.Size(108, 31)
        nbAceptar.TabIndex = 1756
        nbAceptar.Text = "Aceptar"
        '
        'frmCierreGastosMensualesNotas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 408)
        Me.Controls.Add(nbAceptar)
        Me.Controls.Add(memNotas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCierreGastosMensualesNotas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NOTAS"
        CType(memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents nbAceptar As DevExpress.XtraEditors.SimpleButton
End Class
