' Stand-in for DevExpress: the types of DevExpress.XtraEditors.Mask that the program uses.
Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        [None] = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
    End Enum

    ''' <summary>The legacy mask of a text editor (Properties.Mask).</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property BeepOnError As Boolean
    End Class

End Namespace
