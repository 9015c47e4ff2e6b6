Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region " Código generado por el Diseñador de Windows Forms "

    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationFramePie As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents PanelPie As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Public WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Public WithEvents txtIVAesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtREesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBIesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoTRANSesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoPEResp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpoMATesp As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkUtilPREesp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtImpTotalesp As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage17 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkNegrita As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Public WithEvents chkTachado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkSubrayado As DevExpress.XtraEditors.CheckEdit
    Public WithEvents chkItalica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbDocDeDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Public WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
#End Region

End Class
