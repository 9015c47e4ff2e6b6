Partial Class frmValoresDefecto
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents txtTarifa As DevExpress.XtraEditors.TextEdit
End Class
