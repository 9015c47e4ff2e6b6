Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelAltaRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtPorDto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents seTarifa As DevExpress.XtraEditors.SpinEdit
    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDispo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlDisponibilidad1 As ctlDisponibilidad
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInfoNoControlDisp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPrecios As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdF7Ref As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAddPack As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents chkGastosGenerales As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
End Class
