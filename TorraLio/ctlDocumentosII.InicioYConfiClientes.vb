' Partial class of a grid-based user control: on load, if the database connection is open, it
' binds a search box to the main grid, attaches a clsEventosBANDEDGRID handler to each banded view
' and hides vertical grid lines. CargarConfiVinculosClientes fills IniCtlDoc with the
' customer-side table and column names.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraBars.ToolbarForm
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Card
Imports Funciones


Partial Public Class ctlDocumentosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public WithEvents nbAlbC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacC As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents tnpDocCliente As DevExpress.XtraBars.Navigation.TileNavPane
    Public WithEvents nbPreV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbPedV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbAlbV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents nbFacV As DevExpress.XtraBars.Navigation.NavButton
    Public WithEvents lblCli As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblPro As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' One binder per control instance, used in Load to link scBuscar to GridControl and
    ''' BandedGridView1.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ctlDocumentos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With a closed connection nothing below runs, so the grid gets no search binding and no
        ' view handlers.
        If Conexion.State = ConnectionState.Closed Then
            Exit Sub
        End If

        clsControlscBuscar.VincularControlBuscar(GridControl, BandedGridView1, Name, scBuscar, False)
        ' The loop variable is typed BandedGridView, so any other kind of view in the collection
        ' would raise an InvalidCastException.
        For Each View As BandedGridView In GridControl.ViewCollection
            ' The field is overwritten on each pass and ends up holding the instance made for the
            ' last view.
            clsColorearRejilla = New clsEventosBANDEDGRID(View, False)
        Next

        BandedGridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
    End Sub

    ''' <summary>
    ''' Each stage gets three names: a header table, a line table with a "Con" prefix, and its
    ''' line-id column, e.g. "AlbClientes", "ConAlbClientes", "nIdConAlbCliente".
    ''' </summary>
    Private Sub CargarConfiVinculosClientes()
        IniCtlDoc.sTablaPre = "PreClientes"
        IniCtlDoc.sTablaConPre = "ConPreClientes"
        IniCtlDoc.sIdLineaPre = "nIdConPreCliente"
        IniCtlDoc.sTablaPed = "PedClientes"
        IniCtlDoc.sTablaConPed = "ConPedClientes"
        IniCtlDoc.sIdLineaPed = "nIdConPedCliente"
        IniCtlDoc.sTablaAlb = "AlbClientes"
        IniCtlDoc.sTablaConAlb = "ConAlbClientes"
        IniCtlDoc.sIdLineaAlb = "nIdConAlbCliente"
        IniCtlDoc.sTablaFac = "FacClientes"
        IniCtlDoc.sTablaConFac = "ConFacClientes"
        IniCtlDoc.sIdLineaFac = "nIdConFacCliente"
        IniCtlDoc.sNombreCampoCliPro = "strNomCliente"
        IniCtlDoc.sNombreCampoCdCliPro = "numCdCliente"
        IniCtlDoc.sNombrePrecio = "numPrecio"
        IniCtlDoc.sTablaVtos = "VtosClientes"
    End Sub

End Class
