' Stand-in for DevExpress: the types of DevExpress.XtraGrid.Controls that the program uses.
Namespace DevExpress.XtraGrid.Controls

    ''' <summary>El panel de búsqueda de una rejilla (aquí la búsqueda llega por SearchControl).</summary>
    Public Class FindControl
        Inherits UserControl
    End Class

End Namespace
