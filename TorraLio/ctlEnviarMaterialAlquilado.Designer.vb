Partial Class ctlEnviarMaterialAlquilado
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de componentes requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlEnviarMaterialAlquilado))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim RowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim RowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim RowDefinition7 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim RowDefinition8 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim RowDefinition9 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.colstrNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrNumPedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfFechaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsLugar = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrNomCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.GridAlquilado = New DevExpress.XtraGrid.GridControl()
        Me.GridAlquiladoView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridAlquiladoBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.CtlResumenIva1 = New ctlResumenIva()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.lblCAL = New DevExpress.XtraEditors.LabelControl()
        Me.lblALB = New DevExpress.XtraEditors.LabelControl()
        Me.lblOC = New DevExpress.XtraEditors.LabelControl()
        Me.lblPED = New DevExpress.XtraEditors.LabelControl()
        Me.lblEVE = New DevExpress.XtraEditors.LabelControl()
        Me.lblDEV = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptaEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblNota1 = New DevExpress.XtraEditors.LabelControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lblNota6 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEspacio = New DevExpress.XtraEditors.MemoEdit()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono1 = New DevExpress.XtraEditors.TextEdit()
        Me.ccDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.ccAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.NavigationPage3 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colfFechaEventoFin = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaRecogida = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaDevolucion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFecha = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaEntrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaSolicitud = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.PanelControl10 = New DevExpress.XtraEditors.PanelControl()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.lblEventoSelec = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.txtEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ccAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage3.SuspendLayout()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colstrNombreCliente
        '
        Me.colstrNombreCliente.Caption = "Evento"
        Me.colstrNombreCliente.FieldName = "strNombreCliente"
        Me.colstrNombreCliente.Name = "colstrNombreCliente"
        Me.colstrNombreCliente.Visible = True
        Me.colstrNombreCliente.VisibleIndex = 0
        '
        'colstrNumPedido
        '
        Me.colstrNumPedido.Caption = "Nº Pedido"
        Me.colstrNumPedido.FieldName = "strNumPedido"
        Me.colstrNumPedido.Name = "colstrNumPedido"
        Me.colstrNumPedido.Visible = True
        Me.colstrNumPedido.VisibleIndex = 1
        '
        'colfFechaEvento
        '
        Me.colfFechaEvento.Caption = "Fecha Evento"
        Me.colfFechaEvento.FieldName = "fFechaEvento"
        Me.colfFechaEvento.Name = "colfFechaEvento"
        Me.colfFechaEvento.Visible = True
        Me.colfFechaEvento.VisibleIndex = 2
        '
        'colsLugar
        '
        Me.colsLugar.Caption = "Lugar"
        Me.colsLugar.FieldName = "sLugar"
        Me.colsLugar.Name = "colsLugar"
        Me.colsLugar.Visible = True
        Me.colsLugar.VisibleIndex = 3
        '
        'colstrNomCliente
        '
        Me.colstrNomCliente.Caption = "Cliente"
        Me.colstrNomCliente.FieldName = "strNomCliente"
        Me.colstrNomCliente.Name = "colstrNomCliente"
        Me.colstrNomCliente.Visible = True
        Me.colstrNomCliente.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.GridAlquilado)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.CtlResumenIva1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(819, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1059, 744)
        Me.PanelControl1.TabIndex = 1635
        '
        'GridAlquilado
        '
        Me.GridAlquilado.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridAlquilado.Location = New System.Drawing.Point(2, 52)
        Me.GridAlquilado.MainView = Me.GridAlquiladoView
        Me.GridAlquilado.Name = "GridAlquilado"
        Me.GridAlquilado.Size = New System.Drawing.Size(1055, 690)
        Me.GridAlquilado.TabIndex = 1723
        Me.GridAlquilado.UseEmbeddedNavigator = True
        Me.GridAlquilado.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridAlquiladoView})
        '
        'GridAlquiladoView
        '
        Me.GridAlquiladoView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridAlquiladoView.Appearance.Preview.Image = CType(resources.GetObject("GridAlquiladoView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridAlquiladoView.Appearance.Preview.Options.UseImage = True
        Me.GridAlquiladoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlquiladoBand})
        Me.GridAlquiladoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridAlquiladoView.GridControl = Me.GridAlquilado
        Me.GridAlquiladoView.Name = "GridAlquiladoView"
        Me.GridAlquiladoView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridAlquiladoView.OptionsFind.FindDelay = 100
        Me.GridAlquiladoView.OptionsView.ShowGroupPanel = False
        '
        'GridAlquiladoBand
        '
        Me.GridAlquiladoBand.Name = "GridAlquiladoBand"
        Me.GridAlquiladoBand.VisibleIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.scBuscar)
        Me.PanelControl2.Controls.Add(Me.lblInfo)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1055, 50)
        Me.PanelControl2.TabIndex = 1726
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(0, 25)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2489
        '
        'lblInfo
        '
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Location = New System.Drawing.Point(2, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1051, 20)
        Me.lblInfo.TabIndex = 2244
        '
        'CtlResumenIva1
        '
        Me.CtlResumenIva1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlResumenIva1.Appearance.Options.UseBackColor = True
        Me.CtlResumenIva1.BaseImponible = ""
        Me.CtlResumenIva1.Location = New System.Drawing.Point(43, 113)
        Me.CtlResumenIva1.Name = "CtlResumenIva1"
        Me.CtlResumenIva1.Portes = ""
        Me.CtlResumenIva1.Size = New System.Drawing.Size(1044, 462)
        Me.CtlResumenIva1.TabIndex = 1724
        Me.CtlResumenIva1.TotalBruto = ""
        Me.CtlResumenIva1.TotalDocumento = ""
        Me.CtlResumenIva1.TotalDto = ""
        Me.CtlResumenIva1.TotalDtoPP = ""
        Me.CtlResumenIva1.TotalGC = ""
        Me.CtlResumenIva1.TotalIva = ""
        Me.CtlResumenIva1.TotalRe = ""
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.lblCAL)
        Me.PanelControl5.Controls.Add(Me.lblALB)
        Me.PanelControl5.Controls.Add(Me.lblOC)
        Me.PanelControl5.Controls.Add(Me.lblPED)
        Me.PanelControl5.Controls.Add(Me.lblEVE)
        Me.PanelControl5.Controls.Add(Me.lblDEV)
        Me.PanelControl5.Controls.Add(Me.cmdAceptaEvento)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl5.Location = New System.Drawing.Point(20, 764)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1858, 56)
        Me.PanelControl5.TabIndex = 1757
        '
        'lblCAL
        '
        Me.lblCAL.AccessibleName = ""
        Me.lblCAL.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblCAL.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblCAL.Appearance.Options.UseFont = True
        Me.lblCAL.Appearance.Options.UseForeColor = True
        Me.lblCAL.Appearance.Options.UseTextOptions = True
        Me.lblCAL.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblCAL.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblCAL.Location = New System.Drawing.Point(1090, 11)
        Me.lblCAL.Name = "lblCAL"
        Me.lblCAL.Size = New System.Drawing.Size(344, 36)
        Me.lblCAL.TabIndex = 1760
        Me.lblCAL.Text = "Apunte en Calendario de Google "
        Me.lblCAL.Visible = False
        '
        'lblALB
        '
        Me.lblALB.AccessibleName = ""
        Me.lblALB.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblALB.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblALB.Appearance.Options.UseFont = True
        Me.lblALB.Appearance.Options.UseForeColor = True
        Me.lblALB.Appearance.Options.UseTextOptions = True
        Me.lblALB.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblALB.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblALB.Location = New System.Drawing.Point(880, 11)
        Me.lblALB.Name = "lblALB"
        Me.lblALB.Size = New System.Drawing.Size(204, 36)
        Me.lblALB.TabIndex = 1759
        Me.lblALB.Text = "Albarán de Salida"
        Me.lblALB.Visible = False
        '
        'lblOC
        '
        Me.lblOC.AccessibleName = ""
        Me.lblOC.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblOC.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblOC.Appearance.Options.UseFont = True
        Me.lblOC.Appearance.Options.UseForeColor = True
        Me.lblOC.Appearance.Options.UseTextOptions = True
        Me.lblOC.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblOC.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblOC.Location = New System.Drawing.Point(692, 11)
        Me.lblOC.Name = "lblOC"
        Me.lblOC.Size = New System.Drawing.Size(182, 36)
        Me.lblOC.TabIndex = 1758
        Me.lblOC.Text = "Orden de Carga"
        Me.lblOC.Visible = False
        '
        'lblPED
        '
        Me.lblPED.AccessibleName = ""
        Me.lblPED.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblPED.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblPED.Appearance.Options.UseFont = True
        Me.lblPED.Appearance.Options.UseForeColor = True
        Me.lblPED.Appearance.Options.UseTextOptions = True
        Me.lblPED.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblPED.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblPED.Location = New System.Drawing.Point(196, 11)
        Me.lblPED.Name = "lblPED"
        Me.lblPED.Size = New System.Drawing.Size(217, 36)
        Me.lblPED.TabIndex = 1757
        Me.lblPED.Text = "Pedido de Alquiler"
        Me.lblPED.Visible = False
        '
        'lblEVE
        '
        Me.lblEVE.AccessibleName = ""
        Me.lblEVE.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblEVE.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblEVE.Appearance.Options.UseFont = True
        Me.lblEVE.Appearance.Options.UseForeColor = True
        Me.lblEVE.Appearance.Options.UseTextOptions = True
        Me.lblEVE.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEVE.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblEVE.Location = New System.Drawing.Point(16, 11)
        Me.lblEVE.Name = "lblEVE"
        Me.lblEVE.Size = New System.Drawing.Size(174, 36)
        Me.lblEVE.TabIndex = 1756
        Me.lblEVE.Text = "Evento C.R.M."
        Me.lblEVE.Visible = False
        '
        'lblDEV
        '
        Me.lblDEV.AccessibleName = ""
        Me.lblDEV.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblDEV.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblDEV.Appearance.Options.UseFont = True
        Me.lblDEV.Appearance.Options.UseForeColor = True
        Me.lblDEV.Appearance.Options.UseTextOptions = True
        Me.lblDEV.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblDEV.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblDEV.Location = New System.Drawing.Point(419, 11)
        Me.lblDEV.Name = "lblDEV"
        Me.lblDEV.Size = New System.Drawing.Size(267, 36)
        Me.lblDEV.TabIndex = 1755
        Me.lblDEV.Text = "Devolución del Material"
        Me.lblDEV.Visible = False
        '
        'cmdAceptaEvento
        '
        Me.cmdAceptaEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaEvento.Appearance.Options.UseFont = True
        Me.cmdAceptaEvento.Location = New System.Drawing.Point(1578, 11)
        Me.cmdAceptaEvento.Name = "cmdAceptaEvento"
        Me.cmdAceptaEvento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptaEvento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAceptaEvento.Size = New System.Drawing.Size(179, 36)
        Me.cmdAceptaEvento.TabIndex = 1753
        Me.cmdAceptaEvento.Text = "Enviar Material"
        Me.cmdAceptaEvento.Visible = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Controls.Add(Me.NavigationFrame1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(20, 20)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(779, 744)
        Me.PanelControl6.TabIndex = 1759
        '
        'NavigationFrame1
        '
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage3)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(2, 2)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2, Me.NavigationPage3})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(775, 740)
        Me.NavigationFrame1.TabIndex = 1725
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 1000
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.HtmlContentControl1)
        Me.NavigationPage1.Controls.Add(Me.HtmlContentControl6)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(775, 740)
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.lblNota1)
        Me.HtmlContentControl1.Controls.Add(Me.lbl1)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        Me.HtmlContentControl1.Location = New System.Drawing.Point(205, 85)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(363, 271)
        Me.HtmlContentControl1.TabIndex = 1703
        '
        'lblNota1
        '
        Me.lblNota1.AccessibleName = "NOCAMBIAR"
        Me.lblNota1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNota1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNota1.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNota1.Appearance.Options.UseBackColor = True
        Me.lblNota1.Appearance.Options.UseFont = True
        Me.lblNota1.Appearance.Options.UseForeColor = True
        Me.lblNota1.Appearance.Options.UseTextOptions = True
        Me.lblNota1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNota1.Location = New System.Drawing.Point(30, 212)
        Me.lblNota1.Name = "lblNota1"
        Me.lblNota1.Size = New System.Drawing.Size(0, 15)
        Me.lblNota1.TabIndex = 1696
        '
        'lbl1
        '
        Me.lbl1.AccessibleName = "TRANSPARENTE"
        Me.lbl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbl1.Appearance.Options.UseBackColor = True
        Me.lbl1.Appearance.Options.UseFont = True
        Me.lbl1.Appearance.Options.UseForeColor = True
        Me.lbl1.Appearance.Options.UseTextOptions = True
        Me.lbl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl1.Location = New System.Drawing.Point(206, 36)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(0, 25)
        Me.lbl1.TabIndex = 1695
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.lblNota6)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = resources.GetString("HtmlContentControl6.HtmlTemplate.Template")
        Me.HtmlContentControl6.Location = New System.Drawing.Point(205, 362)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(363, 271)
        Me.HtmlContentControl6.TabIndex = 1702
        '
        'lblNota6
        '
        Me.lblNota6.AccessibleName = "NOCAMBIAR"
        Me.lblNota6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblNota6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNota6.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblNota6.Appearance.Options.UseBackColor = True
        Me.lblNota6.Appearance.Options.UseFont = True
        Me.lblNota6.Appearance.Options.UseForeColor = True
        Me.lblNota6.Appearance.Options.UseTextOptions = True
        Me.lblNota6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNota6.Location = New System.Drawing.Point(30, 212)
        Me.lblNota6.Name = "lblNota6"
        Me.lblNota6.Size = New System.Drawing.Size(0, 15)
        Me.lblNota6.TabIndex = 1696
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.LabelControl2)
        Me.NavigationPage2.Controls.Add(Me.txtEspacio)
        Me.NavigationPage2.Controls.Add(Me.slueEspacio)
        Me.NavigationPage2.Controls.Add(Me.slueCliente)
        Me.NavigationPage2.Controls.Add(Me.slueUsuario)
        Me.NavigationPage2.Controls.Add(Me.memObservaciones)
        Me.NavigationPage2.Controls.Add(Me.txtEmail)
        Me.NavigationPage2.Controls.Add(Me.slueEvento)
        Me.NavigationPage2.Controls.Add(Me.slueGrupos)
        Me.NavigationPage2.Controls.Add(Me.txtContacto)
        Me.NavigationPage2.Controls.Add(Me.txtTelfono1)
        Me.NavigationPage2.Controls.Add(Me.ccDeFecha)
        Me.NavigationPage2.Controls.Add(Me.txtNombre)
        Me.NavigationPage2.Controls.Add(Me.ccAFecha)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(775, 740)
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(775, 49)
        Me.LabelControl2.TabIndex = 2495
        Me.LabelControl2.Text = "NUEVO EVENTO"
        '
        'txtEspacio
        '
        Me.txtEspacio.EditValue = ""
        Me.txtEspacio.Location = New System.Drawing.Point(208, 434)
        Me.txtEspacio.Name = "txtEspacio"
        Me.txtEspacio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEspacio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEspacio.Properties.AdvancedModeOptions.Label = "Dirección / Espacio:"
        Me.txtEspacio.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspacio.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEspacio.Properties.Appearance.Options.UseFont = True
        Me.txtEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEspacio.Size = New System.Drawing.Size(308, 69)
        Me.txtEspacio.TabIndex = 2469
        Me.txtEspacio.Tag = "memAnotaciones"
        Me.txtEspacio.ToolTipTitle = "Observaciones Internas"
        '
        'slueEspacio
        '
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(208, 434)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEspacio.Properties.Appearance.Options.UseFont = True
        Me.slueEspacio.Properties.AutoHeight = False
        Me.slueEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEspacio.Size = New System.Drawing.Size(359, 69)
        Me.slueEspacio.TabIndex = 10
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = " "
        Me.slueCliente.Location = New System.Drawing.Point(208, 219)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Nombre del Cliente:"
        Me.slueCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCliente.Properties.Appearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(8, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueViewNombre
        Me.slueCliente.Properties.ShowClearButton = False
        Me.slueCliente.Properties.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(359, 42)
        Me.slueCliente.TabIndex = 5
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(208, 391)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.ShowClearButton = False
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(359, 42)
        Me.slueUsuario.TabIndex = 7
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(208, 504)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(359, 174)
        Me.memObservaciones.TabIndex = 2494
        Me.memObservaciones.Tag = "memAnotaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones Internas"
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(208, 305)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(359, 42)
        Me.txtEmail.TabIndex = 12
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(208, 55)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.ShowClearButton = False
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(359, 42)
        Me.slueEvento.TabIndex = 8
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(208, 98)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.ShowClearButton = False
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(359, 42)
        Me.slueGrupos.TabIndex = 0
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'txtContacto
        '
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(208, 262)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContacto.Size = New System.Drawing.Size(359, 42)
        Me.txtContacto.TabIndex = 11
        '
        'txtTelfono1
        '
        Me.txtTelfono1.EditValue = ""
        Me.txtTelfono1.EnterMoveNextControl = True
        Me.txtTelfono1.Location = New System.Drawing.Point(208, 348)
        Me.txtTelfono1.Name = "txtTelfono1"
        Me.txtTelfono1.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        Me.txtTelfono1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelfono1.Properties.Appearance.Options.UseFont = True
        Me.txtTelfono1.Properties.AutoHeight = False
        Me.txtTelfono1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelfono1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono1.Size = New System.Drawing.Size(359, 42)
        Me.txtTelfono1.TabIndex = 13
        '
        'ccDeFecha
        '
        Me.ccDeFecha.EditValue = ""
        Me.ccDeFecha.EnterMoveNextControl = True
        Me.ccDeFecha.Location = New System.Drawing.Point(208, 182)
        Me.ccDeFecha.Name = "ccDeFecha"
        Me.ccDeFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccDeFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccDeFecha.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.ccDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccDeFecha.Properties.Appearance.Options.UseFont = True
        Me.ccDeFecha.Properties.AutoHeight = False
        Me.ccDeFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ccDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ccDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ccDeFecha.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.ccDeFecha.Properties.DisplayFormat.FormatString = ""
        Me.ccDeFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ccDeFecha.Properties.EditFormat.FormatString = ""
        Me.ccDeFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ccDeFecha.Properties.MaskSettings.Set("mask", "")
        Me.ccDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccDeFecha.Properties.UseReadOnlyAppearance = False
        Me.ccDeFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.ccDeFecha.Size = New System.Drawing.Size(82, 36)
        Me.ccDeFecha.TabIndex = 1
        Me.ccDeFecha.Tag = ""
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(208, 139)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre del Evento:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(359, 42)
        Me.txtNombre.TabIndex = 5
        '
        'ccAFecha
        '
        Me.ccAFecha.EditValue = ""
        Me.ccAFecha.EnterMoveNextControl = True
        Me.ccAFecha.Location = New System.Drawing.Point(291, 182)
        Me.ccAFecha.Name = "ccAFecha"
        Me.ccAFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccAFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccAFecha.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.ccAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ccAFecha.Properties.Appearance.Options.UseFont = True
        Me.ccAFecha.Properties.AutoHeight = False
        Me.ccAFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ccAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ccAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.ccAFecha.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.ccAFecha.Properties.DisplayFormat.FormatString = ""
        Me.ccAFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ccAFecha.Properties.EditFormat.FormatString = ""
        Me.ccAFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ccAFecha.Properties.MaskSettings.Set("mask", "")
        Me.ccAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ccAFecha.Properties.UseReadOnlyAppearance = False
        Me.ccAFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.ccAFecha.Size = New System.Drawing.Size(82, 36)
        Me.ccAFecha.TabIndex = 2
        Me.ccAFecha.Tag = ""
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.grdEventos)
        Me.NavigationPage3.Controls.Add(Me.PanelControl10)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(775, 740)
        '
        'grdEventos
        '
        Me.grdEventos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEventos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdEventos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdEventos.Location = New System.Drawing.Point(0, 67)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(775, 673)
        Me.grdEventos.TabIndex = 1759
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrNombreCliente, Me.colstrNumPedido, Me.colfFechaEvento, Me.colfFechaEventoFin, Me.colsLugar, Me.colstrNomCliente, Me.colfecFechaRecogida, Me.colfecFechaDevolucion, Me.colnumID, Me.colfecFecha, Me.colfecFechaEntrega, Me.colfecFechaSolicitud})
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.svgImageCollection
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(93, 0, 0, 16)
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = CType(4, DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle)
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 22
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 10
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(5)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(360, 164)
        Me.grdEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(8)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        Me.grdEventosView.TileColumns.Add(ColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        RowDefinition1.Length.Value = 31.0R
        RowDefinition2.Length.Value = 26.0R
        RowDefinition7.Length.Value = 16.0R
        RowDefinition8.Length.Value = 21.0R
        RowDefinition9.Length.Value = 11.0R
        Me.grdEventosView.TileRows.Add(RowDefinition1)
        Me.grdEventosView.TileRows.Add(RowDefinition2)
        Me.grdEventosView.TileRows.Add(RowDefinition7)
        Me.grdEventosView.TileRows.Add(RowDefinition8)
        Me.grdEventosView.TileRows.Add(RowDefinition9)
        TileViewItemElement1.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!)
        TileViewItemElement1.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement1.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        TileViewItemElement1.Column = Me.colstrNombreCliente
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.Text = "colstrNombreCliente"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.Width = 330
        TileViewItemElement2.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        TileViewItemElement2.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        TileViewItemElement2.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement2.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement2.Column = Me.colstrNumPedido
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.RowIndex = 3
        TileViewItemElement2.Text = "colstrNumPedido"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.TextLocation = New System.Drawing.Point(100, 0)
        TileViewItemElement2.Width = 100
        TileViewItemElement3.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement3.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        TileViewItemElement3.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement3.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement3.Appearance.Normal.Options.UseFont = True
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.Column = Me.colfFechaEvento
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 3
        TileViewItemElement3.Text = "colfFechaEvento"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.TextLocation = New System.Drawing.Point(-125, 0)
        TileViewItemElement3.Width = 100
        TileViewItemElement4.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement4.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        TileViewItemElement4.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement4.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement4.Appearance.Normal.Options.UseFont = True
        TileViewItemElement4.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement4.Column = Me.colsLugar
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 1
        TileViewItemElement4.StretchHorizontal = True
        TileViewItemElement4.Text = "colsLugar"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.Width = 330
        TileViewItemElement5.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        TileViewItemElement5.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement5.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement5.Column = Me.colstrNomCliente
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.RowIndex = 2
        TileViewItemElement5.StretchHorizontal = True
        TileViewItemElement5.Text = "colstrNomCliente"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.Width = 330
        TileViewItemElement6.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.0!)
        TileViewItemElement6.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement6.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement6.Column = Me.colstrNombreCliente
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement6.RowIndex = 4
        TileViewItemElement6.StretchHorizontal = True
        TileViewItemElement6.StretchVertical = True
        TileViewItemElement6.Text = "colstrNombreCliente"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.Width = 330
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement1)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement2)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement3)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement4)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement5)
        Me.grdEventosView.TileTemplate.Add(TileViewItemElement6)
        '
        'colfFechaEventoFin
        '
        Me.colfFechaEventoFin.FieldName = "fFechaEventoFin"
        Me.colfFechaEventoFin.Name = "colfFechaEventoFin"
        Me.colfFechaEventoFin.Visible = True
        Me.colfFechaEventoFin.VisibleIndex = 5
        '
        'colfecFechaRecogida
        '
        Me.colfecFechaRecogida.FieldName = "fecFechaRecogida"
        Me.colfecFechaRecogida.Name = "colfecFechaRecogida"
        Me.colfecFechaRecogida.Visible = True
        Me.colfecFechaRecogida.VisibleIndex = 6
        '
        'colfecFechaDevolucion
        '
        Me.colfecFechaDevolucion.FieldName = "fecFechaDevolucion"
        Me.colfecFechaDevolucion.Name = "colfecFechaDevolucion"
        Me.colfecFechaDevolucion.Visible = True
        Me.colfecFechaDevolucion.VisibleIndex = 7
        '
        'colnumID
        '
        Me.colnumID.FieldName = "numID"
        Me.colnumID.Name = "colnumID"
        Me.colnumID.Visible = True
        Me.colnumID.VisibleIndex = 8
        '
        'colfecFecha
        '
        Me.colfecFecha.FieldName = "fecFecha"
        Me.colfecFecha.Name = "colfecFecha"
        Me.colfecFecha.Visible = True
        Me.colfecFecha.VisibleIndex = 9
        '
        'colfecFechaEntrega
        '
        Me.colfecFechaEntrega.FieldName = "fecFechaEntrega"
        Me.colfecFechaEntrega.Name = "colfecFechaEntrega"
        Me.colfecFechaEntrega.Visible = True
        Me.colfecFechaEntrega.VisibleIndex = 10
        '
        'colfecFechaSolicitud
        '
        Me.colfecFechaSolicitud.FieldName = "fecFechaSolicitud"
        Me.colfecFechaSolicitud.Name = "colfecFechaSolicitud"
        Me.colfecFechaSolicitud.Visible = True
        Me.colfecFechaSolicitud.VisibleIndex = 11
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Conversaciones", CType(resources.GetObject("svgImageCollection.Conversaciones"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Evento", CType(resources.GetObject("svgImageCollection.Evento"), DevExpress.Utils.Svg.SvgImage))
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.SearchControl1)
        Me.PanelControl10.Controls.Add(Me.lblEventoSelec)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(775, 67)
        Me.PanelControl10.TabIndex = 1758
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.Location = New System.Drawing.Point(14, 33)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(200, 28)
        Me.SearchControl1.TabIndex = 1895
        '
        'lblEventoSelec
        '
        Me.lblEventoSelec.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblEventoSelec.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblEventoSelec.Appearance.Options.UseFont = True
        Me.lblEventoSelec.Appearance.Options.UseForeColor = True
        Me.lblEventoSelec.Appearance.Options.UseTextOptions = True
        Me.lblEventoSelec.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblEventoSelec.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblEventoSelec.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEventoSelec.Location = New System.Drawing.Point(2, 2)
        Me.lblEventoSelec.Name = "lblEventoSelec"
        Me.lblEventoSelec.Size = New System.Drawing.Size(771, 22)
        Me.lblEventoSelec.TabIndex = 1758
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(0, 820)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(1878, 20)
        Me.LabelControl7.TabIndex = 1763
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl11.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(20, 800)
        Me.LabelControl11.TabIndex = 1761
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl13.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl13.Location = New System.Drawing.Point(1878, 20)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(20, 820)
        Me.LabelControl13.TabIndex = 1762
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl14.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl14.Location = New System.Drawing.Point(799, 20)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(20, 744)
        Me.LabelControl14.TabIndex = 1764
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineLocation = CType(1, DevExpress.XtraEditors.LineLocation)
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1898, 20)
        Me.LabelControl1.TabIndex = 1765
        '
        'ctlEnviarMaterialAlquilado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl14)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl1)
        Me.Name = "ctlEnviarMaterialAlquilado"
        Me.Size = New System.Drawing.Size(1898, 840)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GridAlquilado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridAlquiladoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        Me.HtmlContentControl1.PerformLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        Me.HtmlContentControl6.PerformLayout()
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.txtEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ccAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
