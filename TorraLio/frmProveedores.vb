Imports DevExpress.XtraEditors
Imports Funciones

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any method of the class whose Handles clause names this field is
    ''' wired to whatever object the field holds. Assigning another control to the field detaches
    ''' those handlers from the old object and attaches them to the new one.
    ''' </summary>
    Private WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Private WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Private WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    ''' <summary>
    ''' Public members like this one can be reached from code outside the form. Making them Private
    ''' breaks any such use.
    ''' </summary>
    Public WithEvents CtlBusquedas1 As ctlBusquedas
    ''' <summary>
    ''' TabNavigationPage is the page type a TabPane holds, so TabInfo, TabMovimientos,
    ''' TabDocumentos, TabTesoreria and TabRentabilidad below are pages of that kind.
    ''' </summary>
    Private WithEvents TabMAIN As DevExpress.XtraBars.Navigation.TabPane

    Private WithEvents TabInfo As DevExpress.XtraBars.Navigation.TabNavigationPage
    Private WithEvents HtmlContentControl8 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents PanelMarcas As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A BandedGridView shows a column only when the column sits in a band. Any column of grdMarcas
    ''' must belong to grdMarcasBand or another band to appear.
    ''' </summary>
    Public WithEvents grdMarcasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Private WithEvents TabMovimientos As DevExpress.XtraBars.Navigation.TabNavigationPage
    Private WithEvents TabDocumentos As DevExpress.XtraBars.Navigation.TabNavigationPage
    ''' <summary>
    ''' In Visual Basic a Public field cannot expose a type that is less accessible than itself.
    ''' ctlDocumentosII, ctlVencimientosII and ctlRentabilidad must therefore stay at least as
    ''' visible as these fields, or the fields must become Private.
    ''' </summary>
    Public WithEvents CtlDocumentosII1 As ctlDocumentosII
    Private WithEvents TabTesoreria As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents CtlVencimientosII1 As ctlVencimientosII
    Private WithEvents TabRentabilidad As DevExpress.XtraBars.Navigation.TabNavigationPage
    Public WithEvents CtlRentabilidad1 As ctlRentabilidad
    Private WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' NavButton and TileNavCategory are the item types a TileNavPane shows. A NavButton reports
    ''' clicks through the pane's ElementClick event rather than through a Click of its own.
    ''' </summary>
    Private WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Private WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton

    Private WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbConversa As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Private WithEvents nbSaldoPend As DevExpress.XtraBars.Navigation.NavButton
    ''' <summary>
    ''' This is a second TileNavPane beside tnpBotonera. Its items are declared as separate fields,
    ''' so each keeps its own Handles wiring.
    ''' </summary>
    Private WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents cmdRegAnterior As DevExpress.XtraBars.Navigation.NavButton
    Private WithEvents NavButton15 As DevExpress.XtraBars.Navigation.NavButton

    Private WithEvents cmdRegSiguiente As DevExpress.XtraBars.Navigation.NavButton
    Private WithEvents TileNavCategory2 As DevExpress.XtraBars.Navigation.TileNavCategory
    Private WithEvents TileNavCategory5 As DevExpress.XtraBars.Navigation.TileNavCategory
    ''' <summary>
    ''' A DXValidationProvider checks only the editors that have rules assigned to it. Its error
    ''' icons appear when validation is run, not merely because this field exists.
    ''' </summary>
    Private WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Private WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Private WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl

    Private WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Private WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Private WithEvents nbInfoPendientes As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The unqualified types from here on, such as SimpleButton and TextEdit, resolve through the
    ''' Imports of DevExpress.XtraEditors. Removing that import breaks these declarations.
    ''' </summary>
    Private WithEvents SimpleButton1 As SimpleButton
    ''' <summary>
    ''' A DateEdit's EditValue is an Object that can be Nothing when the date is cleared. Code that
    ''' reads it needs to allow for an empty value before converting it to a Date.
    ''' </summary>
    Private WithEvents dtFechaAlta As DateEdit
    Private WithEvents btnContactos As SimpleButton
    Private WithEvents HtmlContentControl5 As HtmlContentControl
    ''' <summary>
    ''' Each SearchLookUpEdit here is declared next to the GridView it uses as its popup list.
    ''' Rename or remove them as a pair.
    ''' </summary>
    Private WithEvents slueViewIdBanco As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A SearchLookUpEdit's EditValue is the value-member field of the chosen row of its popup
    ''' view, and Nothing when no row is chosen.
    ''' </summary>
    Private WithEvents slueBancoCobro As SearchLookUpEdit
    Private WithEvents slueBancoCobroView As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents HtmlContentControl1 As HtmlContentControl
    Private WithEvents slueFormaPago As SearchLookUpEdit
    Private WithEvents slueViewFormaPago As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueTransportista As SearchLookUpEdit
    Private WithEvents slueViewTransportista As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueRepresentante As SearchLookUpEdit
    Private WithEvents slueViewRepresentante As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents HtmlContentControl2 As HtmlContentControl
    ''' <summary>
    ''' Pre, Ped, Fac and Alb each appear once among the Formato lookups and once among the Serie
    ''' lookups below. A further kind needs a lookup and a view in each of the two groups.
    ''' </summary>
    Private WithEvents slueFormatoPre As SearchLookUpEdit
    Private WithEvents slueViewFormatoPre As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueFormatoPed As SearchLookUpEdit
    Private WithEvents slueViewFormatoPed As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueFormatoFac As SearchLookUpEdit
    Private WithEvents slueViewFormatoFac As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueFormatoAlb As SearchLookUpEdit
    Private WithEvents slueViewFormatoAlb As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueSeriePre As SearchLookUpEdit
    Private WithEvents slueViewSeriePre As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueSerieFac As SearchLookUpEdit
    Private WithEvents slueViewSerieFac As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueSeriePed As SearchLookUpEdit
    Private WithEvents slueViewSeriePed As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents slueSerieAlb As SearchLookUpEdit
    Private WithEvents slueViewSerieAlb As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents HtmlContentControl3 As HtmlContentControl
    Private WithEvents btnCondiEspDto As SimpleButton
    Private WithEvents LabelControl6 As LabelControl
    Private WithEvents LabelControl25 As LabelControl
    ''' <summary>
    ''' Checked on a CheckEdit is a Boolean view of EditValue. Binding through EditValue may yield a
    ''' value other than True or False unless the editor's value settings map it.
    ''' </summary>
    Private WithEvents chkDtoFamilia As CheckEdit
    Private WithEvents chkDtoSubFamilia As CheckEdit
    Private WithEvents chkCondiEspPre As CheckEdit
    Private WithEvents chkConEspDes As CheckEdit
    Private WithEvents HtmlContentControl4 As HtmlContentControl
    Private WithEvents chkInactivo As CheckEdit
    Private WithEvents chkBloqueado As CheckEdit
    Private WithEvents chkSoloContado As CheckEdit
    ''' <summary>
    ''' A ComboBoxEdit's EditValue is the selected item, or text typed by the user when the text
    ''' style allows editing. Its value is therefore not limited to the listed items unless editing
    ''' is disabled.
    ''' </summary>
    Private WithEvents cboMesNcobro As ComboBoxEdit
    Private WithEvents cboTipoFacturacion As ComboBoxEdit
    Private WithEvents HtmlContentControl7 As HtmlContentControl
    Private WithEvents slueTipoIva As SearchLookUpEdit
    Private WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents cboRegiIva As ComboBoxEdit
    Private WithEvents chkMonoIva As CheckEdit
    Private WithEvents HtmlContentControl9 As HtmlContentControl
    Private WithEvents LabelControl54 As LabelControl
    Private WithEvents DropDownButton1 As DropDownButton
    ''' <summary>
    ''' A BarButtonItem raises ItemClick, not Click. A handler for these items must use that event,
    ''' and the items show only when placed in a bar or a menu of BarManager1.
    ''' </summary>
    Private WithEvents btnEliminarCli As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnRenumerarCli As DevExpress.XtraBars.BarButtonItem
    Private WithEvents btnFusionarCli As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarButtonItems and PopupMenu1 are hosted through this BarManager, and the four
    ''' BarDockControls are its dock areas, so they must stay with it.
    ''' </summary>
    Private WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Private WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Private WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' nbInformes is a BarButtonItem, unlike the nb fields above, which are NavButtons. Its clicks
    ''' therefore arrive through ItemClick rather than through a TileNavPane's ElementClick.
    ''' </summary>
    Private WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    Private WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Private WithEvents LabelControl9 As LabelControl
    Private WithEvents LabelControl10 As LabelControl
    Private WithEvents LabelControl8 As LabelControl
    Private WithEvents LabelControl3 As LabelControl
    Private WithEvents LabelControl7 As LabelControl
    Private WithEvents LabelControl11 As LabelControl
    Private WithEvents PanelControl1 As PanelControl
    Private WithEvents btnVerificacion As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' No initializer is given, so obRegistros holds its type's default value until some code
    ''' assigns it.
    ''' </summary>
    Private obRegistros As struDatos
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Private iPos As Integer
    ''' <summary>
    ''' A String field starts as Nothing. In Visual Basic, SeleccionMov = "" is True while it is
    ''' Nothing, but calling a method on it before assignment throws.
    ''' </summary>
    Private SeleccionMov As String

    ''' <summary>
    ''' Public so that code outside the form can set it. Starts False.
    ''' </summary>
    Public bNoCargarFicheros As Boolean

    ''' <summary>
    ''' This field is Private and starts False. Any change to it must come from code within the
    ''' class.
    ''' </summary>
    Private bGridSoloconsulta As Boolean

    ''' <summary>
    ''' Starts False until assigned.
    ''' </summary>
    Private bPrimeraMarca As Boolean

End Class
