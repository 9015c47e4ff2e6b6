' Declares part of a DevExpress form: tile-view grid columns, HTML content controls, labels,
' panels and bar menu items held as WithEvents fields, a Windows API import for changing the
' default printer, and private state for dates, day counts and SQL data. Because the controls are
' declared WithEvents, any method in the class can attach to their events with Handles clauses.
' Every field here is Nothing, zero or False until something assigns it.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Tile

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAvisosAlquilerNEW
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each TileViewColumn binds one data field to the tile view so its value can be placed in the
    ''' tile template. WithEvents lets handlers react to column events.
    ''' </summary>
    Friend WithEvents colFecha As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNombre As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colNotas As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTexto As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAvisos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTecnicos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDocProvisional As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDocModificado As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAnotaciones As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colAsistencia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFaltanLeer As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTextoLeido As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colPresuConfirmados As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSalidasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colRecogidasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colEntregasPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFecDevRecoPend As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colFaltaStock As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colLeidos As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colDevolPend As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' HtmlContentControl renders an HTML and CSS template. Each of these two is paired with a
    ''' LabelControl.
    ''' </summary>
    Friend WithEvents hccFaltaStock As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblInfoFaltaStock As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccCargarTodo As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lblInfoCargarTodo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colstrTipoEvento As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' The bar items show up through menus such as PopupMenu2. A BarCheckItem keeps a Checked state
    ''' that flips on each click, so the code can read it as an on/off option.
    ''' </summary>
    Friend WithEvents bbCalendario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbReiniciar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bcUnaColumna As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bcPanelArti As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PopupMenu2 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cmdCalendario As DevExpress.XtraEditors.DropDownButton
    ''' <summary>
    ''' Controls can pick vector icons from this collection by index or name.
    ''' </summary>
    Friend WithEvents SvgImageCollection1 As DevExpress.Utils.SvgImageCollection
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelBotones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemGrupo As DevExpress.XtraBars.Navigation.TileBarItem

    ''' <summary>
    ''' Calls the ANSI entry point of the Windows spooler function, which sets the current user's
    ''' default printer by name. Declare marshals the string as ANSI, and the result is True on
    ''' success.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" _
    (ByVal pszPrinter As String) As Boolean

#Region " VARIABLES FORMULARIO "
    ''' <summary>
    ''' Being Public, these dates can be set from outside before the form uses them. Unassigned,
    ''' they hold DateTime.MinValue.
    ''' </summary>
    Public fecFechaInicio As DateTime
    Public fecFechaDovol As DateTime
    ''' <summary>
    ''' Class-level Dim fields are Private and both integers start at 0.
    ''' </summary>
    Dim nDiasAtras, nDiasAdelante As Integer
    Dim bInfoFecFinalPedProv As Boolean
    Private bPrimeraCarga As Boolean
    ''' <summary>
    ''' A SqlDataAdapter fills a DataSet through Fill. Both fields are Nothing until assigned.
    ''' </summary>
    Dim dataSet As DataSet
    Dim dataAdapter As SqlDataAdapter
    Dim nSegundos As Integer
#End Region
End Class
