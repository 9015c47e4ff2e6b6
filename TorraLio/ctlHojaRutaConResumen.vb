' Holds the designer-declared fields of a DevExpress user control: its buttons, navigation panes
' and frame, banded grid, search lookup, memo editors and a text box, plus two public events and
' the state fields the rest of the partial class can use. Each control field is Friend WithEvents,
' so any method in the class can bind to its events with a Handles clause. No code runs here.
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ctlHojaRutaConResumen
    Inherits DevExpress.XtraEditors.XtraUserControl

    'Requerido por el Diseñador de componentes
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers attach through Handles; reassigning such a field moves those
    ''' handlers to the new instance.
    ''' </summary>
    Friend WithEvents cmdSelecTodosdias As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TileNavPane7 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEliminarHR As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbGuardarHR As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbImprimirHR As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAdjuntosHR As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConversacionesHR As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMasHorarios As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavigationFrameHorarios As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage3 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage4 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage5 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its searchable popup list through a GridView, like the one declared
    ''' on the next line.
    ''' </summary>
    Friend WithEvents slueFormatos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtImporteDia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nbPaquetes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavigationPage6 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents cmdSalir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents memLogistica As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memProducContactos As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memDireccion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents aceImprimirEvento As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents cmdMasInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Raised with RaiseEvent, and a container subscribes through AddHandler or Handles; the
    ''' handler signature comes from the named delegate type.
    ''' </summary>
    Public Event ClickGuardarSalir As ClickGuardarSalirEventHandler
    Public Event EventoDobleClick As EventoDobleClickEventHandler
    ''' <summary>
    ''' Public Date fields start as Date.MinValue until a caller assigns them.
    ''' </summary>
    Public fecFechaInicio As Date
    Public fecFechaDovol As Date
    Private sAntiguoValor As String
    ''' <summary>
    ''' Stays Nothing until code in the class creates it, so uses before then need a null check.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection
    Private bMostrarPreciosHR As Boolean
    ''' <summary>
    ''' Like the other Boolean flags here, starts as False.
    ''' </summary>
    Private bSoloUnaVez As Boolean
    Public bIrAOperario As Boolean
    Private bSoloUnaVezOpe As Boolean
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private nIdEvento As Long
    Private bPrimeraVezDocu As Boolean
    Private bPrimeraVezVeh As Boolean
    Private bSelecTodos As Boolean
    ''' <summary>
    ''' Both Integer codes start at 0 until set.
    ''' </summary>
    Private numCdPaquete As Integer
    Private numCdGrupoPaquete As Integer

End Class
