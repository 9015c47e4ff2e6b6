<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIADescripciones
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdGenerar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdLineas = New DevExpress.XtraGrid.GridControl()
        Me.grdLineasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdGenerar)
        Me.PanelControl1.Controls.Add(Me.cmdAceptar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 520)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1000, 40)
        Me.PanelControl1.TabIndex = 1
        '
        'cmdGenerar
        '
        Me.cmdGenerar.Location = New System.Drawing.Point(8, 6)
        Me.cmdGenerar.Name = "cmdGenerar"
        Me.cmdGenerar.Size = New System.Drawing.Size(200, 28)
        Me.cmdGenerar.TabIndex = 0
        Me.cmdGenerar.Text = "Generar Descripciones"
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Location = New System.Drawing.Point(790, 6)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.Size = New System.Drawing.Size(200, 28)
        Me.cmdAceptar.TabIndex = 1
        Me.cmdAceptar.Text = "Aceptar Descripciones"
        '
        'grdLineas
        '
        Me.grdLineas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLineas.Location = New System.Drawing.Point(0, 0)
        Me.grdLineas.MainView = Me.grdLineasView
        Me.grdLineas.Name = "grdLineas"
        Me.grdLineas.Size = New System.Drawing.Size(1000, 520)
        Me.grdLineas.TabIndex = 0
        Me.grdLineas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdLineasView})
        '
        'grdLineasView
        '
        Me.grdLineasView.GridControl = Me.grdLineas
        Me.grdLineasView.Name = "grdLineasView"
        Me.grdLineasView.OptionsView.ShowGroupPanel = False
        '
        'frmIADescripciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 560)
        Me.Controls.Add(Me.grdLineas)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmIADescripciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descripciones con Inteligencia Artificial"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdLineas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLineasView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdGenerar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdLineas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdLineasView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
