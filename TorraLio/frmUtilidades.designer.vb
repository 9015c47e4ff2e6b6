<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilidades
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtilidades))
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdActuBD = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdServiciosBroker = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdActuTodaBD = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConexiones = New DevExpress.XtraEditors.SimpleButton()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.cmdConecEmpExt = New DevExpress.XtraEditors.SimpleButton()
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
        Me.htmlTemplateForm.Size = New System.Drawing.Size(730, 580)
        Me.htmlTemplateForm.TabIndex = 1496
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdConecEmpExt)
        Me.PanelControl1.Controls.Add(Me.cmdActuBD)
        Me.PanelControl1.Controls.Add(Me.cmdServiciosBroker)
        Me.PanelControl1.Controls.Add(Me.cmdActuTodaBD)
        Me.PanelControl1.Controls.Add(Me.cmdConexiones)
        Me.PanelControl1.Location = New System.Drawing.Point(123, 149)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(454, 252)
        Me.PanelControl1.TabIndex = 15
        '
        'cmdActuBD
        '
        Me.cmdActuBD.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuBD.Appearance.Options.UseFont = True
        Me.cmdActuBD.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuBD.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuBD.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuBD.Location = New System.Drawing.Point(1, 1)
        Me.cmdActuBD.Name = "cmdActuBD"
        Me.cmdActuBD.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuBD.Size = New System.Drawing.Size(452, 50)
        Me.cmdActuBD.TabIndex = 11
        Me.cmdActuBD.Text = "Actualizar la Última Versión de la Base de Datos"
        '
        'cmdServiciosBroker
        '
        Me.cmdServiciosBroker.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdServiciosBroker.Appearance.Options.UseFont = True
        Me.cmdServiciosBroker.ImageOptions.SvgImage = CType(resources.GetObject("cmdServiciosBroker.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdServiciosBroker.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdServiciosBroker.Location = New System.Drawing.Point(1, 101)
        Me.cmdServiciosBroker.Name = "cmdServiciosBroker"
        Me.cmdServiciosBroker.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdServiciosBroker.Size = New System.Drawing.Size(452, 50)
        Me.cmdServiciosBroker.TabIndex = 14
        Me.cmdServiciosBroker.Text = "Habilitar Servicios Brokers"
        '
        'cmdActuTodaBD
        '
        Me.cmdActuTodaBD.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuTodaBD.Appearance.Options.UseFont = True
        Me.cmdActuTodaBD.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuTodaBD.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuTodaBD.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuTodaBD.Location = New System.Drawing.Point(1, 51)
        Me.cmdActuTodaBD.Name = "cmdActuTodaBD"
        Me.cmdActuTodaBD.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuTodaBD.Size = New System.Drawing.Size(452, 50)
        Me.cmdActuTodaBD.TabIndex = 12
        Me.cmdActuTodaBD.Text = "Actualizar Todas las Versiones de la Base de Datos"
        '
        'cmdConexiones
        '
        Me.cmdConexiones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConexiones.Appearance.Options.UseFont = True
        Me.cmdConexiones.ImageOptions.SvgImage = CType(resources.GetObject("cmdConexiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConexiones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConexiones.Location = New System.Drawing.Point(1, 151)
        Me.cmdConexiones.Name = "cmdConexiones"
        Me.cmdConexiones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConexiones.Size = New System.Drawing.Size(452, 50)
        Me.cmdConexiones.TabIndex = 13
        Me.cmdConexiones.Text = "Conexiones a Empresas"
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'cmdConecEmpExt
        '
        Me.cmdConecEmpExt.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConecEmpExt.Appearance.Options.UseFont = True
        Me.cmdConecEmpExt.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConecEmpExt.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConecEmpExt.Location = New System.Drawing.Point(0, 201)
        Me.cmdConecEmpExt.Name = "cmdConecEmpExt"
        Me.cmdConecEmpExt.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConecEmpExt.Size = New System.Drawing.Size(452, 50)
        Me.cmdConecEmpExt.TabIndex = 15
        Me.cmdConecEmpExt.Text = "Conexiones a Empresas Externas"
        '
        'frmUtilidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 580)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmUtilidades"
        Me.Text = "frmUtilidades"
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents cmdServiciosBroker As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConexiones As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdActuTodaBD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdActuBD As DevExpress.XtraEditors.SimpleButton
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdConecEmpExt As DevExpress.XtraEditors.SimpleButton
End Class
