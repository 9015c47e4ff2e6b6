' Declares part of a DevExpress form (text boxes, a panel, labels, private string fields and a
' grid search helper) and releases the form's component container when it is disposed.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmMod303
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these controls be wired up automatically
    ''' whenever the field is assigned.
    ''' </summary>
    Friend WithEvents TextEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PanelImportes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

    Private sInfo As String
    Private sCliPro As String
    ''' <summary>
    ''' Created while the form is being constructed, so the helper exists before any later form code
    ''' uses it.
    ''' </summary>
    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Private sFiltroSerie As String

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit dispose, not from a finalizer, and only if
        ' it was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This base call runs in every case, with or without a container.
        MyBase.Dispose(disposing)
    End Sub

End Class
