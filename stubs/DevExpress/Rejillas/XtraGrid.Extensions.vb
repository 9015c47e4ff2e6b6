' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Extensions that the program uses.
Namespace DevExpress.XtraGrid.Extensions

    ''' <summary>Origen de arrastre de una vista; solo se nombra con GetType.</summary>
    Public Class ColumnViewDragDropSource
    End Class

End Namespace
