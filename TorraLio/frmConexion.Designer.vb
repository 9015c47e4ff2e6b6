<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConexion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConexion))
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblNombreEmpresa = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlTemplate1 = New DevExpress.Utils.Html.HtmlTemplate()
        Me.lblInfoDelegacion = New DevExpress.XtraEditors.LabelControl()
        Me.listBoxControl = New DevExpress.XtraEditors.ListBoxControl()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.txtBaseDatos = New DevExpress.XtraEditors.TextEdit()
        Me.htmlContentPopup = New DevExpress.XtraEditors.HtmlContentPopup(Me.components)
        Me.lblDelegación = New DevExpress.XtraEditors.LabelControl()
        Me.pePhoto = New DevExpress.XtraEditors.PictureEdit()
        Me.lblInfoDpto = New DevExpress.XtraEditors.LabelControl()
        Me.lblDepartamento = New DevExpress.XtraEditors.LabelControl()
        Me.txtClave = New DevExpress.XtraEditors.TextEdit()
        Me.lblCategoria = New DevExpress.XtraEditors.LabelControl()
        Me.lblSeguridad = New DevExpress.XtraEditors.LabelControl()
        Me.simpleTemplate = New DevExpress.Utils.Html.HtmlTemplate()
        Me.defaultTemplate = New DevExpress.Utils.Html.HtmlTemplate()
        Me.cboOculto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cboEmpresa = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listBoxControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBaseDatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pePhoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Info", CType(resources.GetObject("svgImages.Info"), DevExpress.Utils.Svg.SvgImage))
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Appearance.Options.UseBackColor = True
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(-524, -153)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(500, 40)
        Me.TileNavPane2.TabIndex = 1495
        '
        'lblNombreEmpresa
        '
        Me.lblNombreEmpresa.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreEmpresa.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreEmpresa.Appearance.Options.UseBackColor = True
        Me.lblNombreEmpresa.Appearance.Options.UseFont = True
        Me.lblNombreEmpresa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreEmpresa.Location = New System.Drawing.Point(5, 0)
        Me.lblNombreEmpresa.Name = "lblNombreEmpresa"
        Me.lblNombreEmpresa.Size = New System.Drawing.Size(658, 40)
        Me.lblNombreEmpresa.TabIndex = 1488
        Me.lblNombreEmpresa.Text = "..."
        '
        'HtmlTemplate1
        '
        Me.HtmlTemplate1.Name = "HtmlTemplate1"
        Me.HtmlTemplate1.Styles = resources.GetString("HtmlTemplate1.Styles")
        Me.HtmlTemplate1.Template = resources.GetString("HtmlTemplate1.Template")
        '
        'lblInfoDelegacion
        '
        Me.lblInfoDelegacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDelegacion.Appearance.Options.UseFont = True
        Me.lblInfoDelegacion.Appearance.Options.UseTextOptions = True
        Me.lblInfoDelegacion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoDelegacion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDelegacion.Location = New System.Drawing.Point(476, 295)
        Me.lblInfoDelegacion.Name = "lblInfoDelegacion"
        Me.lblInfoDelegacion.Size = New System.Drawing.Size(140, 19)
        Me.lblInfoDelegacion.TabIndex = 1502
        Me.lblInfoDelegacion.Text = "Delegación:"
        '
        'listBoxControl
        '
        Me.listBoxControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.listBoxControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.listBoxControl.HtmlImages = Me.svgImageCollection
        Me.listBoxControl.HtmlTemplates.AddRange(New DevExpress.Utils.Html.HtmlTemplate() {Me.HtmlTemplate1})
        Me.listBoxControl.ItemHeight = 72
        Me.listBoxControl.Location = New System.Drawing.Point(5, 51)
        Me.listBoxControl.Name = "listBoxControl"
        Me.listBoxControl.Size = New System.Drawing.Size(405, 368)
        Me.listBoxControl.TabIndex = 1499
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("about", "image://svgimages/outlook inspired/about.svg")
        Me.svgImageCollection.Add("Beak.Left", CType(resources.GetObject("svgImageCollection.Beak.Left"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Message", CType(resources.GetObject("svgImageCollection.Message"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("PhoneCall", CType(resources.GetObject("svgImageCollection.PhoneCall"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("VideoCall", CType(resources.GetObject("svgImageCollection.VideoCall"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Contact", CType(resources.GetObject("svgImageCollection.Contact"), DevExpress.Utils.Svg.SvgImage))
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(5, 442)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(465, 16)
        Me.lblInfo.TabIndex = 1500
        Me.lblInfo.Text = "ADMINISTRADOR"
        Me.lblInfo.Visible = False
        '
        'txtBaseDatos
        '
        Me.txtBaseDatos.EditValue = ""
        Me.txtBaseDatos.Location = New System.Drawing.Point(1122, 612)
        Me.txtBaseDatos.Name = "txtBaseDatos"
        Me.txtBaseDatos.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.txtBaseDatos.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.txtBaseDatos.Properties.Appearance.Options.UseBackColor = True
        Me.txtBaseDatos.Properties.Appearance.Options.UseFont = True
        Me.txtBaseDatos.Properties.Appearance.Options.UseForeColor = True
        Me.txtBaseDatos.Properties.ReadOnly = True
        Me.txtBaseDatos.Size = New System.Drawing.Size(128, 28)
        Me.txtBaseDatos.TabIndex = 1496
        Me.txtBaseDatos.Visible = False
        '
        'htmlContentPopup
        '
        Me.htmlContentPopup.HideOnElementClick = DevExpress.Utils.DefaultBoolean.True
        Me.htmlContentPopup.HtmlImages = Me.svgImageCollection
        Me.htmlContentPopup.HtmlTemplate.Styles = resources.GetString("htmlContentPopup.HtmlTemplate.Styles")
        Me.htmlContentPopup.HtmlTemplate.Tag = "Popup Template"
        Me.htmlContentPopup.HtmlTemplate.Template = resources.GetString("htmlContentPopup.HtmlTemplate.Template")
        '
        'lblDelegación
        '
        Me.lblDelegación.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDelegación.Appearance.Options.UseFont = True
        Me.lblDelegación.Appearance.Options.UseTextOptions = True
        Me.lblDelegación.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDelegación.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDelegación.Location = New System.Drawing.Point(476, 318)
        Me.lblDelegación.Name = "lblDelegación"
        Me.lblDelegación.Size = New System.Drawing.Size(140, 19)
        Me.lblDelegación.TabIndex = 1501
        Me.lblDelegación.Text = "DELEGACION"
        '
        'pePhoto
        '
        Me.pePhoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.pePhoto.Location = New System.Drawing.Point(466, 3)
        Me.pePhoto.Name = "pePhoto"
        Me.pePhoto.Properties.AllowFocused = False
        Me.pePhoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pePhoto.Properties.Appearance.Options.UseBackColor = True
        Me.pePhoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pePhoto.Properties.NullText = " "
        Me.pePhoto.Properties.OptionsMask.MaskLayoutMode = DevExpress.XtraEditors.Controls.PictureEditMaskLayoutMode.Control
        Me.pePhoto.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None
        Me.pePhoto.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.pePhoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.pePhoto.Size = New System.Drawing.Size(161, 183)
        Me.pePhoto.TabIndex = 1497
        '
        'lblInfoDpto
        '
        Me.lblInfoDpto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDpto.Appearance.Options.UseFont = True
        Me.lblInfoDpto.Appearance.Options.UseTextOptions = True
        Me.lblInfoDpto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoDpto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDpto.Location = New System.Drawing.Point(476, 209)
        Me.lblInfoDpto.Name = "lblInfoDpto"
        Me.lblInfoDpto.Size = New System.Drawing.Size(140, 19)
        Me.lblInfoDpto.TabIndex = 1493
        Me.lblInfoDpto.Text = "Departamento:"
        '
        'lblDepartamento
        '
        Me.lblDepartamento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepartamento.Appearance.Options.UseFont = True
        Me.lblDepartamento.Appearance.Options.UseTextOptions = True
        Me.lblDepartamento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDepartamento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDepartamento.Location = New System.Drawing.Point(476, 232)
        Me.lblDepartamento.Name = "lblDepartamento"
        Me.lblDepartamento.Size = New System.Drawing.Size(140, 19)
        Me.lblDepartamento.TabIndex = 1491
        Me.lblDepartamento.Text = "CONTABILIDAD"
        '
        'txtClave
        '
        Me.txtClave.EditValue = ""
        Me.txtClave.Location = New System.Drawing.Point(476, 365)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Properties.AdvancedModeOptions.Label = "Contraseña:"
        Me.txtClave.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtClave.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Properties.Appearance.Options.UseFont = True
        Me.txtClave.Properties.AutoHeight = False
        Me.txtClave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClave.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtClave.Size = New System.Drawing.Size(140, 54)
        Me.txtClave.TabIndex = 1490
        '
        'lblCategoria
        '
        Me.lblCategoria.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoria.Appearance.Options.UseFont = True
        Me.lblCategoria.Appearance.Options.UseTextOptions = True
        Me.lblCategoria.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCategoria.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCategoria.Location = New System.Drawing.Point(476, 275)
        Me.lblCategoria.Name = "lblCategoria"
        Me.lblCategoria.Size = New System.Drawing.Size(140, 16)
        Me.lblCategoria.TabIndex = 1492
        Me.lblCategoria.Text = "ADMINISTRADOR"
        '
        'lblSeguridad
        '
        Me.lblSeguridad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeguridad.Appearance.Options.UseFont = True
        Me.lblSeguridad.Appearance.Options.UseTextOptions = True
        Me.lblSeguridad.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSeguridad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblSeguridad.Location = New System.Drawing.Point(476, 255)
        Me.lblSeguridad.Name = "lblSeguridad"
        Me.lblSeguridad.Size = New System.Drawing.Size(140, 16)
        Me.lblSeguridad.TabIndex = 1494
        Me.lblSeguridad.Text = "Nivel de Seguridad:"
        '
        'simpleTemplate
        '
        Me.simpleTemplate.Name = "simpleTemplate"
        Me.simpleTemplate.Styles = resources.GetString("simpleTemplate.Styles")
        Me.simpleTemplate.Tag = "Custom HTML-CSS Template"
        Me.simpleTemplate.Template = resources.GetString("simpleTemplate.Template")
        '
        'defaultTemplate
        '
        Me.defaultTemplate.Name = "defaultTemplate"
        Me.defaultTemplate.Styles = "/* empty css for default template */"
        Me.defaultTemplate.Tag = "Default HTML-CSS Template"
        Me.defaultTemplate.Template = resources.GetString("defaultTemplate.Template")
        '
        'cboOculto
        '
        Me.cboOculto.EditValue = ""
        Me.cboOculto.Location = New System.Drawing.Point(1136, 638)
        Me.cboOculto.Name = "cboOculto"
        Me.cboOculto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOculto.Size = New System.Drawing.Size(93, 28)
        Me.cboOculto.TabIndex = 1497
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
        Me.htmlTemplateForm.Size = New System.Drawing.Size(728, 580)
        Me.htmlTemplateForm.TabIndex = 1498
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.lblInfoDelegacion)
        Me.PanelControl1.Controls.Add(Me.lblInfo)
        Me.PanelControl1.Controls.Add(Me.listBoxControl)
        Me.PanelControl1.Controls.Add(Me.lblSeguridad)
        Me.PanelControl1.Controls.Add(Me.lblCategoria)
        Me.PanelControl1.Controls.Add(Me.txtClave)
        Me.PanelControl1.Controls.Add(Me.lblDelegación)
        Me.PanelControl1.Controls.Add(Me.pePhoto)
        Me.PanelControl1.Controls.Add(Me.lblDepartamento)
        Me.PanelControl1.Controls.Add(Me.lblInfoDpto)
        Me.PanelControl1.Location = New System.Drawing.Point(35, 63)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(661, 461)
        Me.PanelControl1.TabIndex = 1503
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cboEmpresa)
        Me.PanelControl2.Controls.Add(Me.lblNombreEmpresa)
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(470, 45)
        Me.PanelControl2.TabIndex = 1503
        '
        'cboEmpresa
        '
        Me.cboEmpresa.Location = New System.Drawing.Point(5, -20)
        Me.cboEmpresa.Name = "cboEmpresa"
        Me.cboEmpresa.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.cboEmpresa.Properties.Appearance.Options.UseBorderColor = True
        Me.cboEmpresa.Properties.AutoHeight = False
        Me.cboEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEmpresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.False
        Me.cboEmpresa.Size = New System.Drawing.Size(230, 20)
        Me.cboEmpresa.TabIndex = 1498
        '
        'frmConexion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 580)
        Me.Controls.Add(Me.TileNavPane2)
        Me.Controls.Add(Me.txtBaseDatos)
        Me.Controls.Add(Me.cboOculto)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmConexion"
        Me.Text = "frmConexion"
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listBoxControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBaseDatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlContentPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pePhoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.cboEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblNombreEmpresa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlTemplate1 As DevExpress.Utils.Html.HtmlTemplate
    Friend WithEvents lblInfoDelegacion As DevExpress.XtraEditors.LabelControl
    Private WithEvents listBoxControl As DevExpress.XtraEditors.ListBoxControl
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBaseDatos As DevExpress.XtraEditors.TextEdit
    Private WithEvents htmlContentPopup As DevExpress.XtraEditors.HtmlContentPopup
    Friend WithEvents lblDelegación As DevExpress.XtraEditors.LabelControl
    Private WithEvents pePhoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblInfoDpto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDepartamento As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblCategoria As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSeguridad As DevExpress.XtraEditors.LabelControl
    Private WithEvents simpleTemplate As DevExpress.Utils.Html.HtmlTemplate
    Private WithEvents defaultTemplate As DevExpress.Utils.Html.HtmlTemplate
    Friend WithEvents cboOculto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboEmpresa As DevExpress.XtraEditors.ComboBoxEdit
End Class
