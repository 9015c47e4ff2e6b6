' Declares a DevExpress user control holding a component container, designer-created label and
' navigation controls, two public events for callers to handle, and state fields that all start at
' their type defaults.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Layout
Imports System.ComponentModel
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Net.Http
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' As WithEvents fields, these controls can have their events bound by Handles clauses, and
    ''' assigning a new instance moves those bindings to it.
    ''' </summary>
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEstadoFacturaVF As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton1 As DevExpress.XtraBars.Navigation.NavButton

    ''' <summary>
    ''' Callers subscribe with AddHandler or through a WithEvents reference; raising either event
    ''' with no subscribers does nothing.
    ''' </summary>
    Public Event ClickSalir As ClickSalirEventHandler
    Public Event ClickCancelar As ClickCancelarEventHandler

    ''' <summary>
    ''' Any holder of the control can set these public fields; until then they are False and 0.
    ''' </summary>
    Public bNoDesbloquear As Boolean
    Public nCodClienteCRM As Long
    Public bNoCerrar As Boolean

    Private struControlArticulo As struControlArt

    Private SeleccionMultiple As clsSeleccionMultipleGrid
    ''' <summary>
    ''' Dim at class level makes these fields Private.
    ''' </summary>
    Dim GridCheckGroup As GridCheckMarksSelection
    Dim obRegistros As struDatos

    Dim iPos As Integer

    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String

    Dim bMoverLineasActivado As Boolean

    Dim sFormulaDto As String

    Dim sGrupoRef As String
    Dim sSubGrupoRef As String

    Dim eCol As GridColumn
    ''' <summary>
    ''' In VB.NET both eRow and nRow are Integer, and each starts at 0.
    ''' </summary>
    Dim eRow, nRow As Integer
    Dim sColActiva As String
    Dim nCodCliProActual As Long
    Dim nNumLineaDocumento As Long
    Dim bIntrRefPosicion As Boolean
    Public txtNumeroDoc As String
    Dim chkPortesPagados As Boolean

    Dim bModificaciones As Boolean

    Dim memApiVeriFactu As String
    Dim bNoPasar As Boolean

    Dim nRowMultiple As Integer

    Dim bNoCambiar As Boolean
    Dim bInicializaRejillaBusqueda As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, so a quantity of 16777217 is stored as
    ''' 16777216.
    ''' </summary>
    Dim nCantiOLD As Single
    Dim IdLineaLote As Long
    Dim nPosicionnNumLineaDocumento As Long

    Dim bBuscarMultiItem As Boolean
    Dim nIdLineaUpdate As Long
End Class
