' Declares the designer-held pieces of a DevExpress user control (a group search lookup with its
' grid view, nested tab panes, sale and cost text boxes, several buttons and a banded grid), plus
' fields for a chosen year, two grid search helpers and three flags.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlEstrategiaComercial
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events, and Friend
    ''' makes them reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabEstrategia As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtVenta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdOKConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBuscarGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCoste As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabCierreMensual As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabPane1 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabPane2 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage3 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdObjFacSuper As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A BandedGridView groups the grid's columns under bands such as GridBandSuperados instead of
    ''' plain column headers.
    ''' </summary>
    Friend WithEvents grdObjFacSuperView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBandSuperados As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdguardarResumen As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Although named with an s prefix, this is an Integer, so it holds the year as a number and is
    ''' 0 until assigned.
    ''' </summary>
    Public sAñoElegido As Integer
    ''' <summary>
    ''' Each of these two fields gets its own new helper instance when the control is constructed,
    ''' so the two searches never share state.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Private clsControlscPresupuestos As New Funciones.clsBuscarGridSearchControl
    ''' <summary>
    ''' Booleans default to False, so all three flags start False for every new instance.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrima As Boolean
    Private bPrima1 As Boolean

End Class
