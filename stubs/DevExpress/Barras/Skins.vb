' Stand-in for DevExpress: the types of DevExpress.Skins that the program uses (nothing to paint here).
Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

    Public Class SkinPaddingEdges
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

End Namespace
