' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Mask that the program uses.
Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
    End Enum

    ''' <summary>The legacy mask of a text editor (Properties.Mask).</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
    End Class

End Namespace
