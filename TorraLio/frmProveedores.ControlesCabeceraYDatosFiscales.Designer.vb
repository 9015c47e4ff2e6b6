Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents CtlBarraMto As ctlBarraMtoGestion
    Public WithEvents PanelReferencia As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtContacto As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNomComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelDatosFiscales As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents txtDomicilio As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelClasifica As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtWeb As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelFormatos As DevExpress.XtraEditors.PanelControl

End Class
