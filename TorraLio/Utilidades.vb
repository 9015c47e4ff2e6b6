''' <summary>
''' Asks Windows to trim the current process's working set by passing -1 for both limits to
''' SetProcessWorkingSetSize, and silently ignores any exception raised while doing so.
''' </summary>
Module Utilidades

    <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize")>
    Private Function SetProcessWorkingSetSize(ByVal procHandle As IntPtr, ByVal min As Integer, ByVal max As Integer) As Boolean
    End Function

    Public Sub LiberarMemoria()
        Try
            Dim ObjThis As Process = Process.GetCurrentProcess()
            SetProcessWorkingSetSize(ObjThis.Handle, -1, -1)
        Catch ex As Exception
        End Try
    End Sub

End Module
