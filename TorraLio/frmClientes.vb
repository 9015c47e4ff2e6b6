' Declares part of the frmClientes form, a DevExpress XtraForm: two controls that raise events,
' and a handful of state fields.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports System.Drawing.Text
Imports System.Net.Mail
Imports DevExpress.XtraReports


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents btnVerificacion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdautoFac As DevExpress.XtraEditors.SimpleButton

    Private obRegistros As Funciones.struDatos
    Private iPos As Integer
    Private SeleccionMov As String
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the form can set it.
    ''' </summary>
    Public bNoCargarFicheros As Boolean
    Private bGridSoloconsulta As Boolean
End Class
