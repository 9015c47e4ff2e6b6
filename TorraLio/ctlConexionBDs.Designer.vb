<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlConexionBDs
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlConexionBDs))
        Me.cboOculto = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbConectar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cboBDName = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboOculto
        '
        Me.cboOculto.EditValue = ""
        Me.cboOculto.Location = New System.Drawing.Point(356, 7)
        Me.cboOculto.Name = "cboOculto"
        Me.cboOculto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOculto.Size = New System.Drawing.Size(129, 28)
        Me.cboOculto.TabIndex = 2287
        '
        'TileNavPane3
        '
        Me.TileNavPane3.ButtonPadding = New System.Windows.Forms.Padding(7)
        Me.TileNavPane3.Buttons.Add(Me.nbConectar)
        '
        '
        '
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Location = New System.Drawing.Point(159, 0)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(92, 36)
        Me.TileNavPane3.TabIndex = 2288
        '
        'nbConectar
        '
        Me.nbConectar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConectar.Caption = "Conectar"
        Me.nbConectar.ImageOptions.SvgImage = CType(resources.GetObject("nbConectar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConectar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConectar.Name = "nbConectar"
        Me.nbConectar.Visible = False
        '
        'cboBDName
        '
        Me.cboBDName.Location = New System.Drawing.Point(0, 0)
        Me.cboBDName.Name = "cboBDName"
        Me.cboBDName.Properties.AdvancedModeOptions.Label = "Empresa:"
        Me.cboBDName.Properties.AdvancedModeOptions.LabelAppearance.ForeColor = System.Drawing.Color.DimGray
        Me.cboBDName.Properties.AdvancedModeOptions.LabelAppearance.Options.UseForeColor = True
        Me.cboBDName.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBDName.Properties.Appearance.Options.UseFont = True
        Me.cboBDName.Properties.AutoHeight = False
        Me.cboBDName.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboBDName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboBDName.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboBDName.Size = New System.Drawing.Size(158, 36)
        Me.cboBDName.TabIndex = 2286
        '
        'ctlConexionBDs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cboBDName)
        Me.Controls.Add(Me.cboOculto)
        Me.Controls.Add(Me.TileNavPane3)
        Me.Name = "ctlConexionBDs"
        Me.Size = New System.Drawing.Size(251, 37)
        CType(Me.cboOculto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBDName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboOculto As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbConectar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cboBDName As DevExpress.XtraEditors.ComboBoxEdit
End Class
