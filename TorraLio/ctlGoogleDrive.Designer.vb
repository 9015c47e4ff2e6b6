<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlGoogleDrive
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlGoogleDrive))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnMoverFilePape = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUsuario = New DevExpress.XtraEditors.LabelControl()
        Me.UploadsListBox = New DevExpress.XtraEditors.ListBoxControl()
        Me.DownloadFileButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileCount = New DevExpress.XtraEditors.LabelControl()
        Me.CurrentFolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UploadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilesListBox = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelInfoSubirFile = New DevExpress.XtraEditors.PanelControl()
        Me.PictureEdit3 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureEdit2 = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdDescargartodo = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.UploadsListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelInfoSubirFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfoSubirFile.SuspendLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnMoverFilePape
        '
        Me.btnMoverFilePape.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoverFilePape.Appearance.Options.UseFont = True
        Me.btnMoverFilePape.Appearance.Options.UseTextOptions = True
        Me.btnMoverFilePape.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.btnMoverFilePape.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnMoverFilePape.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoverFilePape.AppearanceDisabled.Options.UseFont = True
        Me.btnMoverFilePape.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoverFilePape.AppearanceHovered.Options.UseFont = True
        Me.btnMoverFilePape.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoverFilePape.AppearancePressed.Options.UseFont = True
        Me.btnMoverFilePape.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnMoverFilePape.ImageOptions.SvgImage = CType(resources.GetObject("btnMoverFilePape.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnMoverFilePape.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnMoverFilePape.Location = New System.Drawing.Point(485, 149)
        Me.btnMoverFilePape.Name = "btnMoverFilePape"
        Me.btnMoverFilePape.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnMoverFilePape.Size = New System.Drawing.Size(115, 35)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Mover Archivo a la Papelera " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de Reciclaje del google Drive"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnMoverFilePape.SuperTip = SuperToolTip1
        Me.btnMoverFilePape.TabIndex = 1835
        Me.btnMoverFilePape.Text = "Eliminar"
        Me.btnMoverFilePape.Visible = False
        '
        'lblUsuario
        '
        Me.lblUsuario.Appearance.BackColor = System.Drawing.Color.White
        Me.lblUsuario.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblUsuario.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblUsuario.Appearance.Options.UseBackColor = True
        Me.lblUsuario.Appearance.Options.UseFont = True
        Me.lblUsuario.Appearance.Options.UseForeColor = True
        Me.lblUsuario.Appearance.Options.UseTextOptions = True
        Me.lblUsuario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblUsuario.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblUsuario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUsuario.Location = New System.Drawing.Point(223, 213)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(62, 19)
        Me.lblUsuario.TabIndex = 1827
        Me.lblUsuario.Text = "Usuario"
        Me.lblUsuario.Visible = False
        '
        'UploadsListBox
        '
        Me.UploadsListBox.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UploadsListBox.Appearance.Options.UseBorderColor = True
        Me.UploadsListBox.Location = New System.Drawing.Point(128, 132)
        Me.UploadsListBox.Name = "UploadsListBox"
        Me.UploadsListBox.Size = New System.Drawing.Size(305, 68)
        Me.UploadsListBox.TabIndex = 1834
        '
        'DownloadFileButton
        '
        Me.DownloadFileButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadFileButton.Appearance.Options.UseFont = True
        Me.DownloadFileButton.Appearance.Options.UseTextOptions = True
        Me.DownloadFileButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DownloadFileButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DownloadFileButton.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadFileButton.AppearanceDisabled.Options.UseFont = True
        Me.DownloadFileButton.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadFileButton.AppearanceHovered.Options.UseFont = True
        Me.DownloadFileButton.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownloadFileButton.AppearancePressed.Options.UseFont = True
        Me.DownloadFileButton.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.DownloadFileButton.ImageOptions.SvgImage = CType(resources.GetObject("DownloadFileButton.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DownloadFileButton.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DownloadFileButton.Location = New System.Drawing.Point(485, 191)
        Me.DownloadFileButton.Name = "DownloadFileButton"
        Me.DownloadFileButton.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.DownloadFileButton.Size = New System.Drawing.Size(115, 35)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Descargar Archivo"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DownloadFileButton.SuperTip = SuperToolTip2
        Me.DownloadFileButton.TabIndex = 1832
        Me.DownloadFileButton.Text = "Descargar"
        Me.DownloadFileButton.Visible = False
        '
        'FileCount
        '
        Me.FileCount.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileCount.Appearance.Options.UseFont = True
        Me.FileCount.Location = New System.Drawing.Point(408, 40)
        Me.FileCount.Name = "FileCount"
        Me.FileCount.Size = New System.Drawing.Size(54, 13)
        Me.FileCount.TabIndex = 1831
        Me.FileCount.Text = "0 Archivos"
        '
        'CurrentFolderLabel
        '
        Me.CurrentFolderLabel.Appearance.BackColor = System.Drawing.Color.White
        Me.CurrentFolderLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrentFolderLabel.Appearance.Options.UseBackColor = True
        Me.CurrentFolderLabel.Appearance.Options.UseFont = True
        Me.CurrentFolderLabel.Location = New System.Drawing.Point(115, 40)
        Me.CurrentFolderLabel.Name = "CurrentFolderLabel"
        Me.CurrentFolderLabel.Size = New System.Drawing.Size(0, 13)
        Me.CurrentFolderLabel.TabIndex = 1830
        '
        'UploadButton
        '
        Me.UploadButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadButton.Appearance.Options.UseFont = True
        Me.UploadButton.Appearance.Options.UseTextOptions = True
        Me.UploadButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UploadButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.UploadButton.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadButton.AppearanceDisabled.Options.UseFont = True
        Me.UploadButton.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadButton.AppearanceHovered.Options.UseFont = True
        Me.UploadButton.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UploadButton.AppearancePressed.Options.UseFont = True
        Me.UploadButton.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.UploadButton.ImageOptions.SvgImage = CType(resources.GetObject("UploadButton.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.UploadButton.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.UploadButton.Location = New System.Drawing.Point(485, 65)
        Me.UploadButton.Name = "UploadButton"
        Me.UploadButton.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.UploadButton.Size = New System.Drawing.Size(115, 35)
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Subir Archivo a Google Drive"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.UploadButton.SuperTip = SuperToolTip3
        Me.UploadButton.TabIndex = 1829
        Me.UploadButton.Text = "Subir Archivo"
        '
        'FilesListBox
        '
        Me.FilesListBox.BackColor = System.Drawing.Color.Gainsboro
        Me.FilesListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FilesListBox.FormattingEnabled = True
        Me.FilesListBox.HorizontalScrollbar = True
        Me.FilesListBox.Location = New System.Drawing.Point(55, 65)
        Me.FilesListBox.Name = "FilesListBox"
        Me.FilesListBox.Size = New System.Drawing.Size(424, 221)
        Me.FilesListBox.TabIndex = 1828
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(55, 40)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl2.TabIndex = 1839
        Me.LabelControl2.Text = "Carpeta:"
        '
        'RefreshListButton
        '
        Me.RefreshListButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshListButton.Appearance.Options.UseFont = True
        Me.RefreshListButton.Appearance.Options.UseTextOptions = True
        Me.RefreshListButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RefreshListButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RefreshListButton.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshListButton.AppearanceDisabled.Options.UseFont = True
        Me.RefreshListButton.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshListButton.AppearanceHovered.Options.UseFont = True
        Me.RefreshListButton.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshListButton.AppearancePressed.Options.UseFont = True
        Me.RefreshListButton.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.RefreshListButton.ImageOptions.SvgImage = CType(resources.GetObject("RefreshListButton.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RefreshListButton.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.RefreshListButton.Location = New System.Drawing.Point(485, 107)
        Me.RefreshListButton.Name = "RefreshListButton"
        Me.RefreshListButton.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.RefreshListButton.Size = New System.Drawing.Size(115, 35)
        ToolTipTitleItem4.Text = "Acción:"
        ToolTipItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Actualizar Lista de Archivos"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RefreshListButton.SuperTip = SuperToolTip4
        Me.RefreshListButton.TabIndex = 1842
        Me.RefreshListButton.Text = "Actualizar"
        '
        'PanelInfoSubirFile
        '
        Me.PanelInfoSubirFile.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelInfoSubirFile.Appearance.Options.UseBackColor = True
        Me.PanelInfoSubirFile.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfoSubirFile.Controls.Add(Me.PictureEdit3)
        Me.PanelInfoSubirFile.Controls.Add(Me.LabelControl4)
        Me.PanelInfoSubirFile.Controls.Add(Me.PictureEdit2)
        Me.PanelInfoSubirFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfoSubirFile.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfoSubirFile.Name = "PanelInfoSubirFile"
        Me.PanelInfoSubirFile.Size = New System.Drawing.Size(603, 439)
        Me.PanelInfoSubirFile.TabIndex = 1843
        Me.PanelInfoSubirFile.Visible = False
        '
        'PictureEdit3
        '
        Me.PictureEdit3.EditValue = resources.GetObject("PictureEdit3.EditValue")
        Me.PictureEdit3.Location = New System.Drawing.Point(304, 47)
        Me.PictureEdit3.Name = "PictureEdit3"
        Me.PictureEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit3.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit3.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit3.Size = New System.Drawing.Size(168, 59)
        Me.PictureEdit3.TabIndex = 1842
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(192, 286)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(193, 13)
        Me.LabelControl4.TabIndex = 1841
        Me.LabelControl4.Text = "Subiendo Archivo, por favor espere..."
        '
        'PictureEdit2
        '
        Me.PictureEdit2.EditValue = resources.GetObject("PictureEdit2.EditValue")
        Me.PictureEdit2.Location = New System.Drawing.Point(169, 163)
        Me.PictureEdit2.Name = "PictureEdit2"
        Me.PictureEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit2.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit2.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.PictureEdit2.Size = New System.Drawing.Size(242, 117)
        Me.PictureEdit2.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(603, 439)
        Me.LabelControl1.TabIndex = 1847
        '
        'cmdDescargartodo
        '
        Me.cmdDescargartodo.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDescargartodo.Appearance.Options.UseFont = True
        Me.cmdDescargartodo.Appearance.Options.UseTextOptions = True
        Me.cmdDescargartodo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdDescargartodo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdDescargartodo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDescargartodo.AppearanceDisabled.Options.UseFont = True
        Me.cmdDescargartodo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDescargartodo.AppearanceHovered.Options.UseFont = True
        Me.cmdDescargartodo.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDescargartodo.AppearancePressed.Options.UseFont = True
        Me.cmdDescargartodo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.cmdDescargartodo.ImageOptions.SvgImage = CType(resources.GetObject("cmdDescargartodo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDescargartodo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDescargartodo.Location = New System.Drawing.Point(485, 232)
        Me.cmdDescargartodo.Name = "cmdDescargartodo"
        Me.cmdDescargartodo.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDescargartodo.Size = New System.Drawing.Size(115, 35)
        ToolTipTitleItem5.Text = "Acción:"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Descargar Archivo"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmdDescargartodo.SuperTip = SuperToolTip5
        Me.cmdDescargartodo.TabIndex = 1848
        Me.cmdDescargartodo.Text = "Descargar Todos"
        '
        'ctlGoogleDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelInfoSubirFile)
        Me.Controls.Add(Me.cmdDescargartodo)
        Me.Controls.Add(Me.RefreshListButton)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnMoverFilePape)
        Me.Controls.Add(Me.DownloadFileButton)
        Me.Controls.Add(Me.FileCount)
        Me.Controls.Add(Me.UploadButton)
        Me.Controls.Add(Me.CurrentFolderLabel)
        Me.Controls.Add(Me.FilesListBox)
        Me.Controls.Add(Me.UploadsListBox)
        Me.Controls.Add(Me.lblUsuario)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "ctlGoogleDrive"
        Me.Size = New System.Drawing.Size(603, 439)
        CType(Me.UploadsListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelInfoSubirFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfoSubirFile.ResumeLayout(False)
        Me.PanelInfoSubirFile.PerformLayout()
        CType(Me.PictureEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnMoverFilePape As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblUsuario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UploadsListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DownloadFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileCount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CurrentFolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UploadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilesListBox As System.Windows.Forms.ListBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Public WithEvents PanelInfoSubirFile As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdDescargartodo As DevExpress.XtraEditors.SimpleButton

End Class
