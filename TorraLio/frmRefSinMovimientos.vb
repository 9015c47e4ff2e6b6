Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRefSinMovimientos
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring each control WithEvents means any Handles clause naming the field is attached when
    ''' a control is assigned to it and detached when it is replaced; Friend lets other code in the
    ''' same assembly reach it.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each CheckEdit field holds only the control; its state is read through its Checked or
    ''' EditValue property, and no default is set here.
    ''' </summary>
    Friend WithEvents chkRegula As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFacP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAlbP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPedP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPreP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkFacV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAlbV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPedV As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPreV As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A GridView only describes how rows are laid out; it shows data only once a grid or lookup
    ''' control owns it.
    ''' </summary>
    Friend WithEvents slueRefView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents chkLotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents nbOpciones As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents PanelFiltrosDirectos As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its drop-down through a GridView, which is why each lookup field is
    ''' followed by its own view field.
    ''' </summary>
    Friend WithEvents slueSubFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueFamilias As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewFamilias As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These panels and labels give layout and captions; they respond to events only where a
    ''' Handles clause names them.
    ''' </summary>
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl

End Class
