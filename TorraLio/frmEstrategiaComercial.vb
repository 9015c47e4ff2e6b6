''' <summary>
''' Reloads an embedded strategy control whenever a full year is entered, and releases the form's
''' resources when it closes.
''' </summary>
Public Class frmEstrategiaComercial
    Private Sub seAño_EditValueChanged(sender As Object, e As EventArgs) Handles seAño.EditValueChanged
        ' Only a four-character entry reloads, so partial typing such as 202 is ignored; the
        ' control is reset before the year is set and its views loaded.
        If Len(Me.seAño.Text) = 4 Then
            Me.CtlEstrategiaComercial1.IniciaEstrategiaComercial()
            Me.CtlEstrategiaComercial1.sAñoElegido = CInt(Me.seAño.EditValue)
            Me.CtlEstrategiaComercial1.CargarResumen()
            Me.CtlEstrategiaComercial1.CargarRejillaEstrategia()
            Me.CtlEstrategiaComercial1.TabPanel()
            Me.CtlEstrategiaComercial1.RefrescarRepre()

        End If
    End Sub

    Private Sub frmEstrategiaComercial_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Cleans up the form's contents before the form itself is disposed.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub
End Class
