' Holds the designer-side part of a DevExpress form that edits one scheduler appointment. It
' declares the editor controls, releases the designer component container when the form is
' disposed, and defines the constructors. The three-argument constructor validates its arguments,
' builds the appointment form controller, creates the controls, and keeps the scheduler control
' and its storage in read-only fields. Only then does it call the remaining setup routines in a
' fixed order, all after InitializeComponent has run.
Imports System.Data.Common
Imports System.Data.SqlClient
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler
Imports GESinPRO.Funciones
Imports System.ServiceModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IDXManagerPopupMenu

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only when disposing is True, meaning the call came through
        ' Dispose rather than finalization, and only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in every case, whether or not a container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDisckJokey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtSolicitadoPor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHoraCalendario As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraCalendarioFin As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents lblInfoTipoIvaDistinto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkNoche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdWhasap1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdWhasap2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtTelfono1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTelfono2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdConver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfoEvento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCambiarCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtLugar As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtProduccion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtFotografo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkCeremonia As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Copied from the constructor argument. It is False whenever the two-argument constructor is
    ''' used.
    ''' </summary>
    Private openRecurrenceForm_Renamed As Boolean
    ''' <summary>
    ''' These are ReadOnly, so they cannot change after construction. The three-argument constructor
    ''' assigns them.
    ''' </summary>
    Private ReadOnly storage_Renamed As ISchedulerStorage
    Private ReadOnly control_Renamed As SchedulerControl
    Private recurringIcon_Renamed, normalIcon_Renamed As Icon
    Private ReadOnly controller_Renamed As DevExpress.XtraScheduler.UI.AppointmentFormController
    Private menuManager_Renamed As IDXMenuManager
    Public bCargar As Boolean
    Private _contacts As String
    Private nIdEvento As Long


    ''' <summary>
    ''' Delegates to the full constructor with openRecurrenceForm set to False.
    ''' </summary>
    Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment)
        Me.New(control, apt, False)
    End Sub

    Public Sub New(control As DevExpress.XtraScheduler.SchedulerControl, apt As DevExpress.XtraScheduler.Appointment, openRecurrenceForm As Boolean)
        ' The checks run before any field is set, so a null control, storage or appointment stops
        ' construction before any controls are created.
        DevExpress.Utils.Guard.ArgumentNotNull(control, "control")
        DevExpress.Utils.Guard.ArgumentNotNull(control.Storage, "control.Storage")
        DevExpress.Utils.Guard.ArgumentNotNull(apt, "apt")
        openRecurrenceForm_Renamed = openRecurrenceForm
        ' The controller is built before InitializeComponent, so it already exists when the
        ' controls are created and when SubscribeControllerEvents is called.
        controller_Renamed = CreateController(control, apt)
        InitializeComponent()
        LoadIcons()
        control_Renamed = control
        ' Taken from control.Storage, which the guard above has already required to be non-null.
        storage_Renamed = control.Storage
        SubscribeControllerEvents(Controller)
        BindControllerToControls()
        CargarSlues()
        ' Called last, with the same appointment that was passed to CreateController.
        CargaCustomFileds(apt)
    End Sub
End Class
