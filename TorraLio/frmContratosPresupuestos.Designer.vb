<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContratosPresupuestos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContratosPresupuestos))
        Me.memGenerales = New DevExpress.XtraEditors.MemoEdit()
        Me.memEspeciales = New DevExpress.XtraEditors.MemoEdit()
        Me.memExtraordiarias = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdSeleccionar = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbEliminar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbNuevo = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAceptar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCancelar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.slueContratos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueContratosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.memAdicionales = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'memGenerales
        '
        Me.memGenerales.EditValue = ""
        Me.memGenerales.Location = New System.Drawing.Point(812, 26)
        Me.memGenerales.Name = "memGenerales"
        Me.memGenerales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS GENERALES:"
        Me.memGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memGenerales.Properties.Appearance.Options.UseFont = True
        Me.memGenerales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memGenerales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memGenerales.Size = New System.Drawing.Size(831, 604)
        Me.memGenerales.TabIndex = 1132
        Me.memGenerales.Tag = ""
        '
        'memEspeciales
        '
        Me.memEspeciales.EditValue = ""
        Me.memEspeciales.Location = New System.Drawing.Point(0, 225)
        Me.memEspeciales.Name = "memEspeciales"
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ESPECIALES:"
        Me.memEspeciales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memEspeciales.Properties.Appearance.Options.UseFont = True
        Me.memEspeciales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memEspeciales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memEspeciales.Size = New System.Drawing.Size(811, 198)
        Me.memEspeciales.TabIndex = 1133
        Me.memEspeciales.Tag = ""
        '
        'memExtraordiarias
        '
        Me.memExtraordiarias.EditValue = ""
        Me.memExtraordiarias.Location = New System.Drawing.Point(0, 26)
        Me.memExtraordiarias.Name = "memExtraordiarias"
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Properties.AdvancedModeOptions.Label = "CONDICIONES EXTRAORDINARIAS:"
        Me.memExtraordiarias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memExtraordiarias.Properties.Appearance.Options.UseFont = True
        Me.memExtraordiarias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memExtraordiarias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memExtraordiarias.Size = New System.Drawing.Size(811, 198)
        Me.memExtraordiarias.TabIndex = 1134
        Me.memExtraordiarias.Tag = ""
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(152, 15)
        Me.LabelControl18.TabIndex = 1763
        Me.LabelControl18.Text = "CLÁUSULAS DEL CONTRATO"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1658, 102)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 630)
        Me.LabelControl6.TabIndex = 1768
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cmdSeleccionar)
        Me.PanelControl2.Controls.Add(Me.TileNavPane1)
        Me.PanelControl2.Controls.Add(Me.txtId)
        Me.PanelControl2.Controls.Add(Me.LabelControl38)
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.slueContratos)
        Me.PanelControl2.Controls.Add(Me.LabelControl30)
        Me.PanelControl2.Controls.Add(Me.txtNombre)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1658, 102)
        Me.PanelControl2.TabIndex = 1765
        '
        'cmdSeleccionar
        '
        Me.cmdSeleccionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleccionar.Appearance.Options.UseFont = True
        Me.cmdSeleccionar.ImageOptions.SvgImage = CType(resources.GetObject("cmdSeleccionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSeleccionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSeleccionar.Location = New System.Drawing.Point(1514, 45)
        Me.cmdSeleccionar.Name = "cmdSeleccionar"
        Me.cmdSeleccionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSeleccionar.Size = New System.Drawing.Size(129, 44)
        Me.cmdSeleccionar.TabIndex = 2290
        Me.cmdSeleccionar.Text = "Seleccionar"
        Me.cmdSeleccionar.Visible = False
        '
        'TileNavPane1
        '
        Me.TileNavPane1.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane1.Buttons.Add(Me.nbModo)
        Me.TileNavPane1.Buttons.Add(Me.nbEliminar)
        Me.TileNavPane1.Buttons.Add(Me.nbNuevo)
        Me.TileNavPane1.Buttons.Add(Me.nbAceptar)
        Me.TileNavPane1.Buttons.Add(Me.nbCancelar)
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(6, 10)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(530, 36)
        Me.TileNavPane1.TabIndex = 2289
        Me.TileNavPane1.Text = "1"
        '
        'nbModo
        '
        Me.nbModo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbModo.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModo.Appearance.Options.UseBackColor = True
        Me.nbModo.Appearance.Options.UseForeColor = True
        Me.nbModo.Caption = "CONSULTAS"
        Me.nbModo.Name = "nbModo"
        '
        'nbEliminar
        '
        Me.nbEliminar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbEliminar.Caption = "Eliminar"
        Me.nbEliminar.ImageOptions.SvgImage = CType(resources.GetObject("nbEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEliminar.Name = "nbEliminar"
        Me.nbEliminar.Visible = False
        '
        'nbNuevo
        '
        Me.nbNuevo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbNuevo.Caption = "Nuevo"
        Me.nbNuevo.ImageOptions.SvgImage = CType(resources.GetObject("nbNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbNuevo.Name = "nbNuevo"
        '
        'nbAceptar
        '
        Me.nbAceptar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAceptar.Caption = "Aceptar"
        Me.nbAceptar.ImageOptions.SvgImage = CType(resources.GetObject("nbAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAceptar.Name = "nbAceptar"
        Me.nbAceptar.Visible = False
        '
        'nbCancelar
        '
        Me.nbCancelar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCancelar.Caption = "Cancelar"
        Me.nbCancelar.ImageOptions.SvgImage = CType(resources.GetObject("nbCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCancelar.Name = "nbCancelar"
        Me.nbCancelar.Visible = False
        '
        'txtId
        '
        Me.txtId.EditValue = 0
        Me.txtId.EnterMoveNextControl = True
        Me.txtId.Location = New System.Drawing.Point(1336, 13)
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.AccessibleName = "Entero"
        Me.txtId.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtId.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Properties.Appearance.Options.UseFont = True
        Me.txtId.Properties.AutoHeight = False
        Me.txtId.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtId.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtId.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtId.Properties.MaskSettings.Set("mask", "d")
        Me.txtId.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtId.Size = New System.Drawing.Size(69, 36)
        Me.txtId.TabIndex = 1774
        Me.txtId.Tag = "numCdCliente"
        Me.txtId.ToolTipTitle = "Código"
        Me.txtId.Visible = False
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 95)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1658, 6)
        Me.LabelControl38.TabIndex = 1789
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.Location = New System.Drawing.Point(0, 101)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1658, 1)
        Me.LabelControl1.TabIndex = 1698
        Me.LabelControl1.Tag = ""
        '
        'slueContratos
        '
        Me.slueContratos.EditValue = ""
        Me.slueContratos.Location = New System.Drawing.Point(6, 53)
        Me.slueContratos.Name = "slueContratos"
        Me.slueContratos.Properties.AdvancedModeOptions.Label = "Contratos:"
        Me.slueContratos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueContratos.Properties.Appearance.Options.UseFont = True
        Me.slueContratos.Properties.AutoHeight = False
        Me.slueContratos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueContratos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueContratos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueContratos.Properties.NullText = ""
        Me.slueContratos.Properties.PopupView = Me.slueContratosView
        Me.slueContratos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueContratos.Size = New System.Drawing.Size(521, 36)
        Me.slueContratos.TabIndex = 1772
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
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(528, 53)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Properties.UseReadOnlyAppearance = False
        Me.txtNombre.Size = New System.Drawing.Size(516, 36)
        Me.txtNombre.TabIndex = 1769
        Me.txtNombre.Tag = ""
        Me.txtNombre.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 732)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1658, 15)
        Me.LabelControl4.TabIndex = 1767
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl5.TabIndex = 1766
        '
        'memAdicionales
        '
        Me.memAdicionales.EditValue = ""
        Me.memAdicionales.Location = New System.Drawing.Point(0, 424)
        Me.memAdicionales.Name = "memAdicionales"
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Properties.AdvancedModeOptions.Label = "CLÁUSULAS ADICIONALES:"
        Me.memAdicionales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAdicionales.Properties.Appearance.Options.UseFont = True
        Me.memAdicionales.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memAdicionales.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAdicionales.Size = New System.Drawing.Size(811, 206)
        Me.memAdicionales.TabIndex = 1771
        Me.memAdicionales.Tag = ""
        '
        'PanelDatos
        '
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.LabelControl18)
        Me.PanelDatos.Controls.Add(Me.memGenerales)
        Me.PanelDatos.Controls.Add(Me.memEspeciales)
        Me.PanelDatos.Controls.Add(Me.memExtraordiarias)
        Me.PanelDatos.Controls.Add(Me.memAdicionales)
        Me.PanelDatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDatos.Location = New System.Drawing.Point(15, 102)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1643, 630)
        Me.PanelDatos.TabIndex = 1775
        Me.PanelDatos.Visible = False
        '
        'frmContratosPresupuestos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1673, 747)
        Me.Controls.Add(Me.PanelDatos)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl5)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContratosPresupuestos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONTRATOS"
        CType(Me.memGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memEspeciales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memExtraordiarias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memAdicionales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        Me.PanelDatos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents memGenerales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memEspeciales As DevExpress.XtraEditors.MemoEdit
    Public WithEvents memExtraordiarias As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAceptar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Public WithEvents memAdicionales As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents nbCancelar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents slueContratos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueContratosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents nbModo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nbEliminar As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents txtId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdSeleccionar As DevExpress.XtraEditors.SimpleButton
End Class
