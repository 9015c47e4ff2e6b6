' Stand-in for DevExpress: the types of DevExpress.ExpressApp that the program uses.
Namespace DevExpress.ExpressApp

    Public Enum FrameworkSettingsCompatibilityMode
        Latest
        v24_1
    End Enum

    ''' <summary>Framework-wide settings (stored only).</summary>
    Public NotInheritable Class FrameworkSettings
        Private Sub New()
        End Sub
        Public Shared Property DefaultSettingsCompatibilityMode As FrameworkSettingsCompatibilityMode = FrameworkSettingsCompatibilityMode.Latest
    End Class

End Namespace
