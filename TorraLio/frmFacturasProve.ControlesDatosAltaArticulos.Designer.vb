Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtSuDocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRecogida As DevExpress.XtraEditors.MemoEdit
    Public WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueTransportistaRec As DevExpress.XtraEditors.SearchLookUpEdit

    Friend WithEvents slueViewTransportistaRec As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtNumeroAux As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEnvio As DevExpress.XtraEditors.MemoEdit
    Public WithEvents txtHora As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueBancoCobro As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueBancoCobroView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit

    Friend WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents chkAlquiler As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit

    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit

    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabArticulos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelAltaRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDispo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlDisponibilidad1 As ctlDisponibilidad
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoNoControlDisp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPrecios As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPorDto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdF7Ref As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit

End Class
