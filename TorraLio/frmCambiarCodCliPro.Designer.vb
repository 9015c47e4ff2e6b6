<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCambiarCodCliPro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCambiarCodCliPro))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueNombreEliminar = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombreEliminar = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tnpBarra = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCliente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbProveedor = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbFusionar = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombreEliminar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombreEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.slueNombre)
        Me.PanelControl1.Controls.Add(Me.slueNombreEliminar)
        Me.PanelControl1.Location = New System.Drawing.Point(12, 54)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(383, 88)
        Me.PanelControl1.TabIndex = 1762
        Me.PanelControl1.Visible = False
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(3, 45)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Seleccione el Cliente que Permanecerá:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueNombre.Size = New System.Drawing.Size(367, 36)
        Me.slueNombre.TabIndex = 1755
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'slueNombreEliminar
        '
        Me.slueNombreEliminar.EditValue = " "
        Me.slueNombreEliminar.Location = New System.Drawing.Point(3, 3)
        Me.slueNombreEliminar.Name = "slueNombreEliminar"
        Me.slueNombreEliminar.Properties.AdvancedModeOptions.Label = "Seleccione un CLIENTE para Fusionar  (La ficha se eliminará):"
        Me.slueNombreEliminar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombreEliminar.Properties.Appearance.Options.UseFont = True
        Me.slueNombreEliminar.Properties.AutoHeight = False
        Me.slueNombreEliminar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombreEliminar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombreEliminar.Properties.NullText = ""
        Me.slueNombreEliminar.Properties.PopupView = Me.slueViewNombreEliminar
        Me.slueNombreEliminar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueNombreEliminar.Size = New System.Drawing.Size(367, 36)
        Me.slueNombreEliminar.TabIndex = 1751
        Me.slueNombreEliminar.ToolTip = "Nombre"
        '
        'slueViewNombreEliminar
        '
        Me.slueViewNombreEliminar.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombreEliminar.Name = "slueViewNombreEliminar"
        Me.slueViewNombreEliminar.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombreEliminar.OptionsView.ShowGroupPanel = False
        '
        'tnpBarra
        '
        Me.tnpBarra.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.tnpBarra.Buttons.Add(Me.nbCliente)
        Me.tnpBarra.Buttons.Add(Me.nbProveedor)
        Me.tnpBarra.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBarra.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBarra.Location = New System.Drawing.Point(12, 12)
        Me.tnpBarra.Name = "tnpBarra"
        Me.tnpBarra.Size = New System.Drawing.Size(227, 36)
        Me.tnpBarra.TabIndex = 1761
        '
        'nbCliente
        '
        Me.nbCliente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCliente.Appearance.Options.UseFont = True
        Me.nbCliente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceDisabled.Options.UseFont = True
        Me.nbCliente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceHovered.Options.UseFont = True
        Me.nbCliente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCliente.AppearanceSelected.Options.UseFont = True
        Me.nbCliente.Caption = "Clientes"
        Me.nbCliente.Name = "nbCliente"
        '
        'nbProveedor
        '
        Me.nbProveedor.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbProveedor.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbProveedor.Appearance.Options.UseFont = True
        Me.nbProveedor.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceDisabled.Options.UseFont = True
        Me.nbProveedor.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceHovered.Options.UseFont = True
        Me.nbProveedor.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbProveedor.AppearanceSelected.Options.UseFont = True
        Me.nbProveedor.Caption = "Proveedores"
        Me.nbProveedor.Name = "nbProveedor"
        '
        'nbFusionar
        '
        Me.nbFusionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFusionar.Appearance.Options.UseFont = True
        Me.nbFusionar.ImageOptions.SvgImage = CType(resources.GetObject("nbFusionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFusionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFusionar.Location = New System.Drawing.Point(274, 148)
        Me.nbFusionar.Name = "nbFusionar"
        Me.nbFusionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbFusionar.Size = New System.Drawing.Size(108, 31)
        Me.nbFusionar.TabIndex = 1809
        Me.nbFusionar.Text = "Fusionar"
        Me.nbFusionar.Visible = False
        '
        'frmCambiarCodCliPro
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 200)
        Me.Controls.Add(Me.nbFusionar)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.tnpBarra)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCambiarCodCliPro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombreEliminar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombreEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueNombreEliminar As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombreEliminar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbFusionar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents nbCliente As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbProveedor As DevExpress.XtraBars.Navigation.NavButton
End Class
