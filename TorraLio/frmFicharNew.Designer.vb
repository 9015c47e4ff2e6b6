<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFicharNew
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFicharNew))
        Me.teNotas = New DevExpress.XtraEditors.TextEdit()
        Me.btnSalida = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEntrada = New DevExpress.XtraEditors.SimpleButton()
        Me.txtClaveAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.txtClave = New DevExpress.XtraEditors.TextEdit()
        Me.lblOPerario = New DevExpress.XtraEditors.TextEdit()
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.deHora = New DevExpress.XtraEditors.TimeEdit()
        Me.deHoraEntrada = New DevExpress.XtraEditors.TimeEdit()
        CType(Me.teNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOPerario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deHoraEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'teNotas
        '
        Me.teNotas.EditValue = ""
        Me.teNotas.Location = New System.Drawing.Point(12, 15)
        Me.teNotas.Name = "teNotas"
        Me.teNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.teNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teNotas.Properties.Appearance.Options.UseFont = True
        Me.teNotas.Properties.AutoHeight = False
        Me.teNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.teNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.teNotas.Size = New System.Drawing.Size(510, 55)
        Me.teNotas.TabIndex = 1779
        Me.teNotas.Tag = ""
        '
        'btnSalida
        '
        Me.btnSalida.Appearance.BackColor = System.Drawing.Color.DarkRed
        Me.btnSalida.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnSalida.Appearance.Options.UseBackColor = True
        Me.btnSalida.Appearance.Options.UseFont = True
        Me.btnSalida.Appearance.Options.UseForeColor = True
        Me.btnSalida.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnSalida.AppearanceDisabled.Options.UseFont = True
        Me.btnSalida.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.AppearanceHovered.Options.UseFont = True
        Me.btnSalida.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalida.AppearancePressed.Options.UseFont = True
        Me.btnSalida.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnSalida.Location = New System.Drawing.Point(168, 98)
        Me.btnSalida.Name = "btnSalida"
        Me.btnSalida.Size = New System.Drawing.Size(200, 200)
        Me.btnSalida.TabIndex = 1769
        Me.btnSalida.Text = "PARAR"
        '
        'btnEntrada
        '
        Me.btnEntrada.Appearance.BackColor = System.Drawing.Color.ForestGreen
        Me.btnEntrada.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnEntrada.Appearance.Options.UseBackColor = True
        Me.btnEntrada.Appearance.Options.UseFont = True
        Me.btnEntrada.Appearance.Options.UseForeColor = True
        Me.btnEntrada.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnEntrada.AppearanceDisabled.Options.UseFont = True
        Me.btnEntrada.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.AppearanceHovered.Options.UseFont = True
        Me.btnEntrada.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEntrada.AppearancePressed.Options.UseFont = True
        Me.btnEntrada.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.btnEntrada.Location = New System.Drawing.Point(168, 98)
        Me.btnEntrada.Name = "btnEntrada"
        Me.btnEntrada.Size = New System.Drawing.Size(200, 200)
        Me.btnEntrada.TabIndex = 1768
        Me.btnEntrada.Text = "FICHAR"
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.EditValue = ""
        Me.txtClaveAdmin.Location = New System.Drawing.Point(393, 54)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.Label = "Contraseña Administrador:"
        Me.txtClaveAdmin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.Appearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.AutoHeight = False
        Me.txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveAdmin.Size = New System.Drawing.Size(158, 36)
        Me.txtClaveAdmin.TabIndex = 1776
        Me.txtClaveAdmin.Visible = False
        '
        'txtClave
        '
        Me.txtClave.EditValue = ""
        Me.txtClave.Location = New System.Drawing.Point(393, 12)
        Me.txtClave.Name = "txtClave"
        Me.txtClave.Properties.AdvancedModeOptions.Label = "Contraseña Operario:"
        Me.txtClave.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClave.Properties.Appearance.Options.UseFont = True
        Me.txtClave.Properties.AutoHeight = False
        Me.txtClave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClave.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClave.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClave.Size = New System.Drawing.Size(158, 36)
        Me.txtClave.TabIndex = 1775
        Me.txtClave.Visible = False
        '
        'lblOPerario
        '
        Me.lblOPerario.EditValue = ""
        Me.lblOPerario.Location = New System.Drawing.Point(12, 12)
        Me.lblOPerario.Name = "lblOPerario"
        Me.lblOPerario.Properties.AdvancedModeOptions.Label = "Operario:"
        Me.lblOPerario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOPerario.Properties.Appearance.Options.UseFont = True
        Me.lblOPerario.Properties.AutoHeight = False
        Me.lblOPerario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblOPerario.Properties.ReadOnly = True
        Me.lblOPerario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblOPerario.Size = New System.Drawing.Size(362, 36)
        Me.lblOPerario.TabIndex = 1778
        Me.lblOPerario.Tag = ""
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(12, 12)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Size = New System.Drawing.Size(362, 36)
        Me.slueOperarios.TabIndex = 1777
        Me.slueOperarios.Tag = ""
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'PanelDatos
        '
        Me.PanelDatos.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelDatos.Appearance.Options.UseBackColor = True
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Controls.Add(Me.LabelControl30)
        Me.PanelDatos.Controls.Add(Me.btnSalida)
        Me.PanelDatos.Controls.Add(Me.teNotas)
        Me.PanelDatos.Controls.Add(Me.btnEntrada)
        Me.PanelDatos.Location = New System.Drawing.Point(12, 157)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(537, 323)
        Me.PanelDatos.TabIndex = 1781
        Me.PanelDatos.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 322)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(537, 1)
        Me.LabelControl7.TabIndex = 1698
        Me.LabelControl7.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(12, 120)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(537, 6)
        Me.LabelControl38.TabIndex = 1790
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(12, 75)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Día:"
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha.TabIndex = 1792
        Me.dtFecha.Tag = ""
        '
        'deHora
        '
        Me.deHora.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHora.Location = New System.Drawing.Point(100, 75)
        Me.deHora.Name = "deHora"
        Me.deHora.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHora.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHora.Properties.AdvancedModeOptions.Label = "Hora:"
        Me.deHora.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.deHora.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.deHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHora.Properties.Appearance.Options.UseFont = True
        Me.deHora.Properties.AutoHeight = False
        Me.deHora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deHora.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHora.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHora.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHora.Size = New System.Drawing.Size(85, 36)
        Me.deHora.TabIndex = 1791
        '
        'deHoraEntrada
        '
        Me.deHoraEntrada.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHoraEntrada.Enabled = False
        Me.deHoraEntrada.Location = New System.Drawing.Point(230, 75)
        Me.deHoraEntrada.Name = "deHoraEntrada"
        Me.deHoraEntrada.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraEntrada.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraEntrada.Properties.AdvancedModeOptions.Label = "H. Entrada:"
        Me.deHoraEntrada.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.deHoraEntrada.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.deHoraEntrada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHoraEntrada.Properties.Appearance.Options.UseFont = True
        Me.deHoraEntrada.Properties.AutoHeight = False
        Me.deHoraEntrada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deHoraEntrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHoraEntrada.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHoraEntrada.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHoraEntrada.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHoraEntrada.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraEntrada.Size = New System.Drawing.Size(85, 36)
        Me.deHoraEntrada.TabIndex = 1793
        '
        'frmFicharNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 495)
        Me.Controls.Add(Me.deHoraEntrada)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.deHora)
        Me.Controls.Add(Me.LabelControl38)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.txtClaveAdmin)
        Me.Controls.Add(Me.txtClave)
        Me.Controls.Add(Me.lblOPerario)
        Me.Controls.Add(Me.slueOperarios)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmFicharNew.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFicharNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fichar"
        CType(Me.teNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOPerario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHoraEntrada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSalida As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEntrada As DevExpress.XtraEditors.SimpleButton
    Public WithEvents lblOPerario As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents teNotas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deHora As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents deHoraEntrada As DevExpress.XtraEditors.TimeEdit
End Class
