Partial Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEF_Efactura))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.btnFacElec = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtIdR = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolR = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobR = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvR = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdF = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroF = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolF = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobF = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvF = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvP = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdP = New DevExpress.XtraEditors.TextEdit()
        Me.txtPobP = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroP = New DevExpress.XtraEditors.TextEdit()
        Me.txtRolP = New DevExpress.XtraEditors.TextEdit()
        Me.txtModalidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoEmisor = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdentiLote = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoPersona = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoResidencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtClaseFactura = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCifEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtDireccionEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvinciaEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtWWW = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel2Empresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel1Empresa = New DevExpress.XtraEditors.TextEdit()
        Me.txtFaxEmpresa = New DevExpress.XtraEditors.TextEdit()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDomicilioB = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionB = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosB = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvinciaB = New DevExpress.XtraEditors.TextEdit()
        Me.txtPaisB = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailB = New DevExpress.XtraEditors.TextEdit()
        Me.txtIban = New DevExpress.XtraEditors.TextEdit()
        Me.txtSucursal = New DevExpress.XtraEditors.TextEdit()
        Me.txtEntidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPR = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirR = New DevExpress.XtraEditors.TextEdit()
        Me.txtDirF = New DevExpress.XtraEditors.TextEdit()
        Me.txtCPF = New DevExpress.XtraEditors.TextEdit()
        Me.chkAnota = New DevExpress.XtraEditors.CheckEdit()
        Me.txtNumeroR = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelCentros = New DevExpress.XtraEditors.PanelControl()
        Me.txtTipoFactura = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelEmpresa = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelBanco = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl4 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelCliente = New DevExpress.XtraEditors.PanelControl()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPobP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRolP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModalidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoEmisor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentiLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoPersona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoResidencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaseFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCifEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccionEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel2Empresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel1Empresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilioB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaisB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDirF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelCentros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCentros.SuspendLayout()
        CType(Me.txtTipoFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEmpresa.SuspendLayout()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBanco.SuspendLayout()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl4.SuspendLayout()
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCliente.SuspendLayout()
        Me.SuspendLayout()
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "https://face.gob.es/es/facturas/validar-visualizar-facturas"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(23, 621)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.AdvancedModeOptions.Label = "Comprobar XML:"
        Me.HyperLinkEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseFont = True
        Me.HyperLinkEdit1.Properties.AutoHeight = False
        Me.HyperLinkEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(326, 36)
        Me.HyperLinkEdit1.TabIndex = 1765
        '
        'LabelControl50
        '
        Me.LabelControl50.AccessibleName = ""
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.Appearance.Options.UseForeColor = True
        Me.LabelControl50.Location = New System.Drawing.Point(23, 595)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(341, 15)
        Me.LabelControl50.TabIndex = 1764
        Me.LabelControl50.Text = "NOTA: Sólo se Admiten Facturas de Alquiler con Coeficiente 1"
        '
        'TileNavPane1
        '
        Me.TileNavPane1.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane1.Buttons.Add(Me.btnFacElec)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(959, 595)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(185, 69)
        Me.TileNavPane1.TabIndex = 1757
        '
        'btnFacElec
        '
        Me.btnFacElec.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.btnFacElec.Caption = "Crear Factura"
        Me.btnFacElec.ImageOptions.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.btnFacElec.ImageOptions.SvgImage = CType(resources.GetObject("btnFacElec.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFacElec.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFacElec.Name = "btnFacElec"
        Me.btnFacElec.Padding = New System.Windows.Forms.Padding(30, -1, 30, -1)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Appearance.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Factura Electrónica"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Crea la Factura Electrónica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del documento actual."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.btnFacElec.SuperTip = SuperToolTip1
        '
        'txtIdR
        '
        Me.txtIdR.Enabled = False
        Me.txtIdR.Location = New System.Drawing.Point(1009, 20)
        Me.txtIdR.Name = "txtIdR"
        Me.txtIdR.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIdR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdR.Properties.Appearance.Options.UseFont = True
        Me.txtIdR.Properties.AutoHeight = False
        Me.txtIdR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdR.Size = New System.Drawing.Size(112, 36)
        Me.txtIdR.TabIndex = 98
        '
        'txtRolR
        '
        Me.txtRolR.EditValue = ""
        Me.txtRolR.Enabled = False
        Me.txtRolR.Location = New System.Drawing.Point(123, 20)
        Me.txtRolR.Name = "txtRolR"
        Me.txtRolR.Properties.AdvancedModeOptions.Label = "Tipo de Rol:"
        Me.txtRolR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolR.Properties.Appearance.Options.UseFont = True
        Me.txtRolR.Properties.AutoHeight = False
        Me.txtRolR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRolR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRolR.Size = New System.Drawing.Size(98, 36)
        Me.txtRolR.TabIndex = 100
        '
        'txtPobR
        '
        Me.txtPobR.Enabled = False
        Me.txtPobR.Location = New System.Drawing.Point(526, 20)
        Me.txtPobR.Name = "txtPobR"
        Me.txtPobR.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPobR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobR.Properties.Appearance.Options.UseFont = True
        Me.txtPobR.Properties.AutoHeight = False
        Me.txtPobR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPobR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPobR.Size = New System.Drawing.Size(240, 36)
        Me.txtPobR.TabIndex = 102
        '
        'txtProvR
        '
        Me.txtProvR.Enabled = False
        Me.txtProvR.Location = New System.Drawing.Point(767, 20)
        Me.txtProvR.Name = "txtProvR"
        Me.txtProvR.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvR.Properties.Appearance.Options.UseFont = True
        Me.txtProvR.Properties.AutoHeight = False
        Me.txtProvR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvR.Size = New System.Drawing.Size(241, 36)
        Me.txtProvR.TabIndex = 103
        '
        'txtIdF
        '
        Me.txtIdF.Enabled = False
        Me.txtIdF.Location = New System.Drawing.Point(1009, 57)
        Me.txtIdF.Name = "txtIdF"
        Me.txtIdF.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIdF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdF.Properties.Appearance.Options.UseFont = True
        Me.txtIdF.Properties.AutoHeight = False
        Me.txtIdF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdF.Size = New System.Drawing.Size(112, 36)
        Me.txtIdF.TabIndex = 104
        '
        'txtNumeroF
        '
        Me.txtNumeroF.Enabled = False
        Me.txtNumeroF.Location = New System.Drawing.Point(0, 57)
        Me.txtNumeroF.Name = "txtNumeroF"
        Me.txtNumeroF.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumeroF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroF.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroF.Properties.AutoHeight = False
        Me.txtNumeroF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroF.Size = New System.Drawing.Size(122, 36)
        Me.txtNumeroF.TabIndex = 105
        '
        'txtRolF
        '
        Me.txtRolF.Enabled = False
        Me.txtRolF.Location = New System.Drawing.Point(123, 57)
        Me.txtRolF.Name = "txtRolF"
        Me.txtRolF.Properties.AdvancedModeOptions.Label = "Tipo de Rol:"
        Me.txtRolF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolF.Properties.Appearance.Options.UseFont = True
        Me.txtRolF.Properties.AutoHeight = False
        Me.txtRolF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRolF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRolF.Size = New System.Drawing.Size(98, 36)
        Me.txtRolF.TabIndex = 106
        '
        'txtPobF
        '
        Me.txtPobF.Enabled = False
        Me.txtPobF.Location = New System.Drawing.Point(526, 57)
        Me.txtPobF.Name = "txtPobF"
        Me.txtPobF.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPobF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobF.Properties.Appearance.Options.UseFont = True
        Me.txtPobF.Properties.AutoHeight = False
        Me.txtPobF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPobF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPobF.Size = New System.Drawing.Size(240, 36)
        Me.txtPobF.TabIndex = 108
        '
        'txtProvF
        '
        Me.txtProvF.Enabled = False
        Me.txtProvF.Location = New System.Drawing.Point(767, 57)
        Me.txtProvF.Name = "txtProvF"
        Me.txtProvF.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvF.Properties.Appearance.Options.UseFont = True
        Me.txtProvF.Properties.AutoHeight = False
        Me.txtProvF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvF.Size = New System.Drawing.Size(241, 36)
        Me.txtProvF.TabIndex = 109
        '
        'txtProvP
        '
        Me.txtProvP.Enabled = False
        Me.txtProvP.Location = New System.Drawing.Point(767, 94)
        Me.txtProvP.Name = "txtProvP"
        Me.txtProvP.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvP.Properties.Appearance.Options.UseFont = True
        Me.txtProvP.Properties.AutoHeight = False
        Me.txtProvP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvP.Size = New System.Drawing.Size(241, 36)
        Me.txtProvP.TabIndex = 115
        '
        'txtIdP
        '
        Me.txtIdP.Enabled = False
        Me.txtIdP.Location = New System.Drawing.Point(1009, 94)
        Me.txtIdP.Name = "txtIdP"
        Me.txtIdP.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIdP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdP.Properties.Appearance.Options.UseFont = True
        Me.txtIdP.Properties.AutoHeight = False
        Me.txtIdP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdP.Size = New System.Drawing.Size(112, 36)
        Me.txtIdP.TabIndex = 110
        '
        'txtPobP
        '
        Me.txtPobP.Enabled = False
        Me.txtPobP.Location = New System.Drawing.Point(526, 94)
        Me.txtPobP.Name = "txtPobP"
        Me.txtPobP.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPobP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPobP.Properties.Appearance.Options.UseFont = True
        Me.txtPobP.Properties.AutoHeight = False
        Me.txtPobP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPobP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPobP.Size = New System.Drawing.Size(240, 36)
        Me.txtPobP.TabIndex = 114
        '
        'txtNumeroP
        '
        Me.txtNumeroP.Enabled = False
        Me.txtNumeroP.Location = New System.Drawing.Point(0, 94)
        Me.txtNumeroP.Name = "txtNumeroP"
        Me.txtNumeroP.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumeroP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroP.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroP.Properties.AutoHeight = False
        Me.txtNumeroP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroP.Size = New System.Drawing.Size(122, 36)
        Me.txtNumeroP.TabIndex = 111
        '
        'txtRolP
        '
        Me.txtRolP.Enabled = False
        Me.txtRolP.Location = New System.Drawing.Point(123, 94)
        Me.txtRolP.Name = "txtRolP"
        Me.txtRolP.Properties.AdvancedModeOptions.Label = "Tipo de Rol:"
        Me.txtRolP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRolP.Properties.Appearance.Options.UseFont = True
        Me.txtRolP.Properties.AutoHeight = False
        Me.txtRolP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRolP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRolP.Size = New System.Drawing.Size(98, 36)
        Me.txtRolP.TabIndex = 112
        '
        'txtModalidad
        '
        Me.txtModalidad.EditValue = "I"
        Me.txtModalidad.Location = New System.Drawing.Point(0, 151)
        Me.txtModalidad.Name = "txtModalidad"
        Me.txtModalidad.Properties.AdvancedModeOptions.Label = "Modalidad Individual:"
        Me.txtModalidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModalidad.Properties.Appearance.Options.UseFont = True
        Me.txtModalidad.Properties.AutoHeight = False
        Me.txtModalidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtModalidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtModalidad.Size = New System.Drawing.Size(154, 36)
        Me.txtModalidad.TabIndex = 184
        '
        'txtTipoEmisor
        '
        Me.txtTipoEmisor.EditValue = "RE"
        Me.txtTipoEmisor.Location = New System.Drawing.Point(155, 151)
        Me.txtTipoEmisor.Name = "txtTipoEmisor"
        Me.txtTipoEmisor.Properties.AdvancedModeOptions.Label = "Tipo de Emisor:"
        Me.txtTipoEmisor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoEmisor.Properties.Appearance.Options.UseFont = True
        Me.txtTipoEmisor.Properties.AutoHeight = False
        Me.txtTipoEmisor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoEmisor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoEmisor.Size = New System.Drawing.Size(154, 36)
        Me.txtTipoEmisor.TabIndex = 185
        '
        'txtIdentiLote
        '
        Me.txtIdentiLote.Location = New System.Drawing.Point(919, 151)
        Me.txtIdentiLote.Name = "txtIdentiLote"
        Me.txtIdentiLote.Properties.AdvancedModeOptions.Label = "Identificador del lote"
        Me.txtIdentiLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdentiLote.Properties.Appearance.Options.UseFont = True
        Me.txtIdentiLote.Properties.AutoHeight = False
        Me.txtIdentiLote.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdentiLote.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdentiLote.Size = New System.Drawing.Size(202, 36)
        Me.txtIdentiLote.TabIndex = 186
        '
        'txtTipoPersona
        '
        Me.txtTipoPersona.EditValue = "J"
        Me.txtTipoPersona.Location = New System.Drawing.Point(310, 151)
        Me.txtTipoPersona.Name = "txtTipoPersona"
        Me.txtTipoPersona.Properties.AdvancedModeOptions.Label = "Tipo de Persona:"
        Me.txtTipoPersona.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoPersona.Properties.Appearance.Options.UseFont = True
        Me.txtTipoPersona.Properties.AutoHeight = False
        Me.txtTipoPersona.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoPersona.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoPersona.Size = New System.Drawing.Size(153, 36)
        Me.txtTipoPersona.TabIndex = 187
        '
        'txtTipoResidencia
        '
        Me.txtTipoResidencia.EditValue = "R"
        Me.txtTipoResidencia.Location = New System.Drawing.Point(464, 151)
        Me.txtTipoResidencia.Name = "txtTipoResidencia"
        Me.txtTipoResidencia.Properties.AdvancedModeOptions.Label = "Tipo de Residencia:"
        Me.txtTipoResidencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoResidencia.Properties.Appearance.Options.UseFont = True
        Me.txtTipoResidencia.Properties.AutoHeight = False
        Me.txtTipoResidencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoResidencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoResidencia.Size = New System.Drawing.Size(154, 36)
        Me.txtTipoResidencia.TabIndex = 188
        '
        'txtClaseFactura
        '
        Me.txtClaseFactura.EditValue = "OO"
        Me.txtClaseFactura.Location = New System.Drawing.Point(774, 151)
        Me.txtClaseFactura.Name = "txtClaseFactura"
        Me.txtClaseFactura.Properties.AdvancedModeOptions.Label = "Clase de Factura:"
        Me.txtClaseFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaseFactura.Properties.Appearance.Options.UseFont = True
        Me.txtClaseFactura.Properties.AutoHeight = False
        Me.txtClaseFactura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaseFactura.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaseFactura.Size = New System.Drawing.Size(144, 36)
        Me.txtClaseFactura.TabIndex = 191
        '
        'txtNombreEmpresa
        '
        Me.txtNombreEmpresa.Location = New System.Drawing.Point(0, 0)
        Me.txtNombreEmpresa.Name = "txtNombreEmpresa"
        Me.txtNombreEmpresa.Properties.AdvancedModeOptions.Label = "Nuestra Empresa:"
        Me.txtNombreEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEmpresa.Properties.AutoHeight = False
        Me.txtNombreEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreEmpresa.Size = New System.Drawing.Size(355, 36)
        Me.txtNombreEmpresa.TabIndex = 146
        '
        'txtCifEmpresa
        '
        Me.txtCifEmpresa.Location = New System.Drawing.Point(0, 259)
        Me.txtCifEmpresa.Name = "txtCifEmpresa"
        Me.txtCifEmpresa.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCifEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCifEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtCifEmpresa.Properties.AutoHeight = False
        Me.txtCifEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCifEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCifEmpresa.Size = New System.Drawing.Size(355, 36)
        Me.txtCifEmpresa.TabIndex = 145
        '
        'txtDireccionEmpresa
        '
        Me.txtDireccionEmpresa.Location = New System.Drawing.Point(0, 37)
        Me.txtDireccionEmpresa.Name = "txtDireccionEmpresa"
        Me.txtDireccionEmpresa.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDireccionEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccionEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtDireccionEmpresa.Properties.AutoHeight = False
        Me.txtDireccionEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDireccionEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDireccionEmpresa.Size = New System.Drawing.Size(355, 36)
        Me.txtDireccionEmpresa.TabIndex = 147
        '
        'txtCodPosEmpresa
        '
        Me.txtCodPosEmpresa.Location = New System.Drawing.Point(0, 74)
        Me.txtCodPosEmpresa.Name = "txtCodPosEmpresa"
        Me.txtCodPosEmpresa.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPosEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPosEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtCodPosEmpresa.Properties.AutoHeight = False
        Me.txtCodPosEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPosEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPosEmpresa.Size = New System.Drawing.Size(89, 36)
        Me.txtCodPosEmpresa.TabIndex = 148
        '
        'txtPoblacionEmpresa
        '
        Me.txtPoblacionEmpresa.Location = New System.Drawing.Point(90, 74)
        Me.txtPoblacionEmpresa.Name = "txtPoblacionEmpresa"
        Me.txtPoblacionEmpresa.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacionEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacionEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacionEmpresa.Properties.AutoHeight = False
        Me.txtPoblacionEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacionEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacionEmpresa.Size = New System.Drawing.Size(265, 36)
        Me.txtPoblacionEmpresa.TabIndex = 149
        '
        'txtProvinciaEmpresa
        '
        Me.txtProvinciaEmpresa.Location = New System.Drawing.Point(0, 111)
        Me.txtProvinciaEmpresa.Name = "txtProvinciaEmpresa"
        Me.txtProvinciaEmpresa.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvinciaEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtProvinciaEmpresa.Properties.AutoHeight = False
        Me.txtProvinciaEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvinciaEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvinciaEmpresa.Size = New System.Drawing.Size(355, 36)
        Me.txtProvinciaEmpresa.TabIndex = 150
        '
        'txtWWW
        '
        Me.txtWWW.Location = New System.Drawing.Point(0, 148)
        Me.txtWWW.Name = "txtWWW"
        Me.txtWWW.Properties.AdvancedModeOptions.Label = "Página WEB:"
        Me.txtWWW.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWW.Properties.Appearance.Options.UseFont = True
        Me.txtWWW.Properties.AutoHeight = False
        Me.txtWWW.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtWWW.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtWWW.Size = New System.Drawing.Size(355, 36)
        Me.txtWWW.TabIndex = 151
        '
        'txtEmailEmpresa
        '
        Me.txtEmailEmpresa.Location = New System.Drawing.Point(0, 185)
        Me.txtEmailEmpresa.Name = "txtEmailEmpresa"
        Me.txtEmailEmpresa.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmailEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtEmailEmpresa.Properties.AutoHeight = False
        Me.txtEmailEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmailEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmailEmpresa.Size = New System.Drawing.Size(355, 36)
        Me.txtEmailEmpresa.TabIndex = 152
        '
        'txtTel2Empresa
        '
        Me.txtTel2Empresa.Location = New System.Drawing.Point(237, 222)
        Me.txtTel2Empresa.Name = "txtTel2Empresa"
        Me.txtTel2Empresa.Properties.AdvancedModeOptions.Label = "Móvil:"
        Me.txtTel2Empresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel2Empresa.Properties.Appearance.Options.UseFont = True
        Me.txtTel2Empresa.Properties.AutoHeight = False
        Me.txtTel2Empresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel2Empresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel2Empresa.Size = New System.Drawing.Size(118, 36)
        Me.txtTel2Empresa.TabIndex = 156
        '
        'txtTel1Empresa
        '
        Me.txtTel1Empresa.Location = New System.Drawing.Point(0, 222)
        Me.txtTel1Empresa.Name = "txtTel1Empresa"
        Me.txtTel1Empresa.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel1Empresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel1Empresa.Properties.Appearance.Options.UseFont = True
        Me.txtTel1Empresa.Properties.AutoHeight = False
        Me.txtTel1Empresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel1Empresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel1Empresa.Size = New System.Drawing.Size(118, 36)
        Me.txtTel1Empresa.TabIndex = 157
        '
        'txtFaxEmpresa
        '
        Me.txtFaxEmpresa.Location = New System.Drawing.Point(119, 222)
        Me.txtFaxEmpresa.Name = "txtFaxEmpresa"
        Me.txtFaxEmpresa.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        Me.txtFaxEmpresa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxEmpresa.Properties.Appearance.Options.UseFont = True
        Me.txtFaxEmpresa.Properties.AutoHeight = False
        Me.txtFaxEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFaxEmpresa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFaxEmpresa.Size = New System.Drawing.Size(117, 36)
        Me.txtFaxEmpresa.TabIndex = 158
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(0, 0)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.AdvancedModeOptions.Label = "Banco:"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueIdBanco.Size = New System.Drawing.Size(229, 36)
        Me.slueIdBanco.TabIndex = 1665
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'txtDomicilioB
        '
        Me.txtDomicilioB.Location = New System.Drawing.Point(0, 37)
        Me.txtDomicilioB.Name = "txtDomicilioB"
        Me.txtDomicilioB.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilioB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilioB.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilioB.Properties.AutoHeight = False
        Me.txtDomicilioB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilioB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilioB.Size = New System.Drawing.Size(355, 36)
        Me.txtDomicilioB.TabIndex = 166
        '
        'txtPoblacionB
        '
        Me.txtPoblacionB.Location = New System.Drawing.Point(90, 74)
        Me.txtPoblacionB.Name = "txtPoblacionB"
        Me.txtPoblacionB.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacionB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacionB.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacionB.Properties.AutoHeight = False
        Me.txtPoblacionB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacionB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacionB.Size = New System.Drawing.Size(265, 36)
        Me.txtPoblacionB.TabIndex = 168
        '
        'txtCodPosB
        '
        Me.txtCodPosB.Location = New System.Drawing.Point(0, 74)
        Me.txtCodPosB.Name = "txtCodPosB"
        Me.txtCodPosB.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPosB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPosB.Properties.Appearance.Options.UseFont = True
        Me.txtCodPosB.Properties.AutoHeight = False
        Me.txtCodPosB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPosB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPosB.Size = New System.Drawing.Size(89, 36)
        Me.txtCodPosB.TabIndex = 167
        '
        'txtProvinciaB
        '
        Me.txtProvinciaB.Location = New System.Drawing.Point(0, 111)
        Me.txtProvinciaB.Name = "txtProvinciaB"
        Me.txtProvinciaB.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvinciaB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvinciaB.Properties.Appearance.Options.UseFont = True
        Me.txtProvinciaB.Properties.AutoHeight = False
        Me.txtProvinciaB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvinciaB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvinciaB.Size = New System.Drawing.Size(355, 36)
        Me.txtProvinciaB.TabIndex = 169
        '
        'txtPaisB
        '
        Me.txtPaisB.Location = New System.Drawing.Point(0, 148)
        Me.txtPaisB.Name = "txtPaisB"
        Me.txtPaisB.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPaisB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaisB.Properties.Appearance.Options.UseFont = True
        Me.txtPaisB.Properties.AutoHeight = False
        Me.txtPaisB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPaisB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPaisB.Size = New System.Drawing.Size(355, 36)
        Me.txtPaisB.TabIndex = 170
        '
        'txtEmailB
        '
        Me.txtEmailB.Location = New System.Drawing.Point(0, 185)
        Me.txtEmailB.Name = "txtEmailB"
        Me.txtEmailB.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmailB.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailB.Properties.Appearance.Options.UseFont = True
        Me.txtEmailB.Properties.AutoHeight = False
        Me.txtEmailB.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmailB.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmailB.Size = New System.Drawing.Size(355, 36)
        Me.txtEmailB.TabIndex = 171
        '
        'txtIban
        '
        Me.txtIban.Location = New System.Drawing.Point(0, 222)
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Properties.AdvancedModeOptions.Label = "IBAN:"
        Me.txtIban.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIban.Properties.Appearance.Options.UseFont = True
        Me.txtIban.Properties.AutoHeight = False
        Me.txtIban.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIban.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIban.Size = New System.Drawing.Size(355, 73)
        Me.txtIban.TabIndex = 175
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(297, 0)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Properties.AdvancedModeOptions.Label = "Sucursal:"
        Me.txtSucursal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucursal.Properties.Appearance.Options.UseFont = True
        Me.txtSucursal.Properties.AutoHeight = False
        Me.txtSucursal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSucursal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSucursal.Size = New System.Drawing.Size(58, 36)
        Me.txtSucursal.TabIndex = 177
        '
        'txtEntidad
        '
        Me.txtEntidad.Location = New System.Drawing.Point(230, 0)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Properties.AdvancedModeOptions.Label = "Entidad:"
        Me.txtEntidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntidad.Properties.Appearance.Options.UseFont = True
        Me.txtEntidad.Properties.AutoHeight = False
        Me.txtEntidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEntidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEntidad.Size = New System.Drawing.Size(66, 36)
        Me.txtEntidad.TabIndex = 176
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(0, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(355, 36)
        Me.txtNombre.TabIndex = 124
        '
        'txtCif
        '
        Me.txtCif.Location = New System.Drawing.Point(0, 259)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(355, 36)
        Me.txtCif.TabIndex = 123
        '
        'txtDomicilio
        '
        Me.txtDomicilio.Location = New System.Drawing.Point(0, 37)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(355, 36)
        Me.txtDomicilio.TabIndex = 125
        '
        'txtCodPos
        '
        Me.txtCodPos.Location = New System.Drawing.Point(0, 74)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(89, 36)
        Me.txtCodPos.TabIndex = 126
        '
        'txtPoblacion
        '
        Me.txtPoblacion.Location = New System.Drawing.Point(90, 74)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(265, 36)
        Me.txtPoblacion.TabIndex = 127
        '
        'txtProvincia
        '
        Me.txtProvincia.Location = New System.Drawing.Point(0, 111)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(355, 36)
        Me.txtProvincia.TabIndex = 128
        '
        'txtPais
        '
        Me.txtPais.Location = New System.Drawing.Point(0, 148)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(355, 36)
        Me.txtPais.TabIndex = 129
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(0, 185)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(355, 36)
        Me.txtEmail.TabIndex = 130
        '
        'txtMovil
        '
        Me.txtMovil.Location = New System.Drawing.Point(237, 222)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AdvancedModeOptions.Label = "Móvil:"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMovil.Size = New System.Drawing.Size(118, 36)
        Me.txtMovil.TabIndex = 134
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.Location = New System.Drawing.Point(0, 222)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(118, 36)
        Me.txtTel.TabIndex = 135
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(119, 222)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFax.Size = New System.Drawing.Size(117, 36)
        Me.txtFax.TabIndex = 136
        '
        'txtDirP
        '
        Me.txtDirP.Location = New System.Drawing.Point(306, 94)
        Me.txtDirP.Name = "txtDirP"
        Me.txtDirP.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.txtDirP.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirP.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirP.Properties.AutoHeight = False
        Me.txtDirP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDirP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDirP.Size = New System.Drawing.Size(219, 36)
        Me.txtDirP.TabIndex = 1756
        '
        'txtCPP
        '
        Me.txtCPP.Location = New System.Drawing.Point(222, 94)
        Me.txtCPP.Name = "txtCPP"
        Me.txtCPP.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCPP.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPP.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPP.Properties.AutoHeight = False
        Me.txtCPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCPP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCPP.Size = New System.Drawing.Size(83, 36)
        Me.txtCPP.TabIndex = 1755
        '
        'txtCPR
        '
        Me.txtCPR.Location = New System.Drawing.Point(222, 20)
        Me.txtCPR.Name = "txtCPR"
        Me.txtCPR.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCPR.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPR.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPR.Properties.AutoHeight = False
        Me.txtCPR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCPR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCPR.Size = New System.Drawing.Size(83, 36)
        Me.txtCPR.TabIndex = 1751
        '
        'txtDirR
        '
        Me.txtDirR.Location = New System.Drawing.Point(306, 20)
        Me.txtDirR.Name = "txtDirR"
        Me.txtDirR.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.txtDirR.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirR.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirR.Properties.AutoHeight = False
        Me.txtDirR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDirR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDirR.Size = New System.Drawing.Size(219, 36)
        Me.txtDirR.TabIndex = 1752
        '
        'txtDirF
        '
        Me.txtDirF.Location = New System.Drawing.Point(306, 57)
        Me.txtDirF.Name = "txtDirF"
        Me.txtDirF.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.txtDirF.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDirF.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDirF.Properties.AutoHeight = False
        Me.txtDirF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDirF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDirF.Size = New System.Drawing.Size(219, 36)
        Me.txtDirF.TabIndex = 1754
        '
        'txtCPF
        '
        Me.txtCPF.Location = New System.Drawing.Point(222, 57)
        Me.txtCPF.Name = "txtCPF"
        Me.txtCPF.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCPF.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCPF.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCPF.Properties.AutoHeight = False
        Me.txtCPF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCPF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCPF.Size = New System.Drawing.Size(83, 36)
        Me.txtCPF.TabIndex = 1753
        '
        'chkAnota
        '
        Me.chkAnota.EditValue = True
        Me.chkAnota.EnterMoveNextControl = True
        Me.chkAnota.Location = New System.Drawing.Point(959, 571)
        Me.chkAnota.Name = "chkAnota"
        Me.chkAnota.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnota.Properties.Appearance.Options.UseFont = True
        Me.chkAnota.Properties.AutoHeight = False
        Me.chkAnota.Properties.Caption = "Incluir Detalles con Anotaciones"
        Me.chkAnota.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        Me.chkAnota.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.MediumSeaGreen
        Me.chkAnota.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chkAnota.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(25, 25)
        Me.chkAnota.Size = New System.Drawing.Size(207, 20)
        Me.chkAnota.TabIndex = 1763
        Me.chkAnota.Tag = ""
        '
        'txtNumeroR
        '
        Me.txtNumeroR.Enabled = False
        Me.txtNumeroR.Location = New System.Drawing.Point(0, 20)
        Me.txtNumeroR.Name = "txtNumeroR"
        Me.txtNumeroR.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumeroR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroR.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroR.Properties.AutoHeight = False
        Me.txtNumeroR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroR.Size = New System.Drawing.Size(122, 36)
        Me.txtNumeroR.TabIndex = 194
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelCentros)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab &
    "<input name=""PanelCentros"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(12, 12)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1143, 210)
        Me.HtmlContentControl1.TabIndex = 1774
        '
        'PanelCentros
        '
        Me.PanelCentros.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCentros.Controls.Add(Me.txtTipoFactura)
        Me.PanelCentros.Controls.Add(Me.TextEdit2)
        Me.PanelCentros.Controls.Add(Me.txtModalidad)
        Me.PanelCentros.Controls.Add(Me.txtClaseFactura)
        Me.PanelCentros.Controls.Add(Me.TextEdit1)
        Me.PanelCentros.Controls.Add(Me.txtNumeroR)
        Me.PanelCentros.Controls.Add(Me.txtRolP)
        Me.PanelCentros.Controls.Add(Me.txtIdentiLote)
        Me.PanelCentros.Controls.Add(Me.txtPobP)
        Me.PanelCentros.Controls.Add(Me.txtRolR)
        Me.PanelCentros.Controls.Add(Me.txtTipoResidencia)
        Me.PanelCentros.Controls.Add(Me.txtIdP)
        Me.PanelCentros.Controls.Add(Me.txtTipoPersona)
        Me.PanelCentros.Controls.Add(Me.txtDirF)
        Me.PanelCentros.Controls.Add(Me.txtCPF)
        Me.PanelCentros.Controls.Add(Me.txtTipoEmisor)
        Me.PanelCentros.Controls.Add(Me.txtNumeroP)
        Me.PanelCentros.Controls.Add(Me.txtDirP)
        Me.PanelCentros.Controls.Add(Me.txtProvP)
        Me.PanelCentros.Controls.Add(Me.txtCPP)
        Me.PanelCentros.Controls.Add(Me.txtDirR)
        Me.PanelCentros.Controls.Add(Me.txtProvR)
        Me.PanelCentros.Controls.Add(Me.txtPobR)
        Me.PanelCentros.Controls.Add(Me.txtCPR)
        Me.PanelCentros.Controls.Add(Me.txtIdR)
        Me.PanelCentros.Controls.Add(Me.txtNumeroF)
        Me.PanelCentros.Controls.Add(Me.txtProvF)
        Me.PanelCentros.Controls.Add(Me.txtRolF)
        Me.PanelCentros.Controls.Add(Me.txtPobF)
        Me.PanelCentros.Controls.Add(Me.txtIdF)
        Me.PanelCentros.Location = New System.Drawing.Point(11, 11)
        Me.PanelCentros.Name = "PanelCentros"
        Me.PanelCentros.Size = New System.Drawing.Size(1121, 187)
        Me.PanelCentros.TabIndex = 1776
        '
        'txtTipoFactura
        '
        Me.txtTipoFactura.EditValue = "FC"
        Me.txtTipoFactura.Location = New System.Drawing.Point(619, 151)
        Me.txtTipoFactura.Name = "txtTipoFactura"
        Me.txtTipoFactura.Properties.AdvancedModeOptions.Label = "Tipo de Factura:"
        Me.txtTipoFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTipoFactura.Properties.Appearance.Options.UseFont = True
        Me.txtTipoFactura.Properties.AutoHeight = False
        Me.txtTipoFactura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipoFactura.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipoFactura.Size = New System.Drawing.Size(154, 36)
        Me.txtTipoFactura.TabIndex = 1776
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = "CONFIGURACION FACTURA:"
        Me.TextEdit2.Enabled = False
        Me.TextEdit2.Location = New System.Drawing.Point(0, 131)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Properties.AutoHeight = False
        Me.TextEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit2.Size = New System.Drawing.Size(1121, 20)
        Me.TextEdit2.TabIndex = 1777
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "CENTROS ADMINISTRATIVOS:"
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.Location = New System.Drawing.Point(0, 0)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.AutoHeight = False
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.TextEdit1.Size = New System.Drawing.Size(1121, 20)
        Me.TextEdit1.TabIndex = 1776
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = ""
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl3)
        Me.PanelControl1.Controls.Add(Me.HyperLinkEdit1)
        Me.PanelControl1.Controls.Add(Me.LabelControl50)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl4)
        Me.PanelControl1.Controls.Add(Me.TileNavPane1)
        Me.PanelControl1.Controls.Add(Me.chkAnota)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1166, 669)
        Me.PanelControl1.TabIndex = 1775
        '
        'HtmlContentControl3
        '
        Me.HtmlContentControl3.Controls.Add(Me.PanelEmpresa)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(778, 228)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(377, 337)
        Me.HtmlContentControl3.TabIndex = 2496
        '
        'PanelEmpresa
        '
        Me.PanelEmpresa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEmpresa.Controls.Add(Me.txtNombreEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtDireccionEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtFaxEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtCifEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtTel1Empresa)
        Me.PanelEmpresa.Controls.Add(Me.txtCodPosEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtPoblacionEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtTel2Empresa)
        Me.PanelEmpresa.Controls.Add(Me.txtProvinciaEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtEmailEmpresa)
        Me.PanelEmpresa.Controls.Add(Me.txtWWW)
        Me.PanelEmpresa.Location = New System.Drawing.Point(11, 27)
        Me.PanelEmpresa.Name = "PanelEmpresa"
        Me.PanelEmpresa.Size = New System.Drawing.Size(355, 293)
        Me.PanelEmpresa.TabIndex = 0
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelBanco)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = resources.GetString("HtmlContentControl2.HtmlTemplate.Template")
        Me.HtmlContentControl2.Location = New System.Drawing.Point(395, 228)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(377, 337)
        Me.HtmlContentControl2.TabIndex = 2495
        '
        'PanelBanco
        '
        Me.PanelBanco.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBanco.Controls.Add(Me.slueIdBanco)
        Me.PanelBanco.Controls.Add(Me.txtEntidad)
        Me.PanelBanco.Controls.Add(Me.txtPoblacionB)
        Me.PanelBanco.Controls.Add(Me.txtDomicilioB)
        Me.PanelBanco.Controls.Add(Me.txtCodPosB)
        Me.PanelBanco.Controls.Add(Me.txtProvinciaB)
        Me.PanelBanco.Controls.Add(Me.txtSucursal)
        Me.PanelBanco.Controls.Add(Me.txtIban)
        Me.PanelBanco.Controls.Add(Me.txtEmailB)
        Me.PanelBanco.Controls.Add(Me.txtPaisB)
        Me.PanelBanco.Location = New System.Drawing.Point(11, 27)
        Me.PanelBanco.Name = "PanelBanco"
        Me.PanelBanco.Size = New System.Drawing.Size(355, 293)
        Me.PanelBanco.TabIndex = 0
        '
        'HtmlContentControl4
        '
        Me.HtmlContentControl4.Controls.Add(Me.PanelCliente)
        Me.HtmlContentControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        Me.HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        Me.HtmlContentControl4.Location = New System.Drawing.Point(12, 228)
        Me.HtmlContentControl4.Name = "HtmlContentControl4"
        Me.HtmlContentControl4.Size = New System.Drawing.Size(377, 337)
        Me.HtmlContentControl4.TabIndex = 2494
        '
        'PanelCliente
        '
        Me.PanelCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCliente.Controls.Add(Me.txtNombre)
        Me.PanelCliente.Controls.Add(Me.txtDomicilio)
        Me.PanelCliente.Controls.Add(Me.txtFax)
        Me.PanelCliente.Controls.Add(Me.txtPoblacion)
        Me.PanelCliente.Controls.Add(Me.txtTel)
        Me.PanelCliente.Controls.Add(Me.txtCodPos)
        Me.PanelCliente.Controls.Add(Me.txtMovil)
        Me.PanelCliente.Controls.Add(Me.txtProvincia)
        Me.PanelCliente.Controls.Add(Me.txtEmail)
        Me.PanelCliente.Controls.Add(Me.txtPais)
        Me.PanelCliente.Controls.Add(Me.txtCif)
        Me.PanelCliente.Location = New System.Drawing.Point(11, 27)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(355, 293)
        Me.PanelCliente.TabIndex = 0
        '
        'frmEF_Efactura
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1166, 669)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEF_Efactura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FACTURA ELECTRONICA (XML)"
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPobP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRolP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModalidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoEmisor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentiLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoPersona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoResidencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaseFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCifEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccionEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPosEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacionEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvinciaEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWWW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel2Empresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel1Empresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilioB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacionB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPosB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvinciaB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaisB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDirF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCPF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelCentros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCentros.ResumeLayout(False)
        CType(Me.txtTipoFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl3.ResumeLayout(False)
        CType(Me.PanelEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEmpresa.ResumeLayout(False)
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBanco.ResumeLayout(False)
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl4.ResumeLayout(False)
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCliente.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
