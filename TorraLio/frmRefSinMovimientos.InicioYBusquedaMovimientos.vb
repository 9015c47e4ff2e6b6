' Finds stock references that have no movements of the checked document kinds up to the chosen
' date, flags them and shows them in a grid. On load the form links a search box to the grid,
' fills the reference, family and subfamily lookups, and attaches a grid event handler to each
' banded view. BuscarMovimientos first clears bolElimina on every article. It then sets the flag
' to 1 for each row of the given query that has no movements, and finally reloads the grid.
Imports DevExpress.XtraEditors

Partial Public Class frmRefSinMovimientos
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents slueRef As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl


    Private Sub frmRefSinMovimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdAuxiliar, grdArticulosView, Me.Name, scBuscar, False)

        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarReferencias(slueRefView, slueRef, False, Nothing)

        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)

        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)

        For Each Vista As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In grdAuxiliar.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(Vista, False)
        Next

    End Sub

    Private Sub BuscarMovimientos(lSql As String)
        Dim strFecha As String = Format(dtFecha.EditValue, "dd/MM/yyyy")
        Dim dtArticulos As DataTable
        Dim drAux As DataRow
        Dim bolMovimientos As Boolean

        AbrirFrmEspere()

        ' Clearing the flag on all articles first stops references flagged by an earlier search
        ' from staying flagged once they have movements.
        objFunciones.ExecuteSql("UPDATE Articulos SET bolElimina=0 ", False, Nothing)

        dtArticulos = objFunciones.LlenarDataTable(lSql, False, Nothing)

        If dtArticulos.Rows.Count > 0 Then

            For Each drAux In dtArticulos.Rows

                frmPrincipal.IniciaBarraProgreso(dtArticulos.Rows.Count, "Comprobando Movimientos...")

                bolMovimientos = objFunciones.ControlDeMovimientosRef(chkPreV.Checked, chkPedV.Checked, chkAlbV.Checked, chkFacV.Checked, chkPreP.Checked, chkPedP.Checked, chkAlbP.Checked, chkFacP.Checked, chkRegula.Checked, chkLotes.Checked, drAux("strReferencia"), dtFecha.EditValue, True)

                ' Single quotes in the reference are doubled so the literal stays valid SQL.
                If Not bolMovimientos Then objFunciones.ExecuteSql("UPDATE Articulos SET bolElimina=1 WHERE strReferencia='" & drAux("strReferencia").ToString().Replace("'", "''") & "'", False, Nothing)

                bolMovimientos = False

            Next drAux

        End If

        ' The reload runs even when the query returned no rows, after all flags were cleared.
        LlenaGrid(True)
        CerrarFrmEspere()
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
