' Stand-in for DevExpress: the types of DevExpress.XtraEditors.TableLayout that the program uses (tile layouts).
Namespace DevExpress.XtraEditors.TableLayout

    Public Class TableDefinitionLength
        Public Property Value As Double
    End Class

    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableDefinitionLength
    End Class

End Namespace
