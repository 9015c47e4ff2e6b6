Partial Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSAT))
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
        Me.TabReparaciones = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdReparaciones = New DevExpress.XtraGrid.GridControl()
        Me.grdReparacionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.chkPedirMaterial = New DevExpress.XtraEditors.CheckEdit()
        Me.txtHRuso = New DevExpress.XtraEditors.TextEdit()
        Me.txtHRlampara = New DevExpress.XtraEditors.TextEdit()
        Me.chkEnviarSAT = New DevExpress.XtraEditors.CheckEdit()
        Me.dtFechaEnvSAT = New DevExpress.XtraEditors.DateEdit()
        Me.txtImporteRepa = New DevExpress.XtraEditors.TextEdit()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.TabImagenes = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabCarpetas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.grdCarpetas = New DevExpress.XtraGrid.GridControl()
        Me.grdCarpetasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdVincularCarpetas = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMto = New ctlBarraMtoGestion()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.memDiagnostico = New DevExpress.XtraEditors.MemoEdit()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.memTrabajo = New DevExpress.XtraEditors.MemoEdit()
        Me.lblEstado = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.txtCdPro = New DevExpress.XtraEditors.TextEdit()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.slueEan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEanView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumSerie = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.TabReparaciones.SuspendLayout()
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImagenes.SuspendLayout()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabCarpetas.SuspendLayout()
        CType(Me.grdCarpetas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCarpetasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabReparaciones
        '
        Me.TabReparaciones.Caption = "Histórico de Reparaciones"
        Me.TabReparaciones.Controls.Add(Me.grdReparaciones)
        Me.TabReparaciones.Controls.Add(Me.PanelControl8)
        Me.TabReparaciones.ImageOptions.SvgImage = CType(resources.GetObject("TabReparaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabReparaciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabReparaciones.Name = "TabReparaciones"
        Me.TabReparaciones.Size = New System.Drawing.Size(1899, 488)
        '
        'grdReparaciones
        '
        Me.grdReparaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReparaciones.Location = New System.Drawing.Point(0, 40)
        Me.grdReparaciones.MainView = Me.grdReparacionesView
        Me.grdReparaciones.Name = "grdReparaciones"
        Me.grdReparaciones.Size = New System.Drawing.Size(1899, 448)
        Me.grdReparaciones.TabIndex = 2565
        Me.grdReparaciones.UseEmbeddedNavigator = True
        Me.grdReparaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReparacionesView, Me.BandedGridView1})
        '
        'grdReparacionesView
        '
        Me.grdReparacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdReparacionesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdReparacionesView.GridControl = Me.grdReparaciones
        Me.grdReparacionesView.Name = "grdReparacionesView"
        Me.grdReparacionesView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdReparacionesView.OptionsFind.FindDelay = 100
        Me.grdReparacionesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdReparacionesView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.grdReparaciones
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'PanelControl8
        '
        Me.PanelControl8.AccessibleName = "COLORSKIN"
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.scBuscar)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1899, 40)
        Me.PanelControl8.TabIndex = 2567
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdReparaciones
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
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
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing,
    SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdReparaciones
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(200, 24)
        Me.scBuscar.TabIndex = 2480
        '
        'txtNumeroDoc
        '
        Me.txtNumeroDoc.EditValue = ""
        Me.txtNumeroDoc.Enabled = False
        Me.txtNumeroDoc.EnterMoveNextControl = True
        Me.txtNumeroDoc.Location = New System.Drawing.Point(27, 18)
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Properties.AdvancedModeOptions.Label = "Nº de Orden:"
        Me.txtNumeroDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroDoc.Properties.AutoHeight = False
        Me.txtNumeroDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroDoc.Size = New System.Drawing.Size(109, 36)
        Me.txtNumeroDoc.TabIndex = 2570
        Me.txtNumeroDoc.Tag = "strNumOrden"
        Me.txtNumeroDoc.Visible = False
        '
        'chkPedirMaterial
        '
        Me.chkPedirMaterial.Location = New System.Drawing.Point(1126, 111)
        Me.chkPedirMaterial.Name = "chkPedirMaterial"
        Me.chkPedirMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirMaterial.Properties.Appearance.Options.UseFont = True
        Me.chkPedirMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPedirMaterial.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPedirMaterial.Properties.AutoHeight = False
        Me.chkPedirMaterial.Properties.Caption = "Pedir Material Externo"
        Me.chkPedirMaterial.Size = New System.Drawing.Size(203, 36)
        Me.chkPedirMaterial.TabIndex = 1632
        Me.chkPedirMaterial.Tag = "bolPedirMaterial"
        Me.chkPedirMaterial.ToolTipTitle = "Pedir Material Externo"
        '
        'txtHRuso
        '
        Me.txtHRuso.EditValue = ""
        Me.txtHRuso.EnterMoveNextControl = True
        Me.txtHRuso.Location = New System.Drawing.Point(1614, 111)
        Me.txtHRuso.Name = "txtHRuso"
        Me.txtHRuso.Properties.AccessibleName = "Cantidad"
        Me.txtHRuso.Properties.AdvancedModeOptions.Label = "Horas de Uso:"
        Me.txtHRuso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRuso.Properties.Appearance.Options.UseFont = True
        Me.txtHRuso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRuso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRuso.Properties.AutoHeight = False
        Me.txtHRuso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHRuso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRuso.Properties.Mask.BeepOnError = True
        Me.txtHRuso.Properties.NullText = "0"
        Me.txtHRuso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHRuso.Size = New System.Drawing.Size(121, 36)
        Me.txtHRuso.TabIndex = 1636
        Me.txtHRuso.Tag = "numHRuso"
        Me.txtHRuso.ToolTipTitle = "Horas de Uso"
        '
        'txtHRlampara
        '
        Me.txtHRlampara.EditValue = ""
        Me.txtHRlampara.EnterMoveNextControl = True
        Me.txtHRlampara.Location = New System.Drawing.Point(1482, 111)
        Me.txtHRlampara.Name = "txtHRlampara"
        Me.txtHRlampara.Properties.AccessibleName = "Cantidad"
        Me.txtHRlampara.Properties.AdvancedModeOptions.Label = "Horas de Lámpara:"
        Me.txtHRlampara.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRlampara.Properties.Appearance.Options.UseFont = True
        Me.txtHRlampara.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRlampara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRlampara.Properties.AutoHeight = False
        Me.txtHRlampara.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHRlampara.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRlampara.Properties.Mask.BeepOnError = True
        Me.txtHRlampara.Properties.NullText = "0"
        Me.txtHRlampara.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHRlampara.Size = New System.Drawing.Size(131, 36)
        Me.txtHRlampara.TabIndex = 1634
        Me.txtHRlampara.Tag = "numHRlampara"
        Me.txtHRlampara.ToolTipTitle = "Horas de Lámpara"
        '
        'chkEnviarSAT
        '
        Me.chkEnviarSAT.Location = New System.Drawing.Point(586, 74)
        Me.chkEnviarSAT.Name = "chkEnviarSAT"
        Me.chkEnviarSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviarSAT.Properties.Appearance.Options.UseFont = True
        Me.chkEnviarSAT.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviarSAT.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnviarSAT.Properties.AutoHeight = False
        Me.chkEnviarSAT.Properties.Caption = "Enviar a S.A.T. Externo"
        Me.chkEnviarSAT.Size = New System.Drawing.Size(154, 73)
        Me.chkEnviarSAT.TabIndex = 1383
        Me.chkEnviarSAT.Tag = "bolEnvioSat"
        Me.chkEnviarSAT.ToolTipTitle = "Enviar a S.A.T. Externo"
        '
        'dtFechaEnvSAT
        '
        Me.dtFechaEnvSAT.EditValue = ""
        Me.dtFechaEnvSAT.EnterMoveNextControl = True
        Me.dtFechaEnvSAT.Location = New System.Drawing.Point(1042, 111)
        Me.dtFechaEnvSAT.Name = "dtFechaEnvSAT"
        Me.dtFechaEnvSAT.Properties.AdvancedModeOptions.Label = "Envío:"
        Me.dtFechaEnvSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaEnvSAT.Properties.Appearance.Options.UseFont = True
        Me.dtFechaEnvSAT.Properties.AutoHeight = False
        Me.dtFechaEnvSAT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaEnvSAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaEnvSAT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaEnvSAT.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaEnvSAT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaEnvSAT.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaEnvSAT.TabIndex = 1385
        Me.dtFechaEnvSAT.Tag = "fecEnvioSat"
        Me.dtFechaEnvSAT.ToolTipTitle = "Fecha Envío al S.A.T. Externo"
        '
        'txtImporteRepa
        '
        Me.txtImporteRepa.EditValue = ""
        Me.txtImporteRepa.EnterMoveNextControl = True
        Me.txtImporteRepa.Location = New System.Drawing.Point(1330, 111)
        Me.txtImporteRepa.Name = "txtImporteRepa"
        Me.txtImporteRepa.Properties.AccessibleName = "Importe"
        Me.txtImporteRepa.Properties.AdvancedModeOptions.Label = "Importe Reparación:"
        Me.txtImporteRepa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteRepa.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRepa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRepa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRepa.Properties.AutoHeight = False
        Me.txtImporteRepa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteRepa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRepa.Properties.Mask.BeepOnError = True
        Me.txtImporteRepa.Properties.NullText = "0"
        Me.txtImporteRepa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteRepa.Size = New System.Drawing.Size(151, 36)
        Me.txtImporteRepa.TabIndex = 1618
        Me.txtImporteRepa.Tag = "numBaseImponible"
        Me.txtImporteRepa.ToolTipTitle = "Importe Total"
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = " "
        Me.slueProveedor.Location = New System.Drawing.Point(742, 111)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.AdvancedModeOptions.Label = "Servicio Técnico (Proveedor):"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueProveedor.Size = New System.Drawing.Size(299, 36)
        Me.slueProveedor.TabIndex = 1722
        Me.slueProveedor.Tag = "strNombrePro"
        Me.slueProveedor.ToolTip = "Nombre"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 747)
        Me.LabelControl2.TabIndex = 2556
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl4.TabIndex = 1394
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        Me.cmdRegSiguiente.Caption = Nothing
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        '
        'NavButton15
        '
        Me.NavButton15.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton15.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton15.Appearance.Options.UseFont = True
        Me.NavButton15.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceDisabled.Options.UseFont = True
        Me.NavButton15.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceHovered.Options.UseFont = True
        Me.NavButton15.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceSelected.Options.UseFont = True
        Me.NavButton15.Caption = "S.A.T."
        Me.NavButton15.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavButton15.Name = "NavButton15"
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegAnterior.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.Appearance.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        Me.cmdRegAnterior.Caption = Nothing
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.NavButton15)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1235, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(640, 32)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1899, 6)
        Me.LabelControl54.TabIndex = 2553
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.Appearance.Options.UseFont = True
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceHovered.Options.UseFont = True
        Me.nbIncidencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceSelected.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.Appearance.Options.UseFont = True
        Me.nbConversa.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceDisabled.Options.UseFont = True
        Me.nbConversa.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceHovered.Options.UseFont = True
        Me.nbConversa.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceSelected.Options.UseFont = True
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.Appearance.Options.UseFont = True
        Me.nbAdjuntos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        Me.nbAdjuntos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceHovered.Options.UseFont = True
        Me.nbAdjuntos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceSelected.Options.UseFont = True
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'aceBuscar
        '
        Me.aceBuscar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.Appearance.Options.UseFont = True
        Me.aceBuscar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceDisabled.Options.UseFont = True
        Me.aceBuscar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceHovered.Options.UseFont = True
        Me.aceBuscar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceSelected.Options.UseFont = True
        Me.aceBuscar.Caption = "BUSCAR                "
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1229, 32)
        Me.tnpBotonera.TabIndex = 2548
        Me.tnpBotonera.Text = "1"
        '
        'TabImagenes
        '
        Me.TabImagenes.Caption = "Imágenes"
        Me.TabImagenes.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.TabImagenes.ImageOptions.SvgImage = CType(resources.GetObject("TabImagenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabImagenes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabImagenes.Name = "TabImagenes"
        Me.TabImagenes.Size = New System.Drawing.Size(1899, 488)
        '
        'CtlGaleriaImagenes1
        '
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1899, 488)
        Me.CtlGaleriaImagenes1.TabIndex = 2567
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabImagenes)
        Me.TabMAIN.Controls.Add(Me.TabReparaciones)
        Me.TabMAIN.Controls.Add(Me.TabCarpetas)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 218)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabReparaciones, Me.TabImagenes, Me.TabCarpetas})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1899, 529)
        Me.TabMAIN.SelectedPage = Me.TabReparaciones
        Me.TabMAIN.Size = New System.Drawing.Size(1899, 529)
        Me.TabMAIN.TabIndex = 2588
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabCarpetas
        '
        Me.TabCarpetas.Caption = "Carpetas Vinculadas"
        Me.TabCarpetas.Controls.Add(Me.grdCarpetas)
        Me.TabCarpetas.Controls.Add(Me.PanelControl1)
        Me.TabCarpetas.ImageOptions.SvgImage = CType(resources.GetObject("TabCarpetas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCarpetas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCarpetas.Name = "TabCarpetas"
        Me.TabCarpetas.Size = New System.Drawing.Size(1899, 488)
        '
        'grdCarpetas
        '
        Me.grdCarpetas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdCarpetas.EmbeddedNavigator.TextStringFormat = ""
        Me.grdCarpetas.Location = New System.Drawing.Point(0, 38)
        Me.grdCarpetas.MainView = Me.grdCarpetasView
        Me.grdCarpetas.Name = "grdCarpetas"
        Me.grdCarpetas.Size = New System.Drawing.Size(1899, 450)
        Me.grdCarpetas.TabIndex = 2476
        Me.grdCarpetas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCarpetasView})
        '
        'grdCarpetasView
        '
        Me.grdCarpetasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand13})
        Me.grdCarpetasView.GridControl = Me.grdCarpetas
        Me.grdCarpetasView.Name = "grdCarpetasView"
        Me.grdCarpetasView.OptionsBehavior.Editable = False
        Me.grdCarpetasView.OptionsView.ShowGroupPanel = False
        '
        'GridBand13
        '
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.VisibleIndex = 0
        Me.GridBand13.Width = 75
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = "COLORSKIN"
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdVincularCarpetas)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1899, 38)
        Me.PanelControl1.TabIndex = 2475
        '
        'cmdVincularCarpetas
        '
        Me.cmdVincularCarpetas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVincularCarpetas.Appearance.Options.UseFont = True
        Me.cmdVincularCarpetas.Appearance.Options.UseTextOptions = True
        Me.cmdVincularCarpetas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdVincularCarpetas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdVincularCarpetas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVincularCarpetas.AppearanceHovered.Options.UseFont = True
        Me.cmdVincularCarpetas.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVincularCarpetas.AppearancePressed.Options.UseFont = True
        Me.cmdVincularCarpetas.ImageOptions.SvgImage = CType(resources.GetObject("cmdVincularCarpetas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdVincularCarpetas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdVincularCarpetas.Location = New System.Drawing.Point(25, 5)
        Me.cmdVincularCarpetas.Name = "cmdVincularCarpetas"
        Me.cmdVincularCarpetas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdVincularCarpetas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdVincularCarpetas.Size = New System.Drawing.Size(131, 27)
        Me.cmdVincularCarpetas.TabIndex = 1613
        Me.cmdVincularCarpetas.Text = "Vincular Carpetas"
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1899, 747)
        Me.NavigationMAIN.TabIndex = 2555
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 50
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 100
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1899, 747)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1899, 747)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.TabMAIN)
        Me.NavigationPage2.Controls.Add(Me.PanelControl6)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1899, 747)
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMto)
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1899, 168)
        Me.PanelControl6.TabIndex = 2597
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.BotonImprimir = False
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 7)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(139, 129)
        Me.CtlBarraMto.TabIndex = 2588
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</di" &
    "v>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(135, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1756, 170)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.txtNumeroDoc)
        Me.PanelReferencia.Controls.Add(Me.chkPedirMaterial)
        Me.PanelReferencia.Controls.Add(Me.slueAlmacen)
        Me.PanelReferencia.Controls.Add(Me.memDiagnostico)
        Me.PanelReferencia.Controls.Add(Me.txtRealizadoPor)
        Me.PanelReferencia.Controls.Add(Me.txtHRuso)
        Me.PanelReferencia.Controls.Add(Me.memTrabajo)
        Me.PanelReferencia.Controls.Add(Me.txtHRlampara)
        Me.PanelReferencia.Controls.Add(Me.lblEstado)
        Me.PanelReferencia.Controls.Add(Me.txtImporteRepa)
        Me.PanelReferencia.Controls.Add(Me.chkEnviarSAT)
        Me.PanelReferencia.Controls.Add(Me.memObservaciones)
        Me.PanelReferencia.Controls.Add(Me.dtFechaEnvSAT)
        Me.PanelReferencia.Controls.Add(Me.picFoto)
        Me.PanelReferencia.Controls.Add(Me.txtCdPro)
        Me.PanelReferencia.Controls.Add(Me.slueProveedor)
        Me.PanelReferencia.Controls.Add(Me.cboEstado)
        Me.PanelReferencia.Controls.Add(Me.txtNumero)
        Me.PanelReferencia.Controls.Add(Me.slueSerie)
        Me.PanelReferencia.Controls.Add(Me.txtDescripcion)
        Me.PanelReferencia.Controls.Add(Me.slueEan)
        Me.PanelReferencia.Controls.Add(Me.txtAño)
        Me.PanelReferencia.Controls.Add(Me.dtFecha)
        Me.PanelReferencia.Controls.Add(Me.txtNumSerie)
        Me.PanelReferencia.Controls.Add(Me.dtFechaDevol)
        Me.PanelReferencia.Controls.Add(Me.slueRef)
        Me.PanelReferencia.Controls.Add(Me.dtFechaFin)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1734, 147)
        Me.PanelReferencia.TabIndex = 2563
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(346, 111)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(240, 36)
        Me.slueAlmacen.TabIndex = 2577
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'memDiagnostico
        '
        Me.memDiagnostico.EditValue = ""
        Me.memDiagnostico.Location = New System.Drawing.Point(1330, 0)
        Me.memDiagnostico.Name = "memDiagnostico"
        Me.memDiagnostico.Properties.AdvancedModeOptions.Label = "Descripción de la Avería:"
        Me.memDiagnostico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memDiagnostico.Properties.Appearance.Options.UseFont = True
        Me.memDiagnostico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memDiagnostico.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memDiagnostico.Size = New System.Drawing.Size(404, 110)
        Me.memDiagnostico.TabIndex = 2566
        Me.memDiagnostico.Tag = "strDiagnostico"
        Me.memDiagnostico.ToolTipTitle = "Descripción de la Avería"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(167, 111)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRealizadoPor.Properties.ReadOnly = True
        Me.txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRealizadoPor.Size = New System.Drawing.Size(178, 36)
        Me.txtRealizadoPor.TabIndex = 2575
        Me.txtRealizadoPor.Tag = "strIdOperario"
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'memTrabajo
        '
        Me.memTrabajo.EditValue = ""
        Me.memTrabajo.Location = New System.Drawing.Point(1042, 0)
        Me.memTrabajo.Name = "memTrabajo"
        Me.memTrabajo.Properties.AdvancedModeOptions.Label = "Trabajo a Realizar:"
        Me.memTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memTrabajo.Properties.Appearance.Options.UseFont = True
        Me.memTrabajo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memTrabajo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memTrabajo.Size = New System.Drawing.Size(287, 110)
        Me.memTrabajo.TabIndex = 2567
        Me.memTrabajo.Tag = "strTrabajo"
        Me.memTrabajo.ToolTipTitle = "Trabajo a Realizar"
        '
        'lblEstado
        '
        Me.lblEstado.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblEstado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblEstado.Appearance.Options.UseBackColor = True
        Me.lblEstado.Appearance.Options.UseFont = True
        Me.lblEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblEstado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblEstado.Location = New System.Drawing.Point(624, 33)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(116, 3)
        Me.lblEstado.TabIndex = 2582
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(742, 0)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(299, 110)
        Me.memObservaciones.TabIndex = 2573
        Me.memObservaciones.Tag = "strObservaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Dock = System.Windows.Forms.DockStyle.Left
        Me.picFoto.EditValue = resources.GetObject("picFoto.EditValue")
        Me.picFoto.Location = New System.Drawing.Point(0, 0)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(166, 147)
        Me.picFoto.TabIndex = 2561
        Me.picFoto.Tag = ""
        '
        'txtCdPro
        '
        Me.txtCdPro.EditValue = 0
        Me.txtCdPro.EnterMoveNextControl = True
        Me.txtCdPro.Location = New System.Drawing.Point(60, 37)
        Me.txtCdPro.Name = "txtCdPro"
        Me.txtCdPro.Properties.AccessibleName = "Entero"
        Me.txtCdPro.Properties.AdvancedModeOptions.Label = "Código"
        Me.txtCdPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdPro.Properties.Appearance.Options.UseFont = True
        Me.txtCdPro.Properties.AutoHeight = False
        Me.txtCdPro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCdPro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Size = New System.Drawing.Size(56, 36)
        Me.txtCdPro.TabIndex = 2565
        Me.txtCdPro.Tag = "numCdProveedor"
        Me.txtCdPro.ToolTipTitle = "Código"
        Me.txtCdPro.Visible = False
        '
        'cboEstado
        '
        Me.cboEstado.EditValue = ""
        Me.cboEstado.Location = New System.Drawing.Point(624, 0)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.AdvancedModeOptions.Label = "Estado:"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AutoHeight = False
        Me.cboEstado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboEstado.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboEstado.Properties.UseReadOnlyAppearance = False
        Me.cboEstado.Size = New System.Drawing.Size(116, 36)
        Me.cboEstado.TabIndex = 2581
        Me.cboEstado.Tag = "strEstado"
        Me.cboEstado.ToolTipTitle = "Estado del Presupuesto"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(277, 0)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.NullText = "0"
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(60, 36)
        Me.txtNumero.TabIndex = 2578
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(167, 0)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(66, 36)
        Me.slueSerie.TabIndex = 2580
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(167, 74)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(419, 36)
        Me.txtDescripcion.TabIndex = 2570
        Me.txtDescripcion.Tag = "strDescripcion"
        Me.txtDescripcion.ToolTipTitle = "Número de Serie"
        '
        'slueEan
        '
        Me.slueEan.EditValue = ""
        Me.slueEan.Enabled = False
        Me.slueEan.Location = New System.Drawing.Point(267, 37)
        Me.slueEan.Name = "slueEan"
        Me.slueEan.Properties.AdvancedModeOptions.Label = "Código de Barras:"
        Me.slueEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEan.Properties.Appearance.Options.UseFont = True
        Me.slueEan.Properties.AutoHeight = False
        Me.slueEan.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueEan.Properties.NullText = "(...)"
        Me.slueEan.Properties.PopupView = Me.slueEanView
        Me.slueEan.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEan.Size = New System.Drawing.Size(175, 36)
        Me.slueEan.TabIndex = 2571
        Me.slueEan.Tag = "strEan"
        Me.slueEan.ToolTipTitle = "EAN"
        '
        'slueEanView
        '
        Me.slueEanView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEanView.Name = "slueEanView"
        Me.slueEanView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueEanView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEanView.OptionsView.ShowGroupPanel = False
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2024"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(234, 0)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAño.Properties.MaskSettings.Set("mask", "d")
        Me.txtAño.Properties.NullText = "0"
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 36)
        Me.txtAño.TabIndex = 2579
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(338, 0)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Recepción:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Size = New System.Drawing.Size(97, 36)
        Me.dtFecha.TabIndex = 2563
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.EditValue = ""
        Me.txtNumSerie.Enabled = False
        Me.txtNumSerie.EnterMoveNextControl = True
        Me.txtNumSerie.Location = New System.Drawing.Point(443, 37)
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Properties.AdvancedModeOptions.Label = "Nº de Serie:"
        Me.txtNumSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumSerie.Properties.Appearance.Options.UseFont = True
        Me.txtNumSerie.Properties.AutoHeight = False
        Me.txtNumSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumSerie.Size = New System.Drawing.Size(297, 36)
        Me.txtNumSerie.TabIndex = 2569
        Me.txtNumSerie.Tag = "strNumSerie"
        Me.txtNumSerie.ToolTipTitle = "Número de Serie"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(436, 0)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.AdvancedModeOptions.Label = "Entrega:"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDevol.Size = New System.Drawing.Size(83, 36)
        Me.dtFechaDevol.TabIndex = 2564
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha de Devolución"
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.Location = New System.Drawing.Point(167, 37)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRef.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRef.Properties.NullText = "(...)"
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRef.Size = New System.Drawing.Size(99, 36)
        Me.slueRef.TabIndex = 2568
        Me.slueRef.Tag = "strReferencia"
        Me.slueRef.ToolTipTitle = "Referencia"
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(520, 0)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "Finalización:"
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
        Me.dtFechaFin.Size = New System.Drawing.Size(103, 36)
        Me.dtFechaFin.TabIndex = 2576
        Me.dtFechaFin.Tag = "fecFechaFinal"
        Me.dtFechaFin.ToolTipTitle = "Fecha de Finalización"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl54)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1899, 50)
        Me.PanelControl5.TabIndex = 2589
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1914, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 762)
        Me.LabelControl1.TabIndex = 2557
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 747)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1914, 15)
        Me.LabelControl5.TabIndex = 2558
        '
        'frmSAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1929, 762)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.LabelControl1)
        Me.KeyPreview = True
        Me.Name = "frmSAT"
        Me.Text = "S.A.T."
        Me.TabReparaciones.ResumeLayout(False)
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImagenes.ResumeLayout(False)
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        Me.TabCarpetas.ResumeLayout(False)
        CType(Me.grdCarpetas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCarpetasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
