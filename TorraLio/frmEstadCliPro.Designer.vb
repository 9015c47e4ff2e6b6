<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEstadCliPro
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEstadCliPro))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAuxiliar = New DevExpress.XtraGrid.GridControl()
        Me.grdMovimientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMovimientosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdAlbaranesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAlbaranesBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdTicketsView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdTicketsBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdCliProView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdCliProBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdDetallesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.tnpCBarraForm = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbVentas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbCompras = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelBuscar = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlRentabilidad1 = New CtlRentabilidad()
        Me.ChartComVen = New DevExpress.XtraCharts.ChartControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.slueSerieExcl = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieExclView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.lblInfoDoc2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlbaranesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTicketsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCliProView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBuscar.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ChartComVen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.slueSerieExcl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieExclView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDocumentosView
        '
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdDocumentosView.GridControl = Me.grdAuxiliar
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "grdDocumentosBand"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'grdAuxiliar
        '
        Me.grdAuxiliar.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDocumentosView
        GridLevelNode2.LevelTemplate = Me.grdDetallesView
        GridLevelNode2.RelationName = "Detalles"
        GridLevelNode1.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        GridLevelNode1.RelationName = "Documentos"
        GridLevelNode3.LevelTemplate = Me.grdMovimientosView
        GridLevelNode3.RelationName = "Movimientos"
        GridLevelNode4.LevelTemplate = Me.grdAlbaranesView
        GridLevelNode4.RelationName = "Albaranes"
        GridLevelNode5.LevelTemplate = Me.grdTicketsView
        GridLevelNode5.RelationName = "Tickets"
        Me.grdAuxiliar.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode3, GridLevelNode4, GridLevelNode5})
        Me.grdAuxiliar.Location = New System.Drawing.Point(17, 259)
        Me.grdAuxiliar.MainView = Me.grdCliProView
        Me.grdAuxiliar.Name = "grdAuxiliar"
        Me.grdAuxiliar.Size = New System.Drawing.Size(1723, 416)
        Me.grdAuxiliar.TabIndex = 1613
        Me.grdAuxiliar.UseEmbeddedNavigator = True
        Me.grdAuxiliar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMovimientosView, Me.grdAlbaranesView, Me.grdTicketsView, Me.grdCliProView, Me.grdDetallesView, Me.grdDocumentosView})
        '
        'grdMovimientosView
        '
        Me.grdMovimientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMovimientosBand})
        Me.grdMovimientosView.GridControl = Me.grdAuxiliar
        Me.grdMovimientosView.Name = "grdMovimientosView"
        Me.grdMovimientosView.OptionsView.ShowGroupPanel = False
        '
        'grdMovimientosBand
        '
        Me.grdMovimientosBand.Caption = "GridBand3"
        Me.grdMovimientosBand.Name = "grdMovimientosBand"
        Me.grdMovimientosBand.VisibleIndex = 0
        '
        'grdAlbaranesView
        '
        Me.grdAlbaranesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlbaranesBand})
        Me.grdAlbaranesView.GridControl = Me.grdAuxiliar
        Me.grdAlbaranesView.Name = "grdAlbaranesView"
        Me.grdAlbaranesView.OptionsView.ShowGroupPanel = False
        '
        'grdAlbaranesBand
        '
        Me.grdAlbaranesBand.Caption = "GridBand3"
        Me.grdAlbaranesBand.Name = "grdAlbaranesBand"
        Me.grdAlbaranesBand.VisibleIndex = 0
        '
        'grdTicketsView
        '
        Me.grdTicketsView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdTicketsBand})
        Me.grdTicketsView.GridControl = Me.grdAuxiliar
        Me.grdTicketsView.Name = "grdTicketsView"
        Me.grdTicketsView.OptionsView.ShowGroupPanel = False
        '
        'grdTicketsBand
        '
        Me.grdTicketsBand.Caption = "GridBand3"
        Me.grdTicketsBand.Name = "grdTicketsBand"
        Me.grdTicketsBand.VisibleIndex = 0
        '
        'grdCliProView
        '
        Me.grdCliProView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCliProBand})
        Me.grdCliProView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdCliProView.GridControl = Me.grdAuxiliar
        Me.grdCliProView.Name = "grdCliProView"
        Me.grdCliProView.OptionsFind.FindDelay = 100
        Me.grdCliProView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdCliProView.OptionsView.ShowGroupPanel = False
        '
        'grdCliProBand
        '
        Me.grdCliProBand.Name = "grdCliProBand"
        Me.grdCliProBand.VisibleIndex = 0
        Me.grdCliProBand.Width = 75
        '
        'grdDetallesView
        '
        Me.grdDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdDetallesView.GridControl = Me.grdAuxiliar
        Me.grdDetallesView.Name = "grdDetallesView"
        Me.grdDetallesView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Caption = "grdDetallesBand"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'tnpCBarraForm
        '
        Me.tnpCBarraForm.Buttons.Add(Me.nbVentas)
        Me.tnpCBarraForm.Buttons.Add(Me.nbCompras)
        Me.tnpCBarraForm.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpCBarraForm.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpCBarraForm.Location = New System.Drawing.Point(186, 2)
        Me.tnpCBarraForm.Name = "tnpCBarraForm"
        Me.tnpCBarraForm.Size = New System.Drawing.Size(201, 36)
        Me.tnpCBarraForm.TabIndex = 1612
        '
        'nbVentas
        '
        Me.nbVentas.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbVentas.Caption = "Ventas"
        Me.nbVentas.Name = "nbVentas"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Página WEB"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Conecta con la Página WEB" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Cliente"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.nbVentas.SuperTip = SuperToolTip1
        '
        'nbCompras
        '
        Me.nbCompras.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCompras.Caption = "Compras"
        Me.nbCompras.Name = "nbCompras"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdAuxiliar)
        Me.PanelControl1.Controls.Add(Me.PanelBuscar)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl19)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 90)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1757, 692)
        Me.PanelControl1.TabIndex = 1615
        Me.PanelControl1.Visible = False
        '
        'PanelBuscar
        '
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.scBuscar)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(17, 219)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1723, 40)
        Me.PanelBuscar.TabIndex = 1719
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdAuxiliar
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Exportar a Excel"
        ToolTipItem3.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem6.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.Text = "Agrupar Celdas"
        ToolTipItem6.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.SvgImage = CType(Resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem8.Text = "Quitar Filtros"
        ToolTipItem7.ImageOptions.SvgImage = CType(Resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdAuxiliar
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Never
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(185, 24)
        Me.scBuscar.TabIndex = 2488
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.CtlRentabilidad1)
        Me.PanelControl2.Controls.Add(Me.ChartComVen)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(17, 2)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1723, 217)
        Me.PanelControl2.TabIndex = 1617
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(466, 2)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1255, 213)
        Me.CtlRentabilidad1.TabIndex = 1616
        '
        'ChartComVen
        '
        Me.ChartComVen.BorderOptions.Visibility = DevExpress.Utils.DefaultBoolean.True
        Me.ChartComVen.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChartComVen.Legend.MarkerMode = DevExpress.XtraCharts.LegendMarkerMode.CheckBoxAndMarker
        Me.ChartComVen.Legend.Name = "Default Legend"
        Me.ChartComVen.Legend.Visibility = DevExpress.Utils.DefaultBoolean.True
        Me.ChartComVen.Location = New System.Drawing.Point(2, 2)
        Me.ChartComVen.Name = "ChartComVen"
        Me.ChartComVen.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartComVen.Size = New System.Drawing.Size(464, 213)
        Me.ChartComVen.TabIndex = 1615
        ChartTitle1.Alignment = System.Drawing.StringAlignment.Near
        ChartTitle1.DXFont = New DevExpress.Drawing.DXFont("Tahoma", 8.25!, DevExpress.Drawing.DXFontStyle.Bold, DevExpress.Drawing.DXGraphicsUnit.Point, New DevExpress.Drawing.DXFontAdditionalProperty() {New DevExpress.Drawing.DXFontAdditionalProperty("GdiCharSet", CType(0, Byte))})
        ChartTitle1.Text = ""
        ChartTitle1.TitleID = 0
        ChartTitle1.Visibility = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartComVen.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(17, 675)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1723, 15)
        Me.LabelControl5.TabIndex = 1738
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl19.Appearance.Options.UseBackColor = True
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl19.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(15, 688)
        Me.LabelControl19.TabIndex = 1736
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl20.Appearance.Options.UseBackColor = True
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl20.Location = New System.Drawing.Point(1740, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(15, 688)
        Me.LabelControl20.TabIndex = 1737
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2022"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(22, 2)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 36)
        Me.txtAño.TabIndex = 0
        Me.txtAño.Tag = ""
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.slueSerieExcl)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1757, 40)
        Me.PanelControl5.TabIndex = 1720
        '
        'slueSerieExcl
        '
        Me.slueSerieExcl.EditValue = ""
        Me.slueSerieExcl.Location = New System.Drawing.Point(65, 2)
        Me.slueSerieExcl.Name = "slueSerieExcl"
        Me.slueSerieExcl.Properties.AccessibleName = "TEXTO"
        Me.slueSerieExcl.Properties.AdvancedModeOptions.Label = "Excluir Serie:"
        Me.slueSerieExcl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieExcl.Properties.Appearance.Options.UseFont = True
        Me.slueSerieExcl.Properties.AutoHeight = False
        Me.slueSerieExcl.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieExcl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueSerieExcl.Properties.NullText = ""
        Me.slueSerieExcl.Properties.PopupView = Me.slueSerieExclView
        Me.slueSerieExcl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.slueSerieExcl.Size = New System.Drawing.Size(103, 36)
        Me.slueSerieExcl.TabIndex = 1781
        Me.slueSerieExcl.Tag = "strSerie"
        Me.slueSerieExcl.ToolTipTitle = "Serie del Documento"
        '
        'slueSerieExclView
        '
        Me.slueSerieExclView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueSerieExclView.Name = "slueSerieExclView"
        Me.slueSerieExclView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieExclView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieExclView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Controls.Add(Me.LabelControl18)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1757, 50)
        Me.PanelControl6.TabIndex = 1733
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoDoc2.Location = New System.Drawing.Point(36, 7)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(474, 36)
        Me.lblInfoDoc2.TabIndex = 1793
        Me.lblInfoDoc2.Text = "ESTADISTICA DE VENTAS POR CLIENTES"
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(1757, 6)
        Me.LabelControl1.TabIndex = 1789
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 49)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(1757, 1)
        Me.LabelControl18.TabIndex = 1698
        Me.LabelControl18.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'frmEstadCliPro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1757, 782)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.PanelControl6)
        Me.Name = "frmEstadCliPro"
        Me.Text = "ESTADISTICA DE VENTAS POR CLIENTES"
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAuxiliar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlbaranesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTicketsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCliProView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetallesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelBuscar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBuscar.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ChartComVen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.slueSerieExcl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieExclView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tnpCBarraForm As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCompras As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVentas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents grdAuxiliar As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCliProView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdCliProBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlRentabilidad1 As CtlRentabilidad
    Friend WithEvents ChartComVen As DevExpress.XtraCharts.ChartControl
    Friend WithEvents grdMovimientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdMovimientosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdAlbaranesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAlbaranesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Friend WithEvents grdTicketsView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTicketsBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueSerieExcl As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieExclView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoDoc2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
