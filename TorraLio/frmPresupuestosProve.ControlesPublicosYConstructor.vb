' Declares the form's public date, text, check and lookup editors, private state for tracked grid
' cells and a first-time flag, two search-control helpers, and a constructor that builds the
' designer layout.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones
Imports System.Windows.Forms


Partial Public Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public WithEvents lets other code reach these editors and lets methods declared with Handles
    ''' receive their events; until assigned, each field is Nothing.
    ''' </summary>
    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit

    ''' <summary>
    ''' Created empty along with the form, so it is never Nothing before any cells are added.
    ''' </summary>
    Private modifiedCells As New List(Of GridCell)()
    ''' <summary>
    ''' Starts False for every new instance of the form.
    ''' </summary>
    Private bPrimeraVez As Boolean = False
    ''' <summary>
    ''' Two separate instances, so any state each one keeps is not shared with the other.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl()
    Private clsControlscBuscarDetalles As New clsBuscarGridSearchControl()

    ''' <summary>
    ''' InitializeComponent runs first so the designer-created controls exist before any later code
    ''' uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
