' Stand-in for DevExpress: the types of DevExpress.Utils.Behaviors that the program uses (a behaviour is attached to the view it is set on).
Imports System.ComponentModel

Namespace DevExpress.Utils.Behaviors

    Public Class Behavior
        Friend Overridable Sub Adjuntar(destino As Object)
        End Sub
    End Class

    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly _comportamientos As New Dictionary(Of Object, Behavior())

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub SetBehaviors(destino As Object, comportamientos As Behavior())
            _comportamientos(destino) = comportamientos
            For Each b In comportamientos
                b.Adjuntar(destino)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
