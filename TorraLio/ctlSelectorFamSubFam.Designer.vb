<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSelectorFamSubFam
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

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TileViewColumn1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSelectorFamSubFam))
        Dim TileViewColumn2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.grdSubFamilias = New DevExpress.XtraGrid.GridControl()
        Me.grdSubFamiliasView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colstrCdSubFamilia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.strDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.grdFamilias = New DevExpress.XtraGrid.GridControl()
        Me.grdFamiliasView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colstrCdFamilia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.grdSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSubFamiliasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFamiliasView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.grdSubFamilias)
        Me.PanelControl8.Controls.Add(Me.LabelControl2)
        Me.PanelControl8.Controls.Add(Me.grdFamilias)
        Me.PanelControl8.Controls.Add(Me.LabelControl1)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(191, 909)
        Me.PanelControl8.TabIndex = 1751
        '
        'grdSubFamilias
        '
        Me.grdSubFamilias.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSubFamilias.Location = New System.Drawing.Point(0, 552)
        Me.grdSubFamilias.MainView = Me.grdSubFamiliasView
        Me.grdSubFamilias.Name = "grdSubFamilias"
        Me.grdSubFamilias.Size = New System.Drawing.Size(191, 357)
        Me.grdSubFamilias.TabIndex = 1755
        Me.grdSubFamilias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdSubFamiliasView})
        '
        'grdSubFamiliasView
        '
        Me.grdSubFamiliasView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrCdSubFamilia, Me.strDescripcion})
        Me.grdSubFamiliasView.GridControl = Me.grdSubFamilias
        Me.grdSubFamiliasView.Name = "grdSubFamiliasView"
        Me.grdSubFamiliasView.OptionsFind.FindDelay = 100
        Me.grdSubFamiliasView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdSubFamiliasView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Solid
        Me.grdSubFamiliasView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdSubFamiliasView.OptionsTiles.IndentBetweenItems = 0
        Me.grdSubFamiliasView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdSubFamiliasView.OptionsTiles.ItemSize = New System.Drawing.Size(170, 130)
        Me.grdSubFamiliasView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.grdSubFamiliasView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdSubFamiliasView.OptionsTiles.RowCount = 0
        Me.grdSubFamiliasView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileViewColumn1.Length.Value = 322.0R
        Me.grdSubFamiliasView.TileColumns.Add(TileViewColumn1)
        Me.grdSubFamiliasView.TileHtmlTemplate.Styles = resources.GetString("grdSubFamiliasView.TileHtmlTemplate.Styles")
        Me.grdSubFamiliasView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdSubFamiliasView.TileHtmlTemplate.Template = resources.GetString("grdSubFamiliasView.TileHtmlTemplate.Template")
        Me.grdSubFamiliasView.ViewCaption = "EVENTOS"
        '
        'colstrCdSubFamilia
        '
        Me.colstrCdSubFamilia.Caption = "Código"
        Me.colstrCdSubFamilia.FieldName = "strCdSubFamilia"
        Me.colstrCdSubFamilia.Name = "colstrCdSubFamilia"
        Me.colstrCdSubFamilia.Visible = True
        Me.colstrCdSubFamilia.VisibleIndex = 0
        '
        'strDescripcion
        '
        Me.strDescripcion.Caption = "Descripción"
        Me.strDescripcion.FieldName = "strDescripcion"
        Me.strDescripcion.Name = "strDescripcion"
        Me.strDescripcion.Visible = True
        Me.strDescripcion.VisibleIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(0, 524)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(191, 28)
        Me.LabelControl2.TabIndex = 1756
        Me.LabelControl2.Text = "SUBFAMILIAS"
        '
        'grdFamilias
        '
        Me.grdFamilias.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdFamilias.Location = New System.Drawing.Point(0, 28)
        Me.grdFamilias.MainView = Me.grdFamiliasView
        Me.grdFamilias.Name = "grdFamilias"
        Me.grdFamilias.Size = New System.Drawing.Size(191, 496)
        Me.grdFamilias.TabIndex = 1753
        Me.grdFamilias.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdFamiliasView})
        '
        'grdFamiliasView
        '
        Me.grdFamiliasView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrCdFamilia, Me.colstrDescripcion})
        Me.grdFamiliasView.GridControl = Me.grdFamilias
        Me.grdFamiliasView.Name = "grdFamiliasView"
        Me.grdFamiliasView.OptionsFind.FindDelay = 100
        Me.grdFamiliasView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdFamiliasView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Solid
        Me.grdFamiliasView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdFamiliasView.OptionsTiles.IndentBetweenItems = 0
        Me.grdFamiliasView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdFamiliasView.OptionsTiles.ItemSize = New System.Drawing.Size(170, 130)
        Me.grdFamiliasView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.grdFamiliasView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdFamiliasView.OptionsTiles.RowCount = 0
        Me.grdFamiliasView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileViewColumn2.Length.Value = 322.0R
        Me.grdFamiliasView.TileColumns.Add(TileViewColumn2)
        Me.grdFamiliasView.TileHtmlTemplate.Styles = resources.GetString("grdFamiliasView.TileHtmlTemplate.Styles")
        Me.grdFamiliasView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdFamiliasView.TileHtmlTemplate.Template = resources.GetString("grdFamiliasView.TileHtmlTemplate.Template")
        Me.grdFamiliasView.ViewCaption = "EVENTOS"
        '
        'colstrCdFamilia
        '
        Me.colstrCdFamilia.Caption = "Código"
        Me.colstrCdFamilia.FieldName = "strCdFamilia"
        Me.colstrCdFamilia.Name = "colstrCdFamilia"
        Me.colstrCdFamilia.Visible = True
        Me.colstrCdFamilia.VisibleIndex = 0
        '
        'colstrDescripcion
        '
        Me.colstrDescripcion.Caption = "Descripción"
        Me.colstrDescripcion.FieldName = "strDescripcion"
        Me.colstrDescripcion.Name = "colstrDescripcion"
        Me.colstrDescripcion.Visible = True
        Me.colstrDescripcion.VisibleIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "COLORSKIN"
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(191, 28)
        Me.LabelControl1.TabIndex = 1752
        Me.LabelControl1.Text = "FAMILIAS"
        '
        'ctlSelectorFamSubFam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl8)
        Me.Name = "ctlSelectorFamSubFam"
        Me.Size = New System.Drawing.Size(197, 909)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.grdSubFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSubFamiliasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFamilias, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFamiliasView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Private WithEvents grdFamiliasView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colstrCdFamilia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Private WithEvents grdSubFamilias As DevExpress.XtraGrid.GridControl
    Private WithEvents grdSubFamiliasView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colstrCdSubFamilia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents strDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Public WithEvents grdFamilias As DevExpress.XtraGrid.GridControl
End Class
