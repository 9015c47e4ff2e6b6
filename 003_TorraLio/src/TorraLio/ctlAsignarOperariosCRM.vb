Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Outlook
Imports Funciones

Namespace TorraLio
Partial Public Class ctlAsignarOperariosCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' This is Public, unlike most controls here, so code outside this control can reach the search
    ''' box directly.
    ''' </summary>
    Public WithEvents scOperariosHR As SearchControl
    Friend WithEvents gridOperariosHR As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridOperariosHRView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridTecnicosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDOperariosHR As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelTrabajos As PanelControl
    Friend WithEvents grdTipoProfesion As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdTipoProfesionView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdTipoProfesionBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents svgImageCollection As SvgImageCollection
    Private WithEvents TileEventos As DevExpress.XtraGrid.GridControl
    Private WithEvents TileEventosView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colNombreCliente As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnumID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecDiaEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Private WithEvents TileViewOperarios As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents DDOperarios As DevExpress.Utils.DragDrop.DragDropEvents
    Private WithEvents TileOperarios As DevExpress.XtraGrid.GridControl
    Friend WithEvents tvstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumPrecioDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvnumCodigo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents tvstrApellidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents cmdMostrarPanelAltas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnularDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDiaCompletado As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelOperEvento As PanelControl
    Friend WithEvents PanelControl2 As PanelControl
    Friend WithEvents slueTecnicos As SearchLookUpEdit
    Friend WithEvents slueViewTecnicos As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' This is Public, like the other search box, and so is reachable from outside the control.
    ''' </summary>
    Public WithEvents scOperarios As SearchControl
    Friend WithEvents cboTipo As ComboBoxEdit
    Friend WithEvents PanelControl3 As PanelControl
    Friend WithEvents PanelControl1 As PanelControl
    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabOper As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabTecnicos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As PanelControl
    Friend WithEvents lblDiaD As LabelControl
    Friend WithEvents lblDiaS As LabelControl
    Friend WithEvents lblDiaV As LabelControl
    Friend WithEvents lblDiaJ As LabelControl
    Friend WithEvents lblDiaX As LabelControl
    Friend WithEvents lblDiaM As LabelControl
    Friend WithEvents lblDiaL As LabelControl
    Friend WithEvents HtmlMain As HtmlContentControl
    Friend WithEvents PanelMain As PanelControl

    ''' <summary>
    ''' Both lists start as empty instances rather than Nothing, so any read before data is loaded
    ''' sees zero items instead of failing.
    ''' </summary>
    Private Eventos As New List(Of cEventos)
    Private bCanceloCambio As Boolean = False

    Private Operarios As New List(Of cOperarios)


    ''' <summary>
    ''' Builds the designer controls first, then attaches the per-tile customization handlers for
    ''' the event tiles and the worker tiles.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' This must follow InitializeComponent, because the views are created there and AddHandler
        ' on a view that is still Nothing throws a NullReferenceException.
        AddHandler Me.TileEventosView.ItemCustomize, AddressOf OnTileViewItemCustomize
        ' The worker tile view gets its own handler, so its tiles can be customized apart from the
        ' event tiles even though both views raise the same event.
        AddHandler Me.TileViewOperarios.ItemCustomize, AddressOf OnTileViewOperariosItemCustomize
    End Sub
End Class

End Namespace
