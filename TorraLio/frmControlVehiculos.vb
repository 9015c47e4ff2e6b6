' Declares the form's DevExpress controls and a few private state fields, and releases the
' designer's component container when the form is disposed. The controls include banded and plain
' grid views, two link buttons, date and memo editors, a combo box and a check box.
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on an explicit dispose; during finalization disposing is
        ' False. The Nothing check also covers a form for which the designer created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released after its
        ' components.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridVtosProView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridVtosProBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVincularVto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueVtoPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdDocumentos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDocumentosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdDocumentosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVincularFacCom As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueDocPendientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkInactivo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents deFechaUltRevCV As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deFechaDesSegCV As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtProximaRev As DevExpress.XtraEditors.DateEdit
    Friend WithEvents memNotasCV As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents cboTipoCV As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents menDatosGpsCV As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents deFechaItvCV As DevExpress.XtraEditors.DateEdit
    Friend WithEvents deFechaHasSegCV As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

    Dim obRegistros As Funciones.struDatos
    ''' <summary>
    ''' These fields belong to each form instance and start at their defaults: zero for iPos,
    ''' Nothing for both Strings and False for every Boolean flag.
    ''' </summary>
    Dim iPos As Integer
    Dim SeleccionMov As String

    Dim sIdGoogleDriveVehiculos As String

    Dim bGridSoloconsulta As Boolean
    Dim bPrimeraVezDocuEven As Boolean
    Dim bPrimeraVezVto As Boolean

End Class
