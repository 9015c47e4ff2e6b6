Public Class ctlImporteAnimado
    Dim contador As Double = 0 ' Valor actual
    ''' <summary>
    ''' Setting this is enough; the running timer moves the display toward it.
    ''' </summary>
    Public objetivo As Double = 0 ' Valor objetivo, ajústalo según tu necesidad

    Private Sub ctlImporteAnimado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Interval = 1 ' Ajusta la velocidad (en milisegundos)
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim diferencia = Math.Abs(objetivo - contador)  ' Definimos la velocidad en función de la diferencia con el objetivo

        Dim velocidad As Double
        ' Step shrinks with the gap: 25000 away moves 1000 per tick, 50 away moves 10.
        If diferencia > 10000 Then
            velocidad = 1000
        ElseIf diferencia > 1000 Then
            velocidad = 500
        ElseIf diferencia > 100 Then
            velocidad = 100
        Else
            velocidad = 10
        End If

        ' Incrementar o decrementar el contador hacia el objetivo
        If contador < objetivo Then
            contador += velocidad
            ' Clamp so a step bigger than the remaining gap stops exactly on the target instead of
            ' bouncing past it.
            If contador > objetivo Then contador = objetivo
        ElseIf contador > objetivo Then
            contador -= velocidad
            If contador < objetivo Then contador = objetivo
        End If

        ' Mostrar el valor en el TextEdit
        txtValor.Text = contador.ToString("F2") ' Formatear con dos decimales
    End Sub
End Class
