' Declares the form's DevExpress editor controls and how it is cleaned up. Disposal releases the
' designer's component container before the base form frees its own resources. The controls are
' declared WithEvents, so Handles clauses in the class can bind to them.
Imports System.Data.SqlClient
Imports Funciones.cFunciones
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraScheduler.iCalendar.Import.Components

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmRepresentantes
    Inherits DevExpress.XtraEditors.XtraForm

    'System.Windows.Forms.Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal. A finalizer pass skips it, and the
        ' Nothing check covers a form whose designer created no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs in every case, so the form's own resources are freed even when there is no
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because of WithEvents, assigning a new control to one of these fields moves its
    ''' Handles-bound handlers to the new instance.
    ''' </summary>
    Friend WithEvents cmdAceptarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewAlmacen As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdCancelarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents memNotas As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents chkEstrategiaCom As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEmpleado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAutónomo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqueado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These fields have no initializers, so iPos starts at 0, SeleccionMov at Nothing and
    ''' bGridSoloconsulta at False until assigned.
    ''' </summary>
    Private obRegistros As Funciones.struDatos
    Private iPos As Integer
    Private SeleccionMov As String
    Private bGridSoloconsulta As Boolean

End Class
