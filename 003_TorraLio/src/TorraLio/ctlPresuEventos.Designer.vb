Namespace TorraLio
Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtImpTotalesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As TorraLio.ctlBusquedasDoc
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdMin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMax As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtFianza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Public WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents slueSerieFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieFacView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkRecoge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabFacturacion As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents slueSerie1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie1View As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueNombre1 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFecha1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdCrear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRelacionFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdRelacionFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents txtBi1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HtmlContentControl23 As DevExpress.XtraEditors.HtmlContentControl
    Private WithEvents lblTotPend As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HtmlContentControl19 As DevExpress.XtraEditors.HtmlContentControl
    Private WithEvents lblTotFacturado As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkIncluirDetaFac As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtLineaDetalle1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelCrearFactu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Private WithEvents lblTotPresu As DevExpress.XtraEditors.TextEdit
    Public WithEvents lblTotPendInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkMatVenta As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
End Class
End Namespace
