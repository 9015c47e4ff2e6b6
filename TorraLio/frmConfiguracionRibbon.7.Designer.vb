Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

End Class
