' Stand-in for DevExpress: the types of DevExpress.XtraReports.Configuration that the program uses (stored only).
Namespace DevExpress.XtraReports.Configuration

    Public Class UserDesignerOptions
        Public Property ConvertBindingsToExpressions As UI.PromptBoolean
    End Class

    Partial Public Class Settings
        Public Shared ReadOnly Property [Default] As New Settings
        Public ReadOnly Property UserDesignerOptions As New UserDesignerOptions
    End Class

End Namespace
