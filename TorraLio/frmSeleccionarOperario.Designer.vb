<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeleccionarOperario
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
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(12, 26)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.AdvancedModeOptions.Label = "Operarios:"
        Me.slueOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueOperarios.Properties.Appearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueOperarios.Size = New System.Drawing.Size(338, 36)
        Me.slueOperarios.TabIndex = 26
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
        'frmSeleccionarOperario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(395, 104)
        Me.Controls.Add(Me.slueOperarios)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeleccionarOperario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELECCION OPERARIO"
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView
End Class
