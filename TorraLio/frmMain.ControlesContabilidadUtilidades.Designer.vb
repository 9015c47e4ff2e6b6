Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnCtasContables As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposCtasConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposIva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn130 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn303 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn347 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnIntroAsientos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGestionCajas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup18 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnHojaCalculo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcesadorTexto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDepositos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Shows a single document filling the area with no tab headers, so while it is active the user
    ''' cannot switch between open documents from the view itself.
    ''' </summary>
    Friend WithEvents NoDocumentsView1 As DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView
    Private WithEvents tabbedView As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents bbiCambioConexion As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This item draws its EditValue through RepositoryItemProgressBar1. The bar measures the value
    ''' against the repository item's Minimum and Maximum, which are 0 and 100 unless changed, so an
    ''' EditValue of 25 fills a quarter of the bar.
    ''' </summary>
    Friend WithEvents BarraProgresoMain As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnCambioTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBancosCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDomiCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisosAlquileres As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOperarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrganigramas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenArchivos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNominaServAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResumenDia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturaXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComprasVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDocumentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnCalendarioHR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelActu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpresionDocu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnDevoLaser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidoLaser As DevExpress.XtraBars.BarButtonItem
End Class
