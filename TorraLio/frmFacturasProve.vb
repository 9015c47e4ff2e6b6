' Declares the designer half of the partial DevExpress XtraForm class frmFacturasProve: the child
' controls it hosts and the class-level state fields that the other parts of the class share.
#Region "Imports"
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports Newtonsoft.Json
#End Region

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents so that handlers in other parts of the partial
    ''' class can attach with Handles clauses, and Friend scope also lets other code in the same
    ''' assembly reach these controls.
    ''' </summary>
    Friend WithEvents slueCoeficientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCoeficientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelGrupos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMantener As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGruposDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfoDtos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkContabilizada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelPie As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoRet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbDocDeDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage

#Region "Escritura Variables"
    ''' <summary>
    ''' These fields live at class level, so a value set in one event handler stays visible to later
    ''' handlers until it is overwritten.
    ''' </summary>
    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As clsSeleccionMultipleGrid
    Private GridCheckGroup As GridCheckMarksSelection
    Private obRegistros As struDatos
    Private iPos As Int32
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    Private eCol As GridColumn
    Private eRow As Int32
    Private nRow As Int32
    Private sColActiva As String
    ''' <summary>
    ''' txtNumeroDoc and bCargarFicheros are Public, unlike the other state fields, so code outside
    ''' the form can assign them directly.
    ''' </summary>
    Public txtNumeroDoc As String
    Private chkPortesPagados As Boolean
    Private bModificaciones As Boolean
    Public bCargarFicheros As Boolean
    Private bNoCerrar As Boolean
    Private bNoPasar As Boolean
    Private nRowMultiple As Int32
    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' nCantiOLD is a Single, which keeps only about seven significant digits, so a quantity stored
    ''' here can round where a Double or Decimal would not.
    ''' </summary>
    Private nCantiOLD As Single
    Private bBuscarMultiItem As Boolean
    ''' <summary>
    ''' nIdLineaUpdate is Int64 while the row counters are Int32, so it can hold identifiers above
    ''' 2,147,483,647.
    ''' </summary>
    Private nIdLineaUpdate As Int64
#End Region

End Class
