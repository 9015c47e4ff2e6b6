' Declares the controls of a DevExpress XtraForm and its private state fields, and disposes the
' designer's component container. The controls are Friend WithEvents fields, so Handles clauses in
' any part of the class can bind to their events. The plain fields hold form state: Boolean flags,
' a DataTable and a SqlDependency. Dispose frees the container before the base form cleans up.
Imports Funciones
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, never from the
        ' finalizer path where disposing is False, and only if the container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths and comes last, so the form's own handle and child
        ' controls go after the container is emptied.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses attach to these controls' events. Friend makes
    ''' each control reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelVisorSalir As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GaugeSalir As DevExpress.XtraGauges.Win.GaugeControl
    Friend WithEvents VisorDevol As DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents lstDevoluciones As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents GridAlquilado As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridAlquiladoView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridAlquiladoBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAvisoRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCantidad As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkLotesAso As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HtmlContentPopup As DevExpress.XtraEditors.HtmlContentPopup
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents cmdAutoDevol As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents lblRetiradoPor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbImprimir As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents slueFormatos As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Class-level Dim fields are Private. Booleans start as False until code assigns them.
    ''' </summary>
    Dim bPrimeraVezAlq As Boolean

    ''' <summary>
    ''' This is the only Public field here, so code outside the class can read or set it.
    ''' </summary>
    Public sNumPedido As String
    Dim bCopiarEan As Boolean

    Dim bAvisarControlAvisos As Boolean

    ''' <summary>
    ''' Holds Nothing until it is assigned.
    ''' </summary>
    Dim dt As DataTable

    Dim bNoRefrescarGrid As Boolean 'Esta Variable se pone a true para que no refresque el grid con los lotes no asociados
    ''' <summary>
    ''' A SQL Server query-notification object. It is Nothing until created.
    ''' </summary>
    Dim dep As SqlClient.SqlDependency
    Dim bNoCargarOrden As Boolean

End Class
