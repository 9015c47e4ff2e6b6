Namespace ControlCalendario
Partial Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtDisckJokey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit

    Public WithEvents slueCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView

    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoraCalendario As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraCalendarioFin As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lblInfoTipoIvaDistinto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkNoche As DevExpress.XtraEditors.CheckEdit
    Public WithEvents slueUsuario As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueUsuarioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdWhasap1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdWhasap2 As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTelfono1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelfono2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdConver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfoEvento As DevExpress.XtraEditors.LabelControl
    Private WithEvents slueEventoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCambiarCliente As DevExpress.XtraEditors.SimpleButton
    Private WithEvents txtPerSonido As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtPerOtros As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFecAviso As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtPerVideo As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerIlumina As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPerAuxiliar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Public WithEvents slueWP As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueWPView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtLugar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProduccion As DevExpress.XtraEditors.MemoEdit
    Public WithEvents slueEspacio As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueEspacioView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtPax As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtFotografo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkCeremonia As DevExpress.XtraEditors.CheckEdit

    Public WithEvents slueEvento As DevExpress.XtraEditors.SearchLookUpEdit

    Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
        Me.New(control, apt, False)
    End Sub

    Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment, openRecurrenceForm As Boolean)
        DevExpress.Utils.Guard.ArgumentNotNull(control, "control")
        DevExpress.Utils.Guard.ArgumentNotNull(control.Storage, "control.Storage")
        DevExpress.Utils.Guard.ArgumentNotNull(apt, "apt")
        openRecurrenceForm_Renamed = openRecurrenceForm
        controller_Renamed = CreateController(control, apt)
        InitializeComponent()
        LoadIcons()
        control_Renamed = control
        storage_Renamed = control.Storage
        SubscribeControllerEvents(Controller)
        BindControllerToControls()
        CargarSlues()
        CargaCustomFileds(apt)
    End Sub
End Class
End Namespace
