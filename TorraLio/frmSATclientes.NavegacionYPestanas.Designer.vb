Imports Funciones.clsFunciones

Partial Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CtlBarraMto As ctlBarraMtoGestion
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedas1 As ctlBusquedas
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabImagenes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Friend WithEvents TabReparaciones As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdReparaciones As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdReparacionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConversa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdRegAnterior As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton15 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TabMaterial As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdMuestras As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdMuestrasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdMuestrasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdTodasRepCli As DevExpress.XtraEditors.SimpleButton
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memDiagnostico As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents slueSerieFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieFacView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents memTrabajo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkPedirMaterial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnNumFactura As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCdPro As DevExpress.XtraEditors.TextEdit
    Friend WithEvents sbFacturar As DevExpress.XtraEditors.SimpleButton
End Class
