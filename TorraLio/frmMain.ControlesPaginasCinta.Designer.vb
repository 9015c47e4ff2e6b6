Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents SkinRibbonGalleryBarItem1 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents SkinPaletteRibbonGalleryBarItem2 As DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem
    Public WithEvents rpFicheros As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpAlmacen As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpFacturacion As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpContabilidad As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpUtilidades As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpCRM As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpCalendarios As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnComparativaAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFaltasDispo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventosRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArchivarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisosEnvioSat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup21 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnControlVehiculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlertas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpagados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAgrupaciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEtapas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn111 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTraspasoAsi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVisorMSGOutlook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContratos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem2 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents btnWeddingPlanner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem3 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents btnResumenGastosEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinDropDownButtonItem1 As DevExpress.XtraBars.SkinDropDownButtonItem
    Friend WithEvents btnFactuPorAños As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbReclamacionesAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbFusionarPreCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfigUsu As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The DocumentManager shows its documents through one View at a time, so tabbedView and
    ''' NoDocumentsView1 cannot both be active. Whichever is assigned to View decides how open
    ''' documents are presented.
    ''' </summary>
    Public WithEvents documentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents btnTraspasoEntreAlm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCerrarVentanas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnSatClientes As DevExpress.XtraBars.BarButtonItem
End Class
