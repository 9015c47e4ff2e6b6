' Stand-in for DevExpress: the types of DevExpress.XtraTreeList that the program uses.
Namespace DevExpress.XtraTreeList

    ''' <summary>Dibujo propio de una celda del árbol (no se lanza).</summary>
    Public Class CustomDrawNodeCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property Node As Object
    End Class

    Public Enum ShowButtonModeEnum
        ShowAlways
    End Enum

End Namespace
