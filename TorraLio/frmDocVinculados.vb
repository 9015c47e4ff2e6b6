''' <summary>
''' Hosts a linked-documents control in a window that is initialised on load, moved to 5 pixels from
''' the top on each activation, closed by the control's double-click event, and disposed once
''' closed.
''' </summary>
Public Class frmDocVinculados
    Private Sub frmDocVinculados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub frmDocVinculados_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub CtlDocumentosVinculos_EventoDobleClick() Handles CtlDocumentosVinculos.EventoDobleClick
        Me.Close()
    End Sub

    Private Sub frmDocVinculados_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Me.Top = 5
    End Sub
End Class
