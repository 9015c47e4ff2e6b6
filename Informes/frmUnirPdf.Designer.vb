<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnirPdf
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnirPdf))
        Me.cmdArchivoPdf = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraOpenFileDialog1 = New DevExpress.XtraEditors.XtraOpenFileDialog(Me.components)
        Me.btnAbajo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnArriba = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPassword = New DevExpress.XtraEditors.TextEdit()
        Me.lbcListapdfRuta = New DevExpress.XtraEditors.ListBoxControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdPDFcontraseña = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdtodos = New DevExpress.XtraEditors.SimpleButton()
        Me.fldFrom = New System.Windows.Forms.FolderBrowserDialog()
        Me.CtlVisorPDF1 = New Funciones.ctlVisorPDF()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbcListapdfRuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdArchivoPdf
        '
        Me.cmdArchivoPdf.ImageOptions.SvgImage = CType(resources.GetObject("cmdArchivoPdf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdArchivoPdf.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdArchivoPdf.Location = New System.Drawing.Point(10, 16)
        Me.cmdArchivoPdf.Name = "cmdArchivoPdf"
        Me.cmdArchivoPdf.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdArchivoPdf.Size = New System.Drawing.Size(177, 17)
        Me.cmdArchivoPdf.TabIndex = 1486
        Me.cmdArchivoPdf.Text = "Seleccionar Archivo PDF"
        '
        'XtraOpenFileDialog1
        '
        Me.XtraOpenFileDialog1.FileName = "XtraOpenFileDialog1"
        '
        'btnAbajo
        '
        Me.btnAbajo.ImageOptions.SvgImage = CType(resources.GetObject("btnAbajo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAbajo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnAbajo.Location = New System.Drawing.Point(444, 16)
        Me.btnAbajo.Name = "btnAbajo"
        Me.btnAbajo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnAbajo.Size = New System.Drawing.Size(23, 17)
        Me.btnAbajo.TabIndex = 1489
        '
        'btnArriba
        '
        Me.btnArriba.ImageOptions.SvgImage = CType(resources.GetObject("btnArriba.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnArriba.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnArriba.Location = New System.Drawing.Point(473, 16)
        Me.btnArriba.Name = "btnArriba"
        Me.btnArriba.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnArriba.Size = New System.Drawing.Size(23, 17)
        Me.btnArriba.TabIndex = 1490
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(89, 11)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Properties.AutoHeight = False
        Me.txtPassword.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPassword.Size = New System.Drawing.Size(162, 23)
        Me.txtPassword.TabIndex = 1713
        '
        'lbcListapdfRuta
        '
        Me.lbcListapdfRuta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbcListapdfRuta.Location = New System.Drawing.Point(2, 52)
        Me.lbcListapdfRuta.Name = "lbcListapdfRuta"
        Me.lbcListapdfRuta.Size = New System.Drawing.Size(535, 590)
        Me.lbcListapdfRuta.TabIndex = 1491
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.lbcListapdfRuta)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.Panel1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(20, 50)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(539, 684)
        Me.PanelControl1.TabIndex = 1708
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl1)
        Me.PanelControl4.Controls.Add(Me.cmdPDFcontraseña)
        Me.PanelControl4.Controls.Add(Me.txtPassword)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl4.Location = New System.Drawing.Point(2, 642)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(535, 40)
        Me.PanelControl4.TabIndex = 1712
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(21, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl1.TabIndex = 1713
        Me.LabelControl1.Text = "Contraseña:"
        '
        'cmdPDFcontraseña
        '
        Me.cmdPDFcontraseña.ImageOptions.SvgImage = CType(resources.GetObject("cmdPDFcontraseña.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdPDFcontraseña.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdPDFcontraseña.Location = New System.Drawing.Point(272, 11)
        Me.cmdPDFcontraseña.Name = "cmdPDFcontraseña"
        Me.cmdPDFcontraseña.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdPDFcontraseña.Size = New System.Drawing.Size(192, 23)
        Me.cmdPDFcontraseña.TabIndex = 1714
        Me.cmdPDFcontraseña.Text = "Crear PDF con Contraseña"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmdtodos)
        Me.Panel1.Controls.Add(Me.btnAbajo)
        Me.Panel1.Controls.Add(Me.cmdArchivoPdf)
        Me.Panel1.Controls.Add(Me.btnArriba)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(2, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(535, 50)
        Me.Panel1.TabIndex = 1709
        '
        'cmdtodos
        '
        Me.cmdtodos.ImageOptions.SvgImage = CType(resources.GetObject("cmdtodos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdtodos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdtodos.Location = New System.Drawing.Point(193, 16)
        Me.cmdtodos.Name = "cmdtodos"
        Me.cmdtodos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdtodos.Size = New System.Drawing.Size(198, 17)
        Me.cmdtodos.TabIndex = 1491
        Me.cmdtodos.Text = "Seleccionar Todos los PDFs"
        '
        'CtlVisorPDF1
        '
        Me.CtlVisorPDF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVisorPDF1.Location = New System.Drawing.Point(608, 50)
        Me.CtlVisorPDF1.Name = "CtlVisorPDF1"
        Me.CtlVisorPDF1.Size = New System.Drawing.Size(756, 684)
        Me.CtlVisorPDF1.TabIndex = 1707
        Me.CtlVisorPDF1.Visible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl17)
        Me.PanelControl6.Controls.Add(Me.LabelControl38)
        Me.PanelControl6.Controls.Add(Me.LabelControl2)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1384, 50)
        Me.PanelControl6.TabIndex = 1741
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl17.Location = New System.Drawing.Point(36, 7)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(262, 36)
        Me.LabelControl17.TabIndex = 1793
        Me.LabelControl17.Text = "UNIR VARIOS PDFs EN UNO"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1384, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1384, 1)
        Me.LabelControl2.TabIndex = 1698
        Me.LabelControl2.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl3.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(20, 684)
        Me.PanelControl3.TabIndex = 1742
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1364, 50)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(20, 684)
        Me.PanelControl2.TabIndex = 1743
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl5.Location = New System.Drawing.Point(559, 50)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(49, 684)
        Me.PanelControl5.TabIndex = 1744
        '
        'PanelControl7
        '
        Me.PanelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl7.Appearance.Options.UseBackColor = True
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl7.Location = New System.Drawing.Point(0, 734)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1384, 20)
        Me.PanelControl7.TabIndex = 1745
        '
        'frmUnirPdf
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1384, 754)
        Me.Controls.Add(Me.CtlVisorPDF1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl7)
        Me.Name = "frmUnirPdf"
        Me.Text = "Unir Pdf"
        CType(Me.txtPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbcListapdfRuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdArchivoPdf As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraOpenFileDialog1 As DevExpress.XtraEditors.XtraOpenFileDialog
    Friend WithEvents btnAbajo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnArriba As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lbcListapdfRuta As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents CtlVisorPDF1 As Funciones.ctlVisorPDF
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdtodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fldFrom As FolderBrowserDialog
    Friend WithEvents txtPassword As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdPDFcontraseña As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
End Class
