Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields start as Nothing; a Handles clause bound to one takes effect only once a
    ''' control is assigned to the field, and assigning a new control moves those handlers to it.
    ''' </summary>
    Friend WithEvents chkbCalcularSobreCoste As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMarcaModeloGD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl116 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The five TextEdit fields suffixed T0 to T4 are declared out of numeric order, which does not
    ''' matter: on-screen layout and tab order come from each control's Location, Dock and TabIndex,
    ''' not from field order.
    ''' </summary>
    Friend WithEvents txtDescripcionT0 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcionT4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcionT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcionT3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDescripcionT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkNoControlFechasDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl136 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl138 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl139 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkControlDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqPreDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqPedDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBloqAlbDispo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chlNoCalcuPresuDispoActual As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDiasValidezPresu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdBancosEmpresa As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' MemoEdit accepts multiline text, so a pasted key can keep any line breaks it carries.
    ''' </summary>
    Friend WithEvents memClaveApiOpenIA As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' Each SearchLookUpEdit here has a GridView field declared right after it; a SearchLookUpEdit
    ''' shows its drop-down rows through such a view, so column and filter settings go on the view
    ''' rather than on the editor.
    ''' </summary>
    Friend WithEvents slueSerieSatCli As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieSatCliView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSerieSat As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerieSatView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' A TabNavigationPage is one page of a DevExpress TabPane, and the controls placed on it are
    ''' shown only while that page is selected.
    ''' </summary>
    Friend WithEvents TabDocumentos As DevExpress.XtraBars.Navigation.TabNavigationPage
    ''' <summary>
    ''' Like memClaveApiOpenIA this is a MemoEdit, so its text may span several lines and code that
    ''' reads it should not assume a single-line value.
    ''' </summary>
    Friend WithEvents memApiVeriFactu As DevExpress.XtraEditors.MemoEdit

End Class
