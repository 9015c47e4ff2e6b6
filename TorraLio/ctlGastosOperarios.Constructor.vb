' Declares this user control's panel, personnel search box, banded grid and text editors as
' event-bound fields, and calls InitializeComponent in its constructor.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Partial Public Class ctlGastosOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events, and moves
    ''' those handlers to the new object whenever a field is reassigned.
    ''' </summary>
    Public WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscarPersonal As DevExpress.XtraEditors.SearchControl
    Public WithEvents GridTecnicos As DevExpress.XtraGrid.GridControl
    Public WithEvents GridTecnicoslView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Public WithEvents txtOperario As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtObservaciones As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDietas As DevExpress.XtraEditors.TextEdit

    Dim bCanceloCambio As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
