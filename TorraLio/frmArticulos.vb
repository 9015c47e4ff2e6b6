' Declares the controls and fields of a DevExpress form: search lookups for VAT type, client type
' and supplier, a barcode control, HTML content panels, buttons, and a drop-down button with a
' popup menu. Each search lookup is declared with the grid view that lists its popup rows. The
' fields at the end hold form state shared by the class's members.
Imports Funciones
Imports Newtonsoft.Json.Linq

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each SearchLookUpEdit is followed by its GridView; the lookup shows its choices through that
    ''' view, so the two are changed together.
    ''' </summary>
    Friend WithEvents slueTipoIva As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoIva As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bccQR As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents slueTipoCliente As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewTipoCliente As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueProveedor As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewProveedor As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl2 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents HtmlContentControl4 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents nbEvolucion As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentControl7 As DevExpress.XtraEditors.HtmlContentControl
    ''' <summary>
    ''' The drop-down button carries the popup menu below, whose entries are BarButtonItems rather
    ''' than buttons.
    ''' </summary>
    Friend WithEvents ddOpciones As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents nbDuplicarDoc As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nbInformes As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The BarManager owns the popup's bar items, and the four dock controls are the docking areas
    ''' DevExpress creates for it.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdStock As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdIACaracTecnicas As DevExpress.XtraEditors.SimpleButton

    Dim iPos As Integer
    Dim SeleccionMov As String
    Dim obRegistros As struDatos
    Dim sRefAntigua As String
    Dim sIdCarpetaConfiGeneral As String
    ''' <summary>
    ''' Public, so code outside the form can set it; as a Boolean field it starts False.
    ''' </summary>
    Public bNoCargarFicheros As Boolean

    Dim sCdFamilia As String
    Dim sCdSubFamilia As String
    Dim sCdPartEstad As String


    ''' <summary>
    ''' A String field, so it is Nothing until assigned.
    ''' </summary>
    Dim apiKey As String

End Class
