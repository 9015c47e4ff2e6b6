' Holds the per-instance state of a DevExpress XtraForm: grid column and row markers, remembered
' earlier values, counters and Boolean flags. Every field is private except txtNumeroDoc and
' bCargarFicheros, which other code can read and set directly.
Imports DevExpress.XtraEditors
Imports Funciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports Newtonsoft.Json
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Dim struControlArticulo As struControlArt
    Dim SeleccionMultiple As clsSeleccionMultipleGrid
    Dim GridCheckGroup As GridCheckMarksSelection
    Dim obRegistros As struDatos
    Dim iPos As Integer
    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    Dim bMoverLineasActivado As Boolean
    Dim sFormulaDto As String
    Dim sGrupoRef As String
    Dim sSubGrupoRef As String
    ''' <summary>
    ''' eCol starts as Nothing, and eRow and nRow start at 0, so code that reads them before they
    ''' are assigned must handle those defaults.
    ''' </summary>
    Dim eCol As GridColumn
    Dim eRow As Integer
    Dim nRow As Integer
    Dim sColActiva As String
    Dim nCodCliProActual As Long
    Dim nNumLineaDocumento As Long
    Dim bIntrRefPosicion As Boolean

    Public txtNumeroDoc As String
    Dim chkPortesPagados As Boolean

    ''' <summary>
    ''' Class-level Booleans like bModificaciones start False for each new form instance.
    ''' </summary>
    Dim bModificaciones As Boolean
    Public bCargarFicheros As Boolean


    Dim bNoPasar As Boolean
    ''' <summary>
    ''' Single keeps only about seven significant digits, so a stored quantity may not match exactly
    ''' when compared with a Decimal or Double value.
    ''' </summary>
    Dim nCantiOLD As Single

    Dim IdLineaLote As Long

    Dim nPosicionnNumLineaDocumento As Long
    Dim bBuscarMultiItem As Boolean
    Dim nIdLineaUpdate As Long
    Dim bNoCerrar As Boolean

    Dim nRowMultiple As Integer
    Dim bNoCambiar As Boolean

    Dim bInicializaRejillaBusqueda As Boolean

End Class
