' Declares the designer-side half of an XtraForm: WithEvents fields for labels, HTML content
' controls, panels, text editors, tile navigation panes with their nav buttons, and one tab pane
' with its three pages, followed by a few private fields holding form state. Because the control
' fields are declared WithEvents, handler methods in the partial class can attach to their events
' with Handles clauses. The state fields have no initializers.
Imports System.ComponentModel
Imports DevExpress.Pdf.Apache.BouncyCastle.X509
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors.Mask.Design
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.[Native]
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbInformes As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents NavButton15 As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' TabMAIN is the TabPane type, and TabCajas, TabCobrosPagos and TabSalidas are
    ''' TabNavigationPage, the page type such a pane hosts.
    ''' </summary>
    Friend WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabCajas As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TabCobrosPagos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabSalidas As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents txtDc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCuenta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEntidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSucursal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtNotas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCobros As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPagos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Unlike the other controls, this field is typed as ctlVencimientosII, a project type rather
    ''' than a DevExpress editor.
    ''' </summary>
    Friend WithEvents CtlVencimientosII1 As ctlVencimientosII
    ''' <summary>
    ''' Despite its lbl prefix, lblInfoSeleccion is a NavButton, not a LabelControl.
    ''' </summary>
    Friend WithEvents lblInfoSeleccion As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbSalidas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbEntradas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' With no initializers, nNumeroCaja and nPosicionRow start at 0 and bPrimeraVez starts at
    ''' False.
    ''' </summary>
    Private nNumeroCaja As Integer
    ''' <summary>
    ''' nRowHandle is a Long, while the similar nPosicionRow is an Integer.
    ''' </summary>
    Private nRowHandle As Long
    Private sCtaContableCliPro As String
    Private nPosicionRow As Integer
    ''' <summary>
    ''' At class level, Dim declares a Private field, so strNumReciboOut has the same access as the
    ''' fields around it.
    ''' </summary>
    Dim strNumReciboOut As String
    Private bPrimeraVez As Boolean

    ''' <summary>
    ''' sCol, like sCtaContableCliPro, starts as Nothing, not an empty string.
    ''' </summary>
    Private sCol As String

End Class
