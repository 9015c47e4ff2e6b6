' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Events that the program uses.
Namespace DevExpress.XtraEditors.Events

    ''' <summary>The context menu an editor is about to show.</summary>
    Public Class PopupMenuShowingEventArgs
        Inherits System.ComponentModel.CancelEventArgs
        Public Sub New(menu As Object)
            Me.Menu = menu
        End Sub
        Public ReadOnly Property Menu As Object
    End Class

    Public Delegate Sub PopupMenuShowingEventHandler(sender As Object, e As PopupMenuShowingEventArgs)

End Namespace
