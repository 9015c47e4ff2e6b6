Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents rpFicheros As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpAlmacen As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpFacturacion As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpContabilidad As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpUtilidades As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpCalendarios As DevExpress.XtraBars.Ribbon.RibbonPage
    Public WithEvents rpCRM As DevExpress.XtraBars.Ribbon.RibbonPage
End Class
