' Stand-in for DevExpress: the types of DevExpress.UserSkins that the program uses (no extra skins to register).
Namespace DevExpress.UserSkins

    Public NotInheritable Class BonusSkins
        Public Shared Sub Register()
        End Sub
    End Class

End Namespace
