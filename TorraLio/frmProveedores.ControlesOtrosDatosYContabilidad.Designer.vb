Imports DevExpress.XtraEditors.Repository

Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents PanelDescuentos As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtDtoComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelOtrosDatos As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRefProve As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelConta As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtCtaContable As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorRecFin As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtFax As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtMovil As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
End Class
