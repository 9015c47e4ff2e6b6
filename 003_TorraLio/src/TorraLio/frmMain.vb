Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraTabbedMdi
Imports DevExpress.XtraBars.Docking2010.Views.Tabbed
Imports DevExpress.XtraBars.Docking2010.Views.NoDocuments
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Mask
Imports Informes.BsDat
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports DevExpress.XtraSpreadsheet
Imports System.Threading
Imports DevExpress.XtraReports.UI
Imports Informes.BsDatVentas
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Design
Imports Newtonsoft.Json.Linq
Imports Funciones.clases
Imports System.Security.Cryptography
Imports DevExpress.XtraScheduler
Imports DevExpress.Data.Browsing.Design
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Helpers
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet.DocumentFormats
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraPrinting
Imports DevExpress.Pdf
Imports DevExpress.XtraGauges.Core.Customization
Imports DevExpress.XtraBars.Commands
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Styles
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.Data.ExpressionEditor
Imports System.Runtime.CompilerServices
Imports System.Resources

Namespace TorraLio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The Windows Forms designer rewrites these declarations, so a hand edit here is lost the next
    ''' time the form is saved in the designer. WithEvents lets Handles clauses bind to these
    ''' fields. Assigning a new object to one of them moves those handlers from the old object to
    ''' the new one.
    ''' </summary>
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents btnClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProveedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTransportistas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRepresentantes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCodPostal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFormasPago As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSeriesFac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTecnicos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnClasificacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubFamilias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPartEstad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubGruposRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrdenRepar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnPresupuestosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidosC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlbaranesC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturasC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnTesoreriaCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTesoreriaPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRemesaPagare As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRemesasClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGeneradorVtoPro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGeneradorVtoCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlFacturas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCtasContables As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGruposCtasConta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposIva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn130 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn303 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn347 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup15 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnIntroAsientos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDiario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGestionCajas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup18 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnHojaCalculo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnProcesadorTexto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDepositos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Shows a single document filling the area with no tab headers, so while it is active the user
    ''' cannot switch between open documents from the view itself.
    ''' </summary>
    Friend WithEvents NoDocumentsView1 As DevExpress.XtraBars.Docking2010.Views.NoDocuments.NoDocumentsView
    Friend WithEvents tabbedView As DevExpress.XtraBars.Docking2010.Views.Tabbed.TabbedView
    Friend WithEvents bbiCambioConexion As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This item draws its EditValue through RepositoryItemProgressBar1. The bar measures the value
    ''' against the repository item's Minimum and Maximum, which are 0 and 100 unless changed, so an
    ''' EditValue of 25 fills a quarter of the bar.
    ''' </summary>
    Friend WithEvents BarraProgresoMain As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents btnCambioTarifas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTiposClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnBancosCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDomiCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisosAlquileres As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOperarios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLotes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrganigramas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlmacenArchivos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNominaServAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResumenDia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMailing As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFacturaXML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnComprasVentas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnControlDocumentos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnCalendarioHR As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PanelActu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpresionDocu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnDevoLaser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPedidoLaser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnIvaCaja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalculoBeneficios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCajas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTareas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btiTareas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEstadArti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSalidaManual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEntradaManual As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAvisos As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Windows Forms timer: Tick runs on the UI thread, so handlers may touch controls directly. A
    ''' slow handler freezes the window, and later ticks queue behind it instead of overlapping it.
    ''' </summary>
    Friend WithEvents TimerGC As System.Windows.Forms.Timer
    Friend WithEvents bbiInfoVersion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCoef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEspacios As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdAgendPend As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventosActivos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup24 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImportarCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup26 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup27 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCalendarioCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMultiMedia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCalhrOper As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpreRec As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisponibilidad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiEliminRegula As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGoogleCalendar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConcepVaca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup22 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnIncidencias As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTextoBarra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfoDia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGalleryBarItem1 As DevExpress.XtraBars.RibbonGalleryBarItem
    Friend WithEvents btnNominaServAlqCRM As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDevolMasiva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEnRevision As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup11 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmdActuualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnImprimirAuto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' Skin gallery items apply the chosen skin or palette to the application-wide default look and
    ''' feel. Every open form changes, not only this one.
    ''' </summary>
    Friend WithEvents SkinPaletteRibbonGalleryBarItem1 As DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem
    Friend WithEvents SkinRibbonGalleryBarItem1 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents SkinPaletteRibbonGalleryBarItem2 As DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem
    Friend WithEvents rpFicheros As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpAlmacen As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpFacturacion As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpContabilidad As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpUtilidades As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpCRM As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents rpCalendarios As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnComparativaAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFaltasDispo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEventosRef As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnArchivarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisosEnvioSat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup21 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnControlVehiculos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAvisos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAlertas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpagados As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAgrupaciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEtapas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn111 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTraspasoAsi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVisorMSGOutlook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnContratos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem2 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents BarButtonGroup1 As DevExpress.XtraBars.BarButtonGroup
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents WorkspaceManager1 As DevExpress.Utils.WorkspaceManager
    Friend WithEvents btnWeddingPlanner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinRibbonGalleryBarItem3 As DevExpress.XtraBars.SkinRibbonGalleryBarItem
    Friend WithEvents btnResumenGastosEventos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SkinDropDownButtonItem1 As DevExpress.XtraBars.SkinDropDownButtonItem
    Friend WithEvents btnFactuPorAños As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbReclamacionesAlq As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbFusionarPreCli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInventario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnConfigUsu As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The DocumentManager shows its documents through one View at a time, so tabbedView and
    ''' NoDocumentsView1 cannot both be active. Whichever is assigned to View decides how open
    ''' documents are presented.
    ''' </summary>
    Friend WithEvents documentManager As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents btnTraspasoEntreAlm As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCerrarVentanas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnSatClientes As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents DocNovedades As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents cmdControlHorario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnArticulos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbBarraMenus As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbCopiaSeg As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cmdIA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdTodoMoviDocs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToastNotificationsManager1 As DevExpress.XtraBars.ToastNotifications.ToastNotificationsManager
    ''' <summary>
    ''' A tray icon stays drawn until Visible is set to False or the icon is disposed. If the
    ''' process ends without either, Windows leaves a stale icon in the tray until the mouse passes
    ''' over it.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents bbiOrignenes As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A standard Windows Forms ComboBox, not a DevExpress editor, so skin changes from the ribbon
    ''' do not restyle it.
    ''' </summary>
    Friend WithEvents cboSelCalendarios As System.Windows.Forms.ComboBox
    Friend WithEvents btnFactuSinVtos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUnirPdf As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level declares a Private field. It starts False and keeps its value between
    ''' calls until something resets it.
    ''' </summary>
    Dim bCancelar As Boolean

    ''' <summary>
    ''' Public, so other forms can read or set it. It starts False until assigned.
    ''' </summary>
    Public bRibonNoVisible As Boolean
    ''' <summary>
    ''' Controls on this form belong to the UI thread. Code running on this thread must go through
    ''' Invoke or BeginInvoke before touching any of them. The field stays Nothing until a thread is
    ''' assigned, so check it before calling IsAlive or Join. A thread left as a foreground thread
    ''' keeps the process running after this form closes unless IsBackground is set.
    ''' </summary>
    Dim trdFTP As System.Threading.Thread
    Private nTiempoMensajeGPS As Long

    ''' <summary>
    ''' Starts False. A plain Boolean gives no visibility or ordering guarantee between threads, so
    ''' it is a dependable guard only for code that reads and writes it on the UI thread.
    ''' </summary>
    Private _IsOperationInProgress As Boolean

    ''' <summary>
    ''' Win32 call that sets the working set limits of a process. Passing -1 for both sizes asks
    ''' Windows to trim the working set. That only pages memory out: it frees no managed objects,
    ''' and pages touched again are faulted back in. It returns zero on failure and throws nothing,
    ''' so a caller that ignores the result never learns the call failed. Ansi only affects string
    ''' marshalling, and none of these parameters are strings.
    ''' </summary>
    Private Declare Ansi Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
End Class
End Namespace
