' Disposes the form once it has closed, releasing its resources.
Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmAuxiliar_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub
End Class
