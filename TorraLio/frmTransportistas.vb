' Designer-side part of a DevExpress form that frees its component container when disposed and
' declares a date editor plus private fields for other parts of the class to use.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraSpreadsheet.Utils
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a managed dispose with an existing container frees it; finalizer calls skip this
        ' step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the class attach handlers to this editor with Handles clauses.
    ''' </summary>
    Friend WithEvents dtFechaAlta As DevExpress.XtraEditors.DateEdit

    Private obRegistros As struDatos
    Private iPos As Integer
    Private SeleccionMov As String

    Private bGridSoloconsulta As Boolean
End Class
