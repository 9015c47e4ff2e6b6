Partial Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmControlEventos))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition4 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition5 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.colstrNombreCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrNumPedido = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfFechaEvento = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsLugar = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrObserva = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.Panel = New DevExpress.XtraEditors.PanelControl()
        Me.slueTipoEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueTipoEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.dtDeFecha = New DevExpress.XtraEditors.DateEdit()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.grdEventos = New DevExpress.XtraGrid.GridControl()
        Me.grdEventosView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colfFechaEventoFin = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaRecogida = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaDevolucion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnumID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFecha = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaEntrega = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaSolicitud = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.tvstrNomCliente = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.dtAFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtDevolucionNE = New DevExpress.XtraEditors.DateEdit()
        Me.dtRecogidaNE = New DevExpress.XtraEditors.DateEdit()
        Me.cmdActuCli = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCliPro = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCrear = New DevExpress.XtraEditors.SimpleButton()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFinNE = New DevExpress.XtraEditors.DateEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtInicioNE = New DevExpress.XtraEditors.DateEdit()
        Me.NavigationFrameMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPageSalidas = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationPageNuevo = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelLocaliza = New DevExpress.XtraEditors.PanelControl()
        Me.txtLugar = New DevExpress.XtraEditors.MemoEdit()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.txtTelRetira = New DevExpress.XtraEditors.TextEdit()
        Me.txtDniRetira = New DevExpress.XtraEditors.TextEdit()
        Me.txtRetiradoPor = New DevExpress.XtraEditors.TextEdit()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlEnviarMaterialAlquilado1 = New ctlEnviarMaterialAlquilado()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelDetalles = New DevExpress.XtraEditors.PanelControl()
        Me.GridDetalles = New DevExpress.XtraGrid.GridControl()
        Me.GridDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridDetallesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.ctlBuscar2 = New DevExpress.XtraEditors.SearchControl()
        Me.cmdAnularDetalles = New DevExpress.XtraEditors.SimpleButton()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.slueEtapaH = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaHView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.btnFiltrar = New DevExpress.XtraEditors.SimpleButton()
        Me.TileItem1 = New DevExpress.XtraEditors.TileItem()
        Me.TileItem2 = New DevExpress.XtraEditors.TileItem()
        Me.TileGroup10 = New DevExpress.XtraEditors.TileGroup()
        Me.TileItem3 = New DevExpress.XtraEditors.TileItem()
        Me.hccOrdenCargaLeidaTotal = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl5 = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaLeidaParcial = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl4 = New DevExpress.XtraEditors.LabelControl()
        Me.hccOrdenCargaSinLeer = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl3 = New DevExpress.XtraEditors.LabelControl()
        Me.hccPresupuestos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.cmdMasivos = New DevExpress.XtraEditors.SimpleButton()
        Me.lbl2 = New DevExpress.XtraEditors.LabelControl()
        Me.hccAvisos = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.lbl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAnularMat = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNuevoEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDevolucionNE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDevolucionNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtRecogidaNE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtRecogidaNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinNE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFinNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicioNE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicioNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationFrameMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrameMAIN.SuspendLayout()
        Me.NavigationPageSalidas.SuspendLayout()
        Me.NavigationPageNuevo.SuspendLayout()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelLocaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLocaliza.SuspendLayout()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDniRetira.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRetiradoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDetalles.SuspendLayout()
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.ctlBuscar2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaHView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaTotal.SuspendLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaLeidaParcial.SuspendLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccOrdenCargaSinLeer.SuspendLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccPresupuestos.SuspendLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.hccAvisos.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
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
        'colstrObserva
        '
        Me.colstrObserva.Caption = "Cliente"
        Me.colstrObserva.FieldName = "strObserva"
        Me.colstrObserva.Name = "colstrObserva"
        Me.colstrObserva.Visible = True
        Me.colstrObserva.VisibleIndex = 4
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleName = "NOCAMBIAR"
        Me.lblInfo.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfo.Appearance.Options.UseBackColor = True
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseForeColor = True
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(506, 44)
        Me.lblInfo.TabIndex = 1712
        Me.lblInfo.Text = "  SALIDAS DE MATERIAL POR EVENTO"
        '
        'Panel
        '
        Me.Panel.AccessibleName = ""
        Me.Panel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel.Controls.Add(Me.slueTipoEvento)
        Me.Panel.Controls.Add(Me.cmdFiltrar)
        Me.Panel.Controls.Add(Me.dtDeFecha)
        Me.Panel.Controls.Add(Me.SearchControl1)
        Me.Panel.Controls.Add(Me.dtAFecha)
        Me.Panel.Controls.Add(Me.lblInfo)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(581, 80)
        Me.Panel.TabIndex = 1713
        '
        'slueTipoEvento
        '
        Me.slueTipoEvento.EditValue = " "
        Me.slueTipoEvento.Location = New System.Drawing.Point(375, 44)
        Me.slueTipoEvento.Name = "slueTipoEvento"
        Me.slueTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.slueTipoEvento.Properties.AutoHeight = False
        Me.slueTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoEvento.Properties.NullText = ""
        Me.slueTipoEvento.Properties.PopupView = Me.slueTipoEventoView
        Me.slueTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoEvento.Size = New System.Drawing.Size(131, 36)
        Me.slueTipoEvento.TabIndex = 1895
        '
        'slueTipoEventoView
        '
        Me.slueTipoEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueTipoEventoView.Name = "slueTipoEventoView"
        Me.slueTipoEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueTipoEventoView.OptionsView.ShowGroupPanel = False
        '
        'cmdFiltrar
        '
        Me.cmdFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFiltrar.Appearance.Options.UseFont = True
        Me.cmdFiltrar.Appearance.Options.UseTextOptions = True
        Me.cmdFiltrar.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("cmdFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFiltrar.Location = New System.Drawing.Point(507, 44)
        Me.cmdFiltrar.Name = "cmdFiltrar"
        Me.cmdFiltrar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdFiltrar.Size = New System.Drawing.Size(24, 36)
        Me.cmdFiltrar.TabIndex = 1894
        '
        'dtDeFecha
        '
        Me.dtDeFecha.EditValue = ""
        Me.dtDeFecha.EnterMoveNextControl = True
        Me.dtDeFecha.Location = New System.Drawing.Point(205, 44)
        Me.dtDeFecha.Name = "dtDeFecha"
        Me.dtDeFecha.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtDeFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDeFecha.Properties.Appearance.Options.UseFont = True
        Me.dtDeFecha.Properties.AutoHeight = False
        Me.dtDeFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDeFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDeFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtDeFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDeFecha.Properties.EditFormat.FormatString = ""
        Me.dtDeFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtDeFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtDeFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDeFecha.Properties.UseReadOnlyAppearance = False
        Me.dtDeFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtDeFecha.TabIndex = 1891
        Me.dtDeFecha.Tag = "fecFechaSolicitud"
        Me.dtDeFecha.ToolTipTitle = "Fecha de Inicio"
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdEventos
        Me.SearchControl1.Location = New System.Drawing.Point(0, 44)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.SearchControl1.Properties.Client = Me.grdEventos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowMRUButton = True
        Me.SearchControl1.Size = New System.Drawing.Size(204, 36)
        Me.SearchControl1.TabIndex = 1707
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
        Me.grdEventos.Location = New System.Drawing.Point(0, 0)
        Me.grdEventos.MainView = Me.grdEventosView
        Me.grdEventos.Name = "grdEventos"
        Me.grdEventos.Size = New System.Drawing.Size(1864, 796)
        Me.grdEventos.TabIndex = 1715
        Me.grdEventos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEventosView})
        '
        'grdEventosView
        '
        Me.grdEventosView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colstrNombreCliente, Me.colstrNumPedido, Me.colfFechaEvento, Me.colfFechaEventoFin, Me.colsLugar, Me.colstrObserva, Me.colfecFechaRecogida, Me.colfecFechaDevolucion, Me.colnumID, Me.colfecFecha, Me.colfecFechaEntrega, Me.colfecFechaSolicitud, Me.tvstrNomCliente})
        Me.grdEventosView.GridControl = Me.grdEventos
        Me.grdEventosView.HtmlImages = Me.svgImageCollection
        Me.grdEventosView.Name = "grdEventosView"
        Me.grdEventosView.OptionsFind.FindDelay = 100
        Me.grdEventosView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(93, 0, 0, 16)
        Me.grdEventosView.OptionsTiles.HighlightFocusedTileStyle = CType(4, DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle)
        Me.grdEventosView.OptionsTiles.IndentBetweenGroups = 22
        Me.grdEventosView.OptionsTiles.IndentBetweenItems = 10
        Me.grdEventosView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(5)
        Me.grdEventosView.OptionsTiles.ItemSize = New System.Drawing.Size(450, 179)
        Me.grdEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdEventosView.OptionsTiles.Padding = New System.Windows.Forms.Padding(8)
        Me.grdEventosView.OptionsTiles.RowCount = 0
        TableColumnDefinition1.Length.Value = 16.666666510068091R
        Me.grdEventosView.TileColumns.Add(TableColumnDefinition1)
        Me.grdEventosView.TileHtmlTemplate.Styles = resources.GetString("grdEventosView.TileHtmlTemplate.Styles")
        Me.grdEventosView.TileHtmlTemplate.Template = resources.GetString("grdEventosView.TileHtmlTemplate.Template")
        TableRowDefinition1.Length.Value = 31.0R
        TableRowDefinition2.Length.Value = 26.0R
        TableRowDefinition3.Length.Value = 16.0R
        TableRowDefinition4.Length.Value = 21.0R
        TableRowDefinition5.Length.Value = 11.0R
        Me.grdEventosView.TileRows.Add(TableRowDefinition1)
        Me.grdEventosView.TileRows.Add(TableRowDefinition2)
        Me.grdEventosView.TileRows.Add(TableRowDefinition3)
        Me.grdEventosView.TileRows.Add(TableRowDefinition4)
        Me.grdEventosView.TileRows.Add(TableRowDefinition5)
        TileViewItemElement1.Appearance.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        TileViewItemElement1.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 18.0!)
        TileViewItemElement1.Appearance.Normal.ForeColor = System.Drawing.Color.White
        TileViewItemElement1.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement1.Appearance.Normal.Options.UseFont = True
        TileViewItemElement1.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement1.Appearance.Normal.Options.UseTextOptions = True
        TileViewItemElement1.Appearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        TileViewItemElement1.Column = Me.colstrNombreCliente
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        TileViewItemElement5.Column = Me.colstrObserva
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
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
        'tvstrNomCliente
        '
        Me.tvstrNomCliente.Caption = "Cliente"
        Me.tvstrNomCliente.FieldName = "strNomCliente"
        Me.tvstrNomCliente.Name = "tvstrNomCliente"
        Me.tvstrNomCliente.Visible = True
        Me.tvstrNomCliente.VisibleIndex = 12
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("Conversaciones", CType(resources.GetObject("svgImageCollection.Conversaciones"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Adjuntos", CType(resources.GetObject("svgImageCollection.Adjuntos"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImageCollection.Add("Evento", CType(resources.GetObject("svgImageCollection.Evento"), DevExpress.Utils.Svg.SvgImage))
        '
        'dtAFecha
        '
        Me.dtAFecha.EditValue = ""
        Me.dtAFecha.EnterMoveNextControl = True
        Me.dtAFecha.Location = New System.Drawing.Point(290, 44)
        Me.dtAFecha.Name = "dtAFecha"
        Me.dtAFecha.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtAFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtAFecha.Properties.Appearance.Options.UseFont = True
        Me.dtAFecha.Properties.AutoHeight = False
        Me.dtAFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtAFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtAFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtAFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtAFecha.Properties.EditFormat.FormatString = ""
        Me.dtAFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtAFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtAFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtAFecha.Properties.UseReadOnlyAppearance = False
        Me.dtAFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtAFecha.TabIndex = 1892
        Me.dtAFecha.Tag = "fecFechaEntrega"
        Me.dtAFecha.ToolTipTitle = "Fecha Fin"
        '
        'dtDevolucionNE
        '
        Me.dtDevolucionNE.EditValue = ""
        Me.dtDevolucionNE.EnterMoveNextControl = True
        Me.dtDevolucionNE.Location = New System.Drawing.Point(367, 55)
        Me.dtDevolucionNE.Name = "dtDevolucionNE"
        Me.dtDevolucionNE.Properties.AdvancedModeOptions.Label = "Devolución:"
        Me.dtDevolucionNE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDevolucionNE.Properties.Appearance.Options.UseFont = True
        Me.dtDevolucionNE.Properties.AutoHeight = False
        Me.dtDevolucionNE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtDevolucionNE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDevolucionNE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDevolucionNE.Properties.DisplayFormat.FormatString = ""
        Me.dtDevolucionNE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDevolucionNE.Properties.EditFormat.FormatString = ""
        Me.dtDevolucionNE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtDevolucionNE.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtDevolucionNE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtDevolucionNE.Properties.UseReadOnlyAppearance = False
        Me.dtDevolucionNE.Size = New System.Drawing.Size(100, 36)
        Me.dtDevolucionNE.TabIndex = 1717
        Me.dtDevolucionNE.Tag = ""
        Me.dtDevolucionNE.ToolTipTitle = "Fecha de Devolución"
        '
        'dtRecogidaNE
        '
        Me.dtRecogidaNE.EditValue = ""
        Me.dtRecogidaNE.EnterMoveNextControl = True
        Me.dtRecogidaNE.Location = New System.Drawing.Point(278, 55)
        Me.dtRecogidaNE.Name = "dtRecogidaNE"
        Me.dtRecogidaNE.Properties.AdvancedModeOptions.Label = "Recogida:"
        Me.dtRecogidaNE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtRecogidaNE.Properties.Appearance.Options.UseFont = True
        Me.dtRecogidaNE.Properties.AutoHeight = False
        Me.dtRecogidaNE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtRecogidaNE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtRecogidaNE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtRecogidaNE.Properties.DisplayFormat.FormatString = ""
        Me.dtRecogidaNE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtRecogidaNE.Properties.EditFormat.FormatString = ""
        Me.dtRecogidaNE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtRecogidaNE.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtRecogidaNE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtRecogidaNE.Properties.UseReadOnlyAppearance = False
        Me.dtRecogidaNE.Size = New System.Drawing.Size(88, 36)
        Me.dtRecogidaNE.TabIndex = 1714
        Me.dtRecogidaNE.Tag = ""
        Me.dtRecogidaNE.ToolTipTitle = "Fecha de Recogida"
        '
        'cmdActuCli
        '
        Me.cmdActuCli.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuCli.Location = New System.Drawing.Point(78, 18)
        Me.cmdActuCli.Name = "cmdActuCli"
        Me.cmdActuCli.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuCli.Size = New System.Drawing.Size(26, 36)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Recargar Clientes"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdActuCli.SuperTip = SuperToolTip1
        Me.cmdActuCli.TabIndex = 1712
        '
        'cmdCliPro
        '
        Me.cmdCliPro.ImageOptions.SvgImage = CType(resources.GetObject("cmdCliPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCliPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCliPro.Location = New System.Drawing.Point(46, 18)
        Me.cmdCliPro.Name = "cmdCliPro"
        Me.cmdCliPro.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCliPro.Size = New System.Drawing.Size(26, 36)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Alta Clientes"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdCliPro.SuperTip = SuperToolTip2
        Me.cmdCliPro.TabIndex = 1711
        '
        'cmdCrear
        '
        Me.cmdCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrear.Appearance.Options.UseFont = True
        Me.cmdCrear.Appearance.Options.UseTextOptions = True
        Me.cmdCrear.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdCrear.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrear.Location = New System.Drawing.Point(110, 620)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCrear.Size = New System.Drawing.Size(528, 81)
        Me.cmdCrear.TabIndex = 1656
        Me.cmdCrear.Text = "CREAR EVENTO + PRESUPUESTO + PEDIDO"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(110, 92)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(528, 36)
        Me.slueGrupos.TabIndex = 1653
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(110, 129)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre del Evento:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Size = New System.Drawing.Size(528, 36)
        Me.txtNombre.TabIndex = 1648
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(110, 166)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(528, 36)
        Me.slueEvento.TabIndex = 1644
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(110, 504)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Usuario:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(528, 36)
        Me.slueUsuario.TabIndex = 1646
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'dtFinNE
        '
        Me.dtFinNE.EditValue = ""
        Me.dtFinNE.EnterMoveNextControl = True
        Me.dtFinNE.Location = New System.Drawing.Point(194, 55)
        Me.dtFinNE.Name = "dtFinNE"
        Me.dtFinNE.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFinNE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFinNE.Properties.Appearance.Options.UseFont = True
        Me.dtFinNE.Properties.AutoHeight = False
        Me.dtFinNE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFinNE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinNE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFinNE.Properties.DisplayFormat.FormatString = ""
        Me.dtFinNE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFinNE.Properties.EditFormat.FormatString = ""
        Me.dtFinNE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFinNE.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFinNE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFinNE.Properties.UseReadOnlyAppearance = False
        Me.dtFinNE.Size = New System.Drawing.Size(83, 36)
        Me.dtFinNE.TabIndex = 1642
        Me.dtFinNE.Tag = "fecFechaEntrega"
        Me.dtFinNE.ToolTipTitle = "Fecha Fin"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = " "
        Me.slueNombre.Location = New System.Drawing.Point(110, 18)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueNombre.Size = New System.Drawing.Size(528, 36)
        Me.slueNombre.TabIndex = 1641
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'dtInicioNE
        '
        Me.dtInicioNE.EditValue = ""
        Me.dtInicioNE.EnterMoveNextControl = True
        Me.dtInicioNE.Location = New System.Drawing.Point(110, 55)
        Me.dtInicioNE.Name = "dtInicioNE"
        Me.dtInicioNE.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtInicioNE.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtInicioNE.Properties.Appearance.Options.UseFont = True
        Me.dtInicioNE.Properties.AutoHeight = False
        Me.dtInicioNE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtInicioNE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicioNE.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicioNE.Properties.DisplayFormat.FormatString = ""
        Me.dtInicioNE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicioNE.Properties.EditFormat.FormatString = ""
        Me.dtInicioNE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicioNE.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicioNE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicioNE.Properties.UseReadOnlyAppearance = False
        Me.dtInicioNE.Size = New System.Drawing.Size(83, 36)
        Me.dtInicioNE.TabIndex = 1638
        Me.dtInicioNE.Tag = "fecFechaSolicitud"
        Me.dtInicioNE.ToolTipTitle = "Fecha de Inicio"
        '
        'NavigationFrameMAIN
        '
        Me.NavigationFrameMAIN.AccessibleName = "NOCAMBIAR"
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPageSalidas)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPageNuevo)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrameMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrameMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrameMAIN.Location = New System.Drawing.Point(15, 103)
        Me.NavigationFrameMAIN.Name = "NavigationFrameMAIN"
        Me.NavigationFrameMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPageSalidas, Me.NavigationPageNuevo, Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrameMAIN.SelectedPage = Me.NavigationPageSalidas
        Me.NavigationFrameMAIN.Size = New System.Drawing.Size(1864, 796)
        Me.NavigationFrameMAIN.TabIndex = 1597
        Me.NavigationFrameMAIN.Text = "NavigationFrame2"
        Me.NavigationFrameMAIN.TransitionAnimationProperties.FrameCount = 5
        Me.NavigationFrameMAIN.TransitionAnimationProperties.FrameInterval = 10
        '
        'NavigationPageSalidas
        '
        Me.NavigationPageSalidas.Caption = "NavigationPageSalidas"
        Me.NavigationPageSalidas.Controls.Add(Me.grdEventos)
        Me.NavigationPageSalidas.Name = "NavigationPageSalidas"
        Me.NavigationPageSalidas.Size = New System.Drawing.Size(1864, 796)
        '
        'NavigationPageNuevo
        '
        Me.NavigationPageNuevo.Caption = "NavigationPageNuevo"
        Me.NavigationPageNuevo.Controls.Add(Me.HtmlContentControl3)
        Me.NavigationPageNuevo.Controls.Add(Me.txtTelRetira)
        Me.NavigationPageNuevo.Controls.Add(Me.txtDniRetira)
        Me.NavigationPageNuevo.Controls.Add(Me.txtRetiradoPor)
        Me.NavigationPageNuevo.Controls.Add(Me.dtDevolucionNE)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdCliPro)
        Me.NavigationPageNuevo.Controls.Add(Me.dtRecogidaNE)
        Me.NavigationPageNuevo.Controls.Add(Me.dtInicioNE)
        Me.NavigationPageNuevo.Controls.Add(Me.txtNombre)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdActuCli)
        Me.NavigationPageNuevo.Controls.Add(Me.slueGrupos)
        Me.NavigationPageNuevo.Controls.Add(Me.slueNombre)
        Me.NavigationPageNuevo.Controls.Add(Me.dtFinNE)
        Me.NavigationPageNuevo.Controls.Add(Me.slueUsuario)
        Me.NavigationPageNuevo.Controls.Add(Me.slueEvento)
        Me.NavigationPageNuevo.Controls.Add(Me.cmdCrear)
        Me.NavigationPageNuevo.Name = "NavigationPageNuevo"
        Me.NavigationPageNuevo.Size = New System.Drawing.Size(1864, 796)
        '
        'HtmlContentControl3
        '
        Me.HtmlContentControl3.Controls.Add(Me.PanelLocaliza)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(165, 234)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(407, 237)
        Me.HtmlContentControl3.TabIndex = 2493
        '
        'PanelLocaliza
        '
        Me.PanelLocaliza.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelLocaliza.Controls.Add(Me.txtLugar)
        Me.PanelLocaliza.Controls.Add(Me.slueEspacio)
        Me.PanelLocaliza.Controls.Add(Me.picFoto)
        Me.PanelLocaliza.Location = New System.Drawing.Point(11, 30)
        Me.PanelLocaliza.Name = "PanelLocaliza"
        Me.PanelLocaliza.Size = New System.Drawing.Size(385, 195)
        Me.PanelLocaliza.TabIndex = 2471
        '
        'txtLugar
        '
        Me.txtLugar.EditValue = ""
        Me.txtLugar.Location = New System.Drawing.Point(0, 0)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.Label = "Dirección / Espacio:"
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtLugar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLugar.Properties.Appearance.Options.UseFont = True
        Me.txtLugar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLugar.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Size = New System.Drawing.Size(309, 69)
        Me.txtLugar.TabIndex = 2469
        Me.txtLugar.Tag = "memAnotaciones"
        Me.txtLugar.ToolTipTitle = "Observaciones Internas"
        '
        'slueEspacio
        '
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(0, 0)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEspacio.Properties.Appearance.Options.UseFont = True
        Me.slueEspacio.Properties.AutoHeight = False
        Me.slueEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEspacio.Size = New System.Drawing.Size(385, 69)
        Me.slueEspacio.TabIndex = 10
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(0, 70)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.ShowMenu = False
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picFoto.Size = New System.Drawing.Size(385, 125)
        Me.picFoto.TabIndex = 1444
        Me.picFoto.Tag = "imgFoto"
        '
        'txtTelRetira
        '
        Me.txtTelRetira.Location = New System.Drawing.Point(360, 578)
        Me.txtTelRetira.Name = "txtTelRetira"
        Me.txtTelRetira.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTelRetira.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelRetira.Properties.Appearance.Options.UseFont = True
        Me.txtTelRetira.Properties.AutoHeight = False
        Me.txtTelRetira.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelRetira.Size = New System.Drawing.Size(278, 36)
        Me.txtTelRetira.TabIndex = 1726
        '
        'txtDniRetira
        '
        Me.txtDniRetira.EditValue = ""
        Me.txtDniRetira.Location = New System.Drawing.Point(110, 578)
        Me.txtDniRetira.Name = "txtDniRetira"
        Me.txtDniRetira.Properties.AdvancedModeOptions.Label = "D.N.I.:"
        Me.txtDniRetira.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDniRetira.Properties.Appearance.Options.UseFont = True
        Me.txtDniRetira.Properties.AutoHeight = False
        Me.txtDniRetira.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDniRetira.Size = New System.Drawing.Size(249, 36)
        Me.txtDniRetira.TabIndex = 1724
        '
        'txtRetiradoPor
        '
        Me.txtRetiradoPor.Location = New System.Drawing.Point(110, 541)
        Me.txtRetiradoPor.Name = "txtRetiradoPor"
        Me.txtRetiradoPor.Properties.AdvancedModeOptions.Label = "Nombre del que Retira el Material:"
        Me.txtRetiradoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRetiradoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRetiradoPor.Properties.AutoHeight = False
        Me.txtRetiradoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRetiradoPor.Size = New System.Drawing.Size(528, 36)
        Me.txtRetiradoPor.TabIndex = 1723
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlEnviarMaterialAlquilado1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1864, 796)
        '
        'CtlEnviarMaterialAlquilado1
        '
        Me.CtlEnviarMaterialAlquilado1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlEnviarMaterialAlquilado1.Location = New System.Drawing.Point(0, 0)
        Me.CtlEnviarMaterialAlquilado1.Name = "CtlEnviarMaterialAlquilado1"
        Me.CtlEnviarMaterialAlquilado1.Size = New System.Drawing.Size(1864, 796)
        Me.CtlEnviarMaterialAlquilado1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.PanelDetalles)
        Me.NavigationPage2.Controls.Add(Me.grdGrupos)
        Me.NavigationPage2.Controls.Add(Me.PanelBuscar)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1864, 796)
        '
        'PanelDetalles
        '
        Me.PanelDetalles.Controls.Add(Me.GridDetalles)
        Me.PanelDetalles.Controls.Add(Me.PanelControl4)
        Me.PanelDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDetalles.Location = New System.Drawing.Point(0, 450)
        Me.PanelDetalles.Name = "PanelDetalles"
        Me.PanelDetalles.Size = New System.Drawing.Size(1864, 346)
        Me.PanelDetalles.TabIndex = 1723
        Me.PanelDetalles.Visible = False
        '
        'GridDetalles
        '
        Me.GridDetalles.AllowDrop = True
        Me.GridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridDetalles.Location = New System.Drawing.Point(2, 42)
        Me.GridDetalles.MainView = Me.GridDetallesView
        Me.GridDetalles.Name = "GridDetalles"
        Me.GridDetalles.Size = New System.Drawing.Size(1860, 302)
        Me.GridDetalles.TabIndex = 1720
        Me.GridDetalles.UseEmbeddedNavigator = True
        Me.GridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDetallesView})
        '
        'GridDetallesView
        '
        Me.GridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridDetallesBand})
        Me.GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridDetallesView.GridControl = Me.GridDetalles
        Me.GridDetallesView.Name = "GridDetallesView"
        Me.GridDetallesView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridDetallesView.OptionsFind.FindDelay = 100
        Me.GridDetallesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridDetallesView.OptionsFind.SearchInPreview = True
        Me.GridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridDetallesBand
        '
        Me.GridDetallesBand.Caption = "GridBand1"
        Me.GridDetallesBand.Name = "GridDetallesBand"
        Me.GridDetallesBand.VisibleIndex = 0
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.ctlBuscar2)
        Me.PanelControl4.Controls.Add(Me.cmdAnularDetalles)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1860, 40)
        Me.PanelControl4.TabIndex = 2244
        '
        'ctlBuscar2
        '
        Me.ctlBuscar2.Client = Me.GridDetalles
        Me.ctlBuscar2.Location = New System.Drawing.Point(0, 15)
        Me.ctlBuscar2.Name = "ctlBuscar2"
        Me.ctlBuscar2.Properties.AutoHeight = False
        Me.ctlBuscar2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Activar Filtros"
        ToolTipItem3.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Exportar a Excel"
        ToolTipItem4.Text = "Exporta la Rejilla a Excel"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.ImageUri.Uri = "Save"
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Guardar Rejilla"
        ToolTipItem5.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem6.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origin" &
    "al"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.Text = "Agrupar Celdas"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Combina las Celdas de igual Valor"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip7.Items.Add(ToolTipItem7)
        EditorButtonImageOptions7.SvgImage = CType(resources.GetObject("EditorButtonImageOptions7.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions7.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.Text = "Quitar Filtros"
        ToolTipItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem8.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ctlBuscar2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, SuperToolTip8, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.ctlBuscar2.Properties.Client = Me.GridDetalles
        Me.ctlBuscar2.Properties.FindDelay = 100
        Me.ctlBuscar2.Properties.NullValuePrompt = "Buscar..."
        Me.ctlBuscar2.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.ctlBuscar2.Properties.ShowSearchButton = False
        Me.ctlBuscar2.Size = New System.Drawing.Size(182, 24)
        Me.ctlBuscar2.TabIndex = 2488
        '
        'cmdAnularDetalles
        '
        Me.cmdAnularDetalles.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnularDetalles.Appearance.Options.UseFont = True
        Me.cmdAnularDetalles.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularDetalles.Location = New System.Drawing.Point(263, 2)
        Me.cmdAnularDetalles.Name = "cmdAnularDetalles"
        Me.cmdAnularDetalles.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAnularDetalles.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAnularDetalles.Size = New System.Drawing.Size(73, 36)
        Me.cmdAnularDetalles.TabIndex = 1744
        Me.cmdAnularDetalles.Text = "Anular"
        '
        'grdGrupos
        '
        Me.grdGrupos.AllowDrop = True
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdGrupos.Location = New System.Drawing.Point(0, 40)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(1864, 410)
        Me.grdGrupos.TabIndex = 1721
        Me.grdGrupos.UseEmbeddedNavigator = True
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGruposView})
        Me.grdGrupos.Visible = False
        '
        'grdGruposView
        '
        Me.grdGruposView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGruposBand})
        Me.grdGruposView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.Name = "grdGruposView"
        Me.grdGruposView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdGruposView.OptionsFind.FindDelay = 100
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        '
        'grdGruposBand
        '
        Me.grdGruposBand.Name = "grdGruposBand"
        Me.grdGruposBand.VisibleIndex = 0
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Controls.Add(Me.slueEtapaH)
        Me.PanelBuscar.Controls.Add(Me.dtFechaFin)
        Me.PanelBuscar.Controls.Add(Me.dtFecha)
        Me.PanelBuscar.Controls.Add(Me.btnFiltrar)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1864, 40)
        Me.PanelBuscar.TabIndex = 1722
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdGrupos
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions8.SvgImage = CType(resources.GetObject("EditorButtonImageOptions8.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions8.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage6"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem9.Text = "Activar Filtros"
        ToolTipItem9.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip9.Items.Add(ToolTipItem9)
        EditorButtonImageOptions9.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions9.SvgImage = CType(resources.GetObject("EditorButtonImageOptions9.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions9.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem10.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem10.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage7"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem10.Text = "Exportar a Excel"
        ToolTipItem10.Text = "Exporta la Rejilla a Excel"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip10.Items.Add(ToolTipItem10)
        EditorButtonImageOptions10.ImageUri.Uri = "Save"
        EditorButtonImageOptions10.SvgImage = CType(resources.GetObject("EditorButtonImageOptions10.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions10.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem11.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem11.Text = "Guardar Rejilla"
        ToolTipItem11.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip11.Items.Add(ToolTipItem11)
        EditorButtonImageOptions11.SvgImage = CType(resources.GetObject("EditorButtonImageOptions11.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions11.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem12.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage9"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem12.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem12.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origin" &
    "al"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip12.Items.Add(ToolTipItem12)
        EditorButtonImageOptions12.SvgImage = CType(resources.GetObject("EditorButtonImageOptions12.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions12.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.Text = "Agrupar Celdas"
        ToolTipItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage10"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem13.Text = "Combina las Celdas de igual Valor"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip13.Items.Add(ToolTipItem13)
        EditorButtonImageOptions13.SvgImage = CType(resources.GetObject("EditorButtonImageOptions13.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions13.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.Text = "Quitar Filtros"
        ToolTipItem14.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage11"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem14.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, SuperToolTip9, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, SuperToolTip10, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, SuperToolTip11, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, SuperToolTip12, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdGrupos
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = CType(2, DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode)
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2487
        '
        'slueEtapaH
        '
        Me.slueEtapaH.EditValue = " "
        Me.slueEtapaH.Location = New System.Drawing.Point(505, 3)
        Me.slueEtapaH.Name = "slueEtapaH"
        Me.slueEtapaH.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueEtapaH.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaH.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueEtapaH.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaH.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaH.Properties.AutoHeight = False
        Me.slueEtapaH.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapaH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaH.Properties.NullText = ""
        Me.slueEtapaH.Properties.PopupView = Me.slueEtapaHView
        Me.slueEtapaH.Properties.ShowClearButton = False
        Me.slueEtapaH.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapaH.Size = New System.Drawing.Size(355, 36)
        Me.slueEtapaH.TabIndex = 2249
        '
        'slueEtapaHView
        '
        Me.slueEtapaHView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaHView.Name = "slueEtapaHView"
        Me.slueEtapaHView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaHView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(422, 3)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaFin.TabIndex = 2248
        Me.dtFechaFin.Tag = ""
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(339, 3)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 36)
        Me.dtFecha.TabIndex = 2247
        Me.dtFecha.Tag = ""
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Appearance.Options.UseFont = True
        Me.btnFiltrar.ImageOptions.SvgImage = CType(resources.GetObject("btnFiltrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFiltrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFiltrar.Location = New System.Drawing.Point(861, 3)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnFiltrar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnFiltrar.Size = New System.Drawing.Size(94, 36)
        Me.btnFiltrar.TabIndex = 2246
        Me.btnFiltrar.Text = "Actualizar"
        '
        'TileItem1
        '
        Me.TileItem1.AppearanceItem.Normal.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.TileItem1.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem1.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem1.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement1.Text = "SALIDAS MATERIAL POR EVENTO"
        Me.TileItem1.Elements.Add(TileItemElement1)
        Me.TileItem1.Id = 19
        Me.TileItem1.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem1.Name = "TileItem1"
        '
        'TileItem2
        '
        Me.TileItem2.AppearanceItem.Normal.BackColor = System.Drawing.Color.Red
        Me.TileItem2.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem2.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem2.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement2.Text = "DEVOLUCIÓN DE MATERIAL"
        Me.TileItem2.Elements.Add(TileItemElement2)
        Me.TileItem2.Id = 20
        Me.TileItem2.ItemSize = DevExpress.XtraEditors.TileItemSize.Large
        Me.TileItem2.Name = "TileItem2"
        Me.TileItem2.Visible = False
        '
        'TileGroup10
        '
        Me.TileGroup10.Items.Add(Me.TileItem2)
        Me.TileGroup10.Name = "TileGroup10"
        '
        'TileItem3
        '
        Me.TileItem3.AppearanceItem.Normal.BackColor = System.Drawing.Color.Olive
        Me.TileItem3.AppearanceItem.Normal.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.TileItem3.AppearanceItem.Normal.Options.UseBackColor = True
        Me.TileItem3.AppearanceItem.Normal.Options.UseFont = True
        TileItemElement3.Text = "HISTÓRICO PEDIDOS"
        Me.TileItem3.Elements.Add(TileItemElement3)
        Me.TileItem3.Id = 21
        Me.TileItem3.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.TileItem3.Name = "TileItem3"
        '
        'hccOrdenCargaLeidaTotal
        '
        Me.hccOrdenCargaLeidaTotal.Controls.Add(Me.lbl5)
        Me.hccOrdenCargaLeidaTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaTotal.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaTotal.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaTotal.Location = New System.Drawing.Point(647, 3)
        Me.hccOrdenCargaLeidaTotal.Name = "hccOrdenCargaLeidaTotal"
        Me.hccOrdenCargaLeidaTotal.Size = New System.Drawing.Size(155, 75)
        Me.hccOrdenCargaLeidaTotal.TabIndex = 2304
        Me.hccOrdenCargaLeidaTotal.TabStop = False
        '
        'lbl5
        '
        Me.lbl5.AccessibleName = "TRANSPARENTE"
        Me.lbl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Appearance.Options.UseFont = True
        Me.lbl5.Appearance.Options.UseTextOptions = True
        Me.lbl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl5.Location = New System.Drawing.Point(78, 40)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(0, 25)
        Me.lbl5.TabIndex = 2299
        '
        'hccOrdenCargaLeidaParcial
        '
        Me.hccOrdenCargaLeidaParcial.Controls.Add(Me.lbl4)
        Me.hccOrdenCargaLeidaParcial.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Styles")
        Me.hccOrdenCargaLeidaParcial.HtmlTemplate.Template = resources.GetString("hccOrdenCargaLeidaParcial.HtmlTemplate.Template")
        Me.hccOrdenCargaLeidaParcial.Location = New System.Drawing.Point(486, 3)
        Me.hccOrdenCargaLeidaParcial.Name = "hccOrdenCargaLeidaParcial"
        Me.hccOrdenCargaLeidaParcial.Size = New System.Drawing.Size(155, 75)
        Me.hccOrdenCargaLeidaParcial.TabIndex = 2305
        Me.hccOrdenCargaLeidaParcial.TabStop = False
        '
        'lbl4
        '
        Me.lbl4.AccessibleName = "TRANSPARENTE"
        Me.lbl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Appearance.Options.UseFont = True
        Me.lbl4.Appearance.Options.UseTextOptions = True
        Me.lbl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl4.Location = New System.Drawing.Point(77, 40)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(0, 25)
        Me.lbl4.TabIndex = 2300
        '
        'hccOrdenCargaSinLeer
        '
        Me.hccOrdenCargaSinLeer.Controls.Add(Me.lbl3)
        Me.hccOrdenCargaSinLeer.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Styles = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Styles")
        Me.hccOrdenCargaSinLeer.HtmlTemplate.Template = resources.GetString("hccOrdenCargaSinLeer.HtmlTemplate.Template")
        Me.hccOrdenCargaSinLeer.Location = New System.Drawing.Point(325, 3)
        Me.hccOrdenCargaSinLeer.Name = "hccOrdenCargaSinLeer"
        Me.hccOrdenCargaSinLeer.Size = New System.Drawing.Size(155, 75)
        Me.hccOrdenCargaSinLeer.TabIndex = 2306
        Me.hccOrdenCargaSinLeer.TabStop = False
        '
        'lbl3
        '
        Me.lbl3.AccessibleName = "TRANSPARENTE"
        Me.lbl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Appearance.Options.UseFont = True
        Me.lbl3.Appearance.Options.UseTextOptions = True
        Me.lbl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl3.Location = New System.Drawing.Point(78, 40)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(0, 25)
        Me.lbl3.TabIndex = 2298
        '
        'hccPresupuestos
        '
        Me.hccPresupuestos.Controls.Add(Me.cmdMasivos)
        Me.hccPresupuestos.Controls.Add(Me.lbl2)
        Me.hccPresupuestos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccPresupuestos.HtmlTemplate.Styles = resources.GetString("hccPresupuestos.HtmlTemplate.Styles")
        Me.hccPresupuestos.HtmlTemplate.Template = resources.GetString("hccPresupuestos.HtmlTemplate.Template")
        Me.hccPresupuestos.Location = New System.Drawing.Point(164, 3)
        Me.hccPresupuestos.Name = "hccPresupuestos"
        Me.hccPresupuestos.Size = New System.Drawing.Size(155, 75)
        Me.hccPresupuestos.TabIndex = 2302
        '
        'cmdMasivos
        '
        Me.cmdMasivos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMasivos.Appearance.Options.UseFont = True
        Me.cmdMasivos.ImageOptions.SvgImage = CType(resources.GetObject("cmdMasivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMasivos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMasivos.Location = New System.Drawing.Point(119, 5)
        Me.cmdMasivos.Name = "cmdMasivos"
        Me.cmdMasivos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMasivos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMasivos.Size = New System.Drawing.Size(21, 24)
        Me.cmdMasivos.TabIndex = 1895
        Me.cmdMasivos.ToolTip = "Devolución Masiva"
        '
        'lbl2
        '
        Me.lbl2.AccessibleName = "TRANSPARENTE"
        Me.lbl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.Appearance.Options.UseFont = True
        Me.lbl2.Appearance.Options.UseTextOptions = True
        Me.lbl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl2.Location = New System.Drawing.Point(78, 40)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(0, 25)
        Me.lbl2.TabIndex = 1695
        '
        'hccAvisos
        '
        Me.hccAvisos.Controls.Add(Me.lbl1)
        Me.hccAvisos.Cursor = System.Windows.Forms.Cursors.Default
        Me.hccAvisos.HtmlTemplate.Styles = resources.GetString("hccAvisos.HtmlTemplate.Styles")
        Me.hccAvisos.HtmlTemplate.Template = resources.GetString("hccAvisos.HtmlTemplate.Template")
        Me.hccAvisos.Location = New System.Drawing.Point(3, 3)
        Me.hccAvisos.Name = "hccAvisos"
        Me.hccAvisos.Size = New System.Drawing.Size(155, 75)
        Me.hccAvisos.TabIndex = 2303
        '
        'lbl1
        '
        Me.lbl1.AccessibleName = "TRANSPARENTE"
        Me.lbl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.Appearance.Options.UseFont = True
        Me.lbl1.Appearance.Options.UseTextOptions = True
        Me.lbl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl1.Location = New System.Drawing.Point(78, 40)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(0, 25)
        Me.lbl1.TabIndex = 1696
        '
        'PanelControl2
        '
        Me.PanelControl2.AccessibleName = ""
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl2.Controls.Add(Me.cmdAnularMat)
        Me.PanelControl2.Controls.Add(Me.btnNuevoEvento)
        Me.PanelControl2.Controls.Add(Me.hccAvisos)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaLeidaTotal)
        Me.PanelControl2.Controls.Add(Me.hccPresupuestos)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaSinLeer)
        Me.PanelControl2.Controls.Add(Me.hccOrdenCargaLeidaParcial)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl2.Location = New System.Drawing.Point(581, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1261, 80)
        Me.PanelControl2.TabIndex = 1717
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.lbl6)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        Me.HtmlContentControl1.Location = New System.Drawing.Point(808, 3)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(155, 75)
        Me.HtmlContentControl1.TabIndex = 2310
        '
        'lbl6
        '
        Me.lbl6.AccessibleName = "TRANSPARENTE"
        Me.lbl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Appearance.Options.UseFont = True
        Me.lbl6.Appearance.Options.UseTextOptions = True
        Me.lbl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lbl6.Location = New System.Drawing.Point(78, 40)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(0, 25)
        Me.lbl6.TabIndex = 1695
        '
        'cmdAnularMat
        '
        Me.cmdAnularMat.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnularMat.Appearance.Options.UseFont = True
        Me.cmdAnularMat.Appearance.Options.UseTextOptions = True
        Me.cmdAnularMat.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdAnularMat.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAnularMat.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularMat.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularMat.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnularMat.Location = New System.Drawing.Point(1101, 22)
        Me.cmdAnularMat.Name = "cmdAnularMat"
        Me.cmdAnularMat.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAnularMat.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAnularMat.Size = New System.Drawing.Size(131, 36)
        Me.cmdAnularMat.TabIndex = 1896
        Me.cmdAnularMat.Text = "Anular Material"
        '
        'btnNuevoEvento
        '
        Me.btnNuevoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevoEvento.Appearance.Options.UseFont = True
        Me.btnNuevoEvento.Appearance.Options.UseTextOptions = True
        Me.btnNuevoEvento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNuevoEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnNuevoEvento.ImageOptions.SvgImage = CType(resources.GetObject("btnNuevoEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNuevoEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnNuevoEvento.Location = New System.Drawing.Point(964, 22)
        Me.btnNuevoEvento.Name = "btnNuevoEvento"
        Me.btnNuevoEvento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnNuevoEvento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.btnNuevoEvento.Size = New System.Drawing.Size(131, 36)
        Me.btnNuevoEvento.TabIndex = 2309
        Me.btnNuevoEvento.Text = "Nuevo Evento"
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1864, 103)
        Me.HtmlContentControl6.TabIndex = 2588
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.Panel)
        Me.PanelReferencia.Controls.Add(Me.PanelControl2)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1842, 80)
        Me.PanelReferencia.TabIndex = 2472
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1864, 103)
        Me.PanelControl1.TabIndex = 2589
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 899)
        Me.LabelControl5.TabIndex = 2592
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1879, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 899)
        Me.LabelControl6.TabIndex = 2593
        '
        'frmControlEventos
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1894, 899)
        Me.Controls.Add(Me.NavigationFrameMAIN)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl6)
        Me.Name = "frmControlEventos"
        Me.Text = "CONTROL EVENTOS"
        CType(Me.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDeFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtAFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDevolucionNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDevolucionNE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtRecogidaNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtRecogidaNE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFinNE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicioNE.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicioNE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrameMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrameMAIN.ResumeLayout(False)
        Me.NavigationPageSalidas.ResumeLayout(False)
        Me.NavigationPageNuevo.ResumeLayout(False)
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl3.ResumeLayout(False)
        CType(Me.PanelLocaliza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLocaliza.ResumeLayout(False)
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDniRetira.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRetiradoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDetalles.ResumeLayout(False)
        CType(Me.GridDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.ctlBuscar2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaHView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.hccOrdenCargaLeidaTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaTotal.ResumeLayout(False)
        Me.hccOrdenCargaLeidaTotal.PerformLayout()
        CType(Me.hccOrdenCargaLeidaParcial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaLeidaParcial.ResumeLayout(False)
        Me.hccOrdenCargaLeidaParcial.PerformLayout()
        CType(Me.hccOrdenCargaSinLeer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccOrdenCargaSinLeer.ResumeLayout(False)
        Me.hccOrdenCargaSinLeer.PerformLayout()
        CType(Me.hccPresupuestos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccPresupuestos.ResumeLayout(False)
        Me.hccPresupuestos.PerformLayout()
        CType(Me.hccAvisos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.hccAvisos.ResumeLayout(False)
        Me.hccAvisos.PerformLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        Me.HtmlContentControl1.PerformLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
