' Stand-in for DevExpress: the types of DevExpress.XtraPrinting that the program uses (export options, stored only).
Namespace DevExpress.XtraPrinting

    Public Class PdfExportOptions
    End Class

    Partial Public Class XlsxExportOptionsEx
        Public Property AllowGrouping As Utils.DefaultBoolean
        Public Property ShowTotalSummaries As Utils.DefaultBoolean
        Public Property SheetName As String
        Public Property AllowCellImages As Utils.DefaultBoolean
    End Class

End Namespace
