' Partial XtraForm class that declares the form's text, memo, date, radio, picture, label, panel
' and navigation controls as WithEvents fields, plus four public state fields; the
' DesignerGenerated attribute marks this part as owned by the Windows Forms designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets methods in other parts of this partial class handle their
    ''' events through Handles clauses, so renaming a field breaks those clauses.
    ''' </summary>
    Friend WithEvents txtTelfono2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentControl3 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelLocaliza As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtLugar As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents HtmlContentControl4 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelObserva As DevExpress.XtraEditors.PanelControl
    Friend WithEvents MemAnotaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PanelMAIN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdEditar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdGuardarAbrir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdIncid As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents txtImportePropuesto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotasEspacio As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These are plain public fields with no setter logic, so any code holding the form can read or
    ''' overwrite them; until assigned, the Long and Integer hold 0.
    ''' </summary>
    Public nIdEvento As Long
    Public nEtapaAltas As Integer
    ''' <summary>
    ''' Both flags stay False until some code sets them.
    ''' </summary>
    Public bEditar As Boolean
    Public bAbrirEvento As Boolean

End Class
