Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueCoeficientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCoeficientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblInfoNoControlDisp As DevExpress.XtraEditors.LabelControl
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Public WithEvents chkGastosGenerales As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtPrecio As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelGrupos As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkMantener As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGruposDoc As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtReferencia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents seTarifa As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lblInfoDtos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkLote As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPorDto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nbAddTransporte As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdIrFactura As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents TabArticulos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelAltaRef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDispo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlDisponibilidad1 As ctlDisponibilidad
    Friend WithEvents lblStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPrecios As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
End Class
