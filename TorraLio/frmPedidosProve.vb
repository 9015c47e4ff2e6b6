' Declares, for a designer-generated partial form built on the DevExpress XtraForm, the controls
' of a banded detail grid, a tile navigation pane with line actions, a VAT summary tab and a
' navigation frame with a search page, along with the state fields the form keeps between events.
' Every control is declared WithEvents so handlers can attach through Handles clauses, while each
' state field starts at its type default (False, 0 or Nothing) until form code assigns it.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gridDetalles As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The banded view shown inside gridDetalles; gridDetallesBand is one of its bands.
    ''' </summary>
    Friend WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdComprobarDispo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents aceDetalles As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbDuplicarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdImportarLineas As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdDescuentos As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' VAT summary tab holding the recalculate button, the single-rate check, the rate lookup, the
    ''' regime combo and the summary control.
    ''' </summary>
    Friend WithEvents TabResumenIva As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents btnRecalcularIva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMonoIva As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cboRegiIva As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CtlResumenIva1 As ctlResumenIva
    Friend WithEvents PanelPie As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bbDocDeDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlBusquedasDoc1 As ctlBusquedasDoc
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage

    Dim struControlArticulo As struControlArt

    ''' <summary>
    ''' Both helpers stay Nothing until form code creates them, so any use before that raises a null
    ''' reference.
    ''' </summary>
    Dim SeleccionMultiple As clsSeleccionMultipleGrid
    Dim GridCheckGroup As GridCheckMarksSelection
    Dim obRegistros As struDatos
    Dim iPos As Integer
    Dim sAntiguoValor As String
    Dim sCambiosAntiguos As String
    Dim eCol As GridColumn
    Dim eRow As Integer
    Dim nRow As Integer
    Dim sColActiva As String

    ''' <summary>
    ''' A public String rather than a text control, so code outside the form can read or set it
    ''' directly.
    ''' </summary>
    Public txtNumeroDoc As String
    ''' <summary>
    ''' A private Boolean flag, not a check box control.
    ''' </summary>
    Dim chkPortesPagados As Boolean


    Dim bModificaciones As Boolean ' Booleana para saber si hay algun cmapo y tambie si hay alguin registro en las tablas relacionadas para si son grids para 
    ' poder hacer los insert o los updates

    Public bCargarFicheros As Boolean

    Dim bNoPasar As Boolean

    ''' <summary>
    ''' Stored as Single, so a quantity kept here holds only about seven significant digits.
    ''' </summary>
    Dim nCantiOLD As Single

    Dim bBuscarMultiItem As Boolean

    Dim nIdLineaUpdate As Long
    Dim bNoCerrar As Boolean

    Dim nRowMultiple As Integer

    Dim bNoCambiar As Boolean
    Dim bInicializaRejillaBusqueda As Boolean

End Class
