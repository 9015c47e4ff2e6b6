' Designer half of a DevExpress XtraForm: it declares the form's editors, grids, panels, labels
' and navigation buttons as WithEvents fields, along with public and private state fields. Dispose
' releases the designer's component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose (disposing True); on the finalizer
        ' path managed components are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not components exists, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents slueViewASerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueViewDeSerie As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtAsienDesde As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancelar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents slueASerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueDeSerie As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSeleccionar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAsienHasta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkTodasSeries As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grdAsientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdAsientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbAceptarA3Software As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbClasicConta6 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents chkDatosFiscales As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents nbDimoni As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVNVM As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton

    Private objControl As Control

    Private mMeCaption As String

    ''' <summary>
    ''' Public fields with no validation; FechaRemesa holds Date.MinValue until a caller assigns it.
    ''' </summary>
    Public NumRemesa As String
    Public FechaRemesa As Date
    Public BancoRemesa As String

    ''' <summary>
    ''' Declared with Dim at class level, so it is Private and starts at 0.
    ''' </summary>
    Dim mSumaTotal As Decimal

    ''' <summary>
    ''' These public strings start as Nothing, not an empty string, until assigned.
    ''' </summary>
    Public mTabla As String

    Public sSqlFiltraje As String
    Public sInfoFiltro As String
    Public sSoloFiltroReal As String

    ''' <summary>
    ''' RaiseEvent on this event does nothing when no handler is subscribed.
    ''' </summary>
    Public Event EventoClick As EventoClickEventHandler
    ''' <summary>
    ''' Starts as False until code sets it.
    ''' </summary>
    Private bPrimeraVez As Boolean

    Private sCodigoEmpresa As String
    Private sCuenta As String

End Class
