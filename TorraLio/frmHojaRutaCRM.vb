''' <summary>
''' Hosts the hoja ruta control and runs InicializaForm on load. It attaches clsEventosBANDEDGRID to
''' each banded view in grdDocumentos and to BandedGridView1, and closes when the control raises
''' EventoDobleClick.
''' </summary>
Public Class frmHojaRutaCRM

    Private Sub frmHojaRutaCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")

        Dim objView As Global.DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        For Each objView In CtlHojaRutaConResumen1.grdDocumentos.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(objView, True)
        Next
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlHojaRutaConResumen1.BandedGridView1, True)
    End Sub

    Private Sub CtlHojaRutaConResumen1_EventoDobleClick() Handles CtlHojaRutaConResumen1.EventoDobleClick
        Me.Close()
    End Sub

End Class
