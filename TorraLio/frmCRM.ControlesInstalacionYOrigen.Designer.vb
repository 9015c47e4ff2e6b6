Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cmdActuFirma As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtDniCli As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombreCli As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNombreOper As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents memNotasInstal As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cmdInstalacion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ctlPicFirmaOper As ctlFirmar
    Friend WithEvents ctlPicFirmaCliente As ctlFirmar
    Friend WithEvents fFecInstala As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdImprimirInsta As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtDniOper As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtcifEmpresaInsta As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtEmpresaInsta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelIrpf As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelGastosOper As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panelcomision As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdHojaRuta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtImportePropuesto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotasEspacio As DevExpress.XtraEditors.MemoEdit
    Public WithEvents PanelOrigen As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueOrigen As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueOrigenView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
    Public WithEvents PanelBackOffice As DevExpress.XtraEditors.PanelControl
    Public WithEvents slueBackOffice As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueBackOfficeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
End Class
