<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilBD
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
        Me.memSql = New DevExpress.XtraEditors.MemoEdit()
        Me.cmdEjecutar = New DevExpress.XtraEditors.SimpleButton()
        Me.grdResultado = New DevExpress.XtraGrid.GridControl()
        Me.grdResultadoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.memSql.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResultado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResultadoView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.memSql)
        Me.PanelControl1.Controls.Add(Me.cmdEjecutar)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(900, 150)
        Me.PanelControl1.TabIndex = 0
        '
        'memSql
        '
        Me.memSql.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memSql.Location = New System.Drawing.Point(0, 0)
        Me.memSql.Name = "memSql"
        Me.memSql.Size = New System.Drawing.Size(780, 150)
        Me.memSql.TabIndex = 0
        '
        'cmdEjecutar
        '
        Me.cmdEjecutar.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdEjecutar.Location = New System.Drawing.Point(780, 0)
        Me.cmdEjecutar.Name = "cmdEjecutar"
        Me.cmdEjecutar.Size = New System.Drawing.Size(120, 150)
        Me.cmdEjecutar.TabIndex = 1
        Me.cmdEjecutar.Text = "Ejecutar"
        '
        'grdResultado
        '
        Me.grdResultado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdResultado.Location = New System.Drawing.Point(0, 150)
        Me.grdResultado.MainView = Me.grdResultadoView
        Me.grdResultado.Name = "grdResultado"
        Me.grdResultado.Size = New System.Drawing.Size(900, 400)
        Me.grdResultado.TabIndex = 1
        Me.grdResultado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdResultadoView})
        '
        'grdResultadoView
        '
        Me.grdResultadoView.GridControl = Me.grdResultado
        Me.grdResultadoView.Name = "grdResultadoView"
        Me.grdResultadoView.OptionsBehavior.Editable = False
        Me.grdResultadoView.OptionsView.ShowGroupPanel = False
        '
        'frmUtilBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 550)
        Me.Controls.Add(Me.grdResultado)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "frmUtilBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Utilidades Base de Datos"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.memSql.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResultado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResultadoView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memSql As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdEjecutar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdResultado As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdResultadoView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
