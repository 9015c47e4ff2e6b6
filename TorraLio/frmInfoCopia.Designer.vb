<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoCopia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfoCopia))
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.memInfoCopia = New DevExpress.XtraEditors.LabelControl()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(0, 0)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(645, 423)
        Me.htmlTemplateForm.TabIndex = 1496
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.memInfoCopia)
        Me.PanelControl1.Location = New System.Drawing.Point(69, 112)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(507, 221)
        Me.PanelControl1.TabIndex = 1589
        '
        'memInfoCopia
        '
        Me.memInfoCopia.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memInfoCopia.Appearance.Options.UseFont = True
        Me.memInfoCopia.Appearance.Options.UseTextOptions = True
        Me.memInfoCopia.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.memInfoCopia.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.memInfoCopia.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.memInfoCopia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.memInfoCopia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memInfoCopia.Location = New System.Drawing.Point(2, 2)
        Me.memInfoCopia.Name = "memInfoCopia"
        Me.memInfoCopia.Size = New System.Drawing.Size(503, 217)
        Me.memInfoCopia.TabIndex = 0
        Me.memInfoCopia.Text = "LabelControl1"
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'frmInfoCopia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 423)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInfoCopia"
        Me.Text = "frmInfoCopia"
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents memInfoCopia As DevExpress.XtraEditors.LabelControl
End Class
