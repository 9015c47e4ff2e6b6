' Declares the designer half of a DevExpress user control that arranges grids, tile view columns,
' drag-and-drop behaviors, scheduler storage, buttons, weekday labels, panels and an HTML content
' area. It also holds the control's working state: event and project identifiers, a date range,
' and lists of cEventos and cOperarios. InitializeComponent must build the component tree before
' the constructor wires tile item customization, so construction order matters.
Imports Funciones
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Model
Imports Newtonsoft.Json
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler.Internal
Imports DevExpress.XtraReports.Native
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only on the explicit Dispose path (disposing is True) and
        ' only when the designer actually created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, disposing or not, so the base control always gets to release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events through Handles clauses. Each field
    ''' is Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents gridOperariosHR As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridOperariosHRView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridTecnicosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    ''' <summary>
    ''' Two DragDropEvents objects are declared here, DDOperariosHR and DDOperarios, each a separate
    ''' source of drag-and-drop events.
    ''' </summary>
    Friend WithEvents DDOperariosHR As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelTrabajos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdTipoProfesion As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdTipoProfesionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTipoProfesionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    ''' <summary>
    ''' These TileViewColumn fields are columns of tile views, unlike the banded grid views above.
    ''' </summary>
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecDiaEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents DDOperarios As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents tvstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumPrecioDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrApellidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnularDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelOperEvento As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueTecnicos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTecnicos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabOper As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabTecnicos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Seven labels follow, lblDiaD through lblDiaL, one declaration each.
    ''' </summary>
    Friend WithEvents lblDiaD As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaS As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaV As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaJ As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaX As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaM As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDiaL As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlMain As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelMain As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' Public fields can be set directly by whatever code hosts the control.
    ''' </summary>
    Public nIdEvento As Long
    Public nIdProyecto As Integer
    Public sNombreEvento As String
    Dim fFechaDia As DateTime
    Dim RowEventoHandler As Long
    ''' <summary>
    ''' Declares both FechaIni and FechaFin as Date in a single statement, so each starts at
    ''' Date.MinValue until assigned.
    ''' </summary>
    Public FechaIni, FechaFin As Date
    Private strNumHojaRuta As String
    Private bMostrarPreciosHR As Boolean
    Private bSoloUnaVez As Boolean
    ''' <summary>
    ''' Created together with the control, so Eventos is an empty list rather than Nothing until it
    ''' is reassigned.
    ''' </summary>
    Dim Eventos As New List(Of cEventos)
    Private bCanceloCambio As Boolean
    Dim sAntiguoValor As String
    ''' <summary>
    ''' Like Eventos, this list starts empty, and nCdOper starts at 0.
    ''' </summary>
    Dim Operarios As New List(Of cOperarios)
    Dim nCdOper As Long


    ''' <summary>
    ''' InitializeComponent has to run first because it creates the tile views used below. Calling
    ''' AddHandler on a view that is still Nothing would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' ItemCustomize is raised for each tile the view renders, so any per-tile change to event
        ' tiles goes through OnTileViewItemCustomize.
        AddHandler Me.TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
        ' Operator tiles get their own handler, OnTileViewOperariosItemCustomize, so the two views
        ' can be customized independently.
        AddHandler Me.TileViewOperarios.ItemCustomize, AddressOf OnTileViewOperariosItemCustomize
    End Sub
End Class
