Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDescargarActu
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ' NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    ' Se puede modificar usando el Diseñador de Windows Forms.  
    ' No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDescargarActu))
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'svgImages
        '
        Me.svgImages.Add("Back", CType(resources.GetObject("svgImages.Back"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Forward", CType(resources.GetObject("svgImages.Forward"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Info", CType(resources.GetObject("svgImages.Info"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Search", CType(resources.GetObject("svgImages.Search"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("User", CType(resources.GetObject("svgImages.User"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Add", CType(resources.GetObject("svgImages.Add"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Logo", CType(resources.GetObject("svgImages.Logo"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Nube", "image://svgimages/icon builder/weather_cloudy.svg")
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlTemplateForm.HtmlImages = Me.svgImages
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(0, 0)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(645, 423)
        Me.htmlTemplateForm.TabIndex = 1495
        '
        'frmDescargarActu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 423)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmDescargarActu"
        Me.Text = "frmDescargarActu"
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
End Class
