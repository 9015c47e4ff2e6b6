' Designer half of a partial DevExpress XtraForm: it declares the toolbar control, the mode and
' record fields shared across the class, and frees the component container on disposal.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports.UI
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRemPagare
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class's methods handle the toolbar's events through Handles clauses.
    ''' </summary>
    Friend WithEvents CtlBarraMto As ctlBarraMtoGestion

    Private aIntModo As Integer 'Para controlar si es un alta/baja, ...
    Private sPoblaEmpresa As String
    Private sCodPosEmpresa As String

#Region "VariablesControlFormulario"
    Dim obRegistros As Funciones.struDatos
    Dim iPos As Integer



#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Nothing check skips disposal when no container exists, and the base Dispose runs in
        ' every case.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
