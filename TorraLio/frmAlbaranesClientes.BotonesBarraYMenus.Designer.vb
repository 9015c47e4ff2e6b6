Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDGridDetallesView As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory8 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdRegAnterior As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFirma As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConversa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton11 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDevolucionAlq As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbLaser As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVerOrdenCarga As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavCategory9 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents nbCambioEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbActuNomCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnularPendientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdFicha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbVinculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdActuCondiciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavCategory11 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton

    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
End Class
