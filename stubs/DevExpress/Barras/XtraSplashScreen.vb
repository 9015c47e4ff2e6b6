' Stand-in for DevExpress: the types of DevExpress.XtraSplashScreen that the program uses (splash form shown as a plain window; wait overlays show nothing).
Namespace DevExpress.XtraSplashScreen

    ''' <summary>
    ''' ShowForm shows one splash form at a time, closing the previous one, as a plain owned window
    ''' centred on screen.
    ''' </summary>
    Public Interface IOverlaySplashScreenHandle
        Inherits IDisposable
    End Interface

    Public Class OverlayWindowOptions
        Public Sub New(Optional startupDelay As Object = Nothing, Optional backColor As Object = Nothing, Optional foreColor As Object = Nothing,
                       Optional fadeIn As Object = Nothing, Optional opacity As Double = 0.5, Optional image As Image = Nothing)
            Me.Opacity = opacity
            Me.Image = image
        End Sub
        Public Property Opacity As Double
        Public Property Image As Image
    End Class

    ''' <summary>Abre y cierra la ventana de presentación; las capas de espera no se pintan.</summary>
    Public NotInheritable Class SplashScreenManager
        Private Shared _presentacion As Form

        Private Class CapaEspera
            Implements IOverlaySplashScreenHandle
            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class

        Public Shared Sub ShowForm(propietario As Form, tipo As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwException As Boolean, Optional pendingOnly As Boolean = False)
            CloseForm()
            _presentacion = TryCast(Activator.CreateInstance(tipo), Form)
            If _presentacion Is Nothing Then Return
            _presentacion.StartPosition = FormStartPosition.CenterScreen
            _presentacion.Show(propietario)
            _presentacion.Refresh()
        End Sub

        Public Shared Sub CloseForm()
            _presentacion?.Close()
            _presentacion = Nothing
        End Sub

        ''' <summary>
        ''' No overlay is shown, unlike DevExpress, which covers the control.
        ''' </summary>
        Public Shared Function ShowOverlayForm(propietario As Control, opciones As OverlayWindowOptions) As IOverlaySplashScreenHandle
            Return New CapaEspera()
        End Function

        Public Shared Sub CloseOverlayForm(handle As IOverlaySplashScreenHandle)
        End Sub
    End Class

End Namespace
