' Stand-in for DevExpress: the types of DevExpress.Utils.Html.Internal that the program uses.
Namespace DevExpress.Utils.Html.Internal

    Public Enum CssVisibility
        Visible = 0
        Hidden = 1
        Collapse = 2
    End Enum

End Namespace
