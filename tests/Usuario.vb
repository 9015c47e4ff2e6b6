Imports System.Drawing
Imports System.Windows.Forms

' Lo que el usuario hace con el ratón y el teclado, como llega a la pantalla: xdotool en el Xvfb de la prueba (de 1920x1080
' en .ci/run; el puntero sobre la ventana le da las teclas). Los eventos quedan en la cola de X: los atiende el bucle de
' mensajes de la ventana (el de un diálogo modal, o Esperar), como los de un usuario.
Partial Public Module Reflejo
    ' Un clic en el punto (x, y) del control.
    Public Sub Clic(ctl As Control, x As Integer, y As Integer)
        Dim pt = ctl.PointToScreen(New Point(x, y))
        Xdotool("mousemove " & pt.X & " " & pt.Y & " click 1")
    End Sub

    ' Teclas (nombres de X: Return, Escape, Delete, F2...) con el puntero sobre el control.
    Public Sub Teclas(ctl As Control, ParamArray aTeclas() As String)
        Dim pt = ctl.PointToScreen(New Point(2, 2))
        Xdotool("mousemove " & pt.X & " " & pt.Y & " key " & String.Join(" ", aTeclas))
    End Sub

    Public Sub Escribir(ctl As Control, sTexto As String)
        Dim pt = ctl.PointToScreen(New Point(2, 2))
        Xdotool("mousemove " & pt.X & " " & pt.Y & " type " & sTexto)
    End Sub

    ' Deja que la ventana atienda lo que el usuario ha hecho (fuera de un diálogo modal).
    Public Sub Esperar()
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    ' La rejilla (DataGridView) que enseña un GridControl.
    Public Function Rejilla(grid As Object) As DataGridView
        Return CType(grid, Control).Controls.OfType(Of DataGridView)().First()
    End Function
End Module
