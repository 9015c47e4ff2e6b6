Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Public WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
End Class
