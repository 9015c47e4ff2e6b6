Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdFicha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbCambioEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbActuNomCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnularPendientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbVinculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdActuCondiciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdRegAnterior As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConversa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory3 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory7 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabPaneMedio As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDetalles As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents gridDetalles As DevExpress.XtraGrid.GridControl
End Class
