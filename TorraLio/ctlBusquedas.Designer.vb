<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBusquedas
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grdBuscar = New DevExpress.XtraGrid.GridControl()
        Me.grdBuscarView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdBuscarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdTodoSat = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdTodoSatClientes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbRecargarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdEditarRejilla = New DevExpress.XtraBars.Navigation.NavButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.chkVehiculoInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelFamSubFam = New DevExpress.XtraEditors.PanelControl()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TileBarFamilias = New DevExpress.XtraBars.Navigation.TileBar()
        Me.TileBarGroupFamilia = New DevExpress.XtraBars.Navigation.TileBarGroup()
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVehiculoInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFamSubFam.SuspendLayout()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdBuscar
        '
        Me.grdBuscar.AccessibleDescription = "NOBLOQUEAR"
        Me.grdBuscar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBuscar.Location = New System.Drawing.Point(0, 115)
        Me.grdBuscar.MainView = Me.grdBuscarView
        Me.grdBuscar.Name = "grdBuscar"
        Me.grdBuscar.Size = New System.Drawing.Size(1900, 768)
        Me.grdBuscar.TabIndex = 2
        Me.grdBuscar.UseEmbeddedNavigator = True
        Me.grdBuscar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdBuscarView})
        '
        'grdBuscarView
        '
        Me.grdBuscarView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdBuscarBand})
        Me.grdBuscarView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdBuscarView.GridControl = Me.grdBuscar
        Me.grdBuscarView.Name = "grdBuscarView"
        Me.grdBuscarView.OptionsBehavior.Editable = False
        Me.grdBuscarView.OptionsFind.FindDelay = 100
        Me.grdBuscarView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdBuscarView.OptionsView.ShowGroupPanel = False
        '
        'grdBuscarBand
        '
        Me.grdBuscarBand.Name = "grdBuscarBand"
        Me.grdBuscarBand.VisibleIndex = 0
        '
        'PanelCabecera
        '
        Me.PanelCabecera.AccessibleName = "COLORSKIN"
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.chkVehiculoInactivo)
        Me.PanelCabecera.Controls.Add(Me.scBuscar)
        Me.PanelCabecera.Controls.Add(Me.TileNavPane1)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1900, 70)
        Me.PanelCabecera.TabIndex = 0
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane1.Buttons.Add(Me.nbNuevo)
        Me.TileNavPane1.Buttons.Add(Me.cmdTodoSat)
        Me.TileNavPane1.Buttons.Add(Me.cmdTodoSatClientes)
        Me.TileNavPane1.Buttons.Add(Me.nbRecargarRejilla)
        Me.TileNavPane1.Buttons.Add(Me.cmdEditarRejilla)
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1900, 34)
        Me.TileNavPane1.TabIndex = 0
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbNuevo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbNuevo.Appearance.Options.UseFont = True
        Me.nbNuevo.Name = "nbNuevo"
        '
        'cmdTodoSat
        '
        Me.cmdTodoSat.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdTodoSat.Caption = "Ver Todas las Ordenes"
        Me.cmdTodoSat.Name = "cmdTodoSat"
        Me.cmdTodoSat.Visible = False
        '
        'cmdTodoSatClientes
        '
        Me.cmdTodoSatClientes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdTodoSatClientes.Caption = "Ver Todas las Ordenes"
        Me.cmdTodoSatClientes.Name = "cmdTodoSatClientes"
        Me.cmdTodoSatClientes.Visible = False
        '
        'nbRecargarRejilla
        '
        Me.nbRecargarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbRecargarRejilla.Caption = "Actualizar Rejilla"
        Me.nbRecargarRejilla.Name = "nbRecargarRejilla"
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla"
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdBuscar
        Me.scBuscar.Location = New System.Drawing.Point(11, 40)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.scBuscar.Properties.Client = Me.grdBuscar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(300, 24)
        Me.scBuscar.TabIndex = 1
        '
        'chkVehiculoInactivo
        '
        Me.chkVehiculoInactivo.Location = New System.Drawing.Point(330, 40)
        Me.chkVehiculoInactivo.Name = "chkVehiculoInactivo"
        Me.chkVehiculoInactivo.Properties.Caption = "Sólo Vehículos Activos"
        Me.chkVehiculoInactivo.Size = New System.Drawing.Size(160, 24)
        Me.chkVehiculoInactivo.TabIndex = 2
        Me.chkVehiculoInactivo.Visible = False
        '
        'PanelFamSubFam
        '
        Me.PanelFamSubFam.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFamSubFam.Controls.Add(Me.TileBarFamilias)
        Me.PanelFamSubFam.Controls.Add(Me.cboTipo)
        Me.PanelFamSubFam.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelFamSubFam.Location = New System.Drawing.Point(0, 70)
        Me.PanelFamSubFam.Name = "PanelFamSubFam"
        Me.PanelFamSubFam.Size = New System.Drawing.Size(1900, 45)
        Me.PanelFamSubFam.TabIndex = 1
        Me.PanelFamSubFam.Visible = False
        '
        'cboTipo
        '
        Me.cboTipo.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboTipo.Location = New System.Drawing.Point(0, 0)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipo.Size = New System.Drawing.Size(150, 24)
        Me.cboTipo.TabIndex = 0
        Me.cboTipo.Visible = False
        '
        'TileBarFamilias
        '
        Me.TileBarFamilias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileBarFamilias.Groups.Add(Me.TileBarGroupFamilia)
        Me.TileBarFamilias.ItemCheckMode = DevExpress.XtraEditors.TileItemCheckMode.Single
        Me.TileBarFamilias.Location = New System.Drawing.Point(150, 0)
        Me.TileBarFamilias.Name = "TileBarFamilias"
        Me.TileBarFamilias.Size = New System.Drawing.Size(1750, 45)
        Me.TileBarFamilias.TabIndex = 1
        '
        'TileBarGroupFamilia
        '
        Me.TileBarGroupFamilia.Name = "TileBarGroupFamilia"
        '
        'ctlBusquedas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdBuscar)
        Me.Controls.Add(Me.PanelFamSubFam)
        Me.Controls.Add(Me.PanelCabecera)
        Me.Name = "ctlBusquedas"
        Me.Size = New System.Drawing.Size(1900, 883)
        CType(Me.grdBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBuscarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVehiculoInactivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelFamSubFam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelFamSubFam.ResumeLayout(False)
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdBuscar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdBuscarView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdBuscarBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdTodoSat As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdTodoSatClientes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbRecargarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents chkVehiculoInactivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelFamSubFam As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TileBarFamilias As DevExpress.XtraBars.Navigation.TileBar
    Friend WithEvents TileBarGroupFamilia As DevExpress.XtraBars.Navigation.TileBarGroup

End Class
