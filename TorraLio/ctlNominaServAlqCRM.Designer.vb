<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlNominaServAlqCRM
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.grdNomina = New DevExpress.XtraGrid.GridControl()
        Me.grdNominaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdHojasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.grdNomina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdNominaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHojasView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdNomina
        '
        Me.grdNomina.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdHojasView
        GridLevelNode1.RelationName = "Dietas"
        Me.grdNomina.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdNomina.Location = New System.Drawing.Point(0, 0)
        Me.grdNomina.MainView = Me.grdNominaView
        Me.grdNomina.Name = "grdNomina"
        Me.grdNomina.Size = New System.Drawing.Size(1898, 242)
        Me.grdNomina.TabIndex = 0
        Me.grdNomina.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdNominaView, Me.grdHojasView})
        '
        'grdNominaView
        '
        Me.grdNominaView.GridControl = Me.grdNomina
        Me.grdNominaView.Name = "grdNominaView"
        Me.grdNominaView.OptionsBehavior.Editable = False
        Me.grdNominaView.OptionsView.ShowFooter = True
        Me.grdNominaView.OptionsView.ShowGroupPanel = False
        Me.grdNominaView.OptionsView.ShowViewCaption = True
        '
        'grdHojasView
        '
        Me.grdHojasView.GridControl = Me.grdNomina
        Me.grdHojasView.Name = "grdHojasView"
        Me.grdHojasView.OptionsBehavior.Editable = False
        Me.grdHojasView.OptionsView.ShowGroupPanel = False
        '
        'ctlNominaServAlqCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdNomina)
        Me.Name = "ctlNominaServAlqCRM"
        Me.Size = New System.Drawing.Size(1898, 242)
        CType(Me.grdNomina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNominaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHojasView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdNomina As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdNominaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdHojasView As DevExpress.XtraGrid.Views.Grid.GridView

End Class
