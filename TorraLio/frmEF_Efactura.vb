' Designer half of a DevExpress XtraForm that declares its panels and HTML content controls, plus
' public fields that other code can assign directly. Dispose frees the designer's component
' container before handing off to the base form.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.Spreadsheet
Imports DevExpress.Office
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmEF_Efactura
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in the form's other half attach to these controls through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelBanco As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl4 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelCliente As DevExpress.XtraEditors.PanelControl

    ''' <summary>
    ''' These strings are Nothing until something assigns them.
    ''' </summary>
    Public sNumDocumento As String
    Public sTipoDoc As String
    Public sTabla As String
    Public sNombreCampo As String
    Public sNombreCampoTotal As String

    ''' <summary>
    ''' These numeric fields start at zero until assigned.
    ''' </summary>
    Public numCdCliente As Long
    Public nIdDomicilio As Long
    Public nIdBancoRemesa As Integer

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on the managed path and only if it exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup runs in every case.
        MyBase.Dispose(disposing)
    End Sub

End Class
