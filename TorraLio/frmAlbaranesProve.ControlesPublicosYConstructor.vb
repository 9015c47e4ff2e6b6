' Partial form class that exposes its date, amount, discount, weight and warehouse editors as
' public WithEvents fields, so that Handles clauses can bind to their events and other code can
' reach them, and whose constructor builds the form through InitializeComponent.
Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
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
    ''' Starts as an empty list for each form instance; each DevExpress GridCell pairs a row handle
    ''' with a column.
    ''' </summary>
    Dim modifiedCells As New List(Of DevExpress.XtraGrid.Views.Base.GridCell)
    Dim bPrimeraVez As Boolean = False
    ''' <summary>
    ''' Two separate instances of the same helper class, so each of the two uses gets its own
    ''' object.
    ''' </summary>
    Dim clsControlscBuscar As New Funciones.clsBuscarGridSearchControl
    Dim clsControlscBuscarDetalles As New Funciones.clsBuscarGridSearchControl

    ''' <summary>
    ''' Any setup added here should follow InitializeComponent, because until it runs the WithEvents
    ''' control fields are still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
