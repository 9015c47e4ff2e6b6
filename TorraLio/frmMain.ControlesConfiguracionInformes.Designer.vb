Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents btnBloqueoAlmacen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNuestrosBancos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfigGral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuHisto As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdHistoCompras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdHistoVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgMenuHisto As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents GalleryDropDown1 As DevExpress.XtraBars.Ribbon.GalleryDropDown
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnCierreGastosMes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstrategiaComercial As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This repository item comes from the Ribbon.Internal namespace. Types there are not meant as
    ''' stable public API, so expect member changes when DevExpress is updated.
    ''' </summary>
    Friend WithEvents RepositoryItemRibbonSearchEdit1 As DevExpress.XtraBars.Ribbon.Internal.RepositoryItemRibbonSearchEdit
    Friend WithEvents btnEventosPOrdiasOper As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalenGeral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRutas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup31 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents bbActualizarAhora As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsInformes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbDiseñadorInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbImportarInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbExportarInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbEliminarInf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbSkinBlanco As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbSkinNegro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiValoresDefecto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiContadores As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Same pairing as BarraProgresoMain, here with RepositoryItemProgressBar2 and its own Minimum
    ''' and Maximum.
    ''' </summary>
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Same UI-thread timer kind as TimerGC. The two tick handlers run one after the other on the
    ''' message loop, never at the same time.
    ''' </summary>
    Friend WithEvents TimerMemoria As System.Windows.Forms.Timer
    Friend WithEvents bbFaltasMatPedidos As DevExpress.XtraBars.BarButtonItem
    Public WithEvents DocNovedades As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents cmdControlHorario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnArticulos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbBarraMenus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbCopiaSeg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdIA As DevExpress.XtraBars.BarButtonItem
End Class
