<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmComparativaPresu
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComparativaPresu))
        Me.sluePresupuesto1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.sluePresupuestosView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdAbrir = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.sluePresupuesto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePresupuestosView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sluePresupuesto1
        '
        Me.sluePresupuesto1.EditValue = ""
        Me.sluePresupuesto1.Location = New System.Drawing.Point(12, 12)
        Me.sluePresupuesto1.Name = "sluePresupuesto1"
        Me.sluePresupuesto1.Properties.AccessibleName = "TEXTO"
        Me.sluePresupuesto1.Properties.AdvancedModeOptions.Label = "Seleccione un Presupuesto:"
        Me.sluePresupuesto1.Properties.AutoHeight = False
        Me.sluePresupuesto1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePresupuesto1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePresupuesto1.Properties.NullText = ""
        Me.sluePresupuesto1.Properties.PopupView = Me.sluePresupuestosView1
        Me.sluePresupuesto1.Size = New System.Drawing.Size(195, 36)
        Me.sluePresupuesto1.TabIndex = 11
        Me.sluePresupuesto1.Tag = ""
        Me.sluePresupuesto1.ToolTip = "Nombre"
        '
        'sluePresupuestosView1
        '
        Me.sluePresupuestosView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePresupuestosView1.Name = "sluePresupuestosView1"
        Me.sluePresupuestosView1.OptionsFind.FindDelay = 100
        Me.sluePresupuestosView1.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.sluePresupuestosView1.OptionsFind.ShowClearButton = False
        Me.sluePresupuestosView1.OptionsFind.ShowCloseButton = False
        Me.sluePresupuestosView1.OptionsFind.ShowFindButton = False
        Me.sluePresupuestosView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePresupuestosView1.OptionsView.ShowGroupPanel = False
        '
        'cmdAbrir
        '
        Me.cmdAbrir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbrir.Appearance.Options.UseFont = True
        Me.cmdAbrir.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAbrir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAbrir.Location = New System.Drawing.Point(12, 54)
        Me.cmdAbrir.Name = "cmdAbrir"
        Me.cmdAbrir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAbrir.Size = New System.Drawing.Size(195, 41)
        Me.cmdAbrir.TabIndex = 13
        Me.cmdAbrir.Text = "Abrir Presupuesto"
        Me.cmdAbrir.Visible = False
        '
        'frmComparativaPresu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(219, 110)
        Me.Controls.Add(Me.cmdAbrir)
        Me.Controls.Add(Me.sluePresupuesto1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComparativaPresu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comparativa"
        CType(Me.sluePresupuesto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePresupuestosView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents sluePresupuesto1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents sluePresupuestosView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAbrir As DevExpress.XtraEditors.SimpleButton
End Class
