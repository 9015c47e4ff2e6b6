' Declares the designer half of a DevExpress form: the disposal override, the grids, views and
' bands shown on screen, two drag-drop event sources, and a tab pane with six navigation pages. It
' also holds the form's private state, which is a set of Boolean flags, a provider code,
' order-number strings and two check-mark selection helpers. None of these fields is given a value
' here, so each starts at its Visual Basic default. The WithEvents declarations let event handlers
' attach to these controls through Handles clauses.
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json.Linq
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports Google.Apis.Calendar.v3
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.Utils.Behaviors
Imports Funciones.LibCapturaDatos
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet.Export
Imports DevExpress.Spreadsheet.Model
Imports DevExpress.Spreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly. When it is False, the call comes from finalization, and other managed
        ' objects must not be touched. The Nothing check is needed because the container is only
        ' created when the form has components that need it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are released even when the
        ' components container is empty or was never created.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grdFaltas As DevExpress.XtraGrid.GridControl
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    ''' <summary>
    ''' The WithEvents drag-drop sources let handlers react to drag-and-drop operations with Handles
    ''' clauses. DDArticulo below works the same way.
    ''' </summary>
    Friend WithEvents DDProveedores As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdCrearPedidos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdArticulosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DDArticulo As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The six TabNavigationPage fields that follow are pages of this pane. Each page is paired
    ''' with a GridControl and a BandedGridView, and each view has its own GridBand.
    ''' </summary>
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabPresupuestos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPresupuestos As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesPreView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesPreBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridPresupuestosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPresupuestosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabPedidos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidos As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesPedView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesPedBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridPedidosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabAlbaranes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranes As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetallesAlbView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DetallesAlbBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAlbaranesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlbaranesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabPedidosP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridPedidosProve As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridPedidosProveView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridPedidosProveBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabAlbaranesP As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlbaranesProve As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlbaranesProveView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlbaranesProveBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TabDevolPend As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlquiladoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This field is Public, so code outside the form can read or set it. It is kept apart from the
    ''' private sNumPedido, and both start as Nothing.
    ''' </summary>
    Public strNumPedido As String

    ''' <summary>
    ''' Both selection helpers are Nothing until they are assigned, so any use before assignment
    ''' throws a NullReferenceException.
    ''' </summary>
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private GridCheckGroupGridview As Funciones.GridCheckMarksSelectionGridView
    Private sInfoPedidos As String
    ''' <summary>
    ''' nCdProve starts at 0 and sInfoPedidos at Nothing, by the language defaults.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private nCdProve As Long
    Private sNumPedido As String

    ''' <summary>
    ''' As with every Boolean flag here, this starts False because Visual Basic initializes Boolean
    ''' fields to False.
    ''' </summary>
    Private bNoCalcuPresuDispoActual As Boolean

    ''' <summary>
    ''' The bPrimera flags come one per view or tab: the general view, presupuestos, pedidos,
    ''' albaranes, the provider pedidos and albaranes, and alquilado. This lets each one be tracked
    ''' on its own.
    ''' </summary>
    Private bPrimeraVezview As Boolean
    Private bPrimeraPre As Boolean
    Private bPrimeraPed As Boolean
    Private bPrimeraAlb As Boolean

    Private bPrimeraPedProve As Boolean
    Private bPrimeraAlbProve As Boolean
    Private bPrimeraVezAlq As Boolean

End Class
