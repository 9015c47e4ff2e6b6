<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmRenomRef
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRenomRef))
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.gc2 = New DevExpress.XtraEditors.PanelControl()
        Me.nbRenombrar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMensaje = New DevExpress.XtraEditors.TextEdit()
        Me.txtNuevaRef = New DevExpress.XtraEditors.TextEdit()
        Me.cmdComprobarCod = New DevExpress.XtraEditors.SimpleButton()
        Me.gc1 = New DevExpress.XtraEditors.PanelControl()
        Me.slueReferencia = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewReferencia = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.txtRefProv = New DevExpress.XtraEditors.TextEdit()
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc2.SuspendLayout()
        CType(Me.txtMensaje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuevaRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gc1.SuspendLayout()
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(12, 100)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(492, 18)
        Me.LabelControl2.TabIndex = 1718
        '
        'gc2
        '
        Me.gc2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gc2.Controls.Add(Me.nbRenombrar)
        Me.gc2.Controls.Add(Me.txtMensaje)
        Me.gc2.Controls.Add(Me.txtNuevaRef)
        Me.gc2.Controls.Add(Me.cmdComprobarCod)
        Me.gc2.Location = New System.Drawing.Point(12, 124)
        Me.gc2.Name = "gc2"
        Me.gc2.Size = New System.Drawing.Size(504, 79)
        Me.gc2.TabIndex = 1717
        '
        'nbRenombrar
        '
        Me.nbRenombrar.ImageOptions.SvgImage = CType(resources.GetObject("nbRenombrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbRenombrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbRenombrar.Location = New System.Drawing.Point(350, 42)
        Me.nbRenombrar.Name = "nbRenombrar"
        Me.nbRenombrar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbRenombrar.Size = New System.Drawing.Size(109, 36)
        Me.nbRenombrar.TabIndex = 1709
        Me.nbRenombrar.Text = "Renombrar"
        '
        'txtMensaje
        '
        Me.txtMensaje.EditValue = ""
        Me.txtMensaje.Enabled = False
        Me.txtMensaje.EnterMoveNextControl = True
        Me.txtMensaje.Location = New System.Drawing.Point(0, 42)
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.Properties.AutoHeight = False
        Me.txtMensaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMensaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMensaje.Size = New System.Drawing.Size(340, 36)
        Me.txtMensaje.TabIndex = 1580
        Me.txtMensaje.Tag = ""
        '
        'txtNuevaRef
        '
        Me.txtNuevaRef.Location = New System.Drawing.Point(0, 0)
        Me.txtNuevaRef.Name = "txtNuevaRef"
        Me.txtNuevaRef.Properties.AdvancedModeOptions.Label = "Introduzca el Nuevo código de la Referencia:"
        Me.txtNuevaRef.Properties.AutoHeight = False
        Me.txtNuevaRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNuevaRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNuevaRef.Size = New System.Drawing.Size(340, 36)
        Me.txtNuevaRef.TabIndex = 68
        '
        'cmdComprobarCod
        '
        Me.cmdComprobarCod.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobarCod.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobarCod.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobarCod.Location = New System.Drawing.Point(350, 0)
        Me.cmdComprobarCod.Name = "cmdComprobarCod"
        Me.cmdComprobarCod.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobarCod.Size = New System.Drawing.Size(142, 36)
        Me.cmdComprobarCod.TabIndex = 73
        Me.cmdComprobarCod.Text = "Comprobar Código"
        '
        'gc1
        '
        Me.gc1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gc1.Controls.Add(Me.slueReferencia)
        Me.gc1.Controls.Add(Me.txtDescripcion)
        Me.gc1.Controls.Add(Me.txtRefProv)
        Me.gc1.Location = New System.Drawing.Point(12, 12)
        Me.gc1.Name = "gc1"
        Me.gc1.Size = New System.Drawing.Size(504, 82)
        Me.gc1.TabIndex = 1716
        '
        'slueReferencia
        '
        Me.slueReferencia.EditValue = " "
        Me.slueReferencia.Location = New System.Drawing.Point(0, 0)
        Me.slueReferencia.Name = "slueReferencia"
        Me.slueReferencia.Properties.AdvancedModeOptions.Label = "Seleccione la Referencia a RENOMBRAR:"
        Me.slueReferencia.Properties.AutoHeight = False
        Me.slueReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueReferencia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueReferencia.Properties.NullText = ""
        Me.slueReferencia.Properties.PopupView = Me.slueViewReferencia
        Me.slueReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueReferencia.Size = New System.Drawing.Size(360, 36)
        Me.slueReferencia.TabIndex = 1711
        Me.slueReferencia.ToolTip = "Nombre"
        '
        'slueViewReferencia
        '
        Me.slueViewReferencia.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewReferencia.Name = "slueViewReferencia"
        Me.slueViewReferencia.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewReferencia.OptionsView.ShowGroupPanel = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Location = New System.Drawing.Point(0, 45)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción        (Puede Variar la Descripción para que se renombre en Todos" &
    " los Documentos)"
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(503, 36)
        Me.txtDescripcion.TabIndex = 67
        '
        'txtRefProv
        '
        Me.txtRefProv.EditValue = ""
        Me.txtRefProv.Enabled = False
        Me.txtRefProv.EnterMoveNextControl = True
        Me.txtRefProv.Location = New System.Drawing.Point(361, 0)
        Me.txtRefProv.Name = "txtRefProv"
        Me.txtRefProv.Properties.AdvancedModeOptions.Label = "Referencia Proveedor:"
        Me.txtRefProv.Properties.AutoHeight = False
        Me.txtRefProv.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefProv.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefProv.Size = New System.Drawing.Size(142, 36)
        Me.txtRefProv.TabIndex = 1579
        Me.txtRefProv.Tag = ""
        '
        'frmRenomRef
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(529, 218)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.gc2)
        Me.Controls.Add(Me.gc1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRenomRef"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RENOMBRAR REFERENCIA"
        CType(Me.gc2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc2.ResumeLayout(False)
        CType(Me.txtMensaje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuevaRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gc1.ResumeLayout(False)
        CType(Me.slueReferencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gc2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMensaje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNuevaRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdComprobarCod As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gc1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueReferencia As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueViewReferencia As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRefProv As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nbRenombrar As DevExpress.XtraEditors.SimpleButton
End Class
