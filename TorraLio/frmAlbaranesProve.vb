Imports System.ComponentModel
Imports Funciones.clsBuscarGridSearchControl
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraExport
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones
Imports Informes
Imports DevExpress.XtraWaitForm
Imports Estilos
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdCancelAlta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tnpAñadir As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdF7Ref As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdAnotacion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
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
    Friend WithEvents PanelPie As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbDocDeDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage

    Private struControlArticulo As struControlArt

    ''' <summary>
    ''' Both selection helpers are Nothing until created. Calls on them before that throw.
    ''' </summary>
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid
    Private GridCheckGroup As Funciones.GridCheckMarksSelection

    Private obRegistros As struDatos
    Private iPos As Integer
    ''' <summary>
    ''' Both strings start as Nothing. Comparing them with = treats Nothing and an empty string as
    ''' equal, while .Equals or .Length on an unset value throws.
    ''' </summary>
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    ''' <summary>
    ''' The column reference starts as Nothing. Reading FieldName or other members before a column
    ''' is assigned throws.
    ''' </summary>
    Private eCol As GridColumn
    ''' <summary>
    ''' Integer fields start at 0, and in XtraGrid 0 is the handle of the first data row. An unset
    ''' eRow or nRow looks the same as a pointer to the first row, so code that reads them must know
    ''' they were set.
    ''' </summary>
    Private eRow As Integer
    Private nRow As Integer
    Private sColActiva As String
    ''' <summary>
    ''' A Long that starts at 0. Nothing in the field itself separates "no code loaded yet" from a
    ''' real code of 0.
    ''' </summary>
    Private nCodCliProActual As Long

    ''' <summary>
    ''' This is a public field, so other forms can read and overwrite it without any check. It
    ''' starts as Nothing rather than an empty string, so String.IsNullOrEmpty covers both the
    ''' never-set and the empty case.
    ''' </summary>
    Public txtNumeroDoc As String    'para compartir con las líneas
    ''' <summary>
    ''' This is a plain Boolean, not a CheckEdit. Changing it does not update any control, and
    ''' editing a control does not update it.
    ''' </summary>
    Private chkPortesPagados As Boolean
    ''' <summary>
    ''' Starts as False, so a freshly opened form reports no pending changes until code sets it.
    ''' </summary>
    Private bModificaciones As Boolean
    'bCargarFicheros para indicar a que al cargar los datos de la ficha no cargue las imágens y documentos. En util gestor ya no se cargen. Se usa en ModificaRegCli.vb
    Public bCargarFicheros As Boolean

    Private bNoPasar As Boolean  'para evitar que pase intercambiamente y solo borre si se pulsa SI
    'para la multiplicación de líneas y recalcular los % del sumatorio del documento
    Private nCantiOLD As Single
    'para poder dar de alta lineas con varieas tarifas al elegir el artículo
    Private bBuscarMultiItem As Boolean


    Private nIdLineaUpdate As Long  'variable para chequear cuando se actualiza la/las línea/as de pedidio
    Private bNoCerrar As Boolean  'bNocerrar=para evitar que se cierre si se cambia de banco ya que salta otro formulario
    'Para evitar calcular y poder reordenar las líneas 
    Private nRowMultiple As Integer

    'para no entrar en el eventos de cambio de línea cuando estemos duplicando líneas, enteoria pone el focus una celda más y pasa por ahí.
    Private bNoCambiar As Boolean

    'para forzar a no inicializar la rejilla de resultados
    Private bInicializaRejillaBusqueda As Boolean
End Class
