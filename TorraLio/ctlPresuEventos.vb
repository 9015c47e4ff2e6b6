' A DevExpress user control whose fields hold a budget editing screen: a bar manager with toolbar
' buttons, tab pages, search lookups, date and memo editors, and a banded grid. The controls are
' declared WithEvents so that Handles clauses elsewhere in the partial class can bind to them.
' Three public events let the hosting container react to closing, cancelling and creating a new
' record. Public flags and numbers are set by the caller, and the private fields keep edit state
' between grid and editor events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only this
    ''' control. Because they are WithEvents, assigning a new instance to one of them moves its
    ''' Handles-bound handlers to the new object.
    ''' </summary>
    Friend WithEvents cmdActuCondiciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbHojaActuaciones As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbComparativaPre As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The bar manager and its dock controls form a set, and the BarButtonItem fields above are
    ''' hosted through this manager.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Each tab page has its own editors, and an editor keeps its value while its page is hidden.
    ''' </summary>
    Friend WithEvents TabPaneMedio As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDetalles As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents aceDetalles As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdCancelOrganizarLin As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdOrganizarlineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbDuplicarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdImportarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdDescuentos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TabResumenIva As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents btnRecalcularIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkEnviamos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents picVerFirma As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnActuFechas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkImpreso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents memNotasInfo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkEnviado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents nbInfoPendientes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabDatos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Only one navigation page is shown at a time, so controls on the other page stay loaded but
    ''' are not visible.
    ''' </summary>
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdMin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMax As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueSerieFac As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieFacView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkRecoge As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TabFacturacion As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents slueSerie1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFecha1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdCrear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdRelacionFacturas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdRelacionFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents HtmlContentControl23 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl19 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblTotFacturado As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtLineaDetalle1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelCrearFactu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblTotPresu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTotPendInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkMatVenta As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' RaiseEvent with no subscriber does nothing, so raising these events needs no check for
    ''' attached handlers.
    ''' </summary>
    'Salir
    Public Event ClickSalir As ClickSalirEventHandler
    'Cancelar
    Public Event ClickCancelar As ClickCancelarEventHandler
    'Nuevo
    Public Event ClickNuevo As ClickNuevoEventHandler

    ''' <summary>
    ''' Public Boolean fields start as False and the Long starts as 0 until the host assigns them.
    ''' Nothing on assignment checks the value or signals the change.
    ''' </summary>
    Public bPresuInsertadoEnCRM As Boolean
    Public bNoDesbloquear As Boolean
    Public nCodClienteCRM As Long '---Cod del cliente del CRM
    Public bPresuOtroCliCRM As Boolean '---Presupuesto para otro cliente distinto que el del CRM

    ''' <summary>
    ''' The structure is held by value, so a copy of it taken elsewhere does not see later changes
    ''' made to this field.
    ''' </summary>
    Private struControlArticulo As struControlArt

    ''' <summary>
    ''' Both helpers start as Nothing and must be created before any member of either is called.
    ''' </summary>
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Each cell is held by grid row handle and column. Row handles are positions in the view's
    ''' current sort, filter and grouping, so a stored cell can point at a different line after any
    ''' of those change.
    ''' </summary>
    Private modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)

    ''' <summary>
    ''' Class-level Dim fields in a class are Private and live for as long as the control does, so
    ''' their values carry over from one event to the next.
    ''' </summary>
    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer
    ''' <summary>
    ''' Strings declared here start as Nothing, not as an empty string. A comparison using = treats
    ''' them as equal, but calling a method on them fails until they are assigned.
    ''' </summary>
    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    Dim bMoverLineasActivado As Boolean
    Dim bPrimeraVez As Boolean
    Dim sFormulaDto As String 'Fórmula introducida en el campo (%Dto)
    Dim sGrupoRef As String '---Nombre del grupo
    Dim sSubGrupoRef As String '---Nombre del subgrupo
    Dim bCrearVersion As Boolean
    ''' <summary>
    ''' The grid cell position is kept here across events. An integer row handle starts at 0, which
    ''' is also the handle of the first data row, so the default cannot be told apart from a real
    ''' first row.
    ''' </summary>
    Dim eCol As DevExpress.XtraGrid.Columns.GridColumn
    Dim eRow As Integer
    Dim nRow As Integer
    Dim sColActiva As String
    Dim nNumLineaDocumento As Long
    Dim bIntrRefPosicion As Boolean
    ''' <summary>
    ''' This public String starts as Nothing until the host or this control sets it.
    ''' </summary>
    Public txtNumeroDoc As String
    Dim chkPortesPagados As Boolean
    Public bNoCerrar As Boolean
    ''' <summary>
    ''' This helper is created along with the control, so unlike the fields above it is never
    ''' Nothing at first use.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim bModificaciones As Boolean
    Dim bNoPasar As Boolean
    ''' <summary>
    ''' A quantity kept as a Single holds about seven significant digits. Checking it for equality
    ''' against a Double or a Decimal can fail because of rounding.
    ''' </summary>
    Dim nCantiOLD As Single
    Dim IdLineaLote As Long
    Dim nPosicionnNumLineaDocumento As Long
    Dim bBuscarMultiItem As Boolean
    ''' <summary>
    ''' The Long identifiers start at 0 until assigned.
    ''' </summary>
    Dim nIdLineaUpdate As Long
    Dim bNoCambiar As Boolean
    Dim bInicializaRejillaBusqueda As Boolean
    Dim bPrimeraDocus As Boolean


    ''' <summary>
    ''' InitializeComponent runs first, so the WithEvents controls exist before any setup that uses
    ''' them. Code that touches a control must come after that call.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    End Sub
End Class
