' Declares part of a DevExpress form: the controls for a tab pane with pages TabLotes,
' TabComposicion and TabListadoEan, plus panels, colour, font and size editors and a nav button,
' along with the form's own state fields. The constructor builds the controls, and Dispose
' releases the designer component container before the base form cleans up.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Runtime.Remoting
Imports NodaTime.Calendars
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Extensions
Imports Google.Apis.Drive.v3.Data

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmLotes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler declared with Handles on these controls attach automatically
    ''' whenever the field is assigned.
    ''' </summary>
    Friend WithEvents TabCabecera As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabLotes As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabComposicion As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabListadoEan As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelAltaMuestra As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColorFondo As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cmdGuardarFuente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorFuente As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents feFuenteLinea As DevExpress.XtraEditors.FontEdit
    Friend WithEvents seTamaño As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents nbNuevo As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These are two independent helper instances, created when the form object is constructed, so
    ''' they hold separate state.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Private clsControlscDetalles As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Unassigned fields start at their defaults: False for the flags, 0 for the integers and
    ''' Nothing for the strings and GridCheckGroup.
    ''' </summary>
    Private bPrimeraVez As Boolean
    Private bPrimeraDetalles As Boolean

    Private sAntiguoValor As String

    Private bNoCerrar As Boolean = False
    Private bCanceloCambio As Boolean = False
    Private nRow As Integer
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    Private sRef As String
    Private sDescriLote As String
    Private nCanti As Integer

    ''' <summary>
    ''' InitializeComponent must run first so that the WithEvents fields hold controls before any
    ''' other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not during finalization, and the
        ' Nothing check covers a form that has no container.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
