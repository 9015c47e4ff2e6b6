' Designer-generated part of a DevExpress form that disposes its component container and declares
' a banded grid view, band, panel, selection button and several state flags.
Imports Funciones.Utilidades
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.ComponentModel
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraCharts
Imports DevExpress.XtraRichEdit

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAnalisisAlquiler
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on explicit disposal, when disposing is True and
        ' the designer created the container; the finalizer path skips this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's own resources are released even when components
        ' is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, handlers declared with Handles can attach to this view's events.
    ''' </summary>
    Friend WithEvents grdResumenView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GrgrdResumenBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdSeleccion As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Dim at class level makes these fields Private; the flags start False and nrow starts at 0
    ''' until code assigns them.
    ''' </summary>
    Dim bPrimera As Boolean, nrow As Integer
    Dim bPrimeraPre, bPrimeraPed, bPrimeraAlb, bPrimeraFac As Boolean

    Dim bPrimeraVez As Boolean
End Class
