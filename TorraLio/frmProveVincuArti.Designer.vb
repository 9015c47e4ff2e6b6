<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProveVincuArti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveVincuArti))
        Me.dtFContratoFirmado = New DevExpress.XtraEditors.DateEdit()
        Me.lblEstadoContrato = New DevExpress.XtraEditors.LabelControl()
        Me.cboEstadoContrato = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.memGenerales = New DevExpress.XtraEditors.MemoEdit()
        Me.memEspeciales = New DevExpress.XtraEditors.MemoEdit()
        Me.memAdicionales = New DevExpress.XtraEditors.MemoEdit()
        Me.memExtraordiarias = New DevExpress.XtraEditors.MemoEdit()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.slueContratos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueContratosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.dtFContratoFirmado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFContratoFirmado.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstadoContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtFContratoFirmado
        '
        Me.dtFContratoFirmado.EditValue = ""
        Me.dtFContratoFirmado.EnterMoveNextControl = True
        Me.dtFContratoFirmado.Location = New System.Drawing.Point(116, 61)
        Me.dtFContratoFirmado.Name = "dtFContratoFirmado"
        Me.dtFContratoFirmado.Properties.AdvancedModeOptions.Label = "Firmado:"
        Me.dtFContratoFirmado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFContratoFirmado.Properties.Appearance.Options.UseFont = True
        Me.dtFContratoFirmado.Properties.AutoHeight = False
        Me.dtFContratoFirmado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFContratoFirmado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFContratoFirmado.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFContratoFirmado.Properties.DisplayFormat.FormatString = ""
        Me.dtFContratoFirmado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFContratoFirmado.Properties.EditFormat.FormatString = ""
        Me.dtFContratoFirmado.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFContratoFirmado.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFContratoFirmado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFContratoFirmado.Properties.UseReadOnlyAppearance = False
        Me.dtFContratoFirmado.Size = New System.Drawing.Size(82, 36)
        Me.dtFContratoFirmado.TabIndex = 1842
        Me.dtFContratoFirmado.Tag = "FContratoFirmado"
        Me.dtFContratoFirmado.ToolTipTitle = "Fecha Contrato Firmado"
        '
        'lblEstadoContrato
        '
        Me.lblEstadoContrato.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblEstadoContrato.Appearance.Options.UseFont = True
        Me.lblEstadoContrato.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEstadoContrato.Location = New System.Drawing.Point(49, 66)
        Me.lblEstadoContrato.Name = "lblEstadoContrato"
        Me.lblEstadoContrato.Size = New System.Drawing.Size(58, 9)
        Me.lblEstadoContrato.TabIndex = 1841
        '
        'cboEstadoContrato
        '
        Me.cboEstadoContrato.EditValue = ""
        Me.cboEstadoContrato.Location = New System.Drawing.Point(5, 61)
        Me.cboEstadoContrato.Name = "cboEstadoContrato"
        Me.cboEstadoContrato.Properties.AdvancedModeOptions.Label = "Estado"
        Me.cboEstadoContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstadoContrato.Properties.Appearance.Options.UseFont = True
        Me.cboEstadoContrato.Properties.AutoHeight = False
        Me.cboEstadoContrato.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEstadoContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstadoContrato.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstadoContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstadoContrato.Properties.UseReadOnlyAppearance = False
        Me.cboEstadoContrato.Size = New System.Drawing.Size(105, 36)
        Me.cboEstadoContrato.TabIndex = 1840
        Me.cboEstadoContrato.Tag = "strEstadoContrato"
        Me.cboEstadoContrato.ToolTipTitle = "Estado del Contrato"
        '
        'memGenerales
        '
        Me.memGenerales.EditValue = ""
        Me.memGenerales.Location = New System.Drawing.Point(15, 361)
        Me.memGenerales.Name = "memGenerales"
        Me.memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
        Me.memGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memGenerales.Properties.Appearance.Options.UseFont = True
        Me.memGenerales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Size = New System.Drawing.Size(814, 300)
        Me.memGenerales.TabIndex = 1834
        Me.memGenerales.Tag = "memGenerales"
        '
        'memEspeciales
        '
        Me.memEspeciales.EditValue = ""
        Me.memEspeciales.Location = New System.Drawing.Point(15, 199)
        Me.memEspeciales.Name = "memEspeciales"
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
        Me.memEspeciales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memEspeciales.Properties.Appearance.Options.UseFont = True
        Me.memEspeciales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Size = New System.Drawing.Size(814, 80)
        Me.memEspeciales.TabIndex = 1835
        Me.memEspeciales.Tag = "memEspeciales"
        '
        'memAdicionales
        '
        Me.memAdicionales.EditValue = ""
        Me.memAdicionales.Location = New System.Drawing.Point(15, 280)
        Me.memAdicionales.Name = "memAdicionales"
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
        Me.memAdicionales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAdicionales.Properties.Appearance.Options.UseFont = True
        Me.memAdicionales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Size = New System.Drawing.Size(814, 80)
        Me.memAdicionales.TabIndex = 1838
        Me.memAdicionales.Tag = "memAdicionales"
        '
        'memExtraordiarias
        '
        Me.memExtraordiarias.EditValue = ""
        Me.memExtraordiarias.Location = New System.Drawing.Point(15, 113)
        Me.memExtraordiarias.Name = "memExtraordiarias"
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
        Me.memExtraordiarias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memExtraordiarias.Properties.Appearance.Options.UseFont = True
        Me.memExtraordiarias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Size = New System.Drawing.Size(814, 85)
        Me.memExtraordiarias.TabIndex = 1836
        Me.memExtraordiarias.Tag = "memExtraordiarias"
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(15, 39)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.AdvancedModeOptions.Label = "Proveedor:"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueProveedor.Size = New System.Drawing.Size(357, 36)
        Me.slueProveedor.TabIndex = 1846
        Me.slueProveedor.Tag = "numCdProveedor"
        Me.slueProveedor.ToolTipTitle = "Código Proveedor"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'txtCoste
        '
        Me.txtCoste.EditValue = ""
        Me.txtCoste.EnterMoveNextControl = True
        Me.txtCoste.Location = New System.Drawing.Point(373, 39)
        Me.txtCoste.Name = "txtCoste"
        Me.txtCoste.Properties.AccessibleName = "Precio"
        Me.txtCoste.Properties.AdvancedModeOptions.Label = "Precio Coste:"
        Me.txtCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoste.Properties.Appearance.Options.UseFont = True
        Me.txtCoste.Properties.AutoHeight = False
        Me.txtCoste.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCoste.Properties.NullText = "0"
        Me.txtCoste.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCoste.Size = New System.Drawing.Size(82, 36)
        Me.txtCoste.TabIndex = 1851
        Me.txtCoste.Tag = "numTarifaCoste"
        Me.txtCoste.ToolTipTitle = "Precio Tarifa"
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionar.Appearance.Options.UseFont = True
        Me.cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSeleccionar.Location = New System.Drawing.Point(5, 5)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSeleccionar.Size = New System.Drawing.Size(247, 50)
        Me.cmdSeleccionar.TabIndex = 2249
        Me.cmdSeleccionar.Text = "Crear Presupuesto / Contrato"
        '
        'slueContratos
        '
        Me.slueContratos.EditValue = ""
        Me.slueContratos.Location = New System.Drawing.Point(15, 76)
        Me.slueContratos.Name = "slueContratos"
        Me.slueContratos.Properties.AdvancedModeOptions.Label = "CONTRATO PERSONALIZADO:"
        Me.slueContratos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueContratos.Properties.Appearance.Options.UseFont = True
        Me.slueContratos.Properties.AutoHeight = False
        Me.slueContratos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueContratos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueContratos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueContratos.Properties.NullText = ""
        Me.slueContratos.Properties.PopupView = Me.slueContratosView
        Me.slueContratos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueContratos.Size = New System.Drawing.Size(440, 36)
        Me.slueContratos.TabIndex = 2250
        Me.slueContratos.Tag = ""
        '
        'slueContratosView
        '
        Me.slueContratosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueContratosView.Name = "slueContratosView"
        Me.slueContratosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueContratosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueContratosView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdSeleccionar)
        Me.PanelControl1.Controls.Add(Me.dtFContratoFirmado)
        Me.PanelControl1.Controls.Add(Me.lblEstadoContrato)
        Me.PanelControl1.Controls.Add(Me.cboEstadoContrato)
        Me.PanelControl1.Location = New System.Drawing.Point(557, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(257, 102)
        Me.PanelControl1.TabIndex = 2251
        Me.PanelControl1.Visible = False
        '
        'frmProveVincuArti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 676)
        Me.Controls.Add(Me.memExtraordiarias)
        Me.Controls.Add(Me.memAdicionales)
        Me.Controls.Add(Me.memEspeciales)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.memGenerales)
        Me.Controls.Add(Me.slueContratos)
        Me.Controls.Add(Me.txtCoste)
        Me.Controls.Add(Me.slueProveedor)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProveVincuArti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PROVEEDORES VINCULADOS"
        CType(Me.dtFContratoFirmado.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFContratoFirmado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents dtFContratoFirmado As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblEstadoContrato As DevExpress.XtraEditors.LabelControl
    Public WithEvents cboEstadoContrato As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtCoste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueContratos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueContratosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Private WithEvents memGenerales As DevExpress.XtraEditors.MemoEdit
    Private WithEvents memEspeciales As DevExpress.XtraEditors.MemoEdit
    Private WithEvents memAdicionales As DevExpress.XtraEditors.MemoEdit
    Private WithEvents memExtraordiarias As DevExpress.XtraEditors.MemoEdit
End Class
