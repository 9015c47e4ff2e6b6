#Region "Using"
Imports DevExpress
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.TextEdit
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.iCalendar.Components
#End Region
Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkControlHorario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkControlAsistencia As DevExpress.XtraEditors.CheckEdit
    Private WithEvents txtClave As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabCabecera As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabInfo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents PanelDoc As DevExpress.XtraEditors.PanelControl
    Private WithEvents txtDiasVacacion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrecioKm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrecioHoraExtra As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSalario As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueIdBanco As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtApodo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboEstadoCivil As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents dtpFechaN As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtSS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCategoria As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtpFecBaja As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtpFecAlta As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtCif As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkEnPlantilla As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkPC As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRevisiones As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCursos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAutonomo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFreelance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkActivo As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtClaveAdmin As DevExpress.XtraEditors.TextEdit
    Public WithEvents ctlgrdMuestras As DevExpress.XtraEditors.SearchControl
    Friend WithEvents grdLlamamientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdLlamamientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdLlamamientosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl13 As DevExpress.XtraEditors.PanelControl
    Public WithEvents CtlBarraMto As ctlBarraMtoGestion
    Friend WithEvents cmdEliminaArchiRev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdjuntarPDFRev As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueRevisionesView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents ctlgrdRevMedica As DevExpress.XtraEditors.SearchControl
    Friend WithEvents grdRevMedica As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdRevMedicaView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents slueRevisiones As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
End Class
