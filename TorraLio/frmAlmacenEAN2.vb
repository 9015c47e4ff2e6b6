' Declares the fields of a DevExpress form: its grid views, picture, button, radio-group, label
' and date-editor controls, and private and public state for the form's logic. It also imports the
' Win32 SetDefaultPrinter function and overrides Dispose so the designer's component container is
' released with the form.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.Office

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods of this class handle their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdArtiView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents picImage As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents picImagenZoom As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents grdEanView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents rgOpciones As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents PanelInfo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInfoRecalcular As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdActuListadoCB As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFechaHisto As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnExportarVista As DevExpress.XtraEditors.SimpleButton

    Dim sRutaBD As String
    Dim sTablaAlma As String
    Dim dtAlquilados As DataTable
    Dim dtEan As DataTable
    Dim dtRepar As DataTable
    Dim dtAgenda As DataTable
    Dim bPrimeraVez As Boolean

    Dim nnRow As Long
    Dim bTagsRfid As Boolean

    Private bNoPasar As Boolean
    Private sColListado As String

    ''' <summary>
    ''' These two are Public, so code outside the form can read or assign them directly.
    ''' </summary>
    Public sFamilia As String
    Public sSubFamilia As String

    Private sAntiguoValor As String

    ''' <summary>
    ''' Both views start as Nothing, so code that reads them must allow for that.
    ''' </summary>
    Private detailView As GridView
    Private ultimaVistaActiva As GridView

    ''' <summary>
    ''' Without an Ansi or Unicode modifier, Declare marshals strings as ANSI, which matches the "A"
    ''' entry point. The call returns True when the printer name was set as the user's default.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose, not from the
        ' finalizer, and only if it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
