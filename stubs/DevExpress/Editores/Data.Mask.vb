' Stand-in for DevExpress: the types of DevExpress.Data.Mask that the program uses.
Namespace DevExpress.Data.Mask

    ''' <summary>Named by the designers as the MaskManagerType of numeric masks.</summary>
    Public Class NumericMaskManager
    End Class

End Namespace
