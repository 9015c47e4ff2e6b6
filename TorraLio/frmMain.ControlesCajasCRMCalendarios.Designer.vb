Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
    Public WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' Skin gallery items apply the chosen skin or palette to the application-wide default look and
    ''' feel. Every open form changes, not only this one.
    ''' </summary>
    Friend WithEvents SkinPaletteRibbonGalleryBarItem1 As DevExpress.XtraBars.SkinPaletteRibbonGalleryBarItem
End Class
