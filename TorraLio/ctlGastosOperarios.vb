' Designer-generated half of a DevExpress user control that holds its child controls and some
' working state. It declares grids, lookups, date and time editors, buttons and a popup menu as
' WithEvents fields so that Handles clauses can attach to them. It also holds public event and
' project fields, private flags and a public event for adding operators. The Dispose override
' releases designer components before the base control.
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; components stays Nothing when no
        ' designer component was registered, so the check avoids a null call.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base control always frees its own resources, even when
        ' finalizing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls by name; reassigning a field moves
    ''' those handlers to the new instance.
    ''' </summary>
    Friend WithEvents GridTecnicosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdCategorias As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAddOper As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblDiaTrabajo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFaltaOper As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPorConfirmar As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelAltas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtImporteDia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTurnos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtHoraFin As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraInicio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTecnicos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTecnicos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAceptarOper As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents hccProyectosDias As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelRejillasHR As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtFechaTrabajo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdProyectos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdProyectosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdProyectosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdDiasEvento As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDiasEventoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDiasEventoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdAceptarDiaTrabajo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkDiaTrabajo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAñadirOper As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A DevExpress PopupMenu relies on a BarManager, and the four dock controls below are that
    ''' manager's docking areas.
    ''' </summary>
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cboCategoria As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Public fields, so any holder of the control can set them directly; Long and Integer start at
    ''' 0 and String at Nothing until assigned.
    ''' </summary>
    Public nIdEvento As Long
    Public txtIdProyecto As Integer
    Public sNombreEvento As String
    ''' <summary>
    ''' Starts as False when the control is created.
    ''' </summary>
    Private bRejillaPrimeraVez As Boolean
    ''' <summary>
    ''' RaiseEvent on this event does nothing while no handler is subscribed.
    ''' </summary>
    Public Event ClickAddOperarios As ClickAddOperariosEventHandler
    ''' <summary>
    ''' Class-level Dim is Private, so these are only reachable inside the class.
    ''' </summary>
    Dim sAntiguoValor As String
    Dim bRejillasHR As Boolean

    ''' <summary>
    ''' Holds Nothing until an instance is assigned.
    ''' </summary>
    Dim GridCheckGroup As Funciones.GridCheckMarksSelection

End Class
