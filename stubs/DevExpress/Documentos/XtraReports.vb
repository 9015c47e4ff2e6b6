' Stand-in for DevExpress: the types of DevExpress.XtraReports that the program uses.
Namespace DevExpress.XtraReports

    Public Enum ScriptLanguage
        VisualBasic
    End Enum

End Namespace
