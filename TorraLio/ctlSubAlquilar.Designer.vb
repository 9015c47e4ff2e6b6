<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlSubAlquilar
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSubAlquilar))
        Me.grdDisponibilidadView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdFaltas = New DevExpress.XtraGrid.GridControl()
        Me.grdArticulosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControlMAIN = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.TileProveedores = New DevExpress.XtraGrid.GridControl()
        Me.TileViewProveedores = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.scProveedores = New DevExpress.XtraEditors.SearchControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.cmdCrearPedidos = New DevExpress.XtraEditors.SimpleButton()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDArticulo = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.DDProveedores = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlDispoInfoDocus1 = New ctlDispoInfoDocus()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFaltas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMAIN.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.TileProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scProveedores.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDisponibilidadView
        '
        Me.grdDisponibilidadView.GridControl = Me.grdFaltas
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        '
        'grdFaltas
        '
        Me.grdFaltas.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDisponibilidadView
        GridLevelNode1.RelationName = "Dispo"
        Me.grdFaltas.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grdFaltas.Location = New System.Drawing.Point(2, 38)
        Me.grdFaltas.MainView = Me.grdArticulosView
        Me.grdFaltas.Name = "grdFaltas"
        Me.grdFaltas.Size = New System.Drawing.Size(1441, 549)
        Me.grdFaltas.TabIndex = 1710
        Me.grdFaltas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdArticulosView, Me.grdDisponibilidadView})
        '
        'grdArticulosView
        '
        Me.BehaviorManager1.SetBehaviors(Me.grdArticulosView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDArticulo)})
        Me.grdArticulosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdArticulosView.GridControl = Me.grdFaltas
        Me.grdArticulosView.Name = "grdArticulosView"
        Me.grdArticulosView.OptionsBehavior.Editable = False
        Me.grdArticulosView.OptionsFind.FindDelay = 100
        Me.grdArticulosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdArticulosView.OptionsSelection.MultiSelect = True
        Me.grdArticulosView.OptionsView.ShowGroupPanel = False
        '
        'PanelControlMAIN
        '
        Me.PanelControlMAIN.Controls.Add(Me.grdFaltas)
        Me.PanelControlMAIN.Controls.Add(Me.CtlDispoInfoDocus1)
        Me.PanelControlMAIN.Controls.Add(Me.PanelControl2)
        Me.PanelControlMAIN.Controls.Add(Me.PanelBuscar)
        Me.PanelControlMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlMAIN.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlMAIN.Name = "PanelControlMAIN"
        Me.PanelControlMAIN.Size = New System.Drawing.Size(1933, 851)
        Me.PanelControlMAIN.TabIndex = 1761
        Me.PanelControlMAIN.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelCabecera)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(1443, 38)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(488, 811)
        Me.PanelControl2.TabIndex = 1762
        '
        'PanelCabecera
        '
        Me.PanelCabecera.AccessibleName = ""
        Me.PanelCabecera.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelCabecera.Appearance.Options.UseBackColor = True
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.LabelControl3)
        Me.PanelCabecera.Controls.Add(Me.TileProveedores)
        Me.PanelCabecera.Controls.Add(Me.scProveedores)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(488, 811)
        Me.PanelCabecera.TabIndex = 2472
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(15, 811)
        Me.LabelControl3.TabIndex = 2474
        '
        'TileProveedores
        '
        Me.TileProveedores.Location = New System.Drawing.Point(16, 37)
        Me.TileProveedores.MainView = Me.TileViewProveedores
        Me.TileProveedores.Name = "TileProveedores"
        Me.TileProveedores.Size = New System.Drawing.Size(460, 770)
        Me.TileProveedores.TabIndex = 1749
        Me.TileProveedores.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewProveedores})
        '
        'TileViewProveedores
        '
        Me.BehaviorManager1.SetBehaviors(Me.TileViewProveedores, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDProveedores)})
        Me.TileViewProveedores.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TileViewProveedores.GridControl = Me.TileProveedores
        Me.TileViewProveedores.Name = "TileViewProveedores"
        Me.TileViewProveedores.OptionsFind.FindDelay = 100
        Me.TileViewProveedores.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.TileViewProveedores.OptionsSelection.MultiSelect = True
        Me.TileViewProveedores.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Content
        Me.TileViewProveedores.OptionsTiles.IndentBetweenGroups = 0
        Me.TileViewProveedores.OptionsTiles.IndentBetweenItems = 0
        Me.TileViewProveedores.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileViewProveedores.OptionsTiles.ItemSize = New System.Drawing.Size(458, 130)
        Me.TileViewProveedores.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.Compact
        Me.TileViewProveedores.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileViewProveedores.OptionsTiles.RowCount = 0
        Me.TileViewProveedores.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 322.0R
        Me.TileViewProveedores.TileColumns.Add(TableColumnDefinition1)
        Me.TileViewProveedores.TileHtmlTemplate.Styles = resources.GetString("TileViewProveedores.TileHtmlTemplate.Styles")
        Me.TileViewProveedores.TileHtmlTemplate.Tag = "Tile Template"
        Me.TileViewProveedores.TileHtmlTemplate.Template = resources.GetString("TileViewProveedores.TileHtmlTemplate.Template")
        Me.TileViewProveedores.ViewCaption = "EVENTOS"
        '
        'scProveedores
        '
        Me.scProveedores.Client = Me.TileProveedores
        Me.scProveedores.Location = New System.Drawing.Point(16, 0)
        Me.scProveedores.Name = "scProveedores"
        Me.scProveedores.Properties.AdvancedModeOptions.Label = "Proveedores:"
        Me.scProveedores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scProveedores.Properties.Appearance.Options.UseFont = True
        Me.scProveedores.Properties.AutoHeight = False
        Me.scProveedores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.scProveedores.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton()})
        Me.scProveedores.Properties.Client = Me.TileProveedores
        Me.scProveedores.Properties.FindDelay = 100
        Me.scProveedores.Properties.NullValuePrompt = "Buscar..."
        Me.scProveedores.Properties.ShowSearchButton = False
        Me.scProveedores.Size = New System.Drawing.Size(460, 36)
        Me.scProveedores.TabIndex = 2356
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Controls.Add(Me.dtFechaInicio)
        Me.PanelBuscar.Controls.Add(Me.dtFechaFin)
        Me.PanelBuscar.Controls.Add(Me.cmdCrearPedidos)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(2, 2)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1929, 36)
        Me.PanelBuscar.TabIndex = 1759
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdFaltas
        Me.scBuscar.Location = New System.Drawing.Point(0, 10)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scBuscar.Properties.Client = Me.grdFaltas
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowMRUButton = True
        Me.scBuscar.Size = New System.Drawing.Size(246, 25)
        Me.scBuscar.TabIndex = 2355
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(1148, 0)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 2353
        Me.dtFechaInicio.Tag = "fecFechaSolicitud"
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(1233, 0)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaFin.TabIndex = 2354
        Me.dtFechaFin.Tag = "fecFechaEntrega"
        Me.dtFechaFin.ToolTipTitle = "Fecha Fin"
        '
        'cmdCrearPedidos
        '
        Me.cmdCrearPedidos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdCrearPedidos.Appearance.Options.UseFont = True
        Me.cmdCrearPedidos.Appearance.Options.UseTextOptions = True
        Me.cmdCrearPedidos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCrearPedidos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearPedidos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrearPedidos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrearPedidos.Location = New System.Drawing.Point(1317, 0)
        Me.cmdCrearPedidos.Name = "cmdCrearPedidos"
        Me.cmdCrearPedidos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCrearPedidos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrearPedidos.Size = New System.Drawing.Size(118, 36)
        Me.cmdCrearPedidos.TabIndex = 2352
        Me.cmdCrearPedidos.Text = "Crear Pedidos"
        '
        'BehaviorManager1
        '
        '
        'DDArticulo
        '
        '
        'DDProveedores
        '
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "COLORSKIN"
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Location = New System.Drawing.Point(536, 350)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(732, 37)
        Me.LabelControl1.TabIndex = 2458
        Me.LabelControl1.Text = "NO SE HA ENCONTRADO MATERIAL PARA SUBALQUILAR"
        '
        'CtlDispoInfoDocus1
        '
        Me.CtlDispoInfoDocus1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlDispoInfoDocus1.Location = New System.Drawing.Point(2, 587)
        Me.CtlDispoInfoDocus1.Name = "CtlDispoInfoDocus1"
        Me.CtlDispoInfoDocus1.Size = New System.Drawing.Size(1441, 262)
        Me.CtlDispoInfoDocus1.TabIndex = 1763
        '
        'ctlSubAlquilar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControlMAIN)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "ctlSubAlquilar"
        Me.Size = New System.Drawing.Size(1933, 851)
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFaltas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArticulosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMAIN.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCabecera.ResumeLayout(False)
        CType(Me.TileProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scProveedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelControlMAIN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdFaltas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdArticulosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDArticulo As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents TileProveedores As DevExpress.XtraGrid.GridControl
    Private WithEvents TileViewProveedores As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents DDProveedores As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdCrearPedidos As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scProveedores As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Public WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlDispoInfoDocus1 As ctlDispoInfoDocus

End Class
