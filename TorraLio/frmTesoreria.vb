''' <summary>
''' Hosts a CtlVencimientosII1 control and drives it: each activation reruns its
''' CompruebaDocSelec(False) unless the global bNoActivatedForm is True, and
''' AutoCargarVtosPendCliPro sets its search text to a given name, highlights nbPendientes in gold,
''' then runs the same check.
''' </summary>
Public Class frmTesoreria
    Private Sub frmTesoreria_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm = True Then Exit Sub
        CtlVencimientosII1.CompruebaDocSelec(False)
    End Sub

    Private Sub frmTesoreria_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        CtlVencimientosII1.chkAgrupar.Visible = True
    End Sub
    Public Sub AutoCargarVtosPendCliPro(sNomCliPro As String)
        ' The search text is set before CompruebaDocSelec so that call runs with the given name
        ' already in place.
        CtlVencimientosII1.scBuscar.Text = sNomCliPro
        CtlVencimientosII1.nbPendientes.Appearance.BackColor = Color.Gold
        CtlVencimientosII1.CompruebaDocSelec(False)
        ' DoEvents processes pending window messages, such as repaints, before control returns to
        ' the caller.
        Application.DoEvents()
    End Sub
    Private Sub frmTesoreria_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Call objFunciones.DisposeAll(Me)
        MyBase.Dispose()
    End Sub
End Class
