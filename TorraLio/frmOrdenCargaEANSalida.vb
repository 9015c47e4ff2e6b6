' Designer-generated half of a DevExpress form: it declares the form's controls and the private
' state fields that other code in the class reads and writes, and it overrides Dispose. Controls
' are declared WithEvents so that handlers using Handles clauses stay bound whenever an instance
' is assigned to the field.
Imports Funciones.Funciones
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOrdenCargaEANSalida
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only during explicit disposal, because managed
        ' objects must not be touched when Dispose runs from the finalizer with disposing False.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when components is Nothing, so the form and its child
        ' controls are still released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of these fields is Nothing until an instance is assigned, so event handlers attach only
    ''' at that point.
    ''' </summary>
    Friend WithEvents memNotasAlma As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkLotesAso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblAvisoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lstProcesos As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    Dim bPrimeraVez As Boolean
    Dim bPrimeraVezAlq As Boolean
    ''' <summary>
    ''' This is the only Public field, so code outside the form can set it.
    ''' </summary>
    Public BNoSalirSinReferencias As Boolean
    Dim nCdAlmaDelegacion As Integer
    Dim bPrimaVez As Boolean
    Dim sAgrupacion As String
    Dim dt As DataTable
    Dim bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' A SqlDependency raises OnChange at most once per subscription, so keeping change
    ''' notifications needs a new dependency after each one.
    ''' </summary>
    Dim dep As SqlDependency
    Dim nnRow As Long
    Dim nIdLineaCon As Long
    Dim bPrimeraListado As Boolean
    Dim bTagsRfid As Boolean
End Class
