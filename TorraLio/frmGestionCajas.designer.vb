Partial Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestionCajas))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdDocumentosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMovimientos = New DevExpress.XtraGrid.GridControl()
        Me.grdAsientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.grdMovimientosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdAuxilliarBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.txtIdCaja = New DevExpress.XtraEditors.TextEdit()
        Me.chkVariosItems = New DevExpress.XtraEditors.CheckEdit()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelCobroPago = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.cmdCancelaDoc = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCobroPago = New DevExpress.XtraEditors.SimpleButton()
        Me.TabTalon = New DevExpress.XtraEditors.PanelControl()
        Me.txtDc = New DevExpress.XtraEditors.TextEdit()
        Me.slueCtaDoc = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCtaDocView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumDoc = New DevExpress.XtraEditors.TextEdit()
        Me.txtCuenta = New DevExpress.XtraEditors.TextEdit()
        Me.fecEmisionDoc = New DevExpress.XtraEditors.DateEdit()
        Me.fecVtoDoc = New DevExpress.XtraEditors.DateEdit()
        Me.txtEntidad = New DevExpress.XtraEditors.TextEdit()
        Me.txtSucursal = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtNotas = New DevExpress.XtraEditors.TextEdit()
        Me.cboFormaPago = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtConcepto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCtaCaja = New DevExpress.XtraEditors.TextEdit()
        Me.txtTotCobros = New DevExpress.XtraEditors.TextEdit()
        Me.slueCajas = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewCajas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTotPagos = New DevExpress.XtraEditors.TextEdit()
        Me.grdConceptos = New DevExpress.XtraGrid.GridControl()
        Me.grdConceptosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelEntSal = New DevExpress.XtraEditors.PanelControl()
        Me.slueCtaGastos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueCtaGastosView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdCancelGasto = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAcepGasto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImpGasto = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriCtaGastos = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumDocGasto = New DevExpress.XtraEditors.TextEdit()
        Me.cboFormaPago1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtConcepGasto = New DevExpress.XtraEditors.TextEdit()
        Me.slueSerieES = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieES = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAceptarConcepto = New DevExpress.XtraEditors.SimpleButton()
        Me.txtConceptoPre = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbInformes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.lblInfoSeleccion = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabCajas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.TabCobrosPagos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbCobros = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPagos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TabSalidas = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.TileNavPane3 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbEntradas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbSalidas = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl8 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCobroPago, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCobroPago.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.TabTalon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTalon.SuspendLayout()
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaDocView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecEmisionDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecEmisionDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecVtoDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fecVtoDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCtaCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotCobros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCajas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewCajas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotPagos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConceptos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConceptosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelEntSal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEntSal.SuspendLayout()
        CType(Me.slueCtaGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCtaGastosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImpGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriCtaGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumDocGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFormaPago1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConcepGasto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieES.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConceptoPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabCajas.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.TabCobrosPagos.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSalidas.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl8.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDocumentosView
        '
        Me.grdDocumentosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.grdDocumentosView.GridControl = Me.grdMovimientos
        Me.grdDocumentosView.Name = "grdDocumentosView"
        Me.grdDocumentosView.OptionsBehavior.Editable = False
        Me.grdDocumentosView.OptionsFind.FindDelay = 100
        Me.grdDocumentosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDocumentosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand8
        '
        Me.GridBand8.Caption = "GridBand8"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'grdMovimientos
        '
        Me.grdMovimientos.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode1.LevelTemplate = Me.grdDocumentosView
        GridLevelNode1.RelationName = "Documentos"
        GridLevelNode2.LevelTemplate = Me.grdAsientosView
        GridLevelNode2.RelationName = "Asientos"
        Me.grdMovimientos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.grdMovimientos.Location = New System.Drawing.Point(0, 40)
        Me.grdMovimientos.MainView = Me.grdMovimientosView
        Me.grdMovimientos.Name = "grdMovimientos"
        Me.grdMovimientos.Size = New System.Drawing.Size(1908, 850)
        Me.grdMovimientos.TabIndex = 913
        Me.grdMovimientos.UseEmbeddedNavigator = True
        Me.grdMovimientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAsientosView, Me.grdMovimientosView, Me.grdDocumentosView})
        '
        'grdAsientosView
        '
        Me.grdAsientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.grdAsientosView.GridControl = Me.grdMovimientos
        Me.grdAsientosView.Name = "grdAsientosView"
        Me.grdAsientosView.OptionsBehavior.Editable = False
        Me.grdAsientosView.OptionsFind.FindDelay = 100
        Me.grdAsientosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAsientosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'grdMovimientosView
        '
        Me.grdMovimientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAuxilliarBand})
        Me.grdMovimientosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdMovimientosView.GridControl = Me.grdMovimientos
        Me.grdMovimientosView.Name = "grdMovimientosView"
        Me.grdMovimientosView.OptionsBehavior.Editable = False
        Me.grdMovimientosView.OptionsFind.FindDelay = 100
        Me.grdMovimientosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdMovimientosView.OptionsSelection.MultiSelect = True
        Me.grdMovimientosView.OptionsView.ShowGroupPanel = False
        '
        'grdAuxilliarBand
        '
        Me.grdAuxilliarBand.Name = "grdAuxilliarBand"
        Me.grdAuxilliarBand.VisibleIndex = 0
        Me.grdAuxilliarBand.Width = 75
        '
        'PanelControl7
        '
        Me.PanelControl7.AccessibleName = "COLORSKIN"
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.txtIdCaja)
        Me.PanelControl7.Controls.Add(Me.chkVariosItems)
        Me.PanelControl7.Controls.Add(Me.scBuscar)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1908, 40)
        Me.PanelControl7.TabIndex = 1726
        '
        'txtIdCaja
        '
        Me.txtIdCaja.Location = New System.Drawing.Point(1003, 4)
        Me.txtIdCaja.Name = "txtIdCaja"
        Me.txtIdCaja.Properties.AdvancedModeOptions.Label = "ID Caja:"
        Me.txtIdCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdCaja.Properties.Appearance.Options.UseFont = True
        Me.txtIdCaja.Properties.AutoHeight = False
        Me.txtIdCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdCaja.Size = New System.Drawing.Size(76, 36)
        Me.txtIdCaja.TabIndex = 959
        Me.txtIdCaja.Visible = False
        '
        'chkVariosItems
        '
        Me.chkVariosItems.Location = New System.Drawing.Point(234, 15)
        Me.chkVariosItems.Name = "chkVariosItems"
        Me.chkVariosItems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVariosItems.Properties.Appearance.Options.UseFont = True
        Me.chkVariosItems.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVariosItems.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVariosItems.Properties.AutoHeight = False
        Me.chkVariosItems.Properties.Caption = "Multi-Items"
        Me.chkVariosItems.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkVariosItems.Size = New System.Drawing.Size(99, 24)
        Me.chkVariosItems.TabIndex = 2487
        Me.chkVariosItems.Tag = ""
        '
        'scBuscar
        '
        Me.scBuscar.Location = New System.Drawing.Point(0, 15)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Exportar a Excel"
        ToolTipItem3.Text = "Exporta la Rejilla a Excel"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem5.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem5.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Agrupar Celdas"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Combina las Celdas de igual Valor"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip6.Items.Add(ToolTipItem6)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem7.Text = "Quitar Filtros"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip7, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(182, 24)
        Me.scBuscar.TabIndex = 2486
        '
        'PanelCobroPago
        '
        Me.PanelCobroPago.Controls.Add(Me.HtmlContentControl1)
        Me.PanelCobroPago.Controls.Add(Me.lblInfo)
        Me.PanelCobroPago.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCobroPago.Location = New System.Drawing.Point(0, 36)
        Me.PanelCobroPago.Name = "PanelCobroPago"
        Me.PanelCobroPago.Size = New System.Drawing.Size(1908, 95)
        Me.PanelCobroPago.TabIndex = 1
        Me.PanelCobroPago.Visible = False
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=" &
    """content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelDatos"" class=""posicionPanelcon" &
    "trol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(2, 35)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1904, 60)
        Me.HtmlContentControl1.TabIndex = 2586
        '
        'PanelDatos
        '
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.cmdCancelaDoc)
        Me.PanelDatos.Controls.Add(Me.cmdCobroPago)
        Me.PanelDatos.Controls.Add(Me.TabTalon)
        Me.PanelDatos.Controls.Add(Me.PanelControl2)
        Me.PanelDatos.Controls.Add(Me.LabelControl6)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 11)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1882, 36)
        Me.PanelDatos.TabIndex = 2472
        '
        'cmdCancelaDoc
        '
        Me.cmdCancelaDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelaDoc.Appearance.Options.UseFont = True
        Me.cmdCancelaDoc.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdCancelaDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelaDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelaDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelaDoc.Location = New System.Drawing.Point(1761, 0)
        Me.cmdCancelaDoc.Name = "cmdCancelaDoc"
        Me.cmdCancelaDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelaDoc.Size = New System.Drawing.Size(76, 36)
        Me.cmdCancelaDoc.TabIndex = 1367
        Me.cmdCancelaDoc.Text = "Cancelar"
        '
        'cmdCobroPago
        '
        Me.cmdCobroPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCobroPago.Appearance.Options.UseFont = True
        Me.cmdCobroPago.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdCobroPago.ImageOptions.SvgImage = CType(resources.GetObject("cmdCobroPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCobroPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCobroPago.Location = New System.Drawing.Point(1685, 0)
        Me.cmdCobroPago.Name = "cmdCobroPago"
        Me.cmdCobroPago.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCobroPago.Size = New System.Drawing.Size(76, 36)
        Me.cmdCobroPago.TabIndex = 0
        Me.cmdCobroPago.Text = "Aceptar"
        '
        'TabTalon
        '
        Me.TabTalon.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TabTalon.Controls.Add(Me.txtDc)
        Me.TabTalon.Controls.Add(Me.slueCtaDoc)
        Me.TabTalon.Controls.Add(Me.txtNumDoc)
        Me.TabTalon.Controls.Add(Me.txtCuenta)
        Me.TabTalon.Controls.Add(Me.fecEmisionDoc)
        Me.TabTalon.Controls.Add(Me.fecVtoDoc)
        Me.TabTalon.Controls.Add(Me.txtEntidad)
        Me.TabTalon.Controls.Add(Me.txtSucursal)
        Me.TabTalon.Dock = System.Windows.Forms.DockStyle.Left
        Me.TabTalon.Location = New System.Drawing.Point(969, 0)
        Me.TabTalon.Name = "TabTalon"
        Me.TabTalon.Size = New System.Drawing.Size(716, 36)
        Me.TabTalon.TabIndex = 1376
        Me.TabTalon.Visible = False
        '
        'txtDc
        '
        Me.txtDc.Location = New System.Drawing.Point(128, 0)
        Me.txtDc.Name = "txtDc"
        Me.txtDc.Properties.AdvancedModeOptions.Label = "D.C.:"
        Me.txtDc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDc.Properties.Appearance.Options.UseFont = True
        Me.txtDc.Properties.AutoHeight = False
        Me.txtDc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDc.Size = New System.Drawing.Size(44, 36)
        Me.txtDc.TabIndex = 1376
        Me.txtDc.Tag = "strDc"
        Me.txtDc.ToolTipTitle = "Dígito Control"
        '
        'slueCtaDoc
        '
        Me.slueCtaDoc.EditValue = ""
        Me.slueCtaDoc.Location = New System.Drawing.Point(583, 0)
        Me.slueCtaDoc.Name = "slueCtaDoc"
        Me.slueCtaDoc.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.slueCtaDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCtaDoc.Properties.Appearance.Options.UseFont = True
        Me.slueCtaDoc.Properties.AutoHeight = False
        Me.slueCtaDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCtaDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCtaDoc.Properties.NullText = ""
        Me.slueCtaDoc.Properties.PopupView = Me.slueCtaDocView
        Me.slueCtaDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCtaDoc.Size = New System.Drawing.Size(133, 36)
        Me.slueCtaDoc.TabIndex = 1373
        Me.slueCtaDoc.Tag = ""
        '
        'slueCtaDocView
        '
        Me.slueCtaDocView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCtaDocView.Name = "slueCtaDocView"
        Me.slueCtaDocView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCtaDocView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCtaDocView.OptionsView.ShowGroupPanel = False
        '
        'txtNumDoc
        '
        Me.txtNumDoc.Location = New System.Drawing.Point(289, 0)
        Me.txtNumDoc.Name = "txtNumDoc"
        Me.txtNumDoc.Properties.AdvancedModeOptions.Label = "Nº Documento:"
        Me.txtNumDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDoc.Properties.Appearance.Options.UseFont = True
        Me.txtNumDoc.Properties.AutoHeight = False
        Me.txtNumDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumDoc.Size = New System.Drawing.Size(113, 36)
        Me.txtNumDoc.TabIndex = 5
        '
        'txtCuenta
        '
        Me.txtCuenta.EditValue = ""
        Me.txtCuenta.Location = New System.Drawing.Point(173, 0)
        Me.txtCuenta.Name = "txtCuenta"
        Me.txtCuenta.Properties.AdvancedModeOptions.Label = "Cuenta:"
        Me.txtCuenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCuenta.Properties.Appearance.Options.UseFont = True
        Me.txtCuenta.Properties.AutoHeight = False
        Me.txtCuenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCuenta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCuenta.Size = New System.Drawing.Size(115, 36)
        Me.txtCuenta.TabIndex = 1377
        Me.txtCuenta.Tag = "strCtaBanc"
        Me.txtCuenta.ToolTipTitle = "Cuenta"
        '
        'fecEmisionDoc
        '
        Me.fecEmisionDoc.EditValue = Nothing
        Me.fecEmisionDoc.Location = New System.Drawing.Point(403, 0)
        Me.fecEmisionDoc.Name = "fecEmisionDoc"
        Me.fecEmisionDoc.Properties.AdvancedModeOptions.Label = "Emisión:"
        Me.fecEmisionDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecEmisionDoc.Properties.Appearance.Options.UseFont = True
        Me.fecEmisionDoc.Properties.AutoHeight = False
        Me.fecEmisionDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fecEmisionDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecEmisionDoc.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecEmisionDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.fecEmisionDoc.Size = New System.Drawing.Size(83, 36)
        Me.fecEmisionDoc.TabIndex = 6
        '
        'fecVtoDoc
        '
        Me.fecVtoDoc.EditValue = Nothing
        Me.fecVtoDoc.Location = New System.Drawing.Point(487, 0)
        Me.fecVtoDoc.Name = "fecVtoDoc"
        Me.fecVtoDoc.Properties.AdvancedModeOptions.Label = "Fecha Vto:"
        Me.fecVtoDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fecVtoDoc.Properties.Appearance.Options.UseFont = True
        Me.fecVtoDoc.Properties.AutoHeight = False
        Me.fecVtoDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.fecVtoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecVtoDoc.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.fecVtoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.fecVtoDoc.Size = New System.Drawing.Size(95, 36)
        Me.fecVtoDoc.TabIndex = 7
        '
        'txtEntidad
        '
        Me.txtEntidad.Location = New System.Drawing.Point(0, 0)
        Me.txtEntidad.Name = "txtEntidad"
        Me.txtEntidad.Properties.AdvancedModeOptions.Label = "Entidad:"
        Me.txtEntidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntidad.Properties.Appearance.Options.UseFont = True
        Me.txtEntidad.Properties.AutoHeight = False
        Me.txtEntidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEntidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEntidad.Size = New System.Drawing.Size(63, 36)
        Me.txtEntidad.TabIndex = 1374
        Me.txtEntidad.Tag = "strEntidad"
        Me.txtEntidad.ToolTipTitle = "Entidad"
        '
        'txtSucursal
        '
        Me.txtSucursal.Location = New System.Drawing.Point(64, 0)
        Me.txtSucursal.Name = "txtSucursal"
        Me.txtSucursal.Properties.AdvancedModeOptions.Label = "Sucursal:"
        Me.txtSucursal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSucursal.Properties.Appearance.Options.UseFont = True
        Me.txtSucursal.Properties.AutoHeight = False
        Me.txtSucursal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSucursal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSucursal.Size = New System.Drawing.Size(63, 36)
        Me.txtSucursal.TabIndex = 1375
        Me.txtSucursal.Tag = "strSucursal"
        Me.txtSucursal.ToolTipTitle = "Sucursal"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtNotas)
        Me.PanelControl2.Controls.Add(Me.cboFormaPago)
        Me.PanelControl2.Controls.Add(Me.slueSerie)
        Me.PanelControl2.Controls.Add(Me.txtConcepto)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(969, 36)
        Me.PanelControl2.TabIndex = 1377
        '
        'txtNotas
        '
        Me.txtNotas.Location = New System.Drawing.Point(550, 0)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.AutoHeight = False
        Me.txtNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotas.Size = New System.Drawing.Size(418, 36)
        Me.txtNotas.TabIndex = 4
        '
        'cboFormaPago
        '
        Me.cboFormaPago.EditValue = ""
        Me.cboFormaPago.Location = New System.Drawing.Point(0, 0)
        Me.cboFormaPago.Name = "cboFormaPago"
        Me.cboFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.cboFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPago.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPago.Properties.AutoHeight = False
        Me.cboFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPago.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFormaPago.Size = New System.Drawing.Size(126, 36)
        Me.cboFormaPago.TabIndex = 1
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(127, 0)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(69, 36)
        Me.slueSerie.TabIndex = 2
        Me.slueSerie.Tag = ""
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtConcepto
        '
        Me.txtConcepto.Location = New System.Drawing.Point(197, 0)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Properties.AdvancedModeOptions.Label = "Concepto:"
        Me.txtConcepto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepto.Properties.AutoHeight = False
        Me.txtConcepto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConcepto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConcepto.Size = New System.Drawing.Size(352, 36)
        Me.txtConcepto.TabIndex = 3
        '
        'LabelControl6
        '
        Me.LabelControl6.AccessibleName = "COLORSKIN"
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1822, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 36)
        Me.LabelControl6.TabIndex = 2627
        '
        'lblInfo
        '
        Me.lblInfo.AccessibleName = "COLORSKIN"
        Me.lblInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.Appearance.Options.UseBackColor = True
        Me.lblInfo.Appearance.Options.UseFont = True
        Me.lblInfo.Appearance.Options.UseTextOptions = True
        Me.lblInfo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfo.Location = New System.Drawing.Point(2, 2)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(1904, 33)
        Me.lblInfo.TabIndex = 1701
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=" &
    """content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontr" &
    "ol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(10, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1918, 65)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.dtFecha)
        Me.PanelReferencia.Controls.Add(Me.LabelControl8)
        Me.PanelReferencia.Controls.Add(Me.lblCtaCaja)
        Me.PanelReferencia.Controls.Add(Me.txtTotCobros)
        Me.PanelReferencia.Controls.Add(Me.slueCajas)
        Me.PanelReferencia.Controls.Add(Me.txtTotPagos)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1896, 36)
        Me.PanelReferencia.TabIndex = 2472
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = Nothing
        Me.dtFecha.Location = New System.Drawing.Point(395, 0)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Apertura:"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Size = New System.Drawing.Size(92, 36)
        Me.dtFecha.TabIndex = 459
        '
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl8.Location = New System.Drawing.Point(487, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(1153, 36)
        Me.LabelControl8.TabIndex = 2627
        '
        'lblCtaCaja
        '
        Me.lblCtaCaja.EditValue = ""
        Me.lblCtaCaja.Enabled = False
        Me.lblCtaCaja.EnterMoveNextControl = True
        Me.lblCtaCaja.Location = New System.Drawing.Point(0, 0)
        Me.lblCtaCaja.Name = "lblCtaCaja"
        Me.lblCtaCaja.Properties.AdvancedModeOptions.Label = "Cuenta Caja:"
        Me.lblCtaCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCtaCaja.Properties.Appearance.Options.UseFont = True
        Me.lblCtaCaja.Properties.AutoHeight = False
        Me.lblCtaCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblCtaCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblCtaCaja.Size = New System.Drawing.Size(98, 36)
        Me.lblCtaCaja.TabIndex = 1334
        Me.lblCtaCaja.Tag = ""
        '
        'txtTotCobros
        '
        Me.txtTotCobros.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTotCobros.EditValue = 0
        Me.txtTotCobros.Enabled = False
        Me.txtTotCobros.Location = New System.Drawing.Point(1640, 0)
        Me.txtTotCobros.Name = "txtTotCobros"
        Me.txtTotCobros.Properties.AccessibleName = "Importe"
        Me.txtTotCobros.Properties.AdvancedModeOptions.Label = "Total Cobros:"
        Me.txtTotCobros.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCobros.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtTotCobros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotCobros.Properties.Appearance.Options.UseFont = True
        Me.txtTotCobros.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotCobros.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotCobros.Properties.AutoHeight = False
        Me.txtTotCobros.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotCobros.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotCobros.Size = New System.Drawing.Size(128, 36)
        Me.txtTotCobros.TabIndex = 463
        '
        'slueCajas
        '
        Me.slueCajas.EditValue = "pa"
        Me.slueCajas.EnterMoveNextControl = True
        Me.slueCajas.Location = New System.Drawing.Point(99, 0)
        Me.slueCajas.Name = "slueCajas"
        Me.slueCajas.Properties.AdvancedModeOptions.Label = "Caja:"
        Me.slueCajas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCajas.Properties.Appearance.Options.UseFont = True
        Me.slueCajas.Properties.AutoHeight = False
        Me.slueCajas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCajas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCajas.Properties.NullText = ""
        Me.slueCajas.Properties.PopupView = Me.slueViewCajas
        Me.slueCajas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCajas.Size = New System.Drawing.Size(295, 36)
        Me.slueCajas.TabIndex = 924
        Me.slueCajas.Tag = ""
        '
        'slueViewCajas
        '
        Me.slueViewCajas.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewCajas.Name = "slueViewCajas"
        Me.slueViewCajas.OptionsFind.FindDelay = 100
        Me.slueViewCajas.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewCajas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewCajas.OptionsView.ShowGroupPanel = False
        '
        'txtTotPagos
        '
        Me.txtTotPagos.Dock = System.Windows.Forms.DockStyle.Right
        Me.txtTotPagos.EditValue = 0
        Me.txtTotPagos.Enabled = False
        Me.txtTotPagos.Location = New System.Drawing.Point(1768, 0)
        Me.txtTotPagos.Name = "txtTotPagos"
        Me.txtTotPagos.Properties.AccessibleName = "Importe"
        Me.txtTotPagos.Properties.AdvancedModeOptions.Label = "Total Pagos:"
        Me.txtTotPagos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPagos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtTotPagos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotPagos.Properties.Appearance.Options.UseFont = True
        Me.txtTotPagos.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotPagos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotPagos.Properties.AutoHeight = False
        Me.txtTotPagos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotPagos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotPagos.Size = New System.Drawing.Size(128, 36)
        Me.txtTotPagos.TabIndex = 464
        '
        'grdConceptos
        '
        Me.grdConceptos.Location = New System.Drawing.Point(11, 164)
        Me.grdConceptos.MainView = Me.grdConceptosView
        Me.grdConceptos.Name = "grdConceptos"
        Me.grdConceptos.Size = New System.Drawing.Size(865, 538)
        Me.grdConceptos.TabIndex = 978
        Me.grdConceptos.UseEmbeddedNavigator = True
        Me.grdConceptos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdConceptosView})
        '
        'grdConceptosView
        '
        Me.grdConceptosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.grdConceptosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdConceptosView.GridControl = Me.grdConceptos
        Me.grdConceptosView.Name = "grdConceptosView"
        Me.grdConceptosView.OptionsBehavior.Editable = False
        Me.grdConceptosView.OptionsFind.AlwaysVisible = True
        Me.grdConceptosView.OptionsFind.FindDelay = 100
        Me.grdConceptosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdConceptosView.OptionsSelection.MultiSelect = True
        Me.grdConceptosView.OptionsView.ShowGroupPanel = False
        '
        'GridBand4
        '
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        Me.GridBand4.Width = 75
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 36)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1908, 60)
        Me.PanelControl3.TabIndex = 1381
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelEntSal)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=" &
    """content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelEntSal"" class=""posicionPanelcontro" &
    "l""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1908, 60)
        Me.HtmlContentControl2.TabIndex = 2586
        '
        'PanelEntSal
        '
        Me.PanelEntSal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEntSal.Controls.Add(Me.slueCtaGastos)
        Me.PanelEntSal.Controls.Add(Me.cmdCancelGasto)
        Me.PanelEntSal.Controls.Add(Me.cmdAcepGasto)
        Me.PanelEntSal.Controls.Add(Me.txtImpGasto)
        Me.PanelEntSal.Controls.Add(Me.txtDescriCtaGastos)
        Me.PanelEntSal.Controls.Add(Me.txtNumDocGasto)
        Me.PanelEntSal.Controls.Add(Me.cboFormaPago1)
        Me.PanelEntSal.Controls.Add(Me.txtConcepGasto)
        Me.PanelEntSal.Controls.Add(Me.slueSerieES)
        Me.PanelEntSal.Controls.Add(Me.LabelControl3)
        Me.PanelEntSal.Location = New System.Drawing.Point(11, 11)
        Me.PanelEntSal.Name = "PanelEntSal"
        Me.PanelEntSal.Size = New System.Drawing.Size(1886, 36)
        Me.PanelEntSal.TabIndex = 2472
        '
        'slueCtaGastos
        '
        Me.slueCtaGastos.EditValue = ""
        Me.slueCtaGastos.Location = New System.Drawing.Point(0, 0)
        Me.slueCtaGastos.Name = "slueCtaGastos"
        Me.slueCtaGastos.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.slueCtaGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueCtaGastos.Properties.Appearance.Options.UseFont = True
        Me.slueCtaGastos.Properties.AutoHeight = False
        Me.slueCtaGastos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCtaGastos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCtaGastos.Properties.NullText = ""
        Me.slueCtaGastos.Properties.PopupView = Me.slueCtaGastosView
        Me.slueCtaGastos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCtaGastos.Size = New System.Drawing.Size(145, 36)
        Me.slueCtaGastos.TabIndex = 16
        Me.slueCtaGastos.Tag = ""
        '
        'slueCtaGastosView
        '
        Me.slueCtaGastosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCtaGastosView.Name = "slueCtaGastosView"
        Me.slueCtaGastosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCtaGastosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCtaGastosView.OptionsView.ShowGroupPanel = False
        '
        'cmdCancelGasto
        '
        Me.cmdCancelGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelGasto.Appearance.Options.UseFont = True
        Me.cmdCancelGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelGasto.Location = New System.Drawing.Point(1495, 0)
        Me.cmdCancelGasto.Name = "cmdCancelGasto"
        Me.cmdCancelGasto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelGasto.Size = New System.Drawing.Size(76, 36)
        Me.cmdCancelGasto.TabIndex = 7
        Me.cmdCancelGasto.Text = "Cancelar"
        '
        'cmdAcepGasto
        '
        Me.cmdAcepGasto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAcepGasto.Appearance.Options.UseFont = True
        Me.cmdAcepGasto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAcepGasto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAcepGasto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAcepGasto.Location = New System.Drawing.Point(1418, 0)
        Me.cmdAcepGasto.Name = "cmdAcepGasto"
        Me.cmdAcepGasto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAcepGasto.Size = New System.Drawing.Size(76, 36)
        Me.cmdAcepGasto.TabIndex = 6
        Me.cmdAcepGasto.Text = "Aceptar"
        '
        'txtImpGasto
        '
        Me.txtImpGasto.EditValue = 0
        Me.txtImpGasto.Location = New System.Drawing.Point(1318, 0)
        Me.txtImpGasto.Name = "txtImpGasto"
        Me.txtImpGasto.Properties.AccessibleName = "Precio"
        Me.txtImpGasto.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImpGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpGasto.Properties.Appearance.Options.UseFont = True
        Me.txtImpGasto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpGasto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpGasto.Properties.AutoHeight = False
        Me.txtImpGasto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpGasto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpGasto.Properties.NullText = "0"
        Me.txtImpGasto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpGasto.Size = New System.Drawing.Size(99, 36)
        Me.txtImpGasto.TabIndex = 5
        Me.txtImpGasto.Tag = ""
        '
        'txtDescriCtaGastos
        '
        Me.txtDescriCtaGastos.Enabled = False
        Me.txtDescriCtaGastos.Location = New System.Drawing.Point(146, 0)
        Me.txtDescriCtaGastos.Name = "txtDescriCtaGastos"
        Me.txtDescriCtaGastos.Properties.AdvancedModeOptions.Label = "Título:"
        Me.txtDescriCtaGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriCtaGastos.Properties.Appearance.Options.UseFont = True
        Me.txtDescriCtaGastos.Properties.AutoHeight = False
        Me.txtDescriCtaGastos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescriCtaGastos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescriCtaGastos.Size = New System.Drawing.Size(407, 36)
        Me.txtDescriCtaGastos.TabIndex = 960
        '
        'txtNumDocGasto
        '
        Me.txtNumDocGasto.Location = New System.Drawing.Point(1139, 0)
        Me.txtNumDocGasto.Name = "txtNumDocGasto"
        Me.txtNumDocGasto.Properties.AdvancedModeOptions.Label = "Nº Documento:"
        Me.txtNumDocGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumDocGasto.Properties.Appearance.Options.UseFont = True
        Me.txtNumDocGasto.Properties.AutoHeight = False
        Me.txtNumDocGasto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumDocGasto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumDocGasto.Size = New System.Drawing.Size(108, 36)
        Me.txtNumDocGasto.TabIndex = 1
        '
        'cboFormaPago1
        '
        Me.cboFormaPago1.Location = New System.Drawing.Point(996, 0)
        Me.cboFormaPago1.Name = "cboFormaPago1"
        Me.cboFormaPago1.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.cboFormaPago1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPago1.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPago1.Properties.AutoHeight = False
        Me.cboFormaPago1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboFormaPago1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPago1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboFormaPago1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFormaPago1.Size = New System.Drawing.Size(142, 36)
        Me.cboFormaPago1.TabIndex = 3
        '
        'txtConcepGasto
        '
        Me.txtConcepGasto.Location = New System.Drawing.Point(554, 0)
        Me.txtConcepGasto.Name = "txtConcepGasto"
        Me.txtConcepGasto.Properties.AdvancedModeOptions.Label = "Concepto:"
        Me.txtConcepGasto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConcepGasto.Properties.Appearance.Options.UseFont = True
        Me.txtConcepGasto.Properties.AutoHeight = False
        Me.txtConcepGasto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConcepGasto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConcepGasto.Size = New System.Drawing.Size(441, 36)
        Me.txtConcepGasto.TabIndex = 2
        '
        'slueSerieES
        '
        Me.slueSerieES.EditValue = ""
        Me.slueSerieES.Location = New System.Drawing.Point(1248, 0)
        Me.slueSerieES.Name = "slueSerieES"
        Me.slueSerieES.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerieES.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieES.Properties.Appearance.Options.UseFont = True
        Me.slueSerieES.Properties.AutoHeight = False
        Me.slueSerieES.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieES.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieES.Properties.NullText = ""
        Me.slueSerieES.Properties.PopupView = Me.slueViewSerieES
        Me.slueSerieES.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieES.Size = New System.Drawing.Size(69, 36)
        Me.slueSerieES.TabIndex = 4
        Me.slueSerieES.Tag = ""
        '
        'slueViewSerieES
        '
        Me.slueViewSerieES.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieES.Name = "slueViewSerieES"
        Me.slueViewSerieES.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieES.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieES.OptionsView.ShowGroupPanel = False
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1476, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(410, 36)
        Me.LabelControl3.TabIndex = 2627
        '
        'cmdAceptarConcepto
        '
        Me.cmdAceptarConcepto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarConcepto.Appearance.Options.UseFont = True
        Me.cmdAceptarConcepto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarConcepto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarConcepto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarConcepto.Location = New System.Drawing.Point(851, 122)
        Me.cmdAceptarConcepto.Name = "cmdAceptarConcepto"
        Me.cmdAceptarConcepto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarConcepto.Size = New System.Drawing.Size(25, 36)
        Me.cmdAceptarConcepto.TabIndex = 1378
        '
        'txtConceptoPre
        '
        Me.txtConceptoPre.Location = New System.Drawing.Point(11, 122)
        Me.txtConceptoPre.Name = "txtConceptoPre"
        Me.txtConceptoPre.Properties.AdvancedModeOptions.Label = "Introduzca un Concepto Predefinido y Pulse Aceptar:"
        Me.txtConceptoPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoPre.Properties.Appearance.Options.UseFont = True
        Me.txtConceptoPre.Properties.AutoHeight = False
        Me.txtConceptoPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConceptoPre.Size = New System.Drawing.Size(834, 36)
        Me.txtConceptoPre.TabIndex = 976
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(0, 1046)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1938, 20)
        Me.LabelControl17.TabIndex = 2299
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Controls.Add(Me.LabelControl54)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1938, 50)
        Me.PanelControl5.TabIndex = 2598
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.nbInformes)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(754, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(475, 32)
        Me.tnpBotonera.TabIndex = 2548
        Me.tnpBotonera.Text = "1"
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
        Me.aceBuscar.Caption = Nothing
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        Me.aceBuscar.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'nbInformes
        '
        Me.nbInformes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInformes.Appearance.Options.UseFont = True
        Me.nbInformes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInformes.AppearanceDisabled.Options.UseFont = True
        Me.nbInformes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInformes.AppearanceHovered.Options.UseFont = True
        Me.nbInformes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbInformes.AppearanceSelected.Options.UseFont = True
        Me.nbInformes.Caption = "Informes"
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.Name = "nbInformes"
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.lblInfoSeleccion)
        Me.TileNavPane2.Buttons.Add(Me.NavButton15)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(0, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(1850, 32)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'lblInfoSeleccion
        '
        Me.lblInfoSeleccion.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoSeleccion.Appearance.Options.UseFont = True
        Me.lblInfoSeleccion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoSeleccion.AppearanceDisabled.Options.UseFont = True
        Me.lblInfoSeleccion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoSeleccion.AppearanceHovered.Options.UseFont = True
        Me.lblInfoSeleccion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoSeleccion.AppearanceSelected.Options.UseFont = True
        Me.lblInfoSeleccion.Caption = "CAJA"
        Me.lblInfoSeleccion.Name = "lblInfoSeleccion"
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
        Me.NavButton15.Caption = "GESTION CAJAS"
        Me.NavButton15.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavButton15.Name = "NavButton15"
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
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1938, 6)
        Me.LabelControl54.TabIndex = 2553
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabCajas)
        Me.TabMAIN.Controls.Add(Me.TabCobrosPagos)
        Me.TabMAIN.Controls.Add(Me.TabSalidas)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(15, 115)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabCajas, Me.TabCobrosPagos, Me.TabSalidas})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1908, 931)
        Me.TabMAIN.SelectedPage = Me.TabCajas
        Me.TabMAIN.Size = New System.Drawing.Size(1908, 931)
        Me.TabMAIN.TabIndex = 2600
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabCajas
        '
        Me.TabCajas.Caption = "Cajas"
        Me.TabCajas.Controls.Add(Me.PanelControl1)
        Me.TabCajas.ImageOptions.SvgImage = CType(resources.GetObject("TabCajas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCajas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCajas.Name = "TabCajas"
        Me.TabCajas.Size = New System.Drawing.Size(1908, 890)
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.grdMovimientos)
        Me.PanelControl1.Controls.Add(Me.PanelControl7)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1908, 890)
        Me.PanelControl1.TabIndex = 2637
        '
        'TabCobrosPagos
        '
        Me.TabCobrosPagos.Caption = "Cobros / Pagos"
        Me.TabCobrosPagos.Controls.Add(Me.CtlVencimientosII1)
        Me.TabCobrosPagos.Controls.Add(Me.PanelCobroPago)
        Me.TabCobrosPagos.Controls.Add(Me.PanelControl4)
        Me.TabCobrosPagos.ImageOptions.SvgImage = CType(resources.GetObject("TabCobrosPagos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCobrosPagos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCobrosPagos.Name = "TabCobrosPagos"
        Me.TabCobrosPagos.Size = New System.Drawing.Size(1908, 890)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 131)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1908, 759)
        Me.CtlVencimientosII1.TabIndex = 2601
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = "COLORSKIN"
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.TileNavPane1)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1908, 36)
        Me.PanelControl4.TabIndex = 2600
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane1.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane1.Buttons.Add(Me.nbCobros)
        Me.TileNavPane1.Buttons.Add(Me.nbPagos)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory3"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(202, 36)
        Me.TileNavPane1.TabIndex = 2549
        Me.TileNavPane1.Text = "1"
        '
        'nbCobros
        '
        Me.nbCobros.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCobros.Appearance.Options.UseFont = True
        Me.nbCobros.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCobros.AppearanceDisabled.Options.UseFont = True
        Me.nbCobros.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCobros.AppearanceHovered.Options.UseFont = True
        Me.nbCobros.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbCobros.AppearanceSelected.Options.UseFont = True
        Me.nbCobros.Caption = "Cobros"
        Me.nbCobros.ImageOptions.SvgImage = CType(resources.GetObject("nbCobros.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCobros.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCobros.Name = "nbCobros"
        '
        'nbPagos
        '
        Me.nbPagos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagos.Appearance.Options.UseFont = True
        Me.nbPagos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagos.AppearanceDisabled.Options.UseFont = True
        Me.nbPagos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagos.AppearanceHovered.Options.UseFont = True
        Me.nbPagos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagos.AppearanceSelected.Options.UseFont = True
        Me.nbPagos.Caption = "Pagos"
        Me.nbPagos.ImageOptions.SvgImage = CType(resources.GetObject("nbPagos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbPagos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbPagos.Name = "nbPagos"
        '
        'TabSalidas
        '
        Me.TabSalidas.Caption = "Salidas / Entradas"
        Me.TabSalidas.Controls.Add(Me.LabelControl5)
        Me.TabSalidas.Controls.Add(Me.PanelControl3)
        Me.TabSalidas.Controls.Add(Me.PanelControl6)
        Me.TabSalidas.Controls.Add(Me.grdConceptos)
        Me.TabSalidas.Controls.Add(Me.txtConceptoPre)
        Me.TabSalidas.Controls.Add(Me.cmdAceptarConcepto)
        Me.TabSalidas.ImageOptions.SvgImage = CType(resources.GetObject("TabSalidas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabSalidas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabSalidas.Name = "TabSalidas"
        Me.TabSalidas.Size = New System.Drawing.Size(1908, 890)
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(11, 708)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(298, 15)
        Me.LabelControl5.TabIndex = 2602
        Me.LabelControl5.Text = "Haga Doble Click sobre un Registro para Seleccionarlo"
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.TileNavPane3)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1908, 36)
        Me.PanelControl6.TabIndex = 2601
        '
        'TileNavPane3
        '
        Me.TileNavPane3.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane3.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane3.Buttons.Add(Me.nbEntradas)
        Me.TileNavPane3.Buttons.Add(Me.nbSalidas)
        Me.TileNavPane3.DefaultCategory.Name = "TileNavCategory4"
        Me.TileNavPane3.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane3.Dock = System.Windows.Forms.DockStyle.Left
        Me.TileNavPane3.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane3.Name = "TileNavPane3"
        Me.TileNavPane3.Size = New System.Drawing.Size(407, 36)
        Me.TileNavPane3.TabIndex = 2549
        Me.TileNavPane3.Text = "1"
        '
        'nbEntradas
        '
        Me.nbEntradas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEntradas.Appearance.Options.UseFont = True
        Me.nbEntradas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEntradas.AppearanceDisabled.Options.UseFont = True
        Me.nbEntradas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEntradas.AppearanceHovered.Options.UseFont = True
        Me.nbEntradas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbEntradas.AppearanceSelected.Options.UseFont = True
        Me.nbEntradas.Caption = "Entradas"
        Me.nbEntradas.ImageOptions.SvgImage = CType(resources.GetObject("nbEntradas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbEntradas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbEntradas.Name = "nbEntradas"
        '
        'nbSalidas
        '
        Me.nbSalidas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSalidas.Appearance.Options.UseFont = True
        Me.nbSalidas.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSalidas.AppearanceDisabled.Options.UseFont = True
        Me.nbSalidas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSalidas.AppearanceHovered.Options.UseFont = True
        Me.nbSalidas.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSalidas.AppearanceSelected.Options.UseFont = True
        Me.nbSalidas.Caption = "Salidas"
        Me.nbSalidas.ImageOptions.SvgImage = CType(resources.GetObject("nbSalidas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbSalidas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbSalidas.Name = "nbSalidas"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl2.Location = New System.Drawing.Point(1923, 115)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 931)
        Me.LabelControl2.TabIndex = 2601
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 115)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 931)
        Me.LabelControl1.TabIndex = 2602
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl8.Controls.Add(Me.LabelControl7)
        Me.PanelControl8.Controls.Add(Me.LabelControl9)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1938, 65)
        Me.PanelControl8.TabIndex = 2603
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(1928, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(10, 65)
        Me.LabelControl7.TabIndex = 2603
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(10, 65)
        Me.LabelControl9.TabIndex = 2604
        '
        'frmGestionCajas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 1066)
        Me.Controls.Add(Me.TabMAIN)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PanelControl8)
        Me.Controls.Add(Me.PanelControl5)
        Me.Controls.Add(Me.LabelControl17)
        Me.KeyPreview = True
        Me.Name = "frmGestionCajas"
        Me.Text = "Gestión Cajas"
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCobroPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCobroPago.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.TabTalon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTalon.ResumeLayout(False)
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaDocView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecEmisionDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecEmisionDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecVtoDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecVtoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCtaCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCobros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCajas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewCajas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotPagos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConceptosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelEntSal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEntSal.ResumeLayout(False)
        CType(Me.slueCtaGastos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaGastosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriCtaGastos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDocGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPago1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConceptoPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        Me.TabCajas.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.TabCobrosPagos.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSalidas.ResumeLayout(False)
        Me.TabSalidas.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.TileNavPane3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
