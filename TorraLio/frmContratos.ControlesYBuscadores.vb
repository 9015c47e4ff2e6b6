' Declares the controls of a contracts form built on DevExpress XtraForm, including a second set
' of date and amount fields for partidas and three search boxes, each with its own helper object.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Imports System.Net.Mime.MediaTypeNames

Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets other parts of this partial class handle these controls' events with Handles
    ''' clauses, and the Public fields can also be reached from outside the form.
    ''' </summary>
    Public WithEvents grdContratos As DevExpress.XtraGrid.GridControl
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Private WithEvents txtIva As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTotal As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBaseImp As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtContrato As DevExpress.XtraEditors.TextEdit
    Public WithEvents grdFacturas As DevExpress.XtraGrid.GridControl
    Public WithEvents txtPartida As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtIvaP As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtTotalP As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtBaseImpP As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFechaInicioP As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaFinP As DevExpress.XtraEditors.DateEdit
    Public WithEvents grdPartidas As DevExpress.XtraGrid.GridControl
    Public WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscarC As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscarP As DevExpress.XtraEditors.SearchControl
    Public WithEvents scBuscarF As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Each search box gets its own helper, matched by the C, P or F suffix, so the helpers share
    ''' no state, and these initializers run before the constructor body.
    ''' </summary>
    Private clsControlscBuscarC As New Funciones.clsBuscarGridSearchControl
    Private clsControlscBuscarP As New Funciones.clsBuscarGridSearchControl
    Private clsControlscBuscarF As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' The control fields have no initializer and stay Nothing until assigned, so
    ''' InitializeComponent runs first in the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
