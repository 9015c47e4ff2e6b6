' Stand-in for DevExpress: the types of DevExpress.Sparkline that the program uses (stored only).
Namespace DevExpress.Sparkline

    Partial Public Class SparklineViewBase
        Public Property HighlightStartPoint As Boolean
        Public Property HighlightEndPoint As Boolean
        Public Property HighlightMaxPoint As Boolean
        Public Property HighlightMinPoint As Boolean
    End Class

End Namespace
