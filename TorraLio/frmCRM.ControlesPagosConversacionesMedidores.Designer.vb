Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboAcciones As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmdAñadirPago As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPagosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPagosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabCronograma As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridConversaciones As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridConversacionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridConversacionesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents dtFechaProxAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtConversacion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdConversacion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFecAviso As DevExpress.XtraEditors.DateEdit
    Public WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents rgBeneficio As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents chkPEspecial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboOpcionesDocCompras As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents slueDocPendientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents TabPageFotos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Public WithEvents lblColorTipoEvento As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblColorEtapa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaUltAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlPresuEventos1 As ctlPresuEventos
    Private WithEvents arcoBeneImporte As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Public WithEvents GaugeBene As DevExpress.XtraGauges.Win.GaugeControl
    Public WithEvents GaugeCircularBene As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents GaugeArcoBene As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeEsferaBene As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Public WithEvents GaugePendPago As DevExpress.XtraGauges.Win.GaugeControl
    Public WithEvents GaugeCircularPendPago As DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge
    Private WithEvents GaugeArcoPendPago As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleRangeBarComponent
    Private WithEvents GaugeEsferaPendPago As DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent
    Friend WithEvents CtlSelectorEventos1 As ctlSelectorEventos
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
End Class
