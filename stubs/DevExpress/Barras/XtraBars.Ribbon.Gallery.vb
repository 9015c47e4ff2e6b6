' Stand-in for DevExpress: the types of DevExpress.XtraBars.Ribbon.Gallery that the program uses.
Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Enum ItemCheckMode
        [None]
        SingleCheck
    End Enum

    Public Enum ShowScrollBar
        Auto
        Show
    End Enum

End Namespace
