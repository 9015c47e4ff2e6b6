Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabPaneMedio As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDetalles As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Friend WithEvents gridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents aceDetalles As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdCancelOrganizarLin As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdOrganizarlineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDuplicarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdImportarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdDescuentos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents acePreciosEspeciales As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TabResumenIva As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents txtTotalRe As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnRecalcularIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CtlResumenIva1 As ctlResumenIva
    Friend WithEvents cmdComprobarDispo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabCabecera As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDocumento As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
    Public WithEvents lblColorTipoEvento As DevExpress.XtraEditors.LabelControl
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tnpAlquiler As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lblAlquiler As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents chkAsistenciaTecnica As DevExpress.XtraEditors.CheckEdit
    Public WithEvents deFRecogida As DevExpress.XtraEditors.DateEdit
    Friend WithEvents picVerFirma As DevExpress.XtraEditors.PictureEdit
End Class
