' Prepares the form when it loads: it links the scBuscar search control to the articles grid and
' initializes the form through objFunciones. It then reads the bNoCalcuPresuDispoActual setting,
' attaches clsEventosGRIDVIEW to the articles and availability views, and finally loads providers,
' builds columns and fills the grid. The DataSet, DataTables and warehouse id are fields shared
' across the partial class.
Imports DevExpress.XtraSplashScreen
Imports Funciones
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Office.Utils
Imports DevExpress.Charts.Native
Imports System.Data.SqlClient

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    Private WithEvents TileProveedores As DevExpress.XtraGrid.GridControl
    Private WithEvents TileViewProveedores As DevExpress.XtraGrid.Views.Tile.TileView
    Public WithEvents scProveedores As DevExpress.XtraEditors.SearchControl
    Public WithEvents dtFechaInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl103 As DevExpress.XtraEditors.LabelControl
    Public WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl

    Dim ds As New DataSet
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim dtDispo As New DataTable
    Dim dtRef As New DataTable
    ''' <summary>
    ''' The warehouse id starts at 1 for every new instance of the form.
    ''' </summary>
    Dim nIdAlmacen As Integer = 1

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSubAlquilar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdFaltas, grdArticulosView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")
        ' The setting is read before the loading calls below, so it is already assigned when they
        ' run.
        bNoCalcuPresuDispoActual = CBool(objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numerico, NumTipoDato.Booleano, "", False, Nothing))
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdArticulosView, False)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdDisponibilidadView, False)

        ' CrearColumnnas runs before CargarGrid, so the grid is filled only after its columns
        ' exist.
        CargarProveedores()
        CrearColumnnas()
        CargarGrid()
    End Sub

End Class
