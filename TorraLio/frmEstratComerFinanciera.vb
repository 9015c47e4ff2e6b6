' Windows Forms designer declarations for a DevExpress form: buttons, text boxes, panels, a combo
' box and a searchable group lookup, grouped by name prefix into concept, guarantee and fee
' ("Tasas") sections. Dispose releases the designer's component container before handing off to
' the base form. The class also holds private Boolean flags and Single amounts shared by all of
' the form's methods.
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are only freed on an explicit Dispose (disposing True), and only if the
        ' designer created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, so the form's own resources are released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events; assigning a new control to
    ''' a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents cmdOKConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelConcepto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtConcepto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAnual As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdBuscarGrupo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    ''' <summary>
    ''' Grid view that supplies the columns shown in slueGrupos' dropdown.
    ''' </summary>
    Friend WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtGarantia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdOkGarantia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelGarantia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtImporteGarantia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAnotacionesGarantia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtProveTasas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdOKTasas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancelTasas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtImporteTasas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAnotacionesTasas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipoGarantia As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Class-level Dim fields are Private and start as False.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    Dim bPrimeFac As Boolean
    Dim bPrimGarantia As Boolean
    Dim bPrimeFacPro As Boolean
    Dim bPrimTasas As Boolean
    ''' <summary>
    ''' Amounts start at 0.
    ''' </summary>
    Dim nImporteCompras As Single
    Dim nImporteCobrado As Single
    Dim nImporteGastoOperarios As Single
    Dim nImporteGastoVarios As Single
    Dim nPendPago As Single
End Class
