' Declares the designer half of frmContratos: the container of designer components, how it is
' disposed, and the DevExpress panels, banded grid views, navigation panes, tab pages and labels
' that make up the form, plus five Boolean flags. Dispose releases the component container before
' handing off to the base XtraForm. Because the controls are WithEvents fields, Handles clauses
' anywhere in the class can bind to their events.
Imports System.ComponentModel

Imports Funciones.clsFunciones
Imports Funciones.clsBuscarGridSearchControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmContratos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing is True), never from the
        ' finalizer path, and only if the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's own window and resources are freed after the
        ' components it hosts.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelFacturas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBuscarContratos As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each banded grid view has its own band: grdContratosBand, grdFacturasBand and
    ''' grdPartidasBand.
    ''' </summary>
    Friend WithEvents grdContratosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdContratosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelAltasContratos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdFacturasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelAltasPartidas As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents grdPartidasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPartidasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents grdFacturasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelBuscarPartidas As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Each TileNavPane hosts one NavButton: nbAceptarPartida, nbAceptarContrato, nbEditar2 and
    ''' nbEditar1.
    ''' </summary>
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbAceptarPartida As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents tnpBarra As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbAceptarContrato As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEditar2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavPane3 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbEditar1 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' TabPane2 holds the two pages TabContratos and TabAltas.
    ''' </summary>
    Friend WithEvents TabPane2 As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabContratos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabAltas As DevExpress.XtraBars.Navigation.TabNavigationPage
    ''' <summary>
    ''' Hosts an instance of the project's own ctlContratos control.
    ''' </summary>
    Friend WithEvents CtlContratos1 As ctlContratos
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Like any Boolean field, these flags start as False until code in the class sets them.
    ''' </summary>
    Private bPrimera As Boolean
    Private bPrimeraF As Boolean
    Private bPrimera1 As Boolean

    Private bCanceloCambioC As Boolean
    Private bCanceloCambioP As Boolean

End Class
