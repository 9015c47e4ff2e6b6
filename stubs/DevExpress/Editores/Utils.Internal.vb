' Stand-in for DevExpress: the types of DevExpress.Utils.Internal that the program uses.
Namespace DevExpress.Utils.Internal

    ''' <summary>Shows dialogs (touch UI is not adapted here).</summary>
    Public NotInheritable Class FormTouchUIAdapter
        Private Sub New()
        End Sub
        Public Shared Function ShowDialog(form As Form, owner As IWin32Window) As DialogResult
            Return form.ShowDialog(owner)
        End Function
    End Class

End Namespace
