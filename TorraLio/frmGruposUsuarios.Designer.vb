<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGruposUsuarios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGruposUsuarios))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.grdUsuarios = New DevExpress.XtraGrid.GridControl()
        Me.grdUsuariosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdUsuariosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdUsuariosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdUsuarios)
        Me.PanelControl1.Controls.Add(Me.PanelBuscar)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(799, 489)
        Me.PanelControl1.TabIndex = 1
        '
        'grdUsuarios
        '
        Me.grdUsuarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdUsuarios.Location = New System.Drawing.Point(17, 42)
        Me.grdUsuarios.MainView = Me.grdUsuariosView
        Me.grdUsuarios.Name = "grdUsuarios"
        Me.grdUsuarios.Size = New System.Drawing.Size(765, 430)
        Me.grdUsuarios.TabIndex = 1794
        Me.grdUsuarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdUsuariosView})
        '
        'grdUsuariosView
        '
        Me.grdUsuariosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdUsuariosBand})
        Me.grdUsuariosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdUsuariosView.GridControl = Me.grdUsuarios
        Me.grdUsuariosView.Name = "grdUsuariosView"
        Me.grdUsuariosView.OptionsBehavior.Editable = False
        Me.grdUsuariosView.OptionsView.ShowGroupPanel = False
        '
        'grdUsuariosBand
        '
        Me.grdUsuariosBand.Name = "grdUsuariosBand"
        Me.grdUsuariosBand.VisibleIndex = 0
        Me.grdUsuariosBand.Width = 75
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.slueRepresentante)
        Me.PanelBuscar.Controls.Add(Me.cmdGuardar)
        Me.PanelBuscar.Controls.Add(Me.slueUsuario)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(17, 2)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(765, 40)
        Me.PanelBuscar.TabIndex = 1795
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(681, 0)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(84, 38)
        Me.cmdGuardar.TabIndex = 2490
        Me.cmdGuardar.Text = "Guardar"
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = ""
        Me.slueUsuario.Location = New System.Drawing.Point(0, 0)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.ShowClearButton = False
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(369, 38)
        Me.slueUsuario.TabIndex = 2489
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(17, 472)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(765, 15)
        Me.LabelControl4.TabIndex = 1798
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 485)
        Me.LabelControl5.TabIndex = 1796
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(782, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 485)
        Me.LabelControl6.TabIndex = 1797
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Location = New System.Drawing.Point(370, -1)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(310, 38)
        Me.slueRepresentante.TabIndex = 2491
        Me.slueRepresentante.Tag = ""
        Me.slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'frmGruposUsuarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 489)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGruposUsuarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "USUARIOS / COMERCIALES DEL GRUPO"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdUsuariosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdUsuarios As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdUsuariosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdUsuariosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGuardar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueRepresentante As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
End Class
