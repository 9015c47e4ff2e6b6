' Stand-in for DevExpress: the types of DevExpress.XtraRichEdit.Export.Html that the program uses.
Namespace DevExpress.XtraRichEdit.Export.Html

    Public Enum HtmlNumberingListExportFormat
        HtmlFormat
    End Enum

End Namespace
