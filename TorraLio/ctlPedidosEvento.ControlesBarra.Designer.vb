Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory5 As DevExpress.XtraBars.Navigation.TileNavCategory
    Public WithEvents CtlBarraMtoGestion1 As ctlBarraMtoGestion
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkProvisional As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents nbCambioEmpresa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdRegAnterior As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInfo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdRegSiguiente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCambiarSerie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbActuNomCliente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAnularPendientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelCabecera As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdFicha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbVinculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdActuCondiciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
End Class
