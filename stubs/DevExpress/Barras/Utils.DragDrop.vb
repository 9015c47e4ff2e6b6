' Stand-in for DevExpress: the types of DevExpress.Utils.DragDrop that the program uses (drag and drop between grids is not offered).
Imports System.ComponentModel

Namespace DevExpress.Utils.DragDrop

    Public Class DragDropEventArgs
        Inherits EventArgs
        Public Property Location As Point
        Public Property Data As Object
    End Class

    Public Class BeginDragDropEventArgs
        Inherits DragDropEventArgs
    End Class

    Public Class DragEnterEventArgs
        Inherits DragDropEventArgs
    End Class

    Public Class EndDragDropEventArgs
        Inherits DragDropEventArgs
    End Class

    Public Class DragDropBehavior
        Inherits Behaviors.Behavior
        Public Property Events As DragDropEvents

        Public Shared Function Create(tipoOrigen As Type, previsualizar As Boolean, arrastrar As Boolean, soltar As Boolean, insertar As Boolean, eventos As DragDropEvents) As DragDropBehavior
            Return New DragDropBehavior With {.Events = eventos}
        End Function
    End Class

    Public Class DragDropEvents
        Inherits Component
        Implements ISupportInitialize

        Public Event BeginDragDrop As EventHandler(Of BeginDragDropEventArgs)
        Public Event DragEnter As EventHandler(Of DragEnterEventArgs)
        Public Event DragDrop As EventHandler(Of DragDropEventArgs)
        Public Event EndDragDrop As EventHandler(Of EndDragDropEventArgs)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
