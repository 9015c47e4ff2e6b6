' Declares a DevExpress user control's two public events and the fields it keeps per instance:
' grid selection helpers, the current grid row and column, saved old values and Boolean flags.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variables"

    Public Event ClickSalir As ClickSalirEventHandler
    Public Event ClickCancelar As ClickCancelarEventHandler

    ''' <summary>
    ''' Public, so the host can set this flag directly; like the other Boolean fields, it starts
    ''' False until assigned.
    ''' </summary>
    Public bNoDesbloquear As Boolean
    Private struControlArticulo As struControlArt
    Private SeleccionMultiple As Funciones.clsSeleccionMultipleGrid
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private obRegistros As Funciones.struDatos
    Private iPos As Integer
    Private sAntiguoValor As String
    Private sCambiosAntiguos As String
    Private bMoverLineasActivado As Boolean
    Private sFormulaDto As String
    Private sGrupoRef As String
    Private sSubGrupoRef As String
    Private eCol As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Integer row fields start at 0 until something assigns them.
    ''' </summary>
    Private eRow As Integer
    Private nRow As Integer
    Private sColActiva As String
    Private nCodCliProActual As Long
    Private nNumLineaDocumento As Long
    Private bIntrRefPosicion As Boolean
    Public txtNumeroDoc As String
    Private chkModificado As Boolean
    Private chkPortesPagados As Boolean
    Public sNumPresuIgualar As String
    Public bNoCerrar As Boolean
    Private bModificaciones As Boolean
    Private bNoPasar As Boolean
    ''' <summary>
    ''' Single keeps about seven significant digits, so large or finely fractional quantities stored
    ''' here lose precision.
    ''' </summary>
    Private nCantiOLD As Single
    Private IdLineaLote As Long
    Private nPosicionnNumLineaDocumento As Long
    Private bBuscarMultiItem As Boolean
    Private nIdLineaUpdate As Long
    Private nRowMultiple As Integer
    Private bNoCambiar As Boolean
    Private bInicializaRejillaBusqueda As Boolean

#End Region

End Class
