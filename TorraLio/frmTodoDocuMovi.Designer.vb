<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTodoDocuMovi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTodoDocuMovi))
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabMovimientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlMovimientos1 = New ctlMovimientos()
        Me.TabDocumentos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.lblEvento = New DevExpress.XtraEditors.TextEdit()
        Me.pcClaveAdmi = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabMovimientos.SuspendLayout()
        Me.TabDocumentos.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.lblEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClaveAdmi.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabMovimientos)
        Me.TabMAIN.Controls.Add(Me.TabDocumentos)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 58)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabMovimientos, Me.TabDocumentos})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1773, 693)
        Me.TabMAIN.SelectedPage = Me.TabMovimientos
        Me.TabMAIN.Size = New System.Drawing.Size(1773, 693)
        Me.TabMAIN.TabIndex = 2589
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabMovimientos
        '
        Me.TabMovimientos.Caption = "Movimientos"
        Me.TabMovimientos.Controls.Add(Me.CtlMovimientos1)
        Me.TabMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("TabMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMovimientos.Name = "TabMovimientos"
        Me.TabMovimientos.Size = New System.Drawing.Size(1773, 652)
        '
        'CtlMovimientos1
        '
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1773, 652)
        Me.CtlMovimientos1.TabIndex = 1
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Caption = "Documentos"
        Me.TabDocumentos.Controls.Add(Me.CtlDocumentosII1)
        Me.TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(1773, 751)
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1773, 751)
        Me.CtlDocumentosII1.TabIndex = 1
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""post" &
    "icionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1773, 58)
        Me.HtmlContentControl6.TabIndex = 2590
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "COLORSKIN"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.lblEvento)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1751, 34)
        Me.PanelReferencia.TabIndex = 2472
        '
        'lblEvento
        '
        Me.lblEvento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEvento.EditValue = "TODOS LOS DOCUMENTOS Y MOVIMIENTOS DE CLIENTES Y PROVEEDORES"
        Me.lblEvento.Enabled = False
        Me.lblEvento.EnterMoveNextControl = True
        Me.lblEvento.Location = New System.Drawing.Point(0, 0)
        Me.lblEvento.Name = "lblEvento"
        Me.lblEvento.Properties.AccessibleName = "COLORSKIN"
        Me.lblEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEvento.Properties.Appearance.Options.UseFont = True
        Me.lblEvento.Properties.Appearance.Options.UseTextOptions = True
        Me.lblEvento.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblEvento.Properties.AutoHeight = False
        Me.lblEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblEvento.Size = New System.Drawing.Size(1751, 34)
        Me.lblEvento.TabIndex = 2482
        '
        'pcClaveAdmi
        '
        Me.pcClaveAdmi.Controls.Add(Me.LabelControl140)
        Me.pcClaveAdmi.Controls.Add(Me.txtClaveAdmin)
        Me.pcClaveAdmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcClaveAdmi.Location = New System.Drawing.Point(0, 58)
        Me.pcClaveAdmi.Name = "pcClaveAdmi"
        Me.pcClaveAdmi.Size = New System.Drawing.Size(1773, 693)
        Me.pcClaveAdmi.TabIndex = 2265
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
        'frmTodoDocuMovi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1773, 751)
        Me.Controls.Add(Me.pcClaveAdmi)
        Me.Controls.Add(Me.TabMAIN)
        Me.Controls.Add(Me.HtmlContentControl6)
        Me.Name = "frmTodoDocuMovi"
        Me.Text = "TODO"
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        Me.TabMovimientos.ResumeLayout(False)
        Me.TabDocumentos.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.lblEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabMovimientos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlMovimientos1 As ctlMovimientos
    Friend WithEvents TabDocumentos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlDocumentosII1 As ctlDocumentosII
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcClaveAdmi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl140 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
End Class
