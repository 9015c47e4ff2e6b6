Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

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
End Class
