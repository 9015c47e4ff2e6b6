' Handles the cmdautoFac button on the client form by opening frmFacturasAuto inside frmPrincipal.
Imports Google.Apis.Drive.v3
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Partial Public Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdautoFac_Click(sender As Object, e As EventArgs) Handles cmdautoFac.Click
        ' MdiParent must be set before Show so the form opens as a child window of frmPrincipal.
        frmFacturasAuto.MdiParent = frmPrincipal
        frmFacturasAuto.Show()
    End Sub

End Class
