' Declares the designer-held parts of a DevExpress user control: six banded grid views, each
' paired with a band, a seventh band, two check boxes and a tile navigation pane. Their WithEvents
' declarations let Handles clauses bind event handlers to them. The class also exposes three
' public events for containing code to subscribe to, and fields holding state shared across the
' class. Dispose frees the designer's component container before the base control disposes itself.
Imports DevExpress.Data.ODataLinq.Helpers
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraRichEdit.Model
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from a finalizer, and only if
        ' the designer created one; otherwise components stays Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the control's own resources are released whether or
        ' not a container existed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridFacturasViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridFacturasBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAsientosViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAsientosBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridAgrupacionesViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAgrupacionesBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridRemesaViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridRemesaBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridCajaViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridCajaBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridTalonViewT As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridTalonBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridVtosBandT As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents chkAgrupar As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents chkVinculos As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' The delegate types set each handler's signature; subscribers attach with AddHandler or
    ''' Handles.
    ''' </summary>
    Public Event ClickCerrar As ClickCerrarEventHandler
    Public Event DobleClickRecibos As DobleClickRecibosEventHandler
    Public Event ClickRecibos As ClickRecibosEventHandler

    ''' <summary>
    ''' Public fields can be assigned by the host before the control is used.
    ''' </summary>
    Public sTipoCliPro As String
    Public nCodigo As Long
    Public sNumFactura As String
    Public sNombreVentana As String
    Public sTablaCliPro As String
    ''' <summary>
    ''' Private fields like these are reachable only from this class's own members.
    ''' </summary>
    Dim nPosicionRow As Integer
    Public bPrimeraVEz As Boolean
    Dim sPrimerNumFactura As String
    Dim nPrimerCodigo As Long

    Dim sNombre As String

    Dim sValorMostradoOLD As String
    Dim sAntiguoValor As String
    Dim sTablaVtos As String
    Dim sNombreCdCliPro As String
    Dim sNomTablaBanco As String
    Dim sNombreCliPro As String
    Dim sTablaFac As String
    Dim sTablaAgruVtos As String


End Class
