<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFusionarRef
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFusionarRef))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.gc1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueRefPermanece = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefPermaneceView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtRefProve = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.gc2 = New DevExpress.XtraEditors.PanelControl()
        Me.nbFusionar = New DevExpress.XtraEditors.SimpleButton()
        Me.slueRefEliminar = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefEliminarView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lstRefEliminar = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc1.SuspendLayout()
        CType(Me.slueRefPermanece.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefPermaneceView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc2.SuspendLayout()
        CType(Me.slueRefEliminar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefEliminarView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstRefEliminar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.gc1)
        Me.PanelControl1.Controls.Add(Me.gc2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(516, 388)
        Me.PanelControl1.TabIndex = 1705
        '
        'gc1
        '
        Me.gc1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gc1.Controls.Add(Me.slueRefPermanece)
        Me.gc1.Controls.Add(Me.txtRefProve)
        Me.gc1.Controls.Add(Me.txtDescripcion)
        Me.gc1.Location = New System.Drawing.Point(12, 12)
        Me.gc1.Name = "gc1"
        Me.gc1.Size = New System.Drawing.Size(491, 73)
        Me.gc1.TabIndex = 1712
        '
        'slueRefPermanece
        '
        Me.slueRefPermanece.EditValue = ""
        Me.slueRefPermanece.Location = New System.Drawing.Point(0, 0)
        Me.slueRefPermanece.Name = "slueRefPermanece"
        Me.slueRefPermanece.Properties.AdvancedModeOptions.Label = "Seleccione la Referencia que Permanecerá:"
        Me.slueRefPermanece.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRefPermanece.Properties.Appearance.Options.UseFont = True
        Me.slueRefPermanece.Properties.AutoHeight = False
        Me.slueRefPermanece.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRefPermanece.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRefPermanece.Properties.NullText = ""
        Me.slueRefPermanece.Properties.PopupView = Me.slueRefPermaneceView
        Me.slueRefPermanece.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRefPermanece.Size = New System.Drawing.Size(300, 36)
        Me.slueRefPermanece.TabIndex = 0
        Me.slueRefPermanece.Tag = ""
        '
        'slueRefPermaneceView
        '
        Me.slueRefPermaneceView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefPermaneceView.Name = "slueRefPermaneceView"
        Me.slueRefPermaneceView.OptionsFind.FindDelay = 100
        Me.slueRefPermaneceView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefPermaneceView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefPermaneceView.OptionsView.ShowGroupPanel = False
        '
        'txtRefProve
        '
        Me.txtRefProve.EditValue = ""
        Me.txtRefProve.Enabled = False
        Me.txtRefProve.EnterMoveNextControl = True
        Me.txtRefProve.Location = New System.Drawing.Point(301, 0)
        Me.txtRefProve.Name = "txtRefProve"
        Me.txtRefProve.Properties.AdvancedModeOptions.Label = "Referencia Proveedor:"
        Me.txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProve.Properties.Appearance.Options.UseFont = True
        Me.txtRefProve.Properties.AutoHeight = False
        Me.txtRefProve.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefProve.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefProve.Size = New System.Drawing.Size(190, 36)
        Me.txtRefProve.TabIndex = 1579
        Me.txtRefProve.Tag = ""
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Location = New System.Drawing.Point(0, 37)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción (Puede Variar la Descripción para que se renombre en Todos los Docume" &
    "ntos)"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(491, 36)
        Me.txtDescripcion.TabIndex = 67
        '
        'gc2
        '
        Me.gc2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gc2.Controls.Add(Me.nbFusionar)
        Me.gc2.Controls.Add(Me.slueRefEliminar)
        Me.gc2.Controls.Add(Me.lstRefEliminar)
        Me.gc2.Location = New System.Drawing.Point(12, 124)
        Me.gc2.Name = "gc2"
        Me.gc2.Size = New System.Drawing.Size(491, 250)
        Me.gc2.TabIndex = 1711
        '
        'nbFusionar
        '
        Me.nbFusionar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbFusionar.Appearance.Options.UseFont = True
        Me.nbFusionar.ImageOptions.SvgImage = CType(resources.GetObject("nbFusionar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFusionar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFusionar.Location = New System.Drawing.Point(306, 0)
        Me.nbFusionar.Name = "nbFusionar"
        Me.nbFusionar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbFusionar.Size = New System.Drawing.Size(85, 36)
        Me.nbFusionar.TabIndex = 1273
        Me.nbFusionar.Text = "Fusionar"
        '
        'slueRefEliminar
        '
        Me.slueRefEliminar.EditValue = ""
        Me.slueRefEliminar.Location = New System.Drawing.Point(0, 0)
        Me.slueRefEliminar.Name = "slueRefEliminar"
        Me.slueRefEliminar.Properties.AdvancedModeOptions.Label = "Referencias a Fusionar:    (SE ELIMINARAN)"
        Me.slueRefEliminar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRefEliminar.Properties.Appearance.Options.UseFont = True
        Me.slueRefEliminar.Properties.AutoHeight = False
        Me.slueRefEliminar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRefEliminar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRefEliminar.Properties.NullText = ""
        Me.slueRefEliminar.Properties.PopupView = Me.slueRefEliminarView
        Me.slueRefEliminar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRefEliminar.Size = New System.Drawing.Size(295, 36)
        Me.slueRefEliminar.TabIndex = 1270
        Me.slueRefEliminar.Tag = ""
        '
        'slueRefEliminarView
        '
        Me.slueRefEliminarView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefEliminarView.Name = "slueRefEliminarView"
        Me.slueRefEliminarView.OptionsFind.FindDelay = 100
        Me.slueRefEliminarView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefEliminarView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefEliminarView.OptionsView.ShowGroupPanel = False
        '
        'lstRefEliminar
        '
        Me.lstRefEliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRefEliminar.Appearance.Options.UseFont = True
        Me.lstRefEliminar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lstRefEliminar.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstRefEliminar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstRefEliminar.Location = New System.Drawing.Point(0, 37)
        Me.lstRefEliminar.Name = "lstRefEliminar"
        Me.lstRefEliminar.Size = New System.Drawing.Size(491, 213)
        Me.lstRefEliminar.TabIndex = 62
        '
        'frmFusionarRef
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 388)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFusionarRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FUSIONAR REFERENCIAS"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc1.ResumeLayout(False)
        CType(Me.slueRefPermanece.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefPermaneceView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc2.ResumeLayout(False)
        CType(Me.slueRefEliminar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefEliminarView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstRefEliminar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gc1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueRefPermanece As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefPermaneceView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtRefProve As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gc2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueRefEliminar As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefEliminarView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lstRefEliminar As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents nbFusionar As DevExpress.XtraEditors.SimpleButton
End Class
