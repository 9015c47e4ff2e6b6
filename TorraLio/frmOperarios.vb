' Declares the DevExpress bar items, dock controls, labels and a search lookup with its grid view
' that make up this form, plus form-level variables for SQL text, a table name, record data, a
' position and several flags.
Imports System.IO.File
Imports DevExpress.BarCodes
Imports DevExpress.Charts.Model
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports DevExpress.Office.Crypto
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpreadsheet.Model
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, methods with a Handles clause stay wired to
    ''' whatever instance each field currently holds.
    ''' </summary>
    Friend WithEvents btnLlamamientos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbControlHorario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents slueDelegacion As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDelegacion As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These Dim fields are Private to the form and start at their type defaults: Nothing for
    ''' strings, 0 for integers.
    ''' </summary>
    Dim lSql As String
    Dim sTabla As String
    Dim obRegistros As Funciones.struDatos

    Dim iPos As Integer
    Dim SeleccionMov As String

    ''' <summary>
    ''' This is the only Public flag, so code outside the form can set it; like every Boolean here
    ''' it starts False.
    ''' </summary>
    Public bNoCargarFicheros As Boolean
    Dim bPrimeraVezEvento As Boolean
    ''' <summary>
    ''' It starts as Nothing, not an empty string, until something assigns it.
    ''' </summary>
    Dim sAntiguoValor As String
    Dim bGridSoloconsulta As Boolean

    Dim n As Integer

    ''' <summary>
    ''' Being Public and WithEvents, another object can assign a tile item here and this form's
    ''' handlers then receive its events.
    ''' </summary>
    Public WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem
    Dim sCodFamiliaCtl As String
    Dim bPrimeraNom As Boolean
    Dim sNombreColum As String
End Class
