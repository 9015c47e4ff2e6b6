' Declares the DevExpress controls of an XtraForm as Friend WithEvents fields, plus one private
' Boolean flag; nothing here creates, positions or configures them, and no event handling is
' written here.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses,
    ''' and assigning a new object to such a field moves those handlers from the old object to the
    ''' new one.
    ''' </summary>
    Friend WithEvents grdAdjuntos As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view and its band are fields separate from the grid itself; a BandedGridView shows its
    ''' columns beneath GridBand headers.
    ''' </summary>
    Friend WithEvents grdAdjuntosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdAdjuntosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents cmdAdjuntarArchivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelOpciones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HtmlContentControl25 As DevExpress.XtraEditors.HtmlContentControl
    Friend WithEvents PanelUsu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its dropdown list through a GridView, which is why a GridView field
    ''' is declared beside it.
    ''' </summary>
    Friend WithEvents slueGrupoUsuarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueGrupoUsuariosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGruposUsuarios As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSatCli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdReiniciarRejillas As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A TabNavigationPage is one page of a DevExpress TabPane.
    ''' </summary>
    Friend WithEvents TabUtilidades As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelControl11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkOtraPantallaCRM As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboFormaPagoPro As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkTextoMayusculas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A RadioGroup's EditValue holds the Value of whichever item is chosen.
    ''' </summary>
    Friend WithEvents rgIdioma As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtTiempoMensajes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkAutoDevEan As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Declared with Dim at class level, so it is a Private instance field that starts as False in
    ''' each new form.
    ''' </summary>
    Dim bModoAltas As Boolean

End Class
