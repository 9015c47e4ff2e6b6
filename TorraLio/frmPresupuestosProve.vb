Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabPaneInfo As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabPrecios As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents GridHisto As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridHistoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    ''' <summary>
    ''' As with gridDetallesBand, columns of GridHistoView appear only while placed in a band such
    ''' as this one.
    ''' </summary>
    Friend WithEvents GridHistoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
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
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelPie As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents memRepreLegal As DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' These four fields are not WithEvents, so no Handles clause can bind to their events. Any
    ''' handler on them has to be attached with AddHandler.
    ''' </summary>
    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As clsSeleccionMultipleGrid
    Private GridCheckGroup As GridCheckMarksSelection

    'Definición de variables necesarias para la utilización de los módulos de tratamiento de Registros (No borrar)
    Private obRegistros As struDatos
    ''' <summary>
    ''' Until code assigns them, iPos and nCodCliProActual start at 0, sAntiguoValor and
    ''' sCambiosAntiguos at Nothing, and bPrimeraVez and bModificaciones at False.
    ''' </summary>
    Private iPos As Integer
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    ''' <summary>
    ''' eCol is Nothing until a column is assigned, so reading its members first throws
    ''' NullReferenceException.
    ''' </summary>
    Private eCol As GridColumn
    ''' <summary>
    ''' One As clause after a comma list types every name in it, so eRow and nRow are both Integer
    ''' and both start at 0.
    ''' </summary>
    Private eRow, nRow As Integer
    Private sColActiva As String
    Private nCodCliProActual As Long
    ''' <summary>
    ''' Despite the txt prefix this is a plain Public String field, not a TextEdit. It starts as
    ''' Nothing and changes only when code assigns it.
    ''' </summary>
    Public txtNumeroDoc As String      'Se utiliza para poder acceder al número de documento. 
    ''' <summary>
    ''' Despite the chk prefix this is a Boolean field, not a CheckEdit. It starts False and does
    ''' not follow any control on its own.
    ''' </summary>
    Private chkPortesPagados As Boolean    'Esta propiedad se utiliza para saber si está activado el check de portes pagados. 
    Private bModificaciones As Boolean  'Esta propiedad se utiliza para forzar que se quiere gardar el documento. 
    ''' <summary>
    ''' Being Public, this flag can be changed by any code holding a reference to the form. It
    ''' starts False.
    ''' </summary>
    Public bCargarFicheros As Boolean   'Variable para gestionar la ficha documental.

    'CONTROL BUSQUEDAS
    ''' <summary>
    ''' Dim at class level declares Private fields. The single As Boolean types all three names, so
    ''' each starts False.
    ''' </summary>
    Dim bNoCerrar, bNoPasar, bNoCambiar As Boolean
    ''' <summary>
    ''' bInicializaRejillaBusqueda and bBuscarMultiItem start False, nCantiOLD at 0 and
    ''' nIdLineaUpdate at 0 until code sets them.
    ''' </summary>
    Private bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' A Single holds whole numbers exactly only up to 16,777,216. Storing 16,777,217 here reads
    ''' back as 16,777,216, and 0.1 is kept as an approximation, so testing this value for equality
    ''' against the same quantity held as Double or Decimal can fail.
    ''' </summary>
    Private nCantiOLD As Single
    Private bBuscarMultiItem As Boolean
    Private nIdLineaUpdate As Long

End Class
