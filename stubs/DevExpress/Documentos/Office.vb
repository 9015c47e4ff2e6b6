' Stand-in for DevExpress: the types of DevExpress.Office that the program uses.
Namespace DevExpress.Office

    Public Enum DocumentUnit
        Millimeter
    End Enum

End Namespace
