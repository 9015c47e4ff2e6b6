Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones.clsTileViewFiltersExtension
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmControlEventos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requiere el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccOrdenCargaSinLeer As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccPresupuestos As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents hccAvisos As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFiltrar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMasivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HtmlContentControl6 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAnularMat As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNuevoEvento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelLocaliza As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtLugar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents lbl6 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Dim at class level makes this field Private. It starts as Nothing, and the VB = operator
    ''' treats Nothing as equal to "", so a check against an empty option is True before any
    ''' assignment.
    ''' </summary>
    Dim sOpcion As String
    ''' <summary>
    ''' A Boolean field starts as False. The guard only holds if it is set to True before the grid
    ''' is first loaded and cleared once loading ends.
    ''' </summary>
    Private bInicio As Boolean   'Esta env para evitar ejecutar el load del grid al inicio y tambien en el control del grid
    ''' <summary>
    ''' These identifiers start at 0 and the order number starts as Nothing. Any read before a row
    ''' is chosen sees those values rather than a real event or client.
    ''' </summary>
    Private nIdLineaCon As Long
    Private nIdEvento As Long
    Private nCdCliente As Long
    Private sNumPedido As String
    ''' <summary>
    ''' Like bInicio, this starts as False. It must be raised before the form's first row change
    ''' fires, or the handler runs during load.
    ''' </summary>
    Private bPrimeraVez As Boolean 'Para que al cargar el form no se ejecute el evento del cambio de fila
    Private bPrimeraVezDetail As Boolean 'Para que al cargar el form no se ejecute el evento del cambio de fila

End Class
