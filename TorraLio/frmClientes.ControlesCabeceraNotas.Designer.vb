Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit

    Private WithEvents txtPorRecFin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HtmlContentControl8 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelNotas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents memUltvisita As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memConfidencial As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TabRentabilidad As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents CtlRentabilidad1 As ctlRentabilidad
    Friend WithEvents nbSaldoPend As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents CtlGraficoRef1 As ctlGraficoRef
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView

    Private WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMto As ctlBarraMtoGestion
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Friend WithEvents nbInfoPendientes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnContactos As DevExpress.XtraEditors.SimpleButton

    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit

    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNomComercial As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCondiEspDto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DropDownButton1 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents btnEliminarCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRenumerarCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFusionarCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
End Class
