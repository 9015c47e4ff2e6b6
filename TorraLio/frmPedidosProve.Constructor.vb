' Declares part of a DevExpress form: public editor fields marked WithEvents so their events can
' be handled with Handles clauses, per-form helper objects and state, and a constructor that
' builds the designed layout.
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scBuscarDetalles As DevExpress.XtraEditors.SearchControl
    Public WithEvents txtTotalRe As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit

    ''' <summary>
    ''' Each field gets its own instance, created together with the form before the constructor body
    ''' runs.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlscBuscarDetalles As New clsBuscarGridSearchControl
    ''' <summary>
    ''' Starts empty for every new form; each GridCell pairs a grid column with a row handle.
    ''' </summary>
    Dim modifiedCells As New List(Of GridCell)
    Dim bPrimeraVez As Boolean = False

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent assigns them, so it must run
    ''' before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
