Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Public WithEvents PanelNotas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptarMarca As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdMarcas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdMarcasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdMarcas As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtMarca As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtSector As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CtlGraficoRef1 As ctlGraficoRef
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memUltvisita As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtCtaIrpf As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorIrpf As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEmpresa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAcreedor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CtlMovimientos1 As ctlMovimientos
    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
