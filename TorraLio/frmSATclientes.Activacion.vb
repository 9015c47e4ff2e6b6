' Partial form class that declares editor controls for supplier, device and repair fields, keeps a
' list of edited grid cells, and reloads the current document when the form is activated. On each
' activation the search box gets focus first; the reload then runs only when bNoActivatedForm is
' false, the maintenance bar is in "CONSULTAS" mode, and a document number has been entered.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones.modLayoutGrid
Imports Funciones.ModuloFunciones

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents txtImporteRepa As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNumFactura As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtRealizadoPor As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtHRuso As DevExpress.XtraEditors.TextEdit
    Public WithEvents lblEstado As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueNombre As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents txtMarca As DevExpress.XtraEditors.TextEdit
    Public WithEvents cboEstado As DevExpress.XtraEditors.ComboBoxEdit
    Public WithEvents txtModelo As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtHRlampara As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumero As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtAño As DevExpress.XtraEditors.TextEdit
    Public WithEvents CtlBuscarDoc As DevExpress.XtraEditors.SearchControl
    Private WithEvents txtRefFabricante As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDescri As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtNSerie As DevExpress.XtraEditors.TextEdit
    Public WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Public WithEvents txtHorasMO As DevExpress.XtraEditors.TextEdit

    Dim lSql As String = ""

    ''' <summary>
    ''' Scans modifiedCells for an entry with the same row handle and column, so it costs one pass
    ''' over the list; duplicate entries still give True.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As GridColumn) As Boolean
        Dim modifiedCell = modifiedCells.Where(Function(c) c.RowHandle = sourceRowIndex AndAlso Equals(c.Column, col)).FirstOrDefault()
        Return (modifiedCell IsNot Nothing)
    End Function
    ''' <summary>
    ''' Starts empty, so CellExists returns False until cells are added.
    ''' </summary>
    Private modifiedCells As New List(Of GridCell)()

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Private clsControlscBuscarCtl As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmSATclientes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs before the early exits, so the search box is focused on every activation, even when
        ' nothing is reloaded.
        Me.CtlBusquedas1.scBuscar.Focus()
        If bNoActivatedForm Then Exit Sub
        If CtlBarraMto.ModoBarra <> "CONSULTAS" Then Exit Sub

        ' An empty document number skips the load; after a load, focus moves to the number field,
        ' replacing the search-box focus set above.
        If txtNumeroDoc.Text <> "" Then
            CargarDocumento()
            txtNumeroDoc.Focus()
        End If
    End Sub
End Class
