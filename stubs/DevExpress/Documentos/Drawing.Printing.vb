' Stand-in for DevExpress: the types of DevExpress.Drawing.Printing that the program uses.
Namespace DevExpress.Drawing.Printing

    Public Enum DXPaperKind
        A4
    End Enum

End Namespace
