<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContadores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContadores))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pcClaveAdmi = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl140 = New DevExpress.XtraEditors.LabelControl()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl97 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdComprobar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdActuContador = New DevExpress.XtraEditors.SimpleButton()
        Me.lstSi = New DevExpress.XtraEditors.ListBoxControl()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContador = New DevExpress.XtraEditors.TextEdit()
        Me.lstHuecos = New DevExpress.XtraEditors.ListBoxControl()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl95 = New DevExpress.XtraEditors.LabelControl()
        Me.rgContadores = New DevExpress.XtraEditors.RadioGroup()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcClaveAdmi.SuspendLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstSi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContador.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstHuecos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgContadores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.pcClaveAdmi)
        Me.PanelControl1.Controls.Add(Me.LabelControl97)
        Me.PanelControl1.Controls.Add(Me.cmdComprobar)
        Me.PanelControl1.Controls.Add(Me.cmdActuContador)
        Me.PanelControl1.Controls.Add(Me.lstSi)
        Me.PanelControl1.Controls.Add(Me.txtNumero)
        Me.PanelControl1.Controls.Add(Me.LabelControl96)
        Me.PanelControl1.Controls.Add(Me.txtContador)
        Me.PanelControl1.Controls.Add(Me.lstHuecos)
        Me.PanelControl1.Controls.Add(Me.cboTipo)
        Me.PanelControl1.Controls.Add(Me.LabelControl95)
        Me.PanelControl1.Controls.Add(Me.rgContadores)
        Me.PanelControl1.Controls.Add(Me.slueSerie)
        Me.PanelControl1.Controls.Add(Me.txtAño)
        Me.PanelControl1.Location = New System.Drawing.Point(15, 15)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(453, 419)
        Me.PanelControl1.TabIndex = 0
        '
        'pcClaveAdmi
        '
        Me.pcClaveAdmi.Controls.Add(Me.LabelControl140)
        Me.pcClaveAdmi.Controls.Add(Me.txtClaveAdmin)
        Me.pcClaveAdmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcClaveAdmi.Location = New System.Drawing.Point(0, 0)
        Me.pcClaveAdmi.Name = "pcClaveAdmi"
        Me.pcClaveAdmi.Size = New System.Drawing.Size(453, 419)
        Me.pcClaveAdmi.TabIndex = 2264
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
        'LabelControl97
        '
        Me.LabelControl97.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl97.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.Appearance.Options.UseForeColor = True
        Me.LabelControl97.Appearance.Options.UseTextOptions = True
        Me.LabelControl97.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl97.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl97.Location = New System.Drawing.Point(154, 76)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(298, 36)
        Me.LabelControl97.TabIndex = 1407
        Me.LabelControl97.Text = " -------------> Control Números Eliminados"
        '
        'cmdComprobar
        '
        Me.cmdComprobar.Appearance.Options.UseFont = True
        Me.cmdComprobar.Enabled = False
        Me.cmdComprobar.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobar.Location = New System.Drawing.Point(219, 114)
        Me.cmdComprobar.Name = "cmdComprobar"
        Me.cmdComprobar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobar.Size = New System.Drawing.Size(233, 38)
        Me.cmdComprobar.TabIndex = 1404
        Me.cmdComprobar.TabStop = False
        Me.cmdComprobar.Text = "Comprobar Huecos de Numeración"
        '
        'cmdActuContador
        '
        Me.cmdActuContador.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuContador.Appearance.Options.UseFont = True
        Me.cmdActuContador.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuContador.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuContador.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuContador.Location = New System.Drawing.Point(1, 187)
        Me.cmdActuContador.Name = "cmdActuContador"
        Me.cmdActuContador.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuContador.Size = New System.Drawing.Size(147, 39)
        Me.cmdActuContador.TabIndex = 1742
        Me.cmdActuContador.TabStop = False
        Me.cmdActuContador.Text = "Actualizar Contador"
        '
        'lstSi
        '
        Me.lstSi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstSi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSi.Location = New System.Drawing.Point(219, 177)
        Me.lstSi.Name = "lstSi"
        Me.lstSi.Size = New System.Drawing.Size(116, 241)
        Me.lstSi.TabIndex = 1400
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = 0
        Me.txtNumero.Enabled = False
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(1, 113)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Ultimo Número Utilizado:"
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Size = New System.Drawing.Size(147, 36)
        Me.txtNumero.TabIndex = 1739
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Código"
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.Appearance.Options.UseTextOptions = True
        Me.LabelControl96.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl96.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl96.Location = New System.Drawing.Point(336, 153)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(116, 21)
        Me.LabelControl96.TabIndex = 1403
        Me.LabelControl96.Text = "LIBRES"
        '
        'txtContador
        '
        Me.txtContador.EditValue = 0
        Me.txtContador.EnterMoveNextControl = True
        Me.txtContador.Location = New System.Drawing.Point(1, 150)
        Me.txtContador.Name = "txtContador"
        Me.txtContador.Properties.AccessibleName = "Entero"
        Me.txtContador.Properties.AdvancedModeOptions.Label = "Cambiar al Numero:"
        Me.txtContador.Properties.AutoHeight = False
        Me.txtContador.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContador.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtContador.Properties.MaskSettings.Set("mask", "d")
        Me.txtContador.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContador.Size = New System.Drawing.Size(147, 36)
        Me.txtContador.TabIndex = 1741
        Me.txtContador.Tag = ""
        Me.txtContador.ToolTipTitle = "Código"
        '
        'lstHuecos
        '
        Me.lstHuecos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstHuecos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstHuecos.Location = New System.Drawing.Point(336, 177)
        Me.lstHuecos.Name = "lstHuecos"
        Me.lstHuecos.Size = New System.Drawing.Size(116, 241)
        Me.lstHuecos.TabIndex = 1401
        '
        'cboTipo
        '
        Me.cboTipo.EditValue = ""
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(1, 39)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AdvancedModeOptions.Label = "Documento:"
        Me.cboTipo.Properties.AutoHeight = False
        Me.cboTipo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipo.Size = New System.Drawing.Size(147, 36)
        Me.cboTipo.TabIndex = 1744
        Me.cboTipo.Tag = ""
        Me.cboTipo.ToolTipTitle = "Tipo de Facturación"
        '
        'LabelControl95
        '
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.Appearance.Options.UseTextOptions = True
        Me.LabelControl95.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl95.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl95.Location = New System.Drawing.Point(219, 154)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(116, 21)
        Me.LabelControl95.TabIndex = 1402
        Me.LabelControl95.Text = "USADOS"
        '
        'rgContadores
        '
        Me.rgContadores.Location = New System.Drawing.Point(1, 1)
        Me.rgContadores.Name = "rgContadores"
        Me.rgContadores.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgContadores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgContadores.Properties.Appearance.Options.UseBorderColor = True
        Me.rgContadores.Properties.Appearance.Options.UseFont = True
        Me.rgContadores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgContadores.Properties.Columns = 2
        Me.rgContadores.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Ventas"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Compras")})
        Me.rgContadores.Size = New System.Drawing.Size(147, 37)
        Me.rgContadores.TabIndex = 1751
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(65, 76)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(83, 36)
        Me.slueSerie.TabIndex = 1747
        Me.slueSerie.Tag = ""
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtAño
        '
        Me.txtAño.EditValue = ""
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(1, 76)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Size = New System.Drawing.Size(63, 36)
        Me.txtAño.TabIndex = 1746
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Código Divisa"
        '
        'frmContadores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 449)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContadores"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONTADORES"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstSi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContador.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstHuecos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgContadores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl97 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdComprobar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstSi As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstHuecos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl95 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdActuContador As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtContador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents rgContadores As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pcClaveAdmi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl140 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
End Class
