' Part of a DevExpress form class that declares the form's editors, lookup grids and a banded grid
' as WithEvents fields, plus private fields for row position, identifiers and grid-mode flags. A
' Win32 import lets the form change the user's default printer. Event handlers and the logic that
' uses these fields live in other parts of the partial class.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Printing
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in other parts of the class attach with Handles clauses. Friend
    ''' scope makes these controls reachable from anywhere in the assembly, not only from this form.
    ''' </summary>
    Friend WithEvents dtFechaEnvSAT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkEnviarSAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFechaDevol As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents slueViewNombre As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtArticulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNumSerie As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dtFechaMuestra As DevExpress.XtraEditors.DateEdit
    Friend WithEvents memNotasMuestra As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdAceptarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdCancelarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TabCarpetas As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdCarpetas As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A BandedGridView groups its columns under bands such as GridBand13 instead of one flat
    ''' header row.
    ''' </summary>
    Friend WithEvents grdCarpetasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVincularCarpetas As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' iPos starts at 0 until assigned, so code that reads it before then sees the first position.
    ''' </summary>
    Private obRegistros As Funciones.struDatos
    Private iPos As Integer

    ''' <summary>
    ''' Starts as Nothing, not an empty string, until some code assigns it.
    ''' </summary>
    Private sNFactura As String

    Private nCdCliente As Long

    ''' <summary>
    ''' Both flags start False, so any mode they switch on stays off until set.
    ''' </summary>
    Private bGridSoloconsulta As Boolean

    Private bRejillasCarpetasHR As Boolean

    ''' <summary>
    ''' The Alias selects the ANSI entry point, so the printer name is marshalled as an ANSI string.
    ''' The call changes the default printer for the whole Windows user session, not only for this
    ''' program. A False result means the change failed.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

End Class
