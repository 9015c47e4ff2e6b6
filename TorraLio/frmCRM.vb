' Declares the form's state as fields of a DevExpress XtraForm partial class: public event and
' project identifiers that outside code can set, plus private flags, integers, a data table, a
' grid view and a check-mark selection helper. None has an initializer, so Booleans start False,
' numbers start at 0 and object references start as Nothing until assigned.
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, so other code can read or set it directly; it is a Long, unlike the Integer project
    ''' id.
    ''' </summary>
    Public nIdEvento As Long
    Private nPorBeneCrm1 As Integer
    Private nPorBeneCrm2 As Integer
    Private nPorBeneCrm3 As Integer
    Private nPorBeneCrm4 As Integer
    Private bMostrarPreciosHR As Boolean
    ''' <summary>
    ''' Starts as Nothing, so code must assign a table before reading its rows.
    ''' </summary>
    Private dtPresupuestos As System.Data.DataTable
    Private bPanelOpcionesvisible As Boolean
    Private bPrimeraDocus As Boolean
    Private bPrimeraVezConversa As Boolean
    Private bPrimeraGastos As Boolean
    Private detailView As DevExpress.XtraGrid.Views.Grid.GridView
    Private bPrimeraCobros As Boolean
    Private bCanceloCambio As Boolean
    Private sAntiguoValor As String
    Private bPrimeraVezAdjuntos As Boolean
    ''' <summary>
    ''' Holds an Integer despite its prefix and starts at 0.
    ''' </summary>
    Public txtIdProyecto As Integer
    Public txtProyectoSeleccionado As String
    Private bRejillasHR As Boolean
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private bRejillasHorariosHR As Boolean
    Private bRejillasContactosHR As Boolean
    Private bRejillasTransporteHR As Boolean
    Private bRejillasEmpExtHR As Boolean
    Private bRejillasHospHR As Boolean
    Private bRejillasAdjuntosHR As Boolean
    Private bRejillasPedidosHR As Boolean
    Private bOperTieneDoc As Boolean
    Private bRejillasCarpetasHR As Boolean

End Class
