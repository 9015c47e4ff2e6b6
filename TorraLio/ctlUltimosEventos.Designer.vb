<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUltimosEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'control reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim TileColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlUltimosEventos))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColorTexto = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colColor1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.grdEventos)
        Me.PanelControl8.Controls.Add(Me.SearchControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl2)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(215, 876)
        Me.PanelControl8.TabIndex = 1750
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.Location = New System.Drawing.Point(17, 30)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(196, 844)
        Me.grdEventos.TabIndex = 1753
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colColorTexto, Me.colColor1})
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsDragDrop.AllowDrag = True
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(180, 130)
        Me.grdEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileColumnDefinition1.Length.Value = 322.0R
        Me.grdEventosView.TileColumns.Add(TileColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        Me.grdEventosView.ViewCaption = "EVENTOS"
        '
        'colNombreCliente
        '
        Me.colNombreCliente.Caption = "Nombre Evento"
        Me.colNombreCliente.FieldName = "strNombreCliente"
        Me.colNombreCliente.Name = "colNombreCliente"
        Me.colNombreCliente.Visible = True
        Me.colNombreCliente.VisibleIndex = 0
        '
        'colnumID
        '
        Me.colnumID.Caption = "ID"
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 1
        '
        'colColorTexto
        '
        Me.colColorTexto.Caption = "Color Texto"
        Me.colColorTexto.FieldName = "nColorTexto"
        Me.colColorTexto.Name = "colColorTexto"
        Me.colColorTexto.Visible = True
        Me.colColorTexto.VisibleIndex = 2
        '
        'colColor1
        '
        Me.colColor1.Caption = "Color1"
        Me.colColor1.FieldName = "nColor1"
        Me.colColor1.Name = "colColor1"
        Me.colColor1.Visible = True
        Me.colColor1.VisibleIndex = 3
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SearchControl1.Location = New System.Drawing.Point(17, 2)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "Eliminar esta Rejilla", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowSearchButton = False
        Me.SearchControl1.Size = New System.Drawing.Size(196, 28)
        Me.SearchControl1.TabIndex = 1749
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 872)
        Me.LabelControl2.TabIndex = 1750
        '
        'ctlUltimosEventos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl8)
        Me.Name = "ctlUltimosEventos"
        Me.Size = New System.Drawing.Size(218, 876)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Private WithEvents grdEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents grdEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColorTexto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colColor1 As DevExpress.XtraGrid.Columns.TileViewColumn
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
