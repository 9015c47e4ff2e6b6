' Designer-side part of an XtraForm that declares a Windows spooler function for setting the
' default printer by name, some private state fields, disposal of the designer component
' container, and the grid, tab, editor and button controls that the form's event handlers attach
' to.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Google.Apis.Calendar.v3.Data
Imports Newtonsoft.Json
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Binds to the ANSI export of winspool.drv, so the printer name is marshalled as an ANSI
    ''' string, and a False result means the spooler did not change the default printer.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias _
"SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    Private obRegistros As Funciones.struDatos
    Private iPos As Integer

    Private sNFactura As String
    'Variables globales

    Private bGridSoloconsulta As Boolean
    Private bRejillasCarpetasHR As Boolean

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose and not from the finalizer, and the
        ' container stays Nothing when the designer created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are freed.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents grdReparacionesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CtlGaleriaImagenes1 As ctlGaleriaImagenes
    Friend WithEvents chkPedirMaterial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEnviarSAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFechaEnvSAT As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtNumeroDoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TabCarpetas As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents grdCarpetas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCarpetasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdVincularCarpetas As DevExpress.XtraEditors.SimpleButton

End Class
