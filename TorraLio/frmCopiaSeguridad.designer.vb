<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCopiaSeguridad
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopiaSeguridad))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lstProcesos = New DevExpress.XtraEditors.ListBoxControl()
        Me.cmdCopiar = New DevExpress.XtraEditors.SimpleButton()
        Me.htmlTemplateForm = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pcClaveAdmi = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.chkCopiaOrdenador = New DevExpress.XtraEditors.CheckEdit()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.cmdCopiaManual = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.htmlTemplateForm.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClaveAdmi.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopiaOrdenador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstProcesos
        '
        Me.lstProcesos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProcesos.Appearance.Options.UseFont = True
        Me.lstProcesos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstProcesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstProcesos.Location = New System.Drawing.Point(2, 2)
        Me.lstProcesos.Name = "lstProcesos"
        Me.lstProcesos.Size = New System.Drawing.Size(503, 217)
        Me.lstProcesos.TabIndex = 2592
        Me.lstProcesos.Visible = False
        '
        'cmdCopiar
        '
        Me.cmdCopiar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopiar.Appearance.Options.UseFont = True
        Me.cmdCopiar.ImageOptions.SvgImage = CType(resources.GetObject("cmdCopiar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCopiar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCopiar.Location = New System.Drawing.Point(297, 6)
        Me.cmdCopiar.Name = "cmdCopiar"
        Me.cmdCopiar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCopiar.Size = New System.Drawing.Size(117, 36)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Imprimir Albarán de esta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orden de Carga"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdCopiar.SuperTip = SuperToolTip1
        Me.cmdCopiar.TabIndex = 2593
        Me.cmdCopiar.Text = "Realizar Copia"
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
        Me.htmlTemplateForm.Size = New System.Drawing.Size(643, 389)
        Me.htmlTemplateForm.TabIndex = 2594
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.pcClaveAdmi)
        Me.PanelControl1.Controls.Add(Me.cmdCopiaManual)
        Me.PanelControl1.Controls.Add(Me.chkCopiaOrdenador)
        Me.PanelControl1.Controls.Add(Me.cmdCopiar)
        Me.PanelControl1.Controls.Add(Me.lstProcesos)
        Me.PanelControl1.Location = New System.Drawing.Point(69, 112)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(507, 221)
        Me.PanelControl1.TabIndex = 1589
        '
        'pcClaveAdmi
        '
        Me.pcClaveAdmi.Controls.Add(Me.LabelControl140)
        Me.pcClaveAdmi.Controls.Add(Me.txtClaveAdmin)
        Me.pcClaveAdmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcClaveAdmi.Location = New System.Drawing.Point(2, 2)
        Me.pcClaveAdmi.Name = "pcClaveAdmi"
        Me.pcClaveAdmi.Size = New System.Drawing.Size(503, 217)
        Me.pcClaveAdmi.TabIndex = 2595
        '
        'LabelControl140
        '
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.Location = New System.Drawing.Point(24, 15)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(399, 18)
        Me.LabelControl140.TabIndex = 1748
        Me.LabelControl140.Text = "Introduzca una Contraseña de Administrador y Pulse INTRO:"
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.Location = New System.Drawing.Point(177, 65)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.Label = "Contraseña:"
        Me.txtClaveAdmin.Properties.AutoHeight = False
        Me.txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveAdmin.Size = New System.Drawing.Size(99, 36)
        Me.txtClaveAdmin.TabIndex = 1747
        '
        'chkCopiaOrdenador
        '
        Me.chkCopiaOrdenador.EnterMoveNextControl = True
        Me.chkCopiaOrdenador.Location = New System.Drawing.Point(5, 6)
        Me.chkCopiaOrdenador.Name = "chkCopiaOrdenador"
        Me.chkCopiaOrdenador.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCopiaOrdenador.Properties.Appearance.Options.UseFont = True
        Me.chkCopiaOrdenador.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCopiaOrdenador.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCopiaOrdenador.Properties.AutoHeight = False
        Me.chkCopiaOrdenador.Properties.Caption = "Dejar una Copia en este Ordenador ""C:\Temp"""
        Me.chkCopiaOrdenador.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCopiaOrdenador.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkCopiaOrdenador.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkCopiaOrdenador.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkCopiaOrdenador.Size = New System.Drawing.Size(291, 36)
        Me.chkCopiaOrdenador.TabIndex = 2594
        Me.chkCopiaOrdenador.Tag = ""
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'cmdCopiaManual
        '
        Me.cmdCopiaManual.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCopiaManual.Appearance.Options.UseFont = True
        Me.cmdCopiaManual.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCopiaManual.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCopiaManual.Location = New System.Drawing.Point(159, 65)
        Me.cmdCopiaManual.Name = "cmdCopiaManual"
        Me.cmdCopiaManual.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCopiaManual.Size = New System.Drawing.Size(191, 65)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Imprimir Albarán de esta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Orden de Carga"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdCopiaManual.SuperTip = SuperToolTip2
        Me.cmdCopiaManual.TabIndex = 2596
        Me.cmdCopiaManual.Text = "Realizar Copia Manual"
        '
        'frmCopiaSeguridad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 389)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCopiaSeguridad"
        Me.Text = "frmCopiaSeguridad"
        CType(Me.lstProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopiaOrdenador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents cmdCopiar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents htmlTemplateForm As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents svgImages As DevExpress.Utils.SvgImageCollection
    Friend WithEvents chkCopiaOrdenador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents pcClaveAdmi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl140 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdCopiaManual As DevExpress.XtraEditors.SimpleButton
End Class
