<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEtiquetaTrans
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEtiquetaTrans))
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtEtiquetas = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtKilos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtBultos = New DevExpress.XtraEditors.TextEdit()
        Me.cmdImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNif = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtAviso = New DevExpress.XtraEditors.TextEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCodUsuario = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormatos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueFormatosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cboPortes = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEtiquetas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKilos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl3.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl3.Controls.Add(Me.PanelControl1)
        Me.PanelControl3.Controls.Add(Me.LabelControl11)
        Me.PanelControl3.Controls.Add(Me.LabelControl30)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(563, 499)
        Me.PanelControl3.TabIndex = 1751
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.Enabled = False
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(12, 12)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio Envío:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(538, 36)
        Me.txtInfoDomicilio.TabIndex = 2620
        Me.txtInfoDomicilio.Tag = ""
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(12, 12)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(538, 36)
        Me.slueDomiEnvio.TabIndex = 2619
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtDomicilio)
        Me.PanelControl1.Controls.Add(Me.txtPoblacion)
        Me.PanelControl1.Controls.Add(Me.txtEtiquetas)
        Me.PanelControl1.Controls.Add(Me.txtProvincia)
        Me.PanelControl1.Controls.Add(Me.txtCodPos)
        Me.PanelControl1.Controls.Add(Me.txtKilos)
        Me.PanelControl1.Controls.Add(Me.txtPais)
        Me.PanelControl1.Controls.Add(Me.txtBultos)
        Me.PanelControl1.Controls.Add(Me.cmdImprimir)
        Me.PanelControl1.Controls.Add(Me.txtNif)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.txtCodigo)
        Me.PanelControl1.Controls.Add(Me.txtAviso)
        Me.PanelControl1.Controls.Add(Me.memObservaciones)
        Me.PanelControl1.Controls.Add(Me.txtCodUsuario)
        Me.PanelControl1.Controls.Add(Me.slueFormatos)
        Me.PanelControl1.Controls.Add(Me.TextEdit12)
        Me.PanelControl1.Controls.Add(Me.txtNumDoc)
        Me.PanelControl1.Controls.Add(Me.slueTransportista)
        Me.PanelControl1.Controls.Add(Me.LabelControl14)
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.cboPortes)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 54)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(544, 426)
        Me.PanelControl1.TabIndex = 1794
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(415, 156)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(123, 36)
        Me.txtTel.TabIndex = 2615
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(0, 40)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(538, 36)
        Me.txtDomicilio.TabIndex = 2607
        Me.txtDomicilio.Tag = "strDomici"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(95, 77)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(443, 36)
        Me.txtPoblacion.TabIndex = 2609
        Me.txtPoblacion.Tag = "strPoblaci"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtEtiquetas
        '
        Me.txtEtiquetas.Location = New System.Drawing.Point(240, 211)
        Me.txtEtiquetas.Name = "txtEtiquetas"
        Me.txtEtiquetas.Properties.AccessibleName = "Entero"
        Me.txtEtiquetas.Properties.AdvancedModeOptions.Label = "Etiquetas:"
        Me.txtEtiquetas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEtiquetas.Properties.Appearance.Options.UseFont = True
        Me.txtEtiquetas.Properties.AutoHeight = False
        Me.txtEtiquetas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEtiquetas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEtiquetas.Size = New System.Drawing.Size(69, 36)
        Me.txtEtiquetas.TabIndex = 37
        Me.txtEtiquetas.Tag = "nBulto"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(0, 114)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(414, 36)
        Me.txtProvincia.TabIndex = 2610
        Me.txtProvincia.Tag = "strProvinc"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(0, 77)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(94, 36)
        Me.txtCodPos.TabIndex = 2608
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtKilos
        '
        Me.txtKilos.Location = New System.Drawing.Point(176, 211)
        Me.txtKilos.Name = "txtKilos"
        Me.txtKilos.Properties.AccessibleName = "Cantidad"
        Me.txtKilos.Properties.AdvancedModeOptions.Label = "Kilos:"
        Me.txtKilos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKilos.Properties.Appearance.Options.UseFont = True
        Me.txtKilos.Properties.AutoHeight = False
        Me.txtKilos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtKilos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtKilos.Size = New System.Drawing.Size(63, 36)
        Me.txtKilos.TabIndex = 36
        Me.txtKilos.Tag = "numKilos"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(415, 114)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(123, 36)
        Me.txtPais.TabIndex = 2611
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'txtBultos
        '
        Me.txtBultos.Location = New System.Drawing.Point(107, 211)
        Me.txtBultos.Name = "txtBultos"
        Me.txtBultos.Properties.AccessibleName = "Entero"
        Me.txtBultos.Properties.AdvancedModeOptions.Label = "Bultos:"
        Me.txtBultos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBultos.Properties.Appearance.Options.UseFont = True
        Me.txtBultos.Properties.AutoHeight = False
        Me.txtBultos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBultos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBultos.Size = New System.Drawing.Size(68, 36)
        Me.txtBultos.TabIndex = 35
        Me.txtBultos.Tag = "numBultos"
        '
        'cmdImprimir
        '
        Me.cmdImprimir.Appearance.BackColor = System.Drawing.Color.White
        Me.cmdImprimir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimir.Appearance.Options.UseBackColor = True
        Me.cmdImprimir.Appearance.Options.UseFont = True
        Me.cmdImprimir.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimir.Location = New System.Drawing.Point(445, 263)
        Me.cmdImprimir.Name = "cmdImprimir"
        Me.cmdImprimir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdImprimir.Size = New System.Drawing.Size(93, 36)
        Me.cmdImprimir.TabIndex = 19
        Me.cmdImprimir.Text = "Imprimir"
        '
        'txtNif
        '
        Me.txtNif.EditValue = ""
        Me.txtNif.EnterMoveNextControl = True
        Me.txtNif.Location = New System.Drawing.Point(415, 3)
        Me.txtNif.Name = "txtNif"
        Me.txtNif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtNif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNif.Properties.Appearance.Options.UseFont = True
        Me.txtNif.Properties.AutoHeight = False
        Me.txtNif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNif.Size = New System.Drawing.Size(123, 36)
        Me.txtNif.TabIndex = 2614
        Me.txtNif.Tag = "strNif"
        Me.txtNif.ToolTipTitle = "C.I.F."
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(74, 3)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(340, 36)
        Me.txtNombre.TabIndex = 2613
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(0, 3)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(73, 36)
        Me.txtCodigo.TabIndex = 2612
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtAviso
        '
        Me.txtAviso.Location = New System.Drawing.Point(0, 377)
        Me.txtAviso.Name = "txtAviso"
        Me.txtAviso.Properties.AdvancedModeOptions.Label = "Aviso:"
        Me.txtAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAviso.Properties.Appearance.Options.UseFont = True
        Me.txtAviso.Properties.AutoHeight = False
        Me.txtAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAviso.Size = New System.Drawing.Size(538, 36)
        Me.txtAviso.TabIndex = 1605
        Me.txtAviso.Tag = "strAviso"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 305)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(538, 66)
        Me.memObservaciones.TabIndex = 1602
        Me.memObservaciones.Tag = "strObservaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'txtCodUsuario
        '
        Me.txtCodUsuario.Location = New System.Drawing.Point(923, 54)
        Me.txtCodUsuario.Name = "txtCodUsuario"
        Me.txtCodUsuario.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodUsuario.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCodUsuario.Size = New System.Drawing.Size(117, 28)
        Me.txtCodUsuario.TabIndex = 39
        Me.txtCodUsuario.Tag = "strCodUsuario"
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(0, 263)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.AdvancedModeOptions.Label = "Formatos:"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueFormatosView
        Me.slueFormatos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatos.Size = New System.Drawing.Size(444, 36)
        Me.slueFormatos.TabIndex = 34
        Me.slueFormatos.Tag = ""
        Me.slueFormatos.ToolTipTitle = "Código Transportista"
        '
        'slueFormatosView
        '
        Me.slueFormatosView.DetailHeight = 404
        Me.slueFormatosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueFormatosView.Name = "slueFormatosView"
        Me.slueFormatosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueFormatosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueFormatosView.OptionsView.ShowGroupPanel = False
        '
        'TextEdit12
        '
        Me.TextEdit12.Location = New System.Drawing.Point(365, 679)
        Me.TextEdit12.Name = "TextEdit12"
        Me.TextEdit12.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit12.Properties.Appearance.Options.UseFont = True
        Me.TextEdit12.Properties.AutoHeight = False
        Me.TextEdit12.Size = New System.Drawing.Size(224, 27)
        Me.TextEdit12.TabIndex = 32
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Location = New System.Drawing.Point(252, 679)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Size = New System.Drawing.Size(106, 27)
        Me.txtNumDoc.TabIndex = 31
        Me.txtNumDoc.Tag = "strNumDoc"
        '
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.EnterMoveNextControl = True
        Me.slueTransportista.Location = New System.Drawing.Point(0, 156)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.AdvancedModeOptions.Label = "Enviado por:"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTransportista.Size = New System.Drawing.Size(414, 36)
        Me.slueTransportista.TabIndex = 30
        Me.slueTransportista.Tag = "numCdTransportista"
        Me.slueTransportista.ToolTipTitle = "Código Transportista"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.DetailHeight = 404
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(363, 659)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(149, 15)
        Me.LabelControl14.TabIndex = 12
        Me.LabelControl14.Text = "Nº de Albarán de Transporte"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(250, 658)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl13.TabIndex = 11
        Me.LabelControl13.Text = "Nº de Albarán"
        '
        'cboPortes
        '
        Me.cboPortes.Location = New System.Drawing.Point(0, 211)
        Me.cboPortes.Name = "cboPortes"
        Me.cboPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        Me.cboPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPortes.Properties.Appearance.Options.UseFont = True
        Me.cboPortes.Properties.AutoHeight = False
        Me.cboPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPortes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPortes.Size = New System.Drawing.Size(106, 36)
        Me.cboPortes.TabIndex = 33
        Me.cboPortes.Tag = "strPortes"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(0, 498)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(563, 1)
        Me.LabelControl11.TabIndex = 1698
        Me.LabelControl11.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1902, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmEtiquetaTrans
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 499)
        Me.Controls.Add(Me.PanelControl3)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmEtiquetaTrans.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEtiquetaTrans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ETIQUETAS DE TRASPORTE"
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEtiquetas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKilos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBultos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPortes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAviso As DevExpress.XtraEditors.TextEdit
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtEtiquetas As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtKilos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCodUsuario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueFormatos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueFormatosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TextEdit12 As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumDoc As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPortes As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNif As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
End Class
