' Stand-in for DevExpress: the types of DevExpress.Utils.Behaviors that the program uses (behaviours are kept, not applied).
Imports System.ComponentModel

Namespace DevExpress.Utils.Behaviors

    Public Class Behavior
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
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
