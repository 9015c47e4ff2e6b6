Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Nota: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim LevelNode38 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode3 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode5 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode6 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode7 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim LevelNode8 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        CType(Me.memObservacionesApto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVehiculoApto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdApto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAptoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelHosp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelHosp.SuspendLayout()
        CType(Me.txtTituloHosp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservacionesHosp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcionHosp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGoogleHosp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHosp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHospView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCamerinos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCamerinos.SuspendLayout()
        CType(Me.memCamerinos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage11.SuspendLayout()
        CType(Me.PanelArchivosHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelArchivosHR.SuspendLayout()
        CType(Me.txtArchivoAdjunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExtension.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPdfEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPdfEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tnpBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotasAdjunto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAdjuntosPDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAdjuntosPDFView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage12.SuspendLayout()
        CType(Me.PanelMaterialHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMaterialHR.SuspendLayout()
        CType(Me.sluePediPendientes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePediPendientesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage15.SuspendLayout()
        CType(Me.txtDniOper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcifEmpresaInsta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmpresaInsta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fFecInstala.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fFecInstala.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotasInstal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreOper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDniCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl37, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl37.SuspendLayout()
        CType(Me.PanelRejillasHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRejillasHR.SuspendLayout()
        CType(Me.dtFechaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaTrabajo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProyectos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProyectosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDiasEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDiasEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDiaTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl36, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl36.SuspendLayout()
        CType(Me.HtmlContentControl29, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl29.SuspendLayout()
        CType(Me.HtmlContentControl13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl13.SuspendLayout()
        CType(Me.HtmlContentControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl25.SuspendLayout()
        CType(Me.HtmlContentControl28, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl28.SuspendLayout()
        CType(Me.HtmlContentControl26, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl26.SuspendLayout()
        CType(Me.HtmlContentControl32, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl32.SuspendLayout()
        CType(Me.HtmlContentControl27, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl27.SuspendLayout()
        CType(Me.HtmlContentControl35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl35.SuspendLayout()
        CType(Me.HtmlContentControl31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl31.SuspendLayout()
        CType(Me.PanelImprimirHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImprimirHR.SuspendLayout()
        CType(Me.slueFormatos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl33, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl33.SuspendLayout()
        CType(Me.HtmlContentControl34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl34.SuspendLayout()
        Me.NavigationPage14.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.TabGastos.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TabPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane1.SuspendLayout()
        Me.TabResumenGastos.SuspendLayout()
        CType(Me.PanelResumenGastos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelResumenGastos.SuspendLayout()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl14.SuspendLayout()
        Me.GaugeBene.SuspendLayout()
        CType(Me.txtBeneficio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorBeneficio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCircularBene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeArcoBene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeEsferaBene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl15.SuspendLayout()
        CType(Me.lblImpTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl8.SuspendLayout()
        CType(Me.PanelBeneficio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBeneficio.SuspendLayout()
        CType(Me.chkPEspecial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgBeneficio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOpcionesDocCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl16.SuspendLayout()
        CType(Me.lblResumenGastosTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl17.SuspendLayout()
        CType(Me.lblResumenGastosVehiculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl23.SuspendLayout()
        CType(Me.lblResumenGastosOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl19.SuspendLayout()
        CType(Me.lblResumenGastosDietas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl21.SuspendLayout()
        CType(Me.lblResumenGastosDietasPSA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl18.SuspendLayout()
        CType(Me.lblResumenGastosPersonalSA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl20.SuspendLayout()
        CType(Me.PanelGastosOper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGastosOper.SuspendLayout()
        CType(Me.lblOtrosPagosOper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl22, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl22.SuspendLayout()
        CType(Me.Panelcomision, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panelcomision.SuspendLayout()
        CType(Me.txtPorComision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblComision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl24.SuspendLayout()
        CType(Me.PanelIrpf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelIrpf.SuspendLayout()
        CType(Me.lblResumenGastosIrpfTc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl12.SuspendLayout()
        CType(Me.lblResumenGastosCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl7.SuspendLayout()
        CType(Me.lblResumenGastosVarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGastosDirectos.SuspendLayout()
        CType(Me.PanelGastos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGastos.SuspendLayout()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.scBuscarPersonal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGastos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGastosView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCronograma.SuspendLayout()
        Me.TabSubAlquiler.SuspendLayout()
        Me.TabPageFotos.SuspendLayout()
        Me.TabOperarios.SuspendLayout()
        Me.TabCobrosACuenta.SuspendLayout()
        CType(Me.HtmlContentControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl10.SuspendLayout()
        Me.GaugePendPago.SuspendLayout()
        CType(Me.txtPendPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeCircularPendPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeArcoPendPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GaugeEsferaPendPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl10.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridPagosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.HtmlContentControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl11.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.lblEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleRangeBarComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDetalles
        '
        Me.grdDetalles.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdDetalles.GridControl = Me.grdMaterial
        Me.grdDetalles.Name = "grdDetalles"
        Me.grdDetalles.OptionsFind.FindDelay = 100
        Me.grdDetalles.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdDetalles.OptionsSelection.MultiSelect = True
        Me.grdDetalles.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'grdMaterial
        '
        LevelNode38.LevelTemplate = Me.grdDetalles
        LevelNode38.RelationName = "PedidoV"
        Me.grdMaterial.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode38})
        Me.grdMaterial.Location = New System.Drawing.Point(0, 37)
        Me.grdMaterial.MainView = Me.grdMatPedidoView
        Me.grdMaterial.Name = "grdMaterial"
        Me.grdMaterial.Size = New System.Drawing.Size(1262, 561)
        Me.grdMaterial.TabIndex = 2357
        Me.grdMaterial.UseEmbeddedNavigator = True
        Me.grdMaterial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMatPedidoView, Me.grdDetalles})
        '
        'grdMatPedidoView
        '
        Me.grdMatPedidoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMatPedidoViewBand})
        Me.grdMatPedidoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdMatPedidoView.GridControl = Me.grdMaterial
        Me.grdMatPedidoView.Name = "grdMatPedidoView"
        Me.grdMatPedidoView.OptionsFind.FindDelay = 100
        Me.grdMatPedidoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdMatPedidoView.OptionsSelection.MultiSelect = True
        Me.grdMatPedidoView.OptionsView.ShowGroupPanel = False
        '
        'grdMatPedidoViewBand
        '
        Me.grdMatPedidoViewBand.Name = "grdMatPedidoViewBand"
        Me.grdMatPedidoViewBand.VisibleIndex = 0
        Me.grdMatPedidoViewBand.Width = 75
        '
        'DetallesPedView
        '
        Me.DetallesPedView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.DetallesPedBand})
        Me.DetallesPedView.GridControl = Me.GridPedidos
        Me.DetallesPedView.Name = "DetallesPedView"
        Me.DetallesPedView.OptionsView.ShowGroupPanel = False
        '
        'DetallesPedBand
        '
        Me.DetallesPedBand.Caption = "GridBand1"
        Me.DetallesPedBand.Name = "DetallesPedBand"
        Me.DetallesPedBand.VisibleIndex = 0
        '
        'GridPedidos
        '
        Me.GridPedidos.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode1.LevelTemplate = Me.DetallesPedView
        LevelNode1.RelationName = "DetallesPed"
        Me.GridPedidos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode1})
        Me.GridPedidos.Location = New System.Drawing.Point(0, 0)
        Me.GridPedidos.MainView = Me.GridViewPedV
        Me.GridPedidos.Name = "GridPedidos"
        Me.GridPedidos.Size = New System.Drawing.Size(1906, 713)
        Me.GridPedidos.TabIndex = 1712
        Me.GridPedidos.UseEmbeddedNavigator = True
        Me.GridPedidos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPedV, Me.DetallesPedView})
        '
        'GridViewPedV
        '
        Me.GridViewPedV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridPedidosBand})
        Me.GridViewPedV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewPedV.GridControl = Me.GridPedidos
        Me.GridViewPedV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewPedV.Name = "GridViewPedV"
        Me.GridViewPedV.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewPedV.OptionsFind.FindDelay = 100
        Me.GridViewPedV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewPedV.OptionsView.ShowGroupPanel = False
        Me.GridViewPedV.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridPedidosBand
        '
        Me.GridPedidosBand.Name = "GridPedidosBand"
        Me.GridPedidosBand.VisibleIndex = 0
        '
        'DetallesAlbView
        '
        Me.DetallesAlbView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.DetallesAlbBand})
        Me.DetallesAlbView.GridControl = Me.GridAlbaranes
        Me.DetallesAlbView.Name = "DetallesAlbView"
        Me.DetallesAlbView.OptionsView.ShowGroupPanel = False
        '
        'DetallesAlbBand
        '
        Me.DetallesAlbBand.Name = "DetallesAlbBand"
        Me.DetallesAlbBand.VisibleIndex = 0
        '
        'GridAlbaranes
        '
        Me.GridAlbaranes.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode2.LevelTemplate = Me.DetallesAlbView
        LevelNode2.RelationName = "DetallesAlb"
        Me.GridAlbaranes.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode2})
        Me.GridAlbaranes.Location = New System.Drawing.Point(0, 0)
        Me.GridAlbaranes.MainView = Me.GridViewAlbV
        Me.GridAlbaranes.Name = "GridAlbaranes"
        Me.GridAlbaranes.Size = New System.Drawing.Size(1906, 713)
        Me.GridAlbaranes.TabIndex = 1711
        Me.GridAlbaranes.UseEmbeddedNavigator = True
        Me.GridAlbaranes.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAlbV, Me.DetallesAlbView})
        '
        'GridViewAlbV
        '
        Me.GridViewAlbV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridAlbaranesBand})
        Me.GridViewAlbV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewAlbV.GridControl = Me.GridAlbaranes
        Me.GridViewAlbV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewAlbV.Name = "GridViewAlbV"
        Me.GridViewAlbV.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewAlbV.OptionsFind.FindDelay = 100
        Me.GridViewAlbV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewAlbV.OptionsView.ShowGroupPanel = False
        Me.GridViewAlbV.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridAlbaranesBand
        '
        Me.GridAlbaranesBand.Name = "GridAlbaranesBand"
        Me.GridAlbaranesBand.VisibleIndex = 0
        '
        'DetallesFacView
        '
        Me.DetallesFacView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.DetallesFacView.GridControl = Me.GridFacturas
        Me.DetallesFacView.Name = "DetallesFacView"
        Me.DetallesFacView.OptionsView.ShowGroupPanel = False
        '
        'GridBand3
        '
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.VisibleIndex = 0
        '
        'GridFacturas
        '
        Me.GridFacturas.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode3.LevelTemplate = Me.DetallesFacView
        LevelNode3.RelationName = "DetallesFac"
        Me.GridFacturas.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode3})
        Me.GridFacturas.Location = New System.Drawing.Point(0, 0)
        Me.GridFacturas.MainView = Me.GridViewFacV
        Me.GridFacturas.Name = "GridFacturas"
        Me.GridFacturas.Size = New System.Drawing.Size(1906, 713)
        Me.GridFacturas.TabIndex = 1759
        Me.GridFacturas.UseEmbeddedNavigator = True
        Me.GridFacturas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFacV, Me.DetallesFacView})
        '
        'GridViewFacV
        '
        Me.GridViewFacV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.GridViewFacV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewFacV.GridControl = Me.GridFacturas
        Me.GridViewFacV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewFacV.Name = "GridViewFacV"
        Me.GridViewFacV.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewFacV.OptionsFind.FindDelay = 100
        Me.GridViewFacV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewFacV.OptionsView.ShowGroupPanel = False
        Me.GridViewFacV.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand4
        '
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.VisibleIndex = 0
        '
        'DetallesPrePView
        '
        Me.DetallesPrePView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5})
        Me.DetallesPrePView.GridControl = Me.GridPresupuestosP
        Me.DetallesPrePView.Name = "DetallesPrePView"
        Me.DetallesPrePView.OptionsView.ShowGroupPanel = False
        '
        'GridBand5
        '
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.VisibleIndex = 0
        '
        'GridPresupuestosP
        '
        Me.GridPresupuestosP.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode4.LevelTemplate = Me.DetallesPrePView
        LevelNode4.RelationName = "DetallesPreP"
        Me.GridPresupuestosP.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode4})
        Me.GridPresupuestosP.Location = New System.Drawing.Point(0, 0)
        Me.GridPresupuestosP.MainView = Me.GridViewPreC
        Me.GridPresupuestosP.Name = "GridPresupuestosP"
        Me.GridPresupuestosP.Size = New System.Drawing.Size(1906, 713)
        Me.GridPresupuestosP.TabIndex = 1760
        Me.GridPresupuestosP.UseEmbeddedNavigator = True
        Me.GridPresupuestosP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPreC, Me.DetallesPrePView})
        '
        'GridViewPreC
        '
        Me.GridViewPreC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6})
        Me.GridViewPreC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewPreC.GridControl = Me.GridPresupuestosP
        Me.GridViewPreC.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewPreC.Name = "GridViewPreC"
        Me.GridViewPreC.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewPreC.OptionsFind.FindDelay = 100
        Me.GridViewPreC.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewPreC.OptionsView.ShowGroupPanel = False
        Me.GridViewPreC.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand6
        '
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.VisibleIndex = 0
        '
        'DetallesPedPView
        '
        Me.DetallesPedPView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8})
        Me.DetallesPedPView.GridControl = Me.GridPedidosP
        Me.DetallesPedPView.Name = "DetallesPedPView"
        Me.DetallesPedPView.OptionsView.ShowGroupPanel = False
        '
        'GridBand8
        '
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.VisibleIndex = 0
        '
        'GridPedidosP
        '
        Me.GridPedidosP.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode5.LevelTemplate = Me.DetallesPedPView
        LevelNode5.RelationName = "DetallesPedP"
        Me.GridPedidosP.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode5})
        Me.GridPedidosP.Location = New System.Drawing.Point(0, 0)
        Me.GridPedidosP.MainView = Me.GridViewPedC
        Me.GridPedidosP.Name = "GridPedidosP"
        Me.GridPedidosP.Size = New System.Drawing.Size(1906, 713)
        Me.GridPedidosP.TabIndex = 1761
        Me.GridPedidosP.UseEmbeddedNavigator = True
        Me.GridPedidosP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPedC, Me.DetallesPedPView})
        '
        'GridViewPedC
        '
        Me.GridViewPedC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.GridViewPedC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewPedC.GridControl = Me.GridPedidosP
        Me.GridViewPedC.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewPedC.Name = "GridViewPedC"
        Me.GridViewPedC.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewPedC.OptionsFind.FindDelay = 100
        Me.GridViewPedC.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewPedC.OptionsView.ShowGroupPanel = False
        Me.GridViewPedC.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand9
        '
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.VisibleIndex = 0
        '
        'DetallesAlbPView
        '
        Me.DetallesAlbPView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11})
        Me.DetallesAlbPView.GridControl = Me.GridAlbaranesP
        Me.DetallesAlbPView.Name = "DetallesAlbPView"
        Me.DetallesAlbPView.OptionsView.ShowGroupPanel = False
        '
        'GridBand11
        '
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.VisibleIndex = 0
        '
        'GridAlbaranesP
        '
        Me.GridAlbaranesP.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode6.LevelTemplate = Me.DetallesAlbPView
        LevelNode6.RelationName = "DetallesAlbP"
        Me.GridAlbaranesP.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode6})
        Me.GridAlbaranesP.Location = New System.Drawing.Point(0, 0)
        Me.GridAlbaranesP.MainView = Me.GridViewAlbC
        Me.GridAlbaranesP.Name = "GridAlbaranesP"
        Me.GridAlbaranesP.Size = New System.Drawing.Size(1906, 713)
        Me.GridAlbaranesP.TabIndex = 1762
        Me.GridAlbaranesP.UseEmbeddedNavigator = True
        Me.GridAlbaranesP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAlbC, Me.DetallesAlbPView})
        '
        'GridViewAlbC
        '
        Me.GridViewAlbC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12})
        Me.GridViewAlbC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewAlbC.GridControl = Me.GridAlbaranesP
        Me.GridViewAlbC.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewAlbC.Name = "GridViewAlbC"
        Me.GridViewAlbC.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewAlbC.OptionsFind.FindDelay = 100
        Me.GridViewAlbC.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewAlbC.OptionsView.ShowGroupPanel = False
        Me.GridViewAlbC.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand12
        '
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.VisibleIndex = 0
        '
        'DetallesFacPView
        '
        Me.DetallesFacPView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand14})
        Me.DetallesFacPView.GridControl = Me.GridFacturasP
        Me.DetallesFacPView.Name = "DetallesFacPView"
        Me.DetallesFacPView.OptionsView.ShowGroupPanel = False
        '
        'GridBand14
        '
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.VisibleIndex = 0
        '
        'GridFacturasP
        '
        Me.GridFacturasP.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode7.LevelTemplate = Me.DetallesFacPView
        LevelNode7.RelationName = "DetallesFacP"
        Me.GridFacturasP.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode7})
        Me.GridFacturasP.Location = New System.Drawing.Point(0, 0)
        Me.GridFacturasP.MainView = Me.GridViewFacC
        Me.GridFacturasP.Name = "GridFacturasP"
        Me.GridFacturasP.Size = New System.Drawing.Size(1906, 713)
        Me.GridFacturasP.TabIndex = 1763
        Me.GridFacturasP.UseEmbeddedNavigator = True
        Me.GridFacturasP.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewFacC, Me.DetallesFacPView})
        '
        'GridViewFacC
        '
        Me.GridViewFacC.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7})
        Me.GridViewFacC.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewFacC.GridControl = Me.GridFacturasP
        Me.GridViewFacC.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewFacC.Name = "GridViewFacC"
        Me.GridViewFacC.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewFacC.OptionsFind.FindDelay = 100
        Me.GridViewFacC.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewFacC.OptionsView.ShowGroupPanel = False
        Me.GridViewFacC.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand7
        '
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.VisibleIndex = 0
        '
        'DetallesPreView
        '
        Me.DetallesPreView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.DetallesPreView.GridControl = Me.GridPresupuestos
        Me.DetallesPreView.Name = "DetallesPreView"
        Me.DetallesPreView.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'GridPresupuestos
        '
        Me.GridPresupuestos.Dock = System.Windows.Forms.DockStyle.Fill
        LevelNode8.LevelTemplate = Me.DetallesPreView
        LevelNode8.RelationName = "DetallesPre"
        Me.GridPresupuestos.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode8})
        Me.GridPresupuestos.Location = New System.Drawing.Point(0, 0)
        Me.GridPresupuestos.MainView = Me.GridViewPreV
        Me.GridPresupuestos.Name = "GridPresupuestos"
        Me.GridPresupuestos.Size = New System.Drawing.Size(1908, 654)
        Me.GridPresupuestos.TabIndex = 1713
        Me.GridPresupuestos.UseEmbeddedNavigator = True
        Me.GridPresupuestos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewPreV, Me.DetallesPreView})
        '
        'GridViewPreV
        '
        Me.GridViewPreV.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand10})
        Me.GridViewPreV.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridViewPreV.GridControl = Me.GridPresupuestos
        Me.GridViewPreV.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.GridViewPreV.Name = "GridViewPreV"
        Me.GridViewPreV.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.GridViewPreV.OptionsFind.FindDelay = 100
        Me.GridViewPreV.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridViewPreV.OptionsView.ShowGroupPanel = False
        Me.GridViewPreV.ScrollStyle = DevExpress.XtraGrid.Views.Grid.ScrollStyleFlags.LiveVertScroll
        '
        'GridBand10
        '
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.VisibleIndex = 0
        '
        'TabPane
        '
        Me.TabPane.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TabPane.Controls.Add(Me.TabDatos)
        Me.TabPane.Controls.Add(Me.TabAdjuntarArchivos)
        Me.TabPane.Controls.Add(Me.TabDocumentos)
        Me.TabPane.Controls.Add(Me.TabHojaRuta)
        Me.TabPane.Controls.Add(Me.TabGastos)
        Me.TabPane.Controls.Add(Me.TabCronograma)
        Me.TabPane.Controls.Add(Me.TabSubAlquiler)
        Me.TabPane.Controls.Add(Me.TabPageFotos)
        Me.TabPane.Controls.Add(Me.TabOperarios)
        Me.TabPane.Controls.Add(Me.TabCobrosACuenta)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(10, 43)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDatos, Me.TabDocumentos, Me.TabGastos, Me.TabHojaRuta, Me.TabSubAlquiler, Me.TabCronograma, Me.TabOperarios, Me.TabCobrosACuenta, Me.TabAdjuntarArchivos, Me.TabPageFotos})
        Me.TabPane.RegularSize = New System.Drawing.Size(1928, 818)
        Me.TabPane.SelectedPage = Me.TabDatos
        Me.TabPane.Size = New System.Drawing.Size(1928, 818)
        Me.TabPane.TabIndex = 1612
        Me.TabPane.Text = "                                                                                                "
        Me.TabPane.TransitionAnimationProperties.FrameCount = 1
        Me.TabPane.TransitionAnimationProperties.FrameInterval = 1
        Me.TabPane.TransitionType = DevExpress.Utils.Animation.Transitions.Fade
        '
        'TabDatos
        '
        Me.TabDatos.Caption = "Información General"
        Me.TabDatos.Controls.Add(Me.PanelControl3)
        Me.TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Size = New System.Drawing.Size(1928, 777)
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl5)
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl3.Controls.Add(Me.CtlCheckList1)
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl3)
        Me.PanelControl3.Controls.Add(Me.HtmlContentControl4)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1928, 777)
        Me.PanelControl3.TabIndex = 2499
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelEvento)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        Me.HtmlContentControl1.Location = New System.Drawing.Point(3, 3)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(381, 236)
        Me.HtmlContentControl1.TabIndex = 2490
        '
        'PanelEvento
        '
        Me.PanelEvento.AccessibleName = "TRASPARENTE"
        Me.PanelEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEvento.Controls.Add(Me.cmdIncidencias)
        Me.PanelEvento.Controls.Add(Me.LabelControl2)
        Me.PanelEvento.Controls.Add(Me.lblNumEvento)
        Me.PanelEvento.Controls.Add(Me.slueTipoEvento)
        Me.PanelEvento.Controls.Add(Me.slueEtapa)
        Me.PanelEvento.Controls.Add(Me.dtFechaInicio)
        Me.PanelEvento.Controls.Add(Me.txtNombreEvento)
        Me.PanelEvento.Controls.Add(Me.cmdGuardar)
        Me.PanelEvento.Controls.Add(Me.lblColorTipoEvento)
        Me.PanelEvento.Controls.Add(Me.lblColorEtapa)
        Me.PanelEvento.Controls.Add(Me.dtFechaFin)
        Me.PanelEvento.Location = New System.Drawing.Point(11, 30)
        Me.PanelEvento.Name = "PanelEvento"
        Me.PanelEvento.Size = New System.Drawing.Size(359, 195)
        Me.PanelEvento.TabIndex = 2470
        '
        'cmdIncidencias
        '
        Me.cmdIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncidencias.Appearance.Options.UseFont = True
        Me.cmdIncidencias.Appearance.Options.UseTextOptions = True
        Me.cmdIncidencias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("cmdIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIncidencias.Location = New System.Drawing.Point(336, 0)
        Me.cmdIncidencias.Name = "cmdIncidencias"
        Me.cmdIncidencias.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdIncidencias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdIncidencias.Size = New System.Drawing.Size(23, 22)
        Me.cmdIncidencias.TabIndex = 2489
        Me.cmdIncidencias.Text = "Guardar"
        Me.cmdIncidencias.ToolTip = "Cambios Realizados"
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(166, 159)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(108, 36)
        Me.LabelControl2.TabIndex = 2488
        '
        'lblNumEvento
        '
        Me.lblNumEvento.EditValue = ""
        Me.lblNumEvento.Enabled = False
        Me.lblNumEvento.EnterMoveNextControl = True
        Me.lblNumEvento.Location = New System.Drawing.Point(0, 0)
        Me.lblNumEvento.Name = "lblNumEvento"
        Me.lblNumEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblNumEvento.Properties.Appearance.Options.UseFont = True
        Me.lblNumEvento.Properties.AutoHeight = False
        Me.lblNumEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNumEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblNumEvento.Size = New System.Drawing.Size(359, 22)
        Me.lblNumEvento.TabIndex = 2480
        '
        'slueTipoEvento
        '
        Me.slueTipoEvento.EditValue = " "
        Me.slueTipoEvento.Location = New System.Drawing.Point(0, 22)
        Me.slueTipoEvento.Name = "slueTipoEvento"
        Me.slueTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.slueTipoEvento.Properties.AutoHeight = False
        Me.slueTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoEvento.Properties.NullText = ""
        Me.slueTipoEvento.Properties.PopupView = Me.slueTipoEventoView
        Me.slueTipoEvento.Properties.ShowClearButton = False
        Me.slueTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoEvento.Size = New System.Drawing.Size(359, 42)
        Me.slueTipoEvento.TabIndex = 8
        '
        'slueTipoEventoView
        '
        Me.slueTipoEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueTipoEventoView.Name = "slueTipoEventoView"
        Me.slueTipoEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueTipoEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueEtapa
        '
        Me.slueEtapa.EditValue = " "
        Me.slueEtapa.Location = New System.Drawing.Point(0, 69)
        Me.slueEtapa.Name = "slueEtapa"
        Me.slueEtapa.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueEtapa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapa.Properties.Appearance.Options.UseFont = True
        Me.slueEtapa.Properties.AutoHeight = False
        Me.slueEtapa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapa.Properties.NullText = ""
    End Sub

End Class
