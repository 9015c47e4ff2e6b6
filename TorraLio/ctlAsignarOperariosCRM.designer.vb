Partial Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlAsignarOperariosCRM))
        Dim TileColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TileColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.scOperariosHR = New DevExpress.XtraEditors.SearchControl()
        Me.gridOperariosHR = New DevExpress.XtraGrid.GridControl()
        Me.gridOperariosHRView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.gridTecnicosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelTrabajos = New DevExpress.XtraEditors.PanelControl()
        Me.grdTipoProfesion = New DevExpress.XtraGrid.GridControl()
        Me.grdTipoProfesionView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTipoProfesionBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.TileEventos = New DevExpress.XtraGrid.GridControl()
        Me.TileEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecDiaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsTecnicos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DDOperariosHR = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.TileViewOperarios = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileOperarios = New DevExpress.XtraGrid.GridControl()
        Me.DDOperarios = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.tvstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrNombre = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumPrecioDia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvnumCodigo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrApellidos = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.cmdMostrarPanelAltas = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnularDiaCompletado = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDiaCompletado = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelOperEvento = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.slueTecnicos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTecnicos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.scOperarios = New DevExpress.XtraEditors.SearchControl()
        Me.cboTipo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.lblDiaD = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaS = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaV = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaJ = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaX = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaM = New DevExpress.XtraEditors.LabelControl()
        Me.lblDiaL = New DevExpress.XtraEditors.LabelControl()
        Me.TabPaneInfo = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabOper = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabTecnicos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.HtmlMain = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelMain = New DevExpress.XtraEditors.PanelControl()
        CType(Me.scOperariosHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridOperariosHR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridOperariosHRView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTrabajos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTrabajos.SuspendLayout()
        CType(Me.grdTipoProfesion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTipoProfesionView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelOperEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOperEvento.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPaneInfo.SuspendLayout()
        Me.TabOper.SuspendLayout()
        Me.TabTecnicos.SuspendLayout()
        CType(Me.HtmlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlMain.SuspendLayout()
        CType(Me.PanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'scOperariosHR
        '
        Me.scOperariosHR.Client = Me.gridOperariosHR
        Me.scOperariosHR.EditValue = ""
        Me.scOperariosHR.Location = New System.Drawing.Point(27, 0)
        Me.scOperariosHR.Name = "scOperariosHR"
        Me.scOperariosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scOperariosHR.Properties.Appearance.Options.UseFont = True
        Me.scOperariosHR.Properties.AutoHeight = False
        Me.scOperariosHR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.scOperariosHR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scOperariosHR.Properties.Client = Me.gridOperariosHR
        Me.scOperariosHR.Properties.FindDelay = 100
        Me.scOperariosHR.Properties.NullValuePrompt = "Buscar Operarios..."
        Me.scOperariosHR.Properties.ShowMRUButton = True
        Me.scOperariosHR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.scOperariosHR.Size = New System.Drawing.Size(139, 34)
        Me.scOperariosHR.TabIndex = 1774
        Me.scOperariosHR.Visible = False
        '
        'gridOperariosHR
        '
        Me.gridOperariosHR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridOperariosHR.Location = New System.Drawing.Point(0, 34)
        Me.gridOperariosHR.MainView = Me.gridOperariosHRView
        Me.gridOperariosHR.Name = "gridOperariosHR"
        Me.gridOperariosHR.Size = New System.Drawing.Size(1467, 266)
        Me.gridOperariosHR.TabIndex = 1737
        Me.gridOperariosHR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridOperariosHRView})
        '
        'gridOperariosHRView
        '
        Me.gridOperariosHRView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridTecnicosBand})
        Me.BehaviorManager1.SetBehaviors(Me.gridOperariosHRView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDOperariosHR)})
        Me.gridOperariosHRView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridOperariosHRView.GridControl = Me.gridOperariosHR
        Me.gridOperariosHRView.Name = "gridOperariosHRView"
        Me.gridOperariosHRView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.gridOperariosHRView.OptionsFind.FindDelay = 100
        Me.gridOperariosHRView.OptionsView.ShowGroupPanel = False
        '
        'gridTecnicosBand
        '
        Me.gridTecnicosBand.Name = "gridTecnicosBand"
        Me.gridTecnicosBand.VisibleIndex = 0
        '
        'PanelTrabajos
        '
        Me.PanelTrabajos.Controls.Add(Me.grdTipoProfesion)
        Me.PanelTrabajos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTrabajos.Location = New System.Drawing.Point(0, 0)
        Me.PanelTrabajos.Name = "PanelTrabajos"
        Me.PanelTrabajos.Size = New System.Drawing.Size(414, 726)
        Me.PanelTrabajos.TabIndex = 1754
        '
        'grdTipoProfesion
        '
        Me.grdTipoProfesion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTipoProfesion.Location = New System.Drawing.Point(2, 2)
        Me.grdTipoProfesion.MainView = Me.grdTipoProfesionView
        Me.grdTipoProfesion.Name = "grdTipoProfesion"
        Me.grdTipoProfesion.Size = New System.Drawing.Size(410, 722)
        Me.grdTipoProfesion.TabIndex = 1738
        Me.grdTipoProfesion.UseEmbeddedNavigator = True
        Me.grdTipoProfesion.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdTipoProfesionView})
        Me.grdTipoProfesion.Visible = False
        '
        'grdTipoProfesionView
        '
        Me.grdTipoProfesionView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTipoProfesionBand})
        Me.grdTipoProfesionView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdTipoProfesionView.GridControl = Me.grdTipoProfesion
        Me.grdTipoProfesionView.Name = "grdTipoProfesionView"
        Me.grdTipoProfesionView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdTipoProfesionView.OptionsFind.FindDelay = 100
        Me.grdTipoProfesionView.OptionsView.ShowGroupPanel = False
        '
        'grdTipoProfesionBand
        '
        Me.grdTipoProfesionBand.Name = "grdTipoProfesionBand"
        Me.grdTipoProfesionBand.VisibleIndex = 0
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Completado", "image://svgimages/business objects/bo_role.svg")
        Me.svgImageCollection.Add("Eliminar", CType(resources.GetObject("svgImageCollection.Eliminar"), DevExpress.Utils.Svg.SvgImage))
        '
        'TileEventos
        '
        Me.TileEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileEventos.Location = New System.Drawing.Point(385, 0)
        Me.TileEventos.MainView = Me.TileEventosView
        Me.TileEventos.Name = "TileEventos"
        Me.TileEventos.Size = New System.Drawing.Size(1467, 430)
        Me.TileEventos.TabIndex = 1765
        Me.TileEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileEventosView})
        '
        'TileEventosView
        '
        Me.TileEventosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TileEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNombreCliente, Me.colnumID, Me.colfecDiaEvento, Me.colsTecnicos})
        Me.TileEventosView.ColumnSet.GroupColumn = Me.colfecDiaEvento
        Me.TileEventosView.GridControl = Me.TileEventos
        Me.TileEventosView.HtmlImages = Me.svgImageCollection
        Me.TileEventosView.Name = "TileEventosView"
        Me.TileEventosView.OptionsFind.FindDelay = 100
        Me.TileEventosView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.TileEventosView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.TileEventosView.OptionsTiles.IndentBetweenGroups = 7
        Me.TileEventosView.OptionsTiles.IndentBetweenItems = 0
        Me.TileEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(255, 125)
        Me.TileEventosView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.TileEventosView.OptionsTiles.RowCount = 0
        Me.TileEventosView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TileEventosView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfecDiaEvento, DevExpress.Data.ColumnSortOrder.Ascending)})
        TileColumnDefinition1.Length.Value = 322.0R
        Me.TileEventosView.TileColumns.Add(TileColumnDefinition1)
        Me.TileEventosView.TileHtmlTemplate.Styles = resources.GetString("TileEventosView.TileHtmlTemplate.Styles")
        Me.TileEventosView.TileHtmlTemplate.Tag = "Tile Template"
        Me.TileEventosView.TileHtmlTemplate.Template = resources.GetString("TileEventosView.TileHtmlTemplate.Template")
        Me.TileEventosView.ViewCaption = "EVENTOS"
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
        'colfecDiaEvento
        '
        Me.colfecDiaEvento.Caption = "Fecha Hoja ruta"
        Me.colfecDiaEvento.DisplayFormat.FormatString = "dddd d"
        Me.colfecDiaEvento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.colfecDiaEvento.FieldName = "fecDiaEvento"
        Me.colfecDiaEvento.Name = "colfecDiaEvento"
        Me.colfecDiaEvento.Visible = True
        Me.colfecDiaEvento.VisibleIndex = 2
        '
        'colsTecnicos
        '
        Me.colsTecnicos.Caption = "Tecnicos"
        Me.colsTecnicos.FieldName = "sTecnicos"
        Me.colsTecnicos.Name = "colsTecnicos"
        Me.colsTecnicos.Visible = True
        Me.colsTecnicos.VisibleIndex = 3
        '
        'BehaviorManager1
        '
        Me.BehaviorManager1.SetBehaviors(Me.TileViewOperarios, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDOperarios)})
        '
        'TileViewOperarios
        '
        Me.TileViewOperarios.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TileViewOperarios.GridControl = Me.TileOperarios
        Me.TileViewOperarios.HtmlImages = Me.svgImageCollection
        Me.TileViewOperarios.Name = "TileViewOperarios"
        Me.TileViewOperarios.OptionsFind.FindDelay = 100
        Me.TileViewOperarios.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.TileViewOperarios.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.TileViewOperarios.OptionsTiles.IndentBetweenGroups = 11
        Me.TileViewOperarios.OptionsTiles.IndentBetweenItems = 0
        Me.TileViewOperarios.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.TileViewOperarios.OptionsTiles.ItemSize = New System.Drawing.Size(350, 130)
        Me.TileViewOperarios.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileViewOperarios.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.TileViewOperarios.OptionsTiles.RowCount = 0
        Me.TileViewOperarios.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollInactiveGroupsPartially
        Me.TileViewOperarios.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileColumnDefinition2.Length.Value = 322.0R
        Me.TileViewOperarios.TileColumns.Add(TileColumnDefinition2)
        Me.TileViewOperarios.TileHtmlTemplate.Styles = resources.GetString("TileViewOperarios.TileHtmlTemplate.Styles")
        Me.TileViewOperarios.TileHtmlTemplate.Tag = "Tile Template"
        Me.TileViewOperarios.TileHtmlTemplate.Template = resources.GetString("TileViewOperarios.TileHtmlTemplate.Template")
        Me.TileViewOperarios.ViewCaption = "EVENTOS"
        '
        'TileOperarios
        '
        Me.TileOperarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TileOperarios.Location = New System.Drawing.Point(0, 61)
        Me.TileOperarios.MainView = Me.TileViewOperarios
        Me.TileOperarios.Name = "TileOperarios"
        Me.TileOperarios.Size = New System.Drawing.Size(385, 628)
        Me.TileOperarios.TabIndex = 1748
        Me.TileOperarios.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewOperarios})
        '
        'tvstrDescripcion
        '
        Me.tvstrDescripcion.Caption = "Profesión"
        Me.tvstrDescripcion.FieldName = "strDescripcion"
        Me.tvstrDescripcion.Name = "tvstrDescripcion"
        '
        'tvstrNombre
        '
        Me.tvstrNombre.Caption = "Nombre"
        Me.tvstrNombre.FieldName = "strNombre"
        Me.tvstrNombre.Name = "tvstrNombre"
        '
        'tvnumPrecioDia
        '
        Me.tvnumPrecioDia.Caption = "Tarifa día"
        Me.tvnumPrecioDia.FieldName = "numPrecioDia"
        Me.tvnumPrecioDia.Name = "tvnumPrecioDia"
        '
        'tvnumCodigo
        '
        Me.tvnumCodigo.Caption = "Código"
        Me.tvnumCodigo.FieldName = "numCodigo"
        Me.tvnumCodigo.Name = "tvnumCodigo"
        '
        'tvstrApellidos
        '
        Me.tvstrApellidos.Caption = "Apellidos"
        Me.tvstrApellidos.FieldName = "strApellidos"
        Me.tvstrApellidos.Name = "tvstrApellidos"
        '
        'cmdMostrarPanelAltas
        '
        Me.cmdMostrarPanelAltas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMostrarPanelAltas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMostrarPanelAltas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMostrarPanelAltas.Location = New System.Drawing.Point(2, 2)
        Me.cmdMostrarPanelAltas.Name = "cmdMostrarPanelAltas"
        Me.cmdMostrarPanelAltas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMostrarPanelAltas.Size = New System.Drawing.Size(24, 34)
        Me.cmdMostrarPanelAltas.TabIndex = 1755
        '
        'cmdAnularDiaCompletado
        '
        Me.cmdAnularDiaCompletado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnularDiaCompletado.Appearance.Options.UseFont = True
        Me.cmdAnularDiaCompletado.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularDiaCompletado.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularDiaCompletado.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularDiaCompletado.Location = New System.Drawing.Point(1437, 0)
        Me.cmdAnularDiaCompletado.Name = "cmdAnularDiaCompletado"
        Me.cmdAnularDiaCompletado.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAnularDiaCompletado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAnularDiaCompletado.Size = New System.Drawing.Size(22, 34)
        Me.cmdAnularDiaCompletado.TabIndex = 1772
        Me.cmdAnularDiaCompletado.ToolTip = "Anular Día Completado"
        '
        'cmdDiaCompletado
        '
        Me.cmdDiaCompletado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDiaCompletado.Appearance.Options.UseFont = True
        Me.cmdDiaCompletado.ImageOptions.SvgImage = CType(resources.GetObject("cmdDiaCompletado.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdDiaCompletado.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdDiaCompletado.Location = New System.Drawing.Point(1415, 0)
        Me.cmdDiaCompletado.Name = "cmdDiaCompletado"
        Me.cmdDiaCompletado.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdDiaCompletado.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdDiaCompletado.Size = New System.Drawing.Size(22, 34)
        Me.cmdDiaCompletado.TabIndex = 1771
        Me.cmdDiaCompletado.ToolTip = "Día Completado"
        '
        'PanelOperEvento
        '
        Me.PanelOperEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOperEvento.Controls.Add(Me.gridOperariosHR)
        Me.PanelOperEvento.Controls.Add(Me.PanelControl2)
        Me.PanelOperEvento.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOperEvento.Location = New System.Drawing.Point(385, 430)
        Me.PanelOperEvento.Name = "PanelOperEvento"
        Me.PanelOperEvento.Size = New System.Drawing.Size(1467, 300)
        Me.PanelOperEvento.TabIndex = 1753
        Me.PanelOperEvento.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = "COLORSKIN"
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.scOperariosHR)
        Me.PanelControl2.Controls.Add(Me.cmdMostrarPanelAltas)
        Me.PanelControl2.Controls.Add(Me.cmdAnularDiaCompletado)
        Me.PanelControl2.Controls.Add(Me.cmdDiaCompletado)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1467, 34)
        Me.PanelControl2.TabIndex = 1756
        '
        'slueTecnicos
        '
        Me.slueTecnicos.EditValue = ""
        Me.slueTecnicos.EnterMoveNextControl = True
        Me.slueTecnicos.Location = New System.Drawing.Point(241, 1)
        Me.slueTecnicos.Name = "slueTecnicos"
        Me.slueTecnicos.Properties.AdvancedModeOptions.Label = "Profesión:"
        Me.slueTecnicos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTecnicos.Properties.Appearance.Options.UseFont = True
        Me.slueTecnicos.Properties.AutoHeight = False
        Me.slueTecnicos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTecnicos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTecnicos.Properties.NullText = ""
        Me.slueTecnicos.Properties.PopupView = Me.slueViewTecnicos
        Me.slueTecnicos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTecnicos.Size = New System.Drawing.Size(143, 34)
        Me.slueTecnicos.TabIndex = 1752
        Me.slueTecnicos.Tag = ""
        '
        'slueViewTecnicos
        '
        Me.slueViewTecnicos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTecnicos.Name = "slueViewTecnicos"
        Me.slueViewTecnicos.OptionsFind.FindDelay = 100
        Me.slueViewTecnicos.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTecnicos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTecnicos.OptionsView.ShowGroupPanel = False
        '
        'scOperarios
        '
        Me.scOperarios.Client = Me.TileOperarios
        Me.scOperarios.EditValue = ""
        Me.scOperarios.Location = New System.Drawing.Point(1, 1)
        Me.scOperarios.Name = "scOperarios"
        Me.scOperarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scOperarios.Properties.Appearance.Options.UseFont = True
        Me.scOperarios.Properties.AutoHeight = False
        Me.scOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.scOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scOperarios.Properties.Client = Me.TileOperarios
        Me.scOperarios.Properties.FindDelay = 100
        Me.scOperarios.Properties.NullValuePrompt = "Buscar..."
        Me.scOperarios.Properties.ShowMRUButton = True
        Me.scOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.scOperarios.Size = New System.Drawing.Size(139, 34)
        Me.scOperarios.TabIndex = 1750
        Me.scOperarios.Visible = False
        '
        'cboTipo
        '
        Me.cboTipo.EditValue = ""
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(141, 1)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AdvancedModeOptions.Label = "Tipo:"
        Me.cboTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipo.Properties.Appearance.Options.UseFont = True
        Me.cboTipo.Properties.AutoHeight = False
        Me.cboTipo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipo.Size = New System.Drawing.Size(99, 34)
        Me.cboTipo.TabIndex = 1753
        Me.cboTipo.Tag = ""
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.slueTecnicos)
        Me.PanelControl3.Controls.Add(Me.scOperarios)
        Me.PanelControl3.Controls.Add(Me.cboTipo)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(385, 36)
        Me.PanelControl3.TabIndex = 1757
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TileOperarios)
        Me.PanelControl1.Controls.Add(Me.PanelControl4)
        Me.PanelControl1.Controls.Add(Me.PanelControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(385, 689)
        Me.PanelControl1.TabIndex = 1768
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.lblDiaD)
        Me.PanelControl4.Controls.Add(Me.lblDiaS)
        Me.PanelControl4.Controls.Add(Me.lblDiaV)
        Me.PanelControl4.Controls.Add(Me.lblDiaJ)
        Me.PanelControl4.Controls.Add(Me.lblDiaX)
        Me.PanelControl4.Controls.Add(Me.lblDiaM)
        Me.PanelControl4.Controls.Add(Me.lblDiaL)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 36)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(385, 25)
        Me.PanelControl4.TabIndex = 1758
        '
        'lblDiaD
        '
        Me.lblDiaD.Appearance.Options.UseTextOptions = True
        Me.lblDiaD.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaD.Location = New System.Drawing.Point(164, 5)
        Me.lblDiaD.Name = "lblDiaD"
        Me.lblDiaD.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaD.TabIndex = 1765
        Me.lblDiaD.Text = "5"
        '
        'lblDiaS
        '
        Me.lblDiaS.Appearance.Options.UseTextOptions = True
        Me.lblDiaS.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaS.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaS.Location = New System.Drawing.Point(140, 5)
        Me.lblDiaS.Name = "lblDiaS"
        Me.lblDiaS.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaS.TabIndex = 1764
        Me.lblDiaS.Text = "5"
        '
        'lblDiaV
        '
        Me.lblDiaV.Appearance.Options.UseTextOptions = True
        Me.lblDiaV.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaV.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaV.Location = New System.Drawing.Point(116, 5)
        Me.lblDiaV.Name = "lblDiaV"
        Me.lblDiaV.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaV.TabIndex = 1763
        Me.lblDiaV.Text = "5"
        '
        'lblDiaJ
        '
        Me.lblDiaJ.Appearance.Options.UseTextOptions = True
        Me.lblDiaJ.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaJ.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaJ.Location = New System.Drawing.Point(92, 5)
        Me.lblDiaJ.Name = "lblDiaJ"
        Me.lblDiaJ.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaJ.TabIndex = 1762
        Me.lblDiaJ.Text = "5"
        '
        'lblDiaX
        '
        Me.lblDiaX.Appearance.Options.UseTextOptions = True
        Me.lblDiaX.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaX.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaX.Location = New System.Drawing.Point(68, 5)
        Me.lblDiaX.Name = "lblDiaX"
        Me.lblDiaX.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaX.TabIndex = 1761
        Me.lblDiaX.Text = "5"
        '
        'lblDiaM
        '
        Me.lblDiaM.Appearance.Options.UseTextOptions = True
        Me.lblDiaM.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaM.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaM.Location = New System.Drawing.Point(44, 5)
        Me.lblDiaM.Name = "lblDiaM"
        Me.lblDiaM.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaM.TabIndex = 1760
        Me.lblDiaM.Text = "5"
        '
        'lblDiaL
        '
        Me.lblDiaL.Appearance.Options.UseTextOptions = True
        Me.lblDiaL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDiaL.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblDiaL.Location = New System.Drawing.Point(20, 5)
        Me.lblDiaL.Name = "lblDiaL"
        Me.lblDiaL.Size = New System.Drawing.Size(12, 13)
        Me.lblDiaL.TabIndex = 1759
        Me.lblDiaL.Text = "5"
        '
        'TabPaneInfo
        '
        Me.TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPaneInfo.Appearance.Options.UseBorderColor = True
        Me.TabPaneInfo.Controls.Add(Me.TabOper)
        Me.TabPaneInfo.Controls.Add(Me.TabTecnicos)
        Me.TabPaneInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabPaneInfo.Location = New System.Drawing.Point(0, 0)
        Me.TabPaneInfo.Name = "TabPaneInfo"
        Me.TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabOper, Me.TabTecnicos})
        Me.TabPaneInfo.RegularSize = New System.Drawing.Size(385, 730)
        Me.TabPaneInfo.SelectedPage = Me.TabOper
        Me.TabPaneInfo.Size = New System.Drawing.Size(385, 730)
        Me.TabPaneInfo.TabIndex = 2523
        Me.TabPaneInfo.Text = "TabPane2"
        Me.TabPaneInfo.Visible = False
        '
        'TabOper
        '
        Me.TabOper.Caption = "Operarios"
        Me.TabOper.Controls.Add(Me.PanelControl1)
        Me.TabOper.ImageOptions.SvgImage = CType(resources.GetObject("TabOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOper.Name = "TabOper"
        Me.TabOper.Size = New System.Drawing.Size(385, 689)
        '
        'TabTecnicos
        '
        Me.TabTecnicos.Caption = "Técnicos"
        Me.TabTecnicos.Controls.Add(Me.PanelTrabajos)
        Me.TabTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("TabTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabTecnicos.Name = "TabTecnicos"
        Me.TabTecnicos.Size = New System.Drawing.Size(414, 726)
        '
        'HtmlMain
        '
        Me.HtmlMain.Controls.Add(Me.PanelMain)
        Me.HtmlMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlMain.HtmlTemplate.Styles = resources.GetString("HtmlMain.HtmlTemplate.Styles")
        Me.HtmlMain.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<input name=""Panel" &
    "Main"" class=""posicionPanelcontrol""/> " & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlMain.Location = New System.Drawing.Point(0, 0)
        Me.HtmlMain.Name = "HtmlMain"
        Me.HtmlMain.Size = New System.Drawing.Size(1874, 767)
        Me.HtmlMain.TabIndex = 2524
        Me.HtmlMain.TabStop = False
        '
        'PanelMain
        '
        Me.PanelMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMain.Controls.Add(Me.TileEventos)
        Me.PanelMain.Controls.Add(Me.PanelOperEvento)
        Me.PanelMain.Controls.Add(Me.TabPaneInfo)
        Me.PanelMain.Location = New System.Drawing.Point(11, 11)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(1852, 730)
        Me.PanelMain.TabIndex = 2525
        '
        'ctlAsignarOperariosCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.HtmlMain)
        Me.Name = "ctlAsignarOperariosCRM"
        Me.Size = New System.Drawing.Size(1874, 767)
        CType(Me.scOperariosHR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridOperariosHR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridOperariosHRView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTrabajos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTrabajos.ResumeLayout(False)
        CType(Me.grdTipoProfesion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTipoProfesionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelOperEvento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOperEvento.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.slueTecnicos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTecnicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TabPaneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPaneInfo.ResumeLayout(False)
        Me.TabOper.ResumeLayout(False)
        Me.TabTecnicos.ResumeLayout(False)
        CType(Me.HtmlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlMain.ResumeLayout(False)
        CType(Me.PanelMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
