''' <summary>
''' Hosts an embedded import control: closes when that control raises ClickCerrar, initializes
''' through objFunciones on load, then disposes itself after closing.
''' </summary>
Public Class frmImportarCRM_II
    Private Sub CtlImportarExelCRM1_ClickCerrar() Handles CtlImportarExelCRM1.ClickCerrar
        Me.Close()
    End Sub

    Private Sub frmImportarCRM_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

    End Sub

    Private Sub frmImportarCRM_II_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub


End Class
